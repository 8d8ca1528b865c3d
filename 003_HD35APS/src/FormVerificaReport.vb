''' <summary>
''' Shows a two-option dialog for the report named in Info_PDF.name and, once the user confirms,
''' writes the chosen option into Info_PDF.fg_ver as 1 or 2. When fg_CFR21_IxteNix or
''' fg_CFR21_part11 is set, the user must also pass a password check in FormUserPassw_ScreenSaver
''' before the choice is stored. Every click resets the screensaver timeout. OK stays disabled until
''' a radio button changes after loading.
''' </summary>
Public Class FormVerificaReport
    ''' <summary>
    ''' Stays True while Load sets the controls up, so the CheckedChanged events raised there do not
    ''' enable OK.
    ''' </summary>
    Dim fg_load As Boolean = True
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        ReinizializzaTimeoutScreenSaver()


        Dim risp As DialogResult
        ' The default button is Cancel, so pressing Enter closes the form without storing a
        ' choice.
        risp = MessageBox.Show(StringaTesto(4121), NOME_DELTALOG, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If risp = Windows.Forms.DialogResult.OK Then

            If fg_CFR21_IxteNix Then
                ' Resetting the result to -2 first means only a 0 written by the password form
                ' counts as success.
                fg_verify_Password = -2
                FormUserPassw_ScreenSaver.ShowDialog()
                Select Case fg_verify_Password
                    Case 0
                        fg_stato_BloccoSchermo = 0 'sblocco lo schermo per attivare lo screensaver
                        date1 = Now
                        date2 = Now
                    Case Else
                        MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                End Select
            End If
            ' If both flags are set, the password is asked twice.
            If fg_CFR21_part11 Then
                fg_verify_Password = -2
                FormUserPassw_ScreenSaver.ShowDialog()
                Select Case fg_verify_Password
                    Case 0
                        fg_stato_BloccoSchermo = 0 'sblocco lo schermo per attivare lo screensaver
                        date1 = Now
                        date2 = Now
                    Case Else
                        MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        fg_stato_BloccoSchermo = 0 'sblocco lo schermo per attivare lo screensaver
                        Exit Sub
                End Select
            End If


            ' OK is enabled only after a user change, so normally one button is checked here. If
            ' neither is, fg_ver keeps its previous value.
            If RadioButton1.Checked Then Info_PDF.fg_ver = 1
            If RadioButton2.Checked Then Info_PDF.fg_ver = 2
        End If
        Me.Close()
    End Sub

    Private Sub TableLayoutPanel2_MouseClick(sender As Object, e As MouseEventArgs) Handles RadioButton2.MouseClick, RadioButton1.MouseClick, Button_OK.MouseClick, Button_Exit.MouseClick, Label1B.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub


    Private Sub FormVerificaReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True

        ReinizializzaTimeoutScreenSaver()

        Me.Text = Info_PDF.name
        Label1B.Text = StringaTesto(4122) + " " + Info_PDF.name
        GroupBox1.Text = StringaTesto(4123)
        RadioButton1.Text = StringaTesto(4124)
        RadioButton2.Text = StringaTesto(4125)
        Button_OK.Text = StringaTesto(4126)
        Button_Exit.Text = StringaTesto(4127)
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        Button_OK.Enabled = False
        Button_Exit.Enabled = True
        fg_load = False
    End Sub
    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()

        Me.Close()
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub
        Button_OK.Enabled = True
    End Sub
End Class
