Imports System.Text
Imports MySql.Data.MySqlClient

Public Class Form_Req_Password
    ''' <summary>
    ''' True while the form is loading, so the TextChanged event raised by clearing TextBox1 in Load
    ''' does not enable Button_Apply.
    ''' </summary>
    Dim fg_load As Boolean = True

    ''' <summary>
    ''' Moving or resizing the form counts as user activity and restarts the screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Form_Req_Password_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True

        Me.Text = StringaTesto(2739)


        ' A value of -2 means a user password check is requested, and the label gets the 21CFR11
        ' prefix.
        If fg_verify_Password = -2 Then
            Label1.Text = "21CFR11: " & StringaTesto(3334)
        Else
            Label1.Text = StringaTesto(3334)
        End If
        TextBox1.Text = ""

        Button_Apply.Text = StringaTesto(73)

        ' The connection-password result is reset to -1 each time the form opens.
        fg_verify_ConnectionPassword = -1

        ' With the bypass set, fg_verify_Password is forced to 0, so VerificaPsw takes its second
        ' branch and closes the form while it is still loading.
        If fg_bypass_cfr21_password Then
            fg_verify_Password = 0
            VerificaPsw()
        End If


        fg_load = False
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        VerificaPsw()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ReinizializzaTimeoutScreenSaver()
        ' Skips the button enable for text changes made by Load itself.
        If fg_load Then Exit Sub

        Button_Apply.Enabled = True


    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Pressing Enter submits the password the same way as Button_Apply.
        If e.KeyChar = Chr(Keys.Enter) Then VerificaPsw()
    End Sub

    ''' <summary>
    ''' The fixed prefix is added before encryption; the output is compared with Info_USER.password,
    ''' so stored passwords must be built the same way.
    ''' </summary>
    Friend Shared Function Cripta_password(ByVal pass As String) As String
        Dim mystring As String = "<PASSWORD_SALT>" & pass
        Cripta_password = Cripta(mystring)
    End Function

    ''' <summary>
    ''' Builds a 24-byte key from 8 bytes of Key1 followed by 16 bytes of Key2; on any exception it
    ''' shows the message and returns Nothing, so the later comparison fails.
    ''' </summary>
    Private Shared Function Cripta(ByVal sData As String) As String
        Try
            Dim Key1() As Byte = Encoding.UTF8.GetBytes("<KEY_PART_1>")
            Dim Key2() As Byte = Encoding.UTF8.GetBytes("<KEY_PART_2_PLACEHOLDER>")

            Dim i As Integer
            For i = 0 To 7
                key(i) = Key1(i)
            Next i

            For i = 8 To 23
                key(i) = Key2(i - 8)
            Next i


            Dim EncryptedBytes As Byte() = EncryptTextToMemory(sData, key, iv)
            Cripta = Convert.ToBase64String(EncryptedBytes)

            Return Cripta
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Nothing
    End Function

    Private Sub VerificaPsw()
        Dim Password As String = ""


        ' 0 means success and -1 means failure; every path closes the form, and the caller reads
        ' the flags.
        If fg_verify_Password = -2 Then
            ' Temporary users are checked on trimmed plain text, while other users are checked on
            ' the untrimmed text after encryption.
            If fg_utente_provvisorio Then
                Password = TextBox1.Text.Trim
                If Password = "9876" Then 'password provvisori
                    fg_verify_Password = 0
                Else
                    fg_verify_Password = -1
                End If


            Else
                Password = Cripta_password(TextBox1.Text)
                If Password = Info_USER.password Then
                    fg_verify_Password = 0
                    fg_verify_ReqPassword = 0
                Else
                    fg_verify_Password = -1
                    fg_verify_ReqPassword = -1
                End If
            End If
            Close()
        Else
            ' In CFR21 part 11 mode this branch sets no flag, so fg_verify_ReqPassword keeps its
            ' previous value.
            If Not fg_CFR21_part11 Then
                Select Case TextBox1.Text
                    Case "9876"
                        fg_verify_ReqPassword = 0
                    Case "9999"
                        fg_verify_ReqPassword = 1
                    Case Else
                        fg_verify_ReqPassword = -1
                End Select
            End If

            Close()
        End If
    End Sub
    ''' <summary>
    ''' A click on the form, the label, the text box or the button restarts the screen-saver
    ''' timeout.
    ''' </summary>
    Private Sub Button_Apply_MouseClick(sender As Object, e As MouseEventArgs) Handles Button_Apply.MouseClick, TextBox1.MouseClick, Label1.MouseClick, Me.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
