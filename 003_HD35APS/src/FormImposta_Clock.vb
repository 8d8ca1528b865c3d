''' <summary>
''' Lets the user view and change an instrument's clock settings, working through shared
''' module-level state rather than returning results. Load sizes the form by instrument model, fills
''' the time-zone list, sets the localized texts and starts Timer2, which every second redraws the
''' instrument date and time from DataOraAP and reacts to fg_clockSet and statoConnessione. Each
''' action handler resets the screen-saver timeout, exits unless fg_load_setupCLOCK is true, may
''' demand a password, and then records its request by clearing an fg_req_* flag and writing a code
''' into SetCLOCK_state (0 for apply or new clock, 4 for check, 5 for set, 99 for reload or cancel).
''' Date and time travel as 12-digit yyMMddHHmmss text: Set_orologio builds it and Converti_Data_Ora
''' splits it for display.
''' </summary>
Public Class FormImposta_Clock

    ''' <summary>
    ''' Starts True and is set to True again before the lost-connection message is shown. Timer2
    ''' only shows that message and closes the form while this flag is False.
    ''' </summary>
    Dim fg_messaggio_clock As Boolean = True
    ''' <summary>
    ''' Converti_Data_Ora reuses this structure for both halves of the timestamp, so when it reads
    ''' the time, anno, mese and giorno hold hours, minutes and seconds.
    ''' </summary>
    Structure FormatoData
        Dim anno As String
        Dim mese As String
        Dim giorno As String
    End Structure

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub


    ''' <summary>
    ''' Sets which clock controls are usable from the instrument's network options. It first hides
    ''' the three status pictures and disables both sync buttons. It then enables the sync buttons
    ''' if either auto time sync or auto time zone is 1. Manual date entry is disabled only when
    ''' auto time sync is 1.
    ''' </summary>
    Sub Reset_BackColor()


        PictureBox1.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        Set_time.Enabled = False
        Check_time.Enabled = False


        If (Info_AP(matr).net_auto_time_sync = 1) Or (Info_AP(matr).net_auto_time_zone = 1) Then
            Set_time.Enabled = True
            Check_time.Enabled = True
        End If

        If Info_AP(matr).net_auto_time_sync = 1 Then
            TableLayoutPanel3.Enabled = False
            CheckBox1.Enabled = False
            Button1.Enabled = False
        Else
            TableLayoutPanel3.Enabled = True
            CheckBox1.Enabled = True
            Button1.Enabled = True
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Call ReinizializzaTimeoutScreenSaver()
        ' Uses the same code as Reload before closing. FormClosing then restores the parent
        ' window.
        SetCLOCK_state = 99
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close path, including the close done by Timer2 after a lost connection, so the
    ''' MDI parent is re-enabled however the form ends.
    ''' </summary>
    Private Sub FormClock_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Call ReinizializzaTimeoutScreenSaver()

        fg_req_monitor = True
        MDIParent1.Enabled = True
        fg_stato_RS = True

    End Sub

    Private Sub FormClock_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ReinizializzaTimeoutScreenSaver()

        ' Every action handler in this form exits while this flag is False. The handlers here only
        ' lower it and restore it once they are already past that check, so they never raise it
        ' from False themselves.
        fg_load_setupCLOCK = False
        fg_clockSet = False

        Dim attivato As Boolean = False

        ' Only these eight model strings get the taller layout and the two extra group boxes. Any
        ' other model gets the 320-pixel-high layout.
        If (Info_AP(matr).InstrModel = "HD35APG") Or (Info_AP(matr).InstrModel = "HD35AP3G") Or (Info_AP(matr).InstrModel = "HD35AP4G") Or (Info_AP(matr).InstrModel = "HD35APGS") Or (Info_AP(matr).InstrModel = "HD35AP3GS") Or (Info_AP(matr).InstrModel = "HD35AP4GS") Or (Info_AP(matr).InstrModel = "HD35APW") Or (Info_AP(matr).InstrModel = "HD35APR") Then
            attivato = True
            Me.MaximumSize = New Size(360, 537)
            Me.MinimumSize = New Size(360, 537)
            Me.Size = New Size(360, 537)
        Else
            Me.MaximumSize = New Size(360, 320)
            Me.MinimumSize = New Size(360, 320)
            Me.Size = New Size(360, 320)
        End If

        GroupBox1.Visible = attivato
        GroupBox3.Visible = attivato

        ComboBox_fusi.Items.Clear()
        For i As Integer = 0 To fusi.Length - 1 Step 1
            ComboBox_fusi.Items.Add(fusi(i))
        Next
        ' Throws if fusi is empty, because Items(0) does not exist.
        ComboBox_fusi.Text = ComboBox_fusi.Items(0).ToString

        CheckBox2.Text = StringaTesto(3093)
        Label7.Text = StringaTesto(3094)
        CheckBox3.Text = StringaTesto(3095)
        Label6.Text = StringaTesto(3096)
        Label_offset.Text = StringaTesto(3097)
        CheckBox1.Text = StringaTesto(70)
        Label_checkTime.Text = StringaTesto(3098)
        Label_setTime.Text = StringaTesto(3099)
        Check_time.Text = StringaTesto(3100)
        Set_time.Text = StringaTesto(3101)

        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = "-"

        ' Builds a hint of the date field order, joined with the same separators that
        ' Converti_Data_Ora puts between the fields.
        Label40.Text = StringaTesto(1687) + SeparatoreData + StringaTesto(1688) + SeparatoreData + StringaTesto(1689)
        Label39.Text = StringaTesto(1690) + SeparatoreOre + StringaTesto(1691) + SeparatoreOre + StringaTesto(1692)

        Me.Text = StringaTesto(74)
        Label_Text.Text = Me.Text
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        CheckBox1.Checked = False
        Panel3.Visible = True
        DateTimePicker1.Enabled = True
        DateTimePicker2.Enabled = True
        Label42.Text = StringaTesto(71)
        Label41.Text = StringaTesto(72)

        ' DataOraAP must hold at least 12 digits, because Converti_Data_Ora cuts six 2-digit
        ' fields out of it.
        Label2.Text = Converti_Data_Ora(DataOraAP, 1)
        Label3.Text = Converti_Data_Ora(DataOraAP, 2)

        Timer1.Interval = 1000
        Timer1.Enabled = False
        Timer2.Interval = 1000
        Timer2.Enabled = True

        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button1.Text = StringaTesto(73)
        Button_Cancel.Text = StringaTesto(6)

        Me.Enabled = True
        Me.Cursor = Cursors.Default
        RichTextBox_status.Text = ""
        ' SetCLOCK_state is reset to -1 after the parent refresh. Reset_BackColor and
        ' Abilitazioni_cfr run last, so their enable states are the ones left in place.
        MDIParent1.AggiornaImpostaCLOCK()
        SetCLOCK_state = -1
        Call Reset_BackColor()

        Call Abilitazioni_cfr()
    End Sub


    ''' <summary>
    ''' Only acts when fg_CFR21_part11 is set. The profile code "0", "1" or "2" selects the user,
    ''' superuser or admin table, and an "n08" value of "0" in its first row disables all three
    ''' group boxes. Any other profile, or any other "n08" value such as DBNull, which gives "",
    ''' leaves them enabled. It throws if the selected table has no rows. A disabled group box
    ''' disables every child control, so this overrides the enable states set earlier.
    ''' </summary>
    Public Sub Abilitazioni_cfr()
        If fg_CFR21_part11 = False Then
            Exit Sub
        End If

        Dim abilita As Boolean = True

        Select Case Info_USER.profile

            Case "0"
                If dt_user.Rows(0).Item("n08").ToString = "0" Then
                    abilita = False
                End If
            Case "1"
                If dt_superuser.Rows(0).Item("n08").ToString = "0" Then
                    abilita = False
                End If
            Case "2"
                If dt_admin.Rows(0).Item("n08").ToString = "0" Then
                    abilita = False
                End If
        End Select

        GroupBox1.Enabled = abilita
        GroupBox3.Enabled = abilita
        GroupBox2.Enabled = abilita

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' While CheckBox1 is ticked, both pickers follow the PC clock every second, so
        ' Set_orologio then picks up the current PC date and time.
        DateTimePicker1.Value = Date.Now
        DateTimePicker2.Value = Date.Now

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If

        ' Checked means use the PC time: Timer1 drives the pickers and manual editing is blocked.
        ' Unchecked stops the timer and gives the pickers back to the user.
        If CheckBox1.Checked = True Then
            Timer1.Enabled = True
            Label41.Text = StringaTesto(1693)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            DateTimePicker2.Focus()
        Else
            Timer1.Enabled = False
            TableLayoutPanel3.Enabled = True
            Label41.Text = StringaTesto(72)
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Reads the first 12 characters of the trimmed input as yyMMddHHmmss pairs. CInt plus the "00"
    ''' format re-pads each pair, so "7 " and "07" both become "07", and "20" is put in front of the
    ''' year. With one-character separators the result is always 4+1+2+1+2 = 10 date characters, a
    ''' space, and 2+1+2+1+2 = 8 time characters. That is why tipo 1 takes Substring(0, 10) and tipo
    ''' 2 takes Substring(11, 8); any other tipo returns the full string. Short or non-numeric input
    ''' throws.
    ''' </summary>
    Private Function Converti_Data_Ora(ByVal dataOra As String, ByVal tipo As Integer) As String

        Dim temp As String = dataOra.Trim
        Dim fd As New FormatoData


        fd.anno = "20" + String.Format("{0:00}", CInt(temp.Substring(0, 2)))
        fd.mese = String.Format("{0:00}", CInt(temp.Substring(2, 2)))
        fd.giorno = String.Format("{0:00}", CInt(temp.Substring(4, 2)))

        Dim anno_def As String = fd.anno
        Dim mese_def As String = fd.mese
        Dim giorno_def As String = fd.giorno

        fd.anno = String.Format("{0:00}", CInt(temp.Substring(6, 2)))
        fd.mese = String.Format("{0:00}", CInt(temp.Substring(8, 2)))
        fd.giorno = String.Format("{0:00}", CInt(temp.Substring(10, 2)))

        Dim hh_def As String = fd.anno
        Dim mm_def As String = fd.mese
        Dim ss_def As String = fd.giorno


        dataOra = anno_def + SeparatoreData + mese_def + SeparatoreData + giorno_def + " " + hh_def + SeparatoreOre + mm_def + SeparatoreOre + ss_def

        Select Case tipo
            Case 1
                dataOra = dataOra.Substring(0, 10)
            Case 2
                dataOra = dataOra.Substring(11, 8)
        End Select


        Return dataOra
    End Function


    ''' <summary>
    ''' Converts an OLE Automation date, in which the whole part counts days and the fraction counts
    ''' part of a day, into the same 12-character yyMMddHHmmss layout. For example, a fraction of .5
    ''' gives HH 12, mm 00, ss 00.
    ''' </summary>
    Private Function DateTimeToSend(ByVal date_time As Double) As String

        Dim diplayDate As DateTime

        diplayDate = DateTime.FromOADate(date_time)

        Dim yy_def As String = String.Format("{0:yy}", diplayDate)
        Dim MM_def As String = String.Format("{0:MM}", diplayDate)
        Dim dd_def As String = String.Format("{0:dd}", diplayDate)

        Dim HH_def As String = String.Format("{0:HH}", diplayDate)
        Dim min_def As String = String.Format("{0:mm}", diplayDate)
        Dim ss_def As String = String.Format("{0:ss}", diplayDate)

        Dim res As String = yy_def + MM_def + dd_def + HH_def + min_def + ss_def
        Return res
    End Function


    Private Sub Leggi_orologio()

        ' Queues the read-clock command on the parent's serial command list and raises
        ' fg_leggiClock_FA.
        MDIParent1.ListBox_SerCmd.Items.Add("<000>GA")
        fg_leggiClock_FA = True


    End Sub

    ''' <summary>
    ''' The date comes from DateTimePicker1 and the time from DateTimePicker2, which were read
    ''' separately. The year is padded to four digits and its first two are dropped, so a year of
    ''' 2031 becomes "31". The result is the 12-digit layout that Converti_Data_Ora parses.
    ''' </summary>
    Public Function Set_orologio() As String

        Dim dtd As DateTime = DateTimePicker1.Value

        Dim yy_def As String = String.Format("{0:0000}", dtd.Year)
        yy_def = yy_def.Substring(2)

        Dim MM_def As String = String.Format("{0:00}", dtd.Month)
        Dim dd_def As String = String.Format("{0:00}", dtd.Day)
        dtd = DateTimePicker2.Value

        Dim HH_def As String = String.Format("{0:00}", dtd.Hour)
        Dim min_def As String = String.Format("{0:00}", dtd.Minute)
        Dim ss_def As String = String.Format("{0:00}", dtd.Second)


        Dim res As String = yy_def + MM_def + dd_def + HH_def + min_def + ss_def

        Return res
    End Function

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click

        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If

        ' Both password gates can apply in turn. fg_verify_Password is preset to -2, so if the
        ' dialog closes without writing 0 the request is refused.
        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2

            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2

            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        ' Disabling Apply blocks a second submit until a later check, set or option change enables
        ' it again.
        Button_Apply.Enabled = False

        SetCLOCK_state = 0

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' The flag is set before the modal box is shown, because the timer keeps ticking while the
        ' box is open. Setting it first stops later ticks from stacking more copies of the
        ' message.
        If (statoConnessione = 2) And (fg_messaggio_clock = False) Then
            fg_messaggio_clock = True
            MessageBox.Show(StringaTesto(1030), StringaTesto(902), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        End If

        Label2.Text = Converti_Data_Ora(DataOraAP, 1)
        Label3.Text = Converti_Data_Ora(DataOraAP, 2)

        ' When fg_clockSet has been raised, it is cleared before anything else, so the read
        ' request and the confirmation happen once per raise. The clock is re-read and the form is
        ' enabled again.
        If fg_clockSet = True Then
            fg_clockSet = False
            Call Leggi_orologio()
            MessageBox.Show(StringaTesto(926), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Enabled = True
        End If


    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If

        ' Lowered while the change is recorded, so any handler reached during this update stops at
        ' its own guard.
        fg_load_setupCLOCK = False

        fg_req_CLOCK_auto_time_sync = 0
        PictureBox1.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_CLOCK = True
        fg_load_setupCLOCK = True


    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If
        fg_load_setupCLOCK = False
        ' Automatic time zone and a manual zone choice exclude each other, so the zone list is
        ' usable only while CheckBox3 is clear.
        ComboBox_fusi.Enabled = Not CheckBox3.Checked

        fg_req_CLOCK_auto_time_zone = 0
        PictureBox1.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_CLOCK = True
        fg_load_setupCLOCK = True


    End Sub

    Private Sub Check_time_Click(sender As Object, e As EventArgs) Handles Check_time.Click
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If



        ' Same two-step password gate as Apply.
        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2

            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2

            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If

        RichTextBox_status.Text = ""
        Check_time.Enabled = False
        fg_req_CLOCK_check_sync = 0
        PictureBox3.Image = My.Resources.hourglass
        PictureBox3.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_CLOCK = True
        ' The hourglass in PictureBox3 marks the pending check. The button stays disabled until
        ' Reset_BackColor runs again.
        SetCLOCK_state = 4


    End Sub

    Private Sub Set_time_Click(sender As Object, e As EventArgs) Handles Set_time.Click
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If

        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2

            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If




        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2

            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        RichTextBox_status.Text = ""
        Set_time.Enabled = False
        ' Like Check_time, except it uses state 5 and shows the hourglass in PictureBox4.
        fg_req_CLOCK_set_sync = 0

        PictureBox4.Image = My.Resources.hourglass
        PictureBox4.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_CLOCK = True
        SetCLOCK_state = 5


    End Sub

    Private Sub ComboBox_fusi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_fusi.SelectedIndexChanged
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If


        ' Raises the time-zone index request and marks the form as changed. The guard is lowered
        ' while this happens, as in the checkbox handlers.
        fg_load_setupCLOCK = False

        fg_req_CLOCK_gsm_offset_index = 0
        PictureBox1.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_CLOCK = True
        fg_load_setupCLOCK = True


    End Sub

    Private Sub Button_Reload_Click(sender As Object, e As EventArgs) Handles Button_Reload.Click
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If


        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2

            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2

            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If

        Button_Reload.Enabled = False
        ' Unlike Cancel, this keeps the form open and only disables Reload.
        SetCLOCK_state = 99

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Call ReinizializzaTimeoutScreenSaver()
        If fg_load_setupCLOCK = False Then
            Exit Sub
        End If


        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2

            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2

            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0
                    ' password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

        End If


        ' Records the picker date and time as the new clock value, then clears fg_req_new_Clock
        ' and writes state 0 to request it.
        ClockImpostato = Set_orologio()

        fg_req_new_Clock = 0
        SetCLOCK_state = 0

    End Sub

    ''' <summary>
    ''' Clicking anywhere on the form or on any of these controls counts as activity and restarts
    ''' the screen-saver countdown.
    ''' </summary>
    Private Sub StatusStrip1_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick, Label2.MouseClick, Label3.MouseClick, Label39.MouseClick, Label40.MouseClick, Label41.MouseClick, Label42.MouseClick, Check_time.MouseClick, Set_time.MouseClick, RichTextBox_status.MouseClick, PictureBox1.MouseClick, Button_Reload.MouseClick, Button_Cancel.MouseClick, Button_Apply.MouseClick, Button1.MouseClick, CheckBox1.MouseClick, Label_setTime.MouseClick, Label_checkTime.MouseClick, Panel3.MouseClick, StatusStrip1.MouseClick, TableLayoutPanel3.MouseClick, PictureBox2.MouseClick, Label_Text.MouseClick, CheckBox3.MouseClick, CheckBox2.MouseClick, ComboBox_fusi.MouseClick, Label_offset.MouseClick, Label6.MouseClick, Label7.MouseClick, PictureBox3.MouseClick, PictureBox4.MouseClick
        Call ReinizializzaTimeoutScreenSaver()


    End Sub

End Class
