''' <summary>
''' Imports log files saved by the HD208 (.log / .lg) into the database: each chosen file is read
''' and handed to the same parser that imports the loggers' files fetched by FTP
''' (FormFTP_Server.Parsing_DumpMemory).
''' </summary>
Public Class FormImportLog

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormImportLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(4709)
        Label5.Text = ""
        Button_Exit.Text = StringaTesto(1007)
    End Sub

    Private Sub Button_Open_Click(sender As Object, e As EventArgs) Handles Button_Open.Click
        ReinizializzaTimeoutScreenSaver()
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(OpenFileDialog1.FileNames)
        Button_Apply.Enabled = ListBox1.Items.Count > 0
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        Dim importati As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        For Each nome As String In ListBox1.Items
            If FormFTP_Server.Parsing_DumpMemory(System.IO.File.ReadAllText(nome), True, False, Nothing) Then importati += 1
        Next
        Me.Cursor = Cursors.Default
        Label5.Text = StringaTesto(4710) & ": " & importati & " / " & ListBox1.Items.Count
        Button_Apply.Enabled = False
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
