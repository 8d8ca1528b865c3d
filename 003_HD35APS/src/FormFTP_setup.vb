''' <summary>
''' FTP setup (menu ftp_setup, behind Form_Req_Password): the FTP server the background download
''' (DowloadFTP) and FormFTP_Server read, in Server_FTP_Text, Username_FTP_Text,
''' Password_FTP_Text, Port_FTP_Text and Directory_FTP_Text. Save keeps them in
''' DirectoryIni\FTP_CurrentSession.xml (dataCurr_FTP), the password encrypted as the MySQL
''' session keeps its own; CaricaImpostazioniFTP reads the file back.
''' </summary>
Public Class FormFTP_setup

    ''' <summary>
    ''' This is rebuilt on every read from DirectoryIni with no separator added, so DirectoryIni
    ''' must end with one.
    ''' </summary>
    Private Shared ReadOnly Property FileSessione As String
        Get
            Return DirectoryIni & "FTP_CurrentSession.xml"
        End Get
    End Property

    ''' <summary>
    ''' Each call replaces dataCurr_FTP with a new table. Its five columns are declared before
    ''' reading, so they exist even when the file is missing.
    ''' </summary>
    Public Shared Sub CaricaImpostazioniFTP()
        dataCurr_FTP = New DataTable("FTP")
        For Each colonna As String In {"server", "user", "password", "port", "directory"}
            dataCurr_FTP.Columns.Add(colonna)
        Next
        If IO.File.Exists(FileSessione) Then dataCurr_FTP.ReadXml(FileSessione)
        If dataCurr_FTP.Rows.Count = 0 Then dataCurr_FTP.Rows.Add("127.0.0.1", "", "", "21", "/")
        ' Only row 0 is read, which matches Save, since Save always leaves exactly one row.
        With dataCurr_FTP.Rows(0)
            Server_FTP_Text = .Item("server").ToString
            Username_FTP_Text = .Item("user").ToString
            ' An empty stored password stays empty and is never passed to Decrypt, mirroring Save,
            ' which never encrypts an empty one.
            Password_FTP_Text = If(.Item("password").ToString = "", "", RijndaelSimple.Decrypt(.Item("password").ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
            Port_FTP_Text = .Item("port").ToString
            Directory_FTP_Text = .Item("directory").ToString
        End With
    End Sub

    Private Sub FormFTP_setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(2696)
        Label1.Text = StringaTesto(1318)
        Label2.Text = StringaTesto(1319)
        Label3.Text = StringaTesto(1320)
        Label4.Text = StringaTesto(3179)
        Label5.Text = StringaTesto(1321)
        Button_Save.Text = StringaTesto(2468)
        Button_Exit.Text = StringaTesto(1007)
        ' The file is read again here, so the boxes show what is on disk.
        CaricaImpostazioniFTP()
        TextBox_Server.Text = Server_FTP_Text
        TextBox_User.Text = Username_FTP_Text
        TextBox_Password.Text = Password_FTP_Text
        TextBox_Port.Text = Port_FTP_Text
        TextBox_Directory.Text = Directory_FTP_Text
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        Dim porta As Integer
        ' Only the server (not blank) and the port (a whole number) are checked. The port is saved
        ' as porta.ToString, so " 021 " is stored as "21".
        If TextBox_Server.Text.Trim = "" OrElse Not Integer.TryParse(TextBox_Port.Text.Trim, porta) Then
            MessageBox.Show(StringaTesto(1318) & " / " & StringaTesto(3179), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim cifrata As String = If(TextBox_Password.Text = "", "", RijndaelSimple.Encrypt(TextBox_Password.Text, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
        ' Clearing before adding keeps the table at the single row that CaricaImpostazioniFTP
        ' reads.
        dataCurr_FTP.Rows.Clear()
        dataCurr_FTP.Rows.Add(TextBox_Server.Text.Trim, TextBox_User.Text.Trim, cifrata, porta.ToString, TextBox_Directory.Text.Trim)
        dataCurr_FTP.WriteXml(FileSessione, XmlWriteMode.WriteSchema)
        ' Reloading puts the saved values, with the password decrypted again, into the globals
        ' that FormFTP_Server and the background download read.
        CaricaImpostazioniFTP()
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
