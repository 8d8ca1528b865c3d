' Declares the state of a Windows Forms form: toolbar and menu items, a MySQL connection, a
' DataSet, string and boolean lists, a selected tree node, and ZedGraph curve and color arrays; no
' field is initialized here, so each one holds Nothing until it is assigned.
Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports System.Drawing.Drawing2D


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormViewSQL
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents ShowhideyaxisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButton7 As ToolStripButton
    Friend WithEvents btnExportPDF As ToolStripButton


#Region "Variable"

    Private listStatistics_Measure As List(Of String)

    Private listStatistics_Query As List(Of String)

    Private ds_stat As DataSet

    Private m_plotString As String
    Private m_pointsList As PointPairList

    Private listAP_enable As List(Of String)


    Private MySQL_View_Connection As MySqlConnection

    Private filenameExcel As String

    Private colView As List(Of Boolean)


    Private nodeSelect As TreeNode
    Private listDB As List(Of String)
    Private listTABLES As List(Of String)


    ''' <summary>
    ''' Holds one ZedGraph LineItem per element; the array starts as Nothing and must be sized
    ''' before any element is stored.
    ''' </summary>
    Private myCurve() As LineItem

    Private colorGraph() As Drawing.Color

    Private color() As System.Drawing.Color
    Private colorName() As System.Drawing.Color


#End Region

End Class
