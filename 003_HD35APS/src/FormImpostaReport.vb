' Declares the controls and data fields of a Windows Forms class marked as designer-generated. The
' controls are tab pages, panels, split containers, a selection combo box with modify, delete and
' save buttons, a two-column grid, open and save file dialogs and a tooltip. The data fields are a
' DataTable, an array of ZedGraph curve items and three color arrays, none of which are set here.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports ZedGraph
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormImpostaReport
    Inherits System.Windows.Forms.Form

    'Requisito del Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle each control's events through Handles clauses,
    ''' and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents cmbSeleziona_1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSeleziona_1 As System.Windows.Forms.Label
    Friend WithEvents cmdModifica_1 As System.Windows.Forms.Button
    Friend WithEvents cmdCancella_1 As System.Windows.Forms.Button
    Friend WithEvents cmdSalva_1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Short type names such as Panel and Button resolve through the System.Windows.Forms import.
    ''' </summary>
    Friend WithEvents Panel_elenco_report As Panel
    Friend WithEvents Label_row0 As System.Windows.Forms.Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2B_1 As Panel
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Button5 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label_row2 As System.Windows.Forms.Label
    Friend WithEvents Label_row1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Stays Nothing until assigned, so any read before then needs a Nothing check.
    ''' </summary>
    Private dt_report As DataTable

    'series definitions and creation for graph


    Private colorGraph() As Color
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is ReDim'd or assigned, and its
    ''' indexes start at zero.
    ''' </summary>
    Private myCurve() As LineItem

    ''' <summary>
    ''' Like myCurve, these color arrays are Nothing until sized.
    ''' </summary>
    Private _color() As Color
    Private colorName() As Color
End Class
