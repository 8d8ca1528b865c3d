' Example host of FormUserPassw_ScreenSaver. The email server program that opens this dialog is not
' in the repository: this does its part and no more. It sets the globals the dialog reads, opens the
' real dialog modally and prints the flags the dialog set.
'   LoginDialogExample.exe LOGIN                                  (the logged-in user is LOGIN)
'   LoginDialogExample.exe ixtenix SERVER PORT USER PASSWORD      (CFR21 IxteNix: users in MySQL)
Module Program
    Sub Main(ByVal args() As String)
        fg_verify_ReqPassword = -1
        If args.Length >= 5 AndAlso args(0).ToLowerInvariant() = "ixtenix" Then
            Server_MySQL_Text = args(1)
            Port_MySQL_Text = args(2)
            UserId_MySQL_Text = args(3)
            Password_MySQL_Text = args(4)
            MySQL_Connection = New MySql.Data.MySqlClient.MySqlConnection((New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(Port_MySQL_Text), .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString)
            MySQL_Connection.Open()
            fg_MySQL_Connect = True
            fg_CFR21_IxteNix = True
            fg_verify_Password = -2
        ElseIf args.Length >= 1 Then
            Info_USER.login = args(0)
        End If

        Using dialog As New FormUserPassw_ScreenSaver
            dialog.ShowDialog()
        End Using

        Console.WriteLine("fg_verify_Password=" & fg_verify_Password & " fg_verify_ReqPassword=" & fg_verify_ReqPassword & " Info_USER.login=" & Info_USER.login)
    End Sub
End Module
