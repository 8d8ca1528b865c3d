' Declares several picture boxes and buttons for the form, and calls
' ReinizializzaTimeoutScreenSaver each time the form is resized or moved.
Imports System.Data.OleDb
Imports System.Data.Odbc
Partial Public Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers in any part of this partial class attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents PictureBox6B_1 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox6B_2 As System.Windows.Forms.PictureBox
    Public WithEvents Button_Reload As System.Windows.Forms.Button
    Public WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox6B_3 As System.Windows.Forms.PictureBox
    Public WithEvents Button30 As System.Windows.Forms.Button

    ''' <summary>
    ''' Moving the form and resizing it both take this same path; sender and e are not used.
    ''' </summary>
    Private Sub Me_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
