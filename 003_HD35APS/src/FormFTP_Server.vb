Imports System.IO
Imports System.Net

''' <summary>
''' FTP client (menu ftp_server, behind Form_Req_Password): lists the logger files (.log, .lg)
''' in Directory_FTP_Text on the server set in FormFTP_setup; Scarica downloads the selected ones
''' into DirectoryDati\FTP\ and imports each into the database of its access point
''' ("AP_" + the access point's MAC, the second "_" field of the file name), as the background FTP download
''' does through Parsing_DumpMemory.
''' </summary>
Public Class FormFTP_Server

    ''' <summary>Imports a logger dump (file content) into MySQL; True when it was stored.</summary>
    Public Function Parsing_DumpMemory(testo As String, fg_database As Boolean, fg_file As Boolean, matricola As String) As Boolean
        Return Utility.Parsing_DumpMemory(testo, fg_database, fg_file, matricola)
    End Function

    Private Function Richiesta(file As String, metodo As String) As FtpWebRequest
        If Server_FTP_Text Is Nothing Then FormFTP_setup.CaricaImpostazioniFTP()
        Dim uri As String = "ftp://" & Server_FTP_Text.Trim & ":" & Port_FTP_Text.Trim & "/" & (Directory_FTP_Text.Trim & "/" & file).TrimStart("/"c)
        Dim req As FtpWebRequest = CType(WebRequest.Create(uri), FtpWebRequest)
        req.Method = metodo
        req.Credentials = New NetworkCredential(Username_FTP_Text, Password_FTP_Text)
        Return req
    End Function

    Private Sub FormFTP_Server_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(2643)
        Button_Aggiorna.Text = StringaTesto(1543)
        Button_Scarica.Text = StringaTesto(1015)
        Button_Exit.Text = StringaTesto(1007)
        Aggiorna()
    End Sub

    Private Sub Aggiorna()
        ListBox1.Items.Clear()
        Try
            Using risposta As WebResponse = Richiesta("", WebRequestMethods.Ftp.ListDirectory).GetResponse(), lettore As New StreamReader(risposta.GetResponseStream())
                While Not lettore.EndOfStream
                    Dim nome As String = Path.GetFileName(lettore.ReadLine().Trim)
                    If nome.EndsWith(".log") OrElse nome.EndsWith(".lg") Then ListBox1.Items.Add(nome)
                End While
            End Using
            Label_Status.Text = Server_FTP_Text & ": " & ListBox1.Items.Count.ToString
        Catch ex As Exception
            Label_Status.Text = ex.Message
        End Try
    End Sub

    Private Sub Button_Aggiorna_Click(sender As Object, e As EventArgs) Handles Button_Aggiorna.Click
        ReinizializzaTimeoutScreenSaver()
        Aggiorna()
    End Sub

    Private Sub Button_Scarica_Click(sender As Object, e As EventArgs) Handles Button_Scarica.Click
        ReinizializzaTimeoutScreenSaver()
        Dim importati As Integer = 0
        Directory.CreateDirectory(DirectoryDati & "FTP\")
        Me.Cursor = Cursors.WaitCursor
        For Each nome As String In ListBox1.SelectedItems
            Try
                Dim contenuto As String
                Using risposta As WebResponse = Richiesta(nome, WebRequestMethods.Ftp.DownloadFile).GetResponse(), lettore As New StreamReader(risposta.GetResponseStream())
                    contenuto = lettore.ReadToEnd()
                End Using
                File.WriteAllText(DirectoryDati & "FTP\" & nome, contenuto)
                Dim campi() As String = nome.Split("_"c)
                If campi.Length > 1 AndAlso Parsing_DumpMemory(contenuto, True, False, "AP_" & campi(1).Trim) Then importati += 1
            Catch ex As Exception
                Label_Status.Text = nome & ": " & ex.Message
            End Try
        Next
        Me.Cursor = Cursors.Default
        Label_Status.Text = importati.ToString & " / " & ListBox1.SelectedItems.Count.ToString
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
