' Shows a local report with a logo image passed in by file path, and restarts the screen-saver
' timeout whenever the form is clicked, moved or resized.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports MimeKit
Imports MailKit.Net.Smtp
Public Class FormReport_x

    Private Sub FormReport_x_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' External images must be enabled, or the report cannot load the logo file named by the
        ' ImagePath parameter.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True

        Dim path As String = My.Application.Info.DirectoryPath & "/logo_ubuntu.bmp"
        Dim rp As ReportParameter = New ReportParameter("ImagePath", path)
        Me.ReportViewer1.LocalReport.SetParameters(rp)

        ' The refresh comes after SetParameters, so the rendered report uses the new path.
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub FormReport_x_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' One handler serves both Move and Resize.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Move, Me.Resize
        ReinizializzaTimeoutScreenSaver()
    End Sub


End Class
