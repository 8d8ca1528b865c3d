''' <summary>
''' Tools > Screensaver: the inactivity time (ATTESA, seconds) after which the screen locks. It is
''' kept in DirectoryIni\wait.txt as "&lt;seconds&gt;;sec", the file MDIParent1 reads at start.
''' In the 21 CFR modes the change needs the user's password, like the other settings.
''' </summary>
Public Class ScreenSaverSetup

    Private Sub ScreenSaverSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(4051)
        Label1.Text = StringaTesto(5605)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, ATTESA))
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        If Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ATTESA = CInt(NumericUpDown1.Value)
        IO.File.WriteAllText(DirectoryIni & "wait.txt", ATTESA.ToString & ";sec" & vbCrLf, System.Text.Encoding.ASCII)
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
