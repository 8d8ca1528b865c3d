Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices

Partial Public Class FormViewSQL
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Dim delta_H          As Double = 83.14472
    Dim fg_document_preview      As Boolean = False
    Dim fg_execute_query  As Boolean = False
    Dim fg_View_MySQL_Connect    As Boolean = False
    Dim _name_collection As String = ""
    Dim fg_curve_marker As Boolean = False
    Dim fg_curve_visible As Boolean = True
    Dim fg_collapsed As Boolean = True
    Dim fg_save_yaxis_MySQL As Boolean = True
    Dim fg_alarm_LOW_marker As Boolean = False
    Dim fg_alarm_HIGH_marker As Boolean = False
    Dim fg_cercaDati As Boolean = False
    Dim From_DateMySQL As String = ""
    Dim To_DateMySQL As String = ""
    Dim From_DateMySQL_double As Double = 0
    Dim To_DateMySQL_double As Double = 0
    Friend timeRefresh As Integer = 1000 '// m secondi
    ''' <summary>
    ''' With timeRefresh at 1000 ms, the default of 15 gives 15 × 1000 ms = 15 seconds.
    ''' </summary>
    Dim cntTimeRefresh As Integer = 15 '// n * m secondi
    Dim fg_load As Boolean = False
    Dim fg_nodo As Boolean = False
    Dim fg_newNodeSelect As Boolean = True
    ''' <summary>
    ''' Declaring with upper bound -1 gives empty arrays, not Nothing, so Length is 0 and ReDim
    ''' Preserve can grow them without a null check.
    ''' </summary>
    Public chk_Preview(-1) As CheckBox
    Public TabPage(-1) As TabPage
    Public DataGridView_ViewMySQL(-1) As DataGridView
    Private coltext As DataGridViewColumn = New DataGridViewTextBoxColumn
    Dim dset As DataSet = New DataSet

    Dim minimo As Double = 0
    Dim maximo As Double = 0

    Public Sub New()
        InitializeComponent()
        ' The columns the code fills: a YAXIS_ row per curve (the tick draws it, min/max scale it,
        ' the last cell shows its colour) and a row of statistics per measure.
        For Each nome As String In {"AP_NAME", "ED_NAME", "MEAS_NAME", "MEAS_TEXT", "AUTOSCALE_Y", "MIN_Y", "MAX_Y", "COLOR"}
            Dim colonna As DataGridViewColumn = If(nome = "AUTOSCALE_Y", New DataGridViewCheckBoxColumn, CType(New DataGridViewTextBoxColumn, DataGridViewColumn))
            colonna.Name = nome : colonna.HeaderText = nome
            dataGridView_SelectColor.Columns.Add(colonna)
        Next
        For Each nome As String In {"ap_name", "ed_name", "meas_name", "meas_text", "max", "min", "avg", "stddev", "mkt", "enable_mkt", "act_energy_mkt", "max-min", "max-avg", "avg-min"}
            dataGridView_Statistics.Columns.Add(nome, nome)
        Next
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
