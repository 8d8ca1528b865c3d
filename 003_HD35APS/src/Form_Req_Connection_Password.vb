Imports System.Text
Imports System.Security.Cryptography
Imports System.IO


''' <summary>
''' Shows a password prompt with a ten-second countdown, prefilled from a remembered password if one
''' is stored for this machine. On load it reads password.txt, decrypts it with TripleDES, and uses
''' it only if it begins with the machine name. Prosegui runs when Apply passes its digits-only
''' check, when Enter is pressed, or when the countdown ends. It first saves or deletes the
''' remembered password according to CheckBox1. It then hands the text to VerificaPsw, which sets
''' the shared flags and closes the form.
''' </summary>
Public Class Form_Req_Connection_Password

    ''' <summary>
    ''' True while Load is filling controls, so TextChanged can tell setup apart from user typing.
    ''' </summary>
    Dim fg_load As Boolean = True
    ''' <summary>
    ''' Seconds before the prompt submits on its own; time_end counts down from this value.
    ''' </summary>
    Dim START_TIME As Integer = 10
    '******************************************************************************************
    'Gestisce Reinizializzazione Timeout ScreenSaver
    '******************************************************************************************
    Dim time_end As Integer = START_TIME
    '******************************************************************************************

    '******************************************************************************************
    'Gestisce Reinizializzazione Timeout ScreenSaver
    '******************************************************************************************
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
    '******************************************************************************************

    Private Sub Form_Req_Connection_Password_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Must be set before TextBox1.Text is assigned, or TextChanged would stop the countdown
        ' and hide its indicator during setup.
        fg_load = True

        PictureBox1.Visible = True
        Label2.Visible = True

        Me.Text = StringaTesto(2739)
        Label1.Text = StringaTesto(3334)
        CheckBox1.Text = StringaTesto(3337)
        TextBox1.Text = ""
        '**************************************************************************
        time_end = START_TIME
        ' "{0:00}" pads to two digits, so 10 shows "10... sec" and 9 shows "09... sec".
        Label2.Text = String.Format("{0:00}", time_end) + "... sec"
        '**************************************************************************
        Button_Apply.Text = StringaTesto(73)


        Dim str_app As String = ""
        '****************************************************************************************************************************
        Dim str1 As String = ""
        ' A remembered password is kept encrypted and Base64 encoded in password.txt under
        ' DirectoryIni.
        If IO.File.Exists(DirectoryIni & "password.txt") Then
            str1 = IO.File.ReadAllText(DirectoryIni & "password.txt")
            ' In VB an empty string equals Nothing, so an empty file skips decryption and str_app
            ' stays "".
            If str1 <> Nothing Then
                str_app = Decripta(str1)
            End If
        End If
        Dim result As String = ""
        ' Only a value that begins with this machine's name is accepted, so a file copied from
        ' another machine is ignored. Decripta returns Nothing on failure, which this check also
        ' covers.
        If str_app IsNot Nothing AndAlso str_app.StartsWith(Environment.MachineName) Then
            CheckBox1.Checked = True
            ' Replace strips every occurrence of the machine name, not only the prefix, and the
            ' remainder is trimmed into the box.
            result = str_app.Replace(Environment.MachineName, "")
            TextBox1.Text = Convert.ToString(result.Trim())
        End If
        '****************************************************************************************************************************
        fg_verify_ConnectionPassword = -1
        '***************************************************************************
        Timer1.Interval = 1000
        ' Ticks once per second and drives the countdown in Timer1_Tick.
        Timer1.Enabled = True
        '***************************************************************************
        Me.fg_load = False

    End Sub

    ''' <summary>
    ''' Remembers or forgets the password according to CheckBox1, then verifies it. Apply, Enter and
    ''' countdown expiry all end here.
    ''' </summary>
    Private Sub Prosegui()
        If CheckBox1.Checked = True Then
            '****************************************************************************************************************************
            Dim str1 As String = Cripta_password(TextBox1.Text)
            ' Stores the machine name followed by the password, in the same format Load expects.
            IO.File.WriteAllText(DirectoryIni & "password.txt", str1)
            '****************************************************************************************************************************
        Else
            '****************************************************************************************************************************
            If IO.File.Exists(DirectoryIni & "password.txt") Then IO.File.Delete(DirectoryIni & "password.txt")
            '****************************************************************************************************************************
        End If
        '******************************
        VerificaPsw(TextBox1.Text)
        '******************************
    End Sub

    ''' <summary>
    ''' Only this path checks the input. Enter and countdown expiry call Prosegui without it.
    ''' </summary>
    Private Sub Button_Apply_Click(sender As System.Object, e As System.EventArgs) Handles Button_Apply.Click
        '******************************************************************************************
        'Gestisce Reinizializzazione Timeout ScreenSaver
        '******************************************************************************************
        ReinizializzaTimeoutScreenSaver()
        '******************************************************************************************
        'verifichiamo se psw è numerica
        '*******************************
        Dim str_psw As String = TextBox1.Text
        ' Accepts one or more ASCII-style digits and nothing else, so "" or "12a" is rejected with
        ' a message and the form stays open.
        Dim pattern As New Text.RegularExpressions.Regex("^\d+$")
        If pattern.IsMatch(str_psw) = False Then
            MsgBox(StringaTesto(4574), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Prosegui()

    End Sub

    ''' <summary>
    ''' Prefixes the machine name before encrypting. Load depends on this prefix to accept the
    ''' stored value.
    ''' </summary>
    Private Function Cripta_password(ByVal pass As String) As String
        Dim str_out As String
        str_out = Environment.MachineName & pass
        Dim temp_pass As String = Cripta(str_out)
        Return temp_pass
    End Function

    ''' <summary>
    ''' Reverses Cripta: decodes from Base64, builds the key array, then decrypts. Shows any error
    ''' and returns Nothing.
    ''' </summary>
    Public Function Decripta(StringaCriptata As String) As String
        Try
            Dim StringaFromBase64 As Byte() = Convert.FromBase64String(StringaCriptata)

            ' Fills positions 0 to 7 of key from this array and positions 8 to 23 from the first
            ' 16 bytes of the next one, giving 24 bytes. Cripta repeats the same steps, so both
            ' directions use the same key.
            Dim IV_app As Byte() = New UTF8Encoding().GetBytes("12345678")
            Dim Key_app As Byte() = New UTF8Encoding().GetBytes("REPLACE_WITH_SECRET_KEY")
            Dim i As Int32
            For i = 0 To 7
                key.SetValue(IV_app(i), i)
            Next i
            For i = 8 To 23
                key.SetValue(Key_app(i - 8), i)
            Next i

            Dim StringaDecriptata As String = DecryptText(StringaFromBase64, key, iv)
            Return StringaDecriptata

        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decrypts Data with TripleDES and returns it as ASCII. A cryptographic error is shown and
    ''' returns Nothing.
    ''' </summary>
    Private Function DecryptText(Data As Byte(), Key As Byte(), IV As Byte()) As String
        Try
            ' Create a memory stream, and a CryptoStream using the memory stream and the
            ' TripleDES algorithm.
            Using ms As New MemoryStream(Data), tdes As TripleDES = TripleDES.Create(),
                  decryptor As ICryptoTransform = tdes.CreateDecryptor(Key, IV),
                  tdesStream As New CryptoStream(ms, decryptor, CryptoStreamMode.Read)
                ' Create a buffer to hold the output plaintext.
                Dim plaintext As Byte() = New Byte(Data.Length) {}

                ' Read the stream into the plaintext buffer.
                tdesStream.Read(plaintext, 0, plaintext.Length)
                ' Convert the plaintext stream back into a string.
                Return New ASCIIEncoding().GetString(plaintext)
            End Using
        Catch e As CryptographicException
            MsgBox(String.Format("A Cryptographic error occurred: {0}", e.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Encrypts with the same key layout as Decripta and returns Base64. Any error is shown and the
    ''' function returns Nothing.
    ''' </summary>
    Private Function Cripta(ByVal sData As String) As String
        Try
            ' Gen KEY
            Dim IV_app As Byte() = New UTF8Encoding().GetBytes("12345678")
            Dim Key_app As Byte() = New UTF8Encoding().GetBytes("REPLACE_WITH_SECRET_KEY")
            Dim i As Int32
            For i = 0 To 7
                key.SetValue(IV_app(i), i)
            Next i
            For i = 8 To 23
                key.SetValue(Key_app(i - 8), i)
            Next i

            ' enc
            Dim EncryptedBytes As Byte() = EncryptTextToMemory(sData, key, iv)

            Return Convert.ToBase64String(EncryptedBytes)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' The first real edit stops the countdown and hides its display, so the user is not submitted
    ''' while typing.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If fg_load = True Then Exit Sub
        '***************************************************************************
        'Blocco spegnimento automatico (stoppo Timer1)
        '***************************************************************************
        Timer1.Enabled = False
        PictureBox1.Visible = False
        Label2.Visible = False
        Button_Apply.Enabled = True
        '***************************************************************************
    End Sub

    ''' <summary>
    ''' Enter (character 13) submits straight away.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Chr(13) Then
            Prosegui()
        End If
    End Sub

    ''' <summary>
    ''' Maps the entered value to the shared flags and then closes the form. 9876 gives flag 0 and
    ''' 9999 gives flag 1. Anything else, including non-numeric text, gives -1 with loginPassword 0
    ''' and value_PW "0000".
    ''' </summary>
    Private Sub VerificaPsw(ByVal pwd As String)

        Dim psw_num As Integer = 0
        ' TryParse compares numbers, so "09876" also matches 9876.
        If Int32.TryParse(pwd, psw_num) Then
            Select Case psw_num
                Case 9876
                    fg_verify_ConnectionPassword = 0
                    '******************
                    loginPassword = 9876
                    value_PW = "9876"
                Case 9999
                    fg_verify_ConnectionPassword = 1
                    '******************
                    loginPassword = 9999
                    value_PW = "9999"
                Case Else
                    fg_verify_ConnectionPassword = -1
                    '******************
                    loginPassword = 0
                    value_PW = "0000"
            End Select
        Else
            fg_verify_ConnectionPassword = -1
            '**************************
            loginPassword = 0
            value_PW = "0000"
        End If

        ' Cleared on every outcome before the form closes.
        fg_set_PW = 0

        Me.Close()

    End Sub

    ''' <summary>
    ''' Starting at 10, nine ticks bring time_end down to 1 and the tenth tick submits, about ten
    ''' seconds after load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If time_end > 1 Then
            time_end -= 1
            Label2.Text = String.Format("{0:00}", time_end) + "... sec"
        Else
            ' Stops the timer before Prosegui so the submission cannot fire again while the form
            ' closes.
            Timer1.Enabled = False
            Prosegui()
        End If
    End Sub

    ''' <summary>
    ''' Any click on the form or its controls restarts the screensaver timeout.
    ''' </summary>
    Private Sub Button_Apply_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick, Button_Apply.MouseClick, TextBox1.MouseClick, CheckBox1.MouseClick, Label1.MouseClick, PictureBox1.MouseClick, Label2.MouseClick
        '******************************************************************************************
        'Gestisce Reinizializzazione Timeout ScreenSaver
        '******************************************************************************************
        ReinizializzaTimeoutScreenSaver()
        '******************************************************************************************
    End Sub

End Class
