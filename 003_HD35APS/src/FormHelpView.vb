''' <summary>
''' Shows a local HTML help page in a 1024x600 window and resets the screen-saver timeout on load,
''' resize, move and mouse click. Load builds the page path from the app folder, a language folder
''' and arg_help_view. The browser stays hidden until DocumentCompleted reports the page has loaded.
''' </summary>
Public Class FormHelpView

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub


    Private Sub FormHelpView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()

        Me.Text = "Help " & NOME_DELTALOG
        Me.ClientSize = New System.Drawing.Size(1024, 600)

        Dim langUsed = "ENG"
        ' USER and TED fall back to the ENG folder, and any other Language value is used directly
        ' as the folder name.
        Select Case Language
            Case "USER", "TED"
                langUsed = "ENG"
            Case Else
                langUsed = Language
        End Select

        Dim url As String = GetAppDir() & "Help_HD35AP-S\" & langUsed & "\" & arg_help_view
        webBrowser1.Url = New Uri(url, UriKind.Absolute)
        webBrowser1.Visible = False
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles webBrowser1.DocumentCompleted
        webBrowser1.Visible = True
    End Sub

    Private Sub FormHelpView_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
