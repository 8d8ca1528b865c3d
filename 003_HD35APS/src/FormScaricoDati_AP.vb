''' <summary>
''' Dump of the access point's logged data (scarico_dati_AP). Button8B_2 asks the oldest record
''' (SetAP_state 24, "RP"): the reply fills the pickers with the whole range. Button8B_1 starts the
''' download between the dates of DateTimePicker8B_1/2 (start date and time) and 8B_3/4 (end)
''' with "UT;start;end;1" (SetAP_state 25, fg_dump_fromAP 0); MDIParent1 shows the received text,
''' the progress and the state here, and gives RadioButton8B_1 to Parsing_DumpMemory. While the
''' download runs, the same button asks to abort it.
''' </summary>
Public Class FormScaricoDati_AP

    Private Sub FormScaricoDati_AP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(2486)
        Label5.Text = " - "
        Button8B_2.Text = StringaTesto(2233)
        Button8B_2.Enabled = True
        Button8B_1.Text = StringaTesto(1015)
        Button8B_1.Enabled = True
        RadioButton8B_1.Text = StringaTesto(5640)
        RadioButton8B_2.Text = StringaTesto(5641)
        ProgressBar1.Value = 0
        Label8B_5.Text = ""
        RichTextBox8B_1.Text = ""
        DateTimePicker8B_3.Value = Now
        DateTimePicker8B_4.Value = Now
    End Sub

    Private Function InCorso() As Boolean
        Return Button8B_1.Text = StringaTesto(1140)
    End Function

    Private Sub Button8B_2_Click(sender As Object, e As EventArgs) Handles Button8B_2.Click
        ReinizializzaTimeoutScreenSaver()
        If InCorso() Then Exit Sub
        Button8B_2.Enabled = False
        SetAP_state = 24
        fg_req_AP_log_oldest = 0
    End Sub

    Private Sub Button8B_1_Click(sender As Object, e As EventArgs) Handles Button8B_1.Click
        ReinizializzaTimeoutScreenSaver()
        If Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If InCorso() Then
            If MessageBox.Show(StringaTesto(2126), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                fg_dumpAbort_fromAP = True
            End If
            Exit Sub
        End If
        RichTextBox8B_1.Text = StringaTesto(2127)
        Button8B_1.Enabled = False
        Button8B_1.Image = My.Resources.delete21
        Button8B_1.Text = StringaTesto(1140)
        ProgressBar1.Value = 0
        ' yyMMddHHmmss: the date from the first picker of each pair, the time from the second.
        dataInizioDumpAP = DateTimePicker8B_1.Value.ToString("yyMMdd") & DateTimePicker8B_2.Value.ToString("HHmmss")
        dataFineDumpAP = DateTimePicker8B_3.Value.ToString("yyMMdd") & DateTimePicker8B_4.Value.ToString("HHmmss")
        ListaDumpAP.Clear()
        IndiceStepDumpAp = 0
        SetAP_state = 25
        fg_dump_fromAP = 0
    End Sub

    Private Sub FormScaricoDati_AP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReinizializzaTimeoutScreenSaver()
        If Not InCorso() OrElse fg_dump_fromAP = -1 Then Exit Sub
        If MessageBox.Show(StringaTesto(2126), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            fg_dumpAbort_fromAP = True
        Else
            e.Cancel = True
        End If
    End Sub

End Class
