Imports System.Reflection
Imports HD35RAP_S_EMAIL
Imports HD35RAP_S_EMAIL_SERVER
Imports MySql.Data.MySqlClient
Imports Xunit

' 004's re-login dialog (FormUserPassw_ScreenSaver) as the program joins it: the globals set, the
' dialog shown modally, login and password typed once it is shown and Button_OK clicked; the dialog
' closes itself and the test reads the flags it set. CFR21 IxteNix mode runs on the MariaDB on 127.0.0.1.
Public Class LoginDialogTests
    Implements IDisposable
    Private Const Server As String = "server=127.0.0.1;port=3306;user id=root; password=root"

    ' Runs a step of the dialog. A window still open after 20 s (under Mono a MessageBox is a modal
    ' form too) is closed, and the test fails instead of hanging.
    Private Shared Function Guarded(ByVal stepOfDialog As Func(Of Object)) As Object
        Dim hung As Boolean = False
        Using guard As New Timer With {.Interval = 20000}
            AddHandler guard.Tick, Sub()
                                       hung = True
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           f.Close()
                                       Next
                                   End Sub
            guard.Start()
            Guarded = stepOfDialog()
        End Using
        Assert.False(hung, "a window of the dialog did not close by itself")
    End Function

    ' Shows the dialog, fills its text boxes and clicks OK once it is up.
    Private Shared Sub Login(ByVal login As String, ByVal password As String)
        Using dialog As New FormUserPassw_ScreenSaver
            AddHandler dialog.Shown, Sub()
                                         dialog.TextBox1B_4.Text = login
                                         dialog.TextBox1.Text = password
                                         dialog.Button_OK.PerformClick()
                                     End Sub
            Guarded(Function() dialog.ShowDialog())
        End Using
    End Sub

    ' Calls one of the dialog's own private functions (its encryption, its table creation).
    Private Shared Function CallDialog(ByVal name As String, ParamArray args() As Object) As Object
        Using dialog As New FormUserPassw_ScreenSaver
            Return Guarded(Function() GetType(FormUserPassw_ScreenSaver).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, args))
        End Using
    End Function

    Private Shared Function Sql(ByVal query As String, ParamArray values() As Object) As Object
        Using conn As New MySqlConnection(Server), cmd As New MySqlCommand(query, conn)
            conn.Open()
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' The host's part in CFR21 IxteNix mode: the MySQL settings and the open connection.
    Private Shared Sub IxteNixMode()
        Server_MySQL_Text = "127.0.0.1" : Port_MySQL_Text = "3306" : UserId_MySQL_Text = "root" : Password_MySQL_Text = "root"
        MySQL_Connection = New MySqlConnection(Server)
        MySQL_Connection.Open()
        fg_MySQL_Connect = True
        fg_CFR21_IxteNix = True
    End Sub

    ' Stores a user with the dialog's own encryption of the password, in the table the dialog creates.
    Private Shared Sub StoreUser(ByVal login As String, ByVal password As String, ByVal profile As Integer)
        CallDialog("CreoDataBase_InfoUSER_MySQL")
        Sql("DELETE FROM hd35ap_s.members_rev1 WHERE login = @p0", login)
        Sql("INSERT INTO hd35ap_s.members_rev1 (login, password, inactive, firstname, surname, email, profile, changepasswordatlogon) VALUES (@p0, @p1, 0, 'Test', 'User', 'test@localhost', @p2, 0)",
            login, CallDialog("Cripta_password", password), profile)
    End Sub

    ' Leaves the mode switch as the other tests expect it.
    Public Sub Dispose() Implements IDisposable.Dispose
        fg_CFR21_IxteNix = False
    End Sub

    <Fact>
    Public Sub IxteNix_CreatesMembersTableWhenMissing()
        IxteNixMode()
        Sql("DROP TABLE IF EXISTS hd35ap_s.members_rev1")
        fg_verify_Password = -2
        Login("nobody", "none")
        Assert.Equal(1L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'hd35ap_s' AND table_name = 'members_rev1'")))
        Assert.Equal(-1, fg_verify_Password)
    End Sub

    <Fact>
    Public Sub IxteNix_StoredUserLogsInWithRightPassword()
        IxteNixMode()
        StoreUser("t004_admin", "Right-Pass1", 2)
        Info_USER.login = ""
        fg_verify_Password = -2
        Login("t004_admin", "Right-Pass1")
        Assert.Equal(0, fg_verify_Password)
        Assert.Equal("t004_admin", Info_USER.login)
    End Sub

    <Fact>
    Public Sub IxteNix_WrongPasswordEmptyFieldOrOtherProfileIsRefused()
        IxteNixMode()
        StoreUser("t004_admin", "Right-Pass1", 2)
        StoreUser("t004_viewer", "Right-Pass1", 1)
        For Each attempt In {({"t004_admin", "Wrong-Pass"}), ({"t004_admin", ""}), ({"", "Right-Pass1"}), ({"t004_viewer", "Right-Pass1"})}
            fg_verify_Password = -2
            Login(attempt(0), attempt(1))
            Assert.Equal(-1, fg_verify_Password)
        Next
        ' An inactive user is refused, right password or not.
        Sql("UPDATE hd35ap_s.members_rev1 SET inactive = 1 WHERE login = @p0", "t004_admin")
        fg_verify_Password = -2
        Login("t004_admin", "Right-Pass1")
        Assert.Equal(-1, fg_verify_Password)
    End Sub

    <Fact>
    Public Sub InfoUser_PasswordCheckOfTheLoggedInUser()
        fg_CFR21_IxteNix = False
        Info_USER.login = "t004_operator"
        Info_USER.password = CStr(CallDialog("Cripta_password", "Op-Pass1"))
        For Each attempt In {({"t004_operator", "Op-Pass1", "0"}), ({"t004_operator", "Wrong", "-1"}), ({"someone_else", "Op-Pass1", "-1"})}
            fg_utente_provvisorio = False
            fg_verify_Password = -2
            Login(attempt(0), attempt(1))
            Assert.Equal(CInt(attempt(2)), fg_verify_Password)
        Next
        ' A provisional user passes without a password check.
        fg_utente_provvisorio = True
        fg_verify_Password = -2
        Login("t004_operator", "")
        fg_utente_provvisorio = False
        Assert.Equal(0, fg_verify_Password)
    End Sub

    <Fact>
    Public Sub InfoUser_CodesSetReqPassword()
        fg_CFR21_IxteNix = False
        Info_USER.login = "t004_operator"
        For Each attempt In {({"9876", "0"}), ({"9999", "1"}), ({"1234", "-1"})}
            fg_verify_Password = 0
            fg_verify_ReqPassword = -5
            Login("t004_operator", attempt(0))
            Assert.Equal(CInt(attempt(1)), fg_verify_ReqPassword)
        Next
    End Sub
End Class
