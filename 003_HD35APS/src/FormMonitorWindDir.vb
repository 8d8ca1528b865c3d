Option Strict Off
Option Explicit On
Option Infer Off
Imports System.Windows.Forms

Public Class FormMonitorWindDir
    Public addr_ED As String
    Public sn_ED As String
    Public ch_Meas_ED As String
    Public type_Meas_ED As String
    Dim nistr As Integer
    Dim Addr_Str_Dec As String

    ''' <summary>
    ''' Move is handled too, so dragging the window also restarts the timeout.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        ' se viene ridimensionato resetto il tempo se sono in modalità screensaver
        ReinizializzaTimeoutScreenSaver()
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub FormMonitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request, whatever its reason, is cancelled while the global flag
        ' chiudiChildForm is False.
        e.Cancel = Not (chiudiChildForm)
    End Sub


    Public Sub NuovoRecord(valore As Double, decimali As Integer, errore As String)

    End Sub


    Private Sub FormMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()

    End Sub



    ''' <summary>
    ''' The gauge fills the whole form, so clicks reach it rather than the form and restart the
    ''' timeout here.
    ''' </summary>
    Private Sub gaugeContainer1_MouseClick(sender As Object, e As MouseEventArgs) Handles gaugeContainer1.MouseClick
        ReinizializzaTimeoutScreenSaver()

    End Sub
End Class
