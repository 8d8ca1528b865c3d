' Declares part of a designer-generated form class: panels, labels and check boxes held in
' WithEvents fields, so handlers can attach to them with Handles clauses, plus two private integer
' fields.
Imports System.ComponentModel
Imports System.Threading
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports Dundas.Gauges.WinControl
Imports AxAcroPDFLib
Imports Microsoft.Reporting.WinForms
Imports MySql.Data.MySqlClient
Imports itextsharp.text
Imports itextsharp.text.pdf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents CheckBox4B_1 As CheckBox
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Label152 As Label
    Friend WithEvents CheckBox4B_4 As CheckBox

#Region "Contatore step e Page Setup"
    ''' <summary>
    ''' Starts at zero, as every Integer field does, until some code assigns it.
    ''' </summary>
    Private numMeas As Integer
    'pagina 7
    'pagina 9


#End Region

#Region "Const"
    ''' <summary>
    ''' Being ReadOnly, it can only be assigned in its declaration or in a constructor of this
    ''' class.
    ''' </summary>
    Private ReadOnly addrSetup As Integer

#End Region

End Class
