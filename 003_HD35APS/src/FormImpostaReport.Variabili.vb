' Holds the form's constructor, its disposal and the per-instance state its partial parts share:
' flags, counters, zero-length control arrays, empty text fields, a data set and min/max values.
Partial Public Class FormImpostaReport
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private fg_load As Boolean = True
    Dim actual_table_view As Integer = 0
    ''' <summary>
    ''' An upper bound of -1 makes these zero-length arrays rather than Nothing, so Length is 0
    ''' until they are resized.
    ''' </summary>
    Dim chk_Meas(-1) As CheckBox
    Dim bt_Meas(-1) As Button
    Dim chk_Alarm(-1) As CheckBox
    Dim bt_Alarm(-1) As Button

    Dim view_next As Integer = 0
    Dim view_next_max As Integer = 0

    Dim zg(-1) As ZedGraph.ZedGraphControl
    Dim TabPage_report(-1) As TabPage
    Dim DataGridView_ViewMySQL_report(-1) As DataGridView

    ''' <summary>
    ''' These start as empty strings, not Nothing.
    ''' </summary>
    Private _company As String = ""
    Private _address As String = ""
    Private _city As String = ""
    Private _province As String = ""
    Private _tel As String = ""
    Private _fax As String = ""
    Private _email As String = ""
    Private _activity As String = ""
    Private _employer As String = ""

    Dim coltext As DataGridViewColumn = New DataGridViewTextBoxColumn
    Dim dset As New DataSet
    Dim minimo As Double = 0D
    Dim maximo As Double = 0D

    Dim fg_blocco_treeView As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This is in Finally, so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
