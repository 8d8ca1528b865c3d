Partial Public Class FormImposta_ED

    ''' <summary>
    ''' The channel count numMeas is that of the channel rows present on every page (Pict4B,
    ''' PictureBox9B_Sx, Label8B_x, CheckBoxM_x), which Reset_BackColor and Apply go through; then the
    ''' interval lists, the e-mail lists, the rights of the 21 CFR mode and the first page. The window
    ''' takes the setup forms' fixed size and its pages (PanelnB) one place, as FormImposta_AP's do.
    ''' </summary>
    Private Sub FormImposta_ED_Load(sender As Object, e As EventArgs) Handles Me.Load
        ReinizializzaTimeoutScreenSaver()
        ' Equal minimum and maximum sizes stop the user resizing the window, and the client area
        ' is set to the same 704 x 533 in the same step.
        Me.ClientSize = New System.Drawing.Size(704, 533)
        Me.MaximumSize = New System.Drawing.Size(704, 533)
        Me.MinimumSize = New System.Drawing.Size(704, 533)
        ' Every page panel is moved to the same point (182, 9), so they lie on top of one another
        ' and only the one left visible is seen there; a page missing from this list keeps its
        ' designer position.
        For Each pagina As Control In {Panel1B, Panel2B, Panel3B, Panel4B, Panel5B, Panel6B, Panel7B, Panel8B, Panel9B, Panel10B, Panel20B}
            pagina.Location = New System.Drawing.Point(182, 9)
        Next
        ' The smallest of the four array lengths minus one is the last index valid in all of them:
        ' with 12 entries each numMeas is 11, and if one array had only 10 entries numMeas would
        ' be 9, so loops from 0 to numMeas never run past the shortest array.
        numMeas = {CheckBoxM_x.Length, Pict4B.Length, PictureBox9B_Sx.Length, Label8B_x.Length}.Min - 1
        ' The RF log and measurement interval lists, indexed as the device's RF_Log_Time and Meas_Time (table_RFTime).
        For Each cb As ComboBox In {ComboBox3B_1, ComboBox3B_2}
            ' Items are added only to an empty list, so a second load, or items already put there
            ' in the designer, do not produce duplicates, and list indexes stay in step with
            ' table_RFTime.
            If cb.Items.Count = 0 Then cb.Items.AddRange(table_RFTime)
        Next
        ' The e-mail list and the 21 CFR rights are set up before the first page is selected, and
        ' the timer starts last, so Button_Reload follows SetED_state only once the form is ready.
        LoadEmailList()
        Abilitazioni_cfr()
        Seleziona(1)
        TimerImpostaED.Enabled = True
    End Sub

    Private Sub FormImposta_ED_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Both the main window's cursor and this form's are returned to the default once the form
        ' is first displayed, after the work in Load has finished.
        MDIParent1.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A request still running or changes not applied are asked about before the window closes;
    ''' closing anyway drops them (MDIParent1.Reset_ED).
    ''' </summary>
    Private Sub FormImposta_ED_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReinizializzaTimeoutScreenSaver()
        ' AndAlso shows the question only while a request is running (SetED_state other than -1);
        ' No cancels the close, while Yes goes on to the check for unapplied changes.
        If SetED_state <> -1 AndAlso MessageBox.Show(StringaTesto(2713) & vbCrLf & StringaTesto(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        ' fg_modifyvalue_ED is set by the change handlers; when it is False the window closes
        ' without a second question.
        If fg_modifyvalue_ED Then
            If MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
            ' After Yes the sequence is marked idle (-1) and the modified flag cleared, so neither
            ' question is asked again if closing is triggered once more.
            MDIParent1.Reset_ED()
            SetED_state = -1
            fg_modifyvalue_ED = False
        End If
        ' Reached only when the close goes ahead, since both No answers exit earlier; stopping the
        ' timer ends the Reload updates.
        TimerImpostaED.Enabled = False
    End Sub

    ''' <summary>Reload waits while a request runs.</summary>
    Private Sub TimerImpostaED_Tick(sender As Object, e As EventArgs) Handles TimerImpostaED.Tick
        ' For example SetED_state 13 after Button6B_2 keeps Reload disabled until SetED_state is
        ' -1 again.
        Button_Reload.Enabled = (SetED_state = -1)
    End Sub

    ''' <summary>
    ''' Any move, resize, click on the status bar or date chosen for the download restarts the
    ''' screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move, Label4.Click, Label5.Click, Label6B.Click,
            DateTimePicker6B_1.ValueChanged, DateTimePicker6B_2.ValueChanged, DateTimePicker6B_3.ValueChanged, DateTimePicker6B_4.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' The help button in the title of a page opens a new non-modal help window at that page's anchor.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button20.Click, Button1.Click
        ReinizializzaTimeoutScreenSaver()
        ' Button names and help anchors alternate: IndexOf finds the sender's name at an even
        ' index and the next entry is its anchor. For Button20, found at index 14, the entry at 15
        ' gives "Home.htm#Threshold_ED". Every button in the Handles list appears here, so IndexOf
        ' is never -1 for them.
        Dim ancore() As String = {"Button3", "Info_ED", "Button4", "Setup_ED", "Button5", "Log_ED", "Button6", "Alarm_ED", "Button7", "Setup_ModbusED",
                                  "Button8", "Cal_ED", "Button9", "Download_ED", "Button20", "Threshold_ED", "Button1", "Channels_ED"}
        arg_help_view = "Home.htm#" & ancore(Array.IndexOf(ancore, CType(sender, Control).Name) + 1)
        ' A new help window is created on each click and shown without waiting, so several can be
        ' open at once.
        Dim form_help_view As New FormHelpView
        form_help_view.Show()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ReinizializzaTimeoutScreenSaver()
        ' ShowDialog blocks this form until the report window is closed.
        FormReport_ED.ShowDialog()
    End Sub

    ''' <summary>The e-mail lists are edited in Frm_emailsender and read again on return.</summary>
    Private Sub Bt_4B1_Click(sender As Object, e As EventArgs) Handles Bt_4B1.Click
        ReinizializzaTimeoutScreenSaver()
        ' ShowDialog returns only when the e-mail editor closes, so LoadEmailList then reads the
        ' edited lists.
        Frm_emailsender.ShowDialog()
        LoadEmailList()
    End Sub

    ''' <summary>
    ''' The buttons that send one request at once run only while no other request is pending
    ''' (SetED_state -1) and after the passwords of the 21 CFR mode: each sets its request flag and
    ''' the step of the ED sequence that sends it. The button waits for its reply (the step enables
    ''' it again); the delete of the memory is asked first.
    ''' </summary>
    Private Sub Button5B_2_Click(sender As Object, e As EventArgs) Handles Button6B_2.Click, Button5B_1.Click, Button5B_2.Click, Button5B_3.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click,
            Button5B_10_1.Click, Button5B_10_2.Click, Button5B_10_3.Click, Button5B_10_4.Click, Button5B_10_5.Click, Button12.Click, Button13.Click, Button3B_1.Click, Button29.Click, Button38.Click
        ReinizializzaTimeoutScreenSaver()
        ' Clicks while the form is being filled (fg_load_setupED False) are ignored.
        If fg_load_setupED = False Then Exit Sub
        ' Only one request at a time: a pending one (SetED_state not -1) stops the click with a
        ' message.
        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        ' The password check runs only when no request is pending; a failed check shows a warning
        ' and sets nothing.
        If Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The memory delete asks for confirmation after the password, with No as the default
        ' button; any answer other than Yes stops here before any flag or step is set.
        If sender Is Button3B_1 AndAlso MessageBox.Show(Button3B_1.Text & " ?", NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        ' Dispatch is by the control's Name, so the strings must match the designer names. Each
        ' case zeroes one request flag and sets the step: Button14, for example, sets
        ' fg_req_ED_ch0_set_offset to 0 and SetED_state to 45. Button29 and Button38 share step
        ' 64.
        Select Case CType(sender, Control).Name
            Case "Button6B_2" : fg_req_ED_log_oldest = 0 : SetED_state = 13
            ' The two RH calibration points also clear the background colour of their result
            ' labels.
            Case "Button5B_2" : Label5B_7.BackColor = Color.Transparent : fg_req_ED_rh75 = 0 : SetED_state = 15
            Case "Button5B_3" : Label5B_8.BackColor = Color.Transparent : fg_req_ED_rh33 = 0 : SetED_state = 16
            Case "Button5B_1" : fg_req_ED_new_probe_sn = 0 : SetED_state = 18
            Case "Button3B_1" : fg_req_ED_del_memory = 0 : SetED_state = 31
            Case "Button12" : fg_req_ED_cal_CO2 = 0 : SetED_state = 37
            Case "Button13" : fg_req_ED_zero_CO = 0 : SetED_state = 43
            Case "Button14" : fg_req_ED_ch0_set_offset = 0 : SetED_state = 45
            Case "Button15" : fg_req_ED_ch0_reset_offset = 0 : SetED_state = 46
            Case "Button17" : fg_req_ED_ch1_set_offset = 0 : SetED_state = 48
            Case "Button16" : fg_req_ED_ch1_reset_offset = 0 : SetED_state = 49
            Case "Button19" : fg_req_ED_ch2_set_offset = 0 : SetED_state = 51
            Case "Button18" : fg_req_ED_ch2_reset_offset = 0 : SetED_state = 52
            Case "Button5B_10_1" : fg_req_ED_sense_pluviobucket = 0 : SetED_state = 58
            Case "Button5B_10_2" : fg_req_ED_reset_pluviototale = 0 : SetED_state = 59
            Case "Button5B_10_3" : fg_req_ED_reset_pluviogiornaliero = 0 : SetED_state = 60
            Case "Button5B_10_4" : fg_req_ED_reset_allpluvio = 0 : SetED_state = 61
            Case "Button5B_10_5" : fg_req_ED_set_senspyra = 0 : SetED_state = 62
            Case "Button29", "Button38" : fg_modify_channel_meas = 0 : SetED_state = 64
        End Select
        ' Button3B_1, Button12, Button13, Button29 and Button38 stay enabled; every other button
        ' handled here is disabled once its step is set.
        If sender IsNot Button3B_1 AndAlso sender IsNot Button12 AndAlso sender IsNot Button13 AndAlso sender IsNot Button29 AndAlso sender IsNot Button38 Then CType(sender, Button).Enabled = False
    End Sub

    ''' <summary>
    ''' Calibration: the first page chooses the path of steps (RadioButton3: 1, 2, 4; RadioButton4:
    ''' 1, 3, 4), the arrows go through it.
    ''' </summary>
    Private Sub Button_Prev_Click(sender As Object, e As EventArgs) Handles Button_Prev.Click, Button_Next.Click, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        ' CheckedChanged fires both for the radio button being cleared and for the one being set;
        ' only the set one passes, restarting the path at its first step.
        If TypeOf sender Is RadioButton Then
            If Not CType(sender, RadioButton).Checked Then Exit Sub
            start_cal = 0
        ElseIf step_cal IsNot Nothing Then
            ' An arrow moves one step and the result is clamped to 0..Count-1: with three steps at
            ' index 2, Next gives Min(2, 3) = 2; at 0, Prev gives Max(0, -1) = 0. When step_cal is
            ' Nothing the index is left as it is.
            start_cal = Math.Max(0, Math.Min(step_cal.Count - 1, start_cal + If(sender Is Button_Next, 1, -1)))
        End If
        Select_Cal(start_cal)
        ' The arrows are enabled only where a move is possible: Prev is off on the first step,
        ' Next on the last.
        Button_Prev.Enabled = start_cal > 0
        Button_Next.Enabled = start_cal < step_cal.Count - 1
    End Sub

    ''' <summary>The arrows of the CO/CO2 page go through its three parts.</summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click, Button11.Click
        ReinizializzaTimeoutScreenSaver()
        Dim parti() As Control = {PANEL5B_2A, PANEL5B_2B, Panel5B_2C}
        ' FindIndex gives -1 when no part is visible, which Max turns into 0.
        Dim i As Integer = Math.Max(0, Array.FindIndex(parti, Function(p) p.Visible))
        ' Button10 adds 1 and Button11 adds Length - 1, which is one step back without going
        ' negative: from part 0, Button11 gives (0 + 2) Mod 3 = 2, the last part; from part 2,
        ' Button10 gives 0.
        i = (i + If(sender Is Button10, 1, parti.Length - 1)) Mod parti.Length
        ' Exactly one part is left visible afterwards.
        For k As Integer = 0 To parti.Length - 1
            parti(k).Visible = (k = i)
        Next
    End Sub

    ''' <summary>
    ''' The two buttons of a scaled analogue input: the first makes the measured points equal to the
    ''' input points (Y = X), the second swaps the measured points (inverted scale).
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click, Button22.Click, Button23.Click, Button24.Click, Button25.Click, Button26.Click
        ReinizializzaTimeoutScreenSaver()
        ' The number after "Button" selects the case: Button21 gives n = 0 and Button26 gives n =
        ' 5. n \ 2 picks the input (0 to 2) and n Mod 2 the action, even for Y = X, odd for the
        ' swap.
        Dim n As Integer = CInt(CType(sender, Control).Name.Substring(6)) - 21
        Dim punti()() As NumericUpDown = {New NumericUpDown() {N_an_1_x1, N_an_1_x2, N_an_1_y1, N_an_1_y2}, New NumericUpDown() {N_an_2_x1, N_an_2_x2, N_an_2_y1, N_an_2_y2}, New NumericUpDown() {N_an_3_x1, N_an_3_x2, N_an_3_y1, N_an_3_y2}}
        Dim p() As NumericUpDown = punti(n \ 2)
        ' Both values are read before either is written, so the swap works: Button24 gives n = 3,
        ' input N_an_2, the new y1 taken from y2 and the new y2 from y1.
        Dim y1 As Decimal = If(n Mod 2 = 0, p(0).Value, p(3).Value)
        Dim y2 As Decimal = If(n Mod 2 = 0, p(1).Value, p(2).Value)
        ' Each value is clamped to the target field's range, since NumericUpDown throws when Value
        ' is set outside Minimum..Maximum. The writes raise ValueChanged, which Modificato_Changed
        ' handles for these fields, so the input's request and marker are set too.
        p(2).Value = Math.Max(p(2).Minimum, Math.Min(p(2).Maximum, y1))
        p(3).Value = Math.Max(p(3).Minimum, Math.Min(p(3).Maximum, y2))
    End Sub

    ''' <summary>
    ''' A change made by the user marks its request for the next Apply, shows the marker beside the
    ''' control and enables Apply; changes made while the form is filled (fg_load_setupED False) do
    ''' not. A key typed in a number field counts as a change before the field is left.
    ''' </summary>
    Private Sub Modificato_Changed(sender As Object, e As EventArgs) Handles Cb_an_1_type.SelectedIndexChanged, Cb_an_1_res.SelectedIndexChanged, Cb_an_1_um.SelectedIndexChanged, Tb_an_1_x1.ValueChanged, Tb_an_1_x2.ValueChanged, Tb_an_1_y1.ValueChanged, Tb_an_1_y2.ValueChanged, TextBox1.TextChanged,
            Cb_an_2_type.SelectedIndexChanged, Cb_an_2_res.SelectedIndexChanged, Cb_an_2_um.SelectedIndexChanged, Tb_an_2_x1.ValueChanged, Tb_an_2_x2.ValueChanged, Tb_an_2_y1.ValueChanged, Tb_an_2_y2.ValueChanged, TextBox2.TextChanged,
            Cb_an_3_type.SelectedIndexChanged, Cb_an_3_res.SelectedIndexChanged, Cb_an_3_um.SelectedIndexChanged, Tb_an_3_x1.ValueChanged, Tb_an_3_x2.ValueChanged, Tb_an_3_y1.ValueChanged, Tb_an_3_y2.ValueChanged, TextBox3.TextChanged,
            Cb_an_4_type.SelectedIndexChanged, TextBox4.TextChanged,
            N_an_1_x1.ValueChanged, N_an_1_x2.ValueChanged, N_an_1_y1.ValueChanged, N_an_1_y2.ValueChanged, TextBox1x.TextChanged, N_an_2_x1.ValueChanged, N_an_2_x2.ValueChanged, N_an_2_y1.ValueChanged, N_an_2_y2.ValueChanged, TextBox2x.TextChanged,
            N_an_3_x1.ValueChanged, N_an_3_x2.ValueChanged, N_an_3_y1.ValueChanged, N_an_3_y2.ValueChanged, TextBox3x.TextChanged,
            N_an_4_x1.ValueChanged, N_an_4_x2.ValueChanged, N_an_4_y1.ValueChanged, N_an_4_y2.ValueChanged, TextBox4x.TextChanged, Cb_anx_4_type.SelectedIndexChanged, Cb_anx_4_res.SelectedIndexChanged, Cb_anx_4_um.SelectedIndexChanged,
            NumericUpDown5.ValueChanged, RadioButton23.CheckedChanged, RadioButton24.CheckedChanged,
            CheckBox2B_1.CheckedChanged, ComboBox3B_1.SelectedIndexChanged, ComboBox3B_2.SelectedIndexChanged, CheckBox4B_2.CheckedChanged, CheckBox4B_4.CheckedChanged, ComboBox4B_1.SelectedIndexChanged, CheckBoxM_13.CheckedChanged, CheckBoxM_14.CheckedChanged,
            CheckBox20B_1.CheckedChanged, CheckBox20B_2.CheckedChanged, CheckBox20B_3.CheckedChanged, NumericUpDown20B_1.ValueChanged, NumericUpDown20B_2.ValueChanged, NumericUpDown20B_3.ValueChanged,
            NumericUpDown20B_1.KeyPress, NumericUpDown20B_2.KeyPress, NumericUpDown20B_3.KeyPress,
            CheckBox20B_4.CheckedChanged, CheckBox20B_5.CheckedChanged, CheckBox20B_6.CheckedChanged, NumericUpDown20B_4.ValueChanged, NumericUpDown20B_5.ValueChanged, NumericUpDown20B_6.ValueChanged,
            NumericUpDown20B_4.KeyPress, NumericUpDown20B_5.KeyPress, NumericUpDown20B_6.KeyPress,
            RadioButton7.CheckedChanged, RadioButton8.CheckedChanged, RadioButton9.CheckedChanged, RadioButton10.CheckedChanged, RadioButton11.CheckedChanged, RadioButton12.CheckedChanged, RadioButton13.CheckedChanged, RadioButton14.CheckedChanged,
            NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5B_2_1.ValueChanged, NumericUpDown5B_2_1.KeyPress, NumericUpDown5B_4_1.ValueChanged, NumericUpDown5B_4_1.KeyPress,
            NumericUpDown5B_8_1.ValueChanged, NumericUpDown5B_8_2.ValueChanged, NumericUpDown5B_8_3.ValueChanged, NumericUpDown5B_9_1.ValueChanged, RadioButton5B_9_1.CheckedChanged, RadioButton5B_9_2.CheckedChanged,
            NumericUpDown5B_10_1.ValueChanged, NumericUpDown5B_10_2.ValueChanged, NumericUpDown5B_10_3.ValueChanged, NumericUpDown5B_10_4.ValueChanged,
            NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown9.ValueChanged, ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, ComboBox4.SelectedIndexChanged,
            RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, CheckBox2.CheckedChanged, NumericUpDown1.ValueChanged, NumericUpDown1.KeyPress, NumericUpDown2.ValueChanged, NumericUpDown2.KeyPress,
            NumericUpDown8B_1.ValueChanged, NumericUpDown8B_2.ValueChanged, NumericUpDown8B_3.ValueChanged, NumericUpDown8B_1.KeyPress, NumericUpDown8B_2.KeyPress, NumericUpDown8B_3.KeyPress
        ReinizializzaTimeoutScreenSaver()
        ' Same guard as the other handlers: values written while the form is filled are not user
        ' changes.
        If fg_load_setupED = False Then Exit Sub
        ' Name-based dispatch serves every event listed, KeyPress included, since every sender is
        ' a control; a name with no case still enables Apply below.
        Dim nome As String = CType(sender, Control).Name
        Dim segno As Control = Nothing
        Select Case nome
            ' Each analogue input has two groups of fields, Tb_/Cb_ and N_/TextBoxnx, which mark
            ' the same request flag but different markers: N_an_2_y1, for example, zeroes
            ' fg_req_ED_ch1_meas and shows PictureBox18.
            Case "Cb_an_1_type", "Cb_an_1_res", "Cb_an_1_um", "Tb_an_1_x1", "Tb_an_1_x2", "Tb_an_1_y1", "Tb_an_1_y2", "TextBox1" : fg_req_ED_ch0_meas = 0 : segno = PictureBox1
            Case "Cb_an_2_type", "Cb_an_2_res", "Cb_an_2_um", "Tb_an_2_x1", "Tb_an_2_x2", "Tb_an_2_y1", "Tb_an_2_y2", "TextBox2" : fg_req_ED_ch1_meas = 0 : segno = PictureBox10
            Case "Cb_an_3_type", "Cb_an_3_res", "Cb_an_3_um", "Tb_an_3_x1", "Tb_an_3_x2", "Tb_an_3_y1", "Tb_an_3_y2", "TextBox3" : fg_req_ED_ch2_meas = 0 : segno = PictureBox14
            Case "Cb_an_4_type", "TextBox4" : fg_req_ED_ch3_meas = 0 : segno = PictureBox5
            Case "N_an_1_x1", "N_an_1_x2", "N_an_1_y1", "N_an_1_y2", "TextBox1x" : fg_req_ED_ch0_meas = 0 : segno = PictureBox15
            Case "N_an_2_x1", "N_an_2_x2", "N_an_2_y1", "N_an_2_y2", "TextBox2x" : fg_req_ED_ch1_meas = 0 : segno = PictureBox18
            Case "N_an_3_x1", "N_an_3_x2", "N_an_3_y1", "N_an_3_y2", "TextBox3x" : fg_req_ED_ch2_meas = 0 : segno = PictureBox22
            Case "N_an_4_x1", "N_an_4_x2", "N_an_4_y1", "N_an_4_y2", "TextBox4x", "Cb_anx_4_type", "Cb_anx_4_res", "Cb_anx_4_um", "NumericUpDown5", "RadioButton23", "RadioButton24" : fg_req_ED_ch3_meas = 0 : segno = PictureBox30
            Case "CheckBox2B_1" : fg_req_ED_recovery_data = 0 : segno = PictureBox2B_6
            ' The RF log interval also stores the chosen index, which is the position in
            ' table_RFTime since Load fills the list from that table.
            Case "ComboBox3B_1" : new_RF_Log_time = ComboBox3B_1.SelectedIndex : fg_req_ED_rf_log_interval = 0 : segno = PictureBox3B_1
            Case "ComboBox3B_2" : fg_req_ED_meas_interval = 0 : segno = PictureBox3B_2
            ' The RF and battery alarm boxes share one request flag but have their own markers.
            Case "CheckBox4B_2" : fg_req_ED_rf_alarm = 0 : segno = PictureBox4B_RF
            Case "CheckBox4B_4" : fg_req_ED_rf_alarm = 0 : segno = PictureBox4B_BAT
            Case "ComboBox4B_1" : fg_req_ED_Set_email_device_list = 0 : segno = PictureBox4B_EMAIL
            ' Channels 13 and 14 mark their number label green instead of showing a marker, as
            ' Canale_Changed does for the created rows.
            Case "CheckBoxM_13" : fg_req_ED_ch_check = 0 : Label8B_13.BackColor = Color.LightGreen
            Case "CheckBoxM_14" : fg_req_ED_ch_check = 0 : Label8B_14.BackColor = Color.LightGreen
            Case "CheckBox20B_1", "CheckBox20B_2", "CheckBox20B_3", "NumericUpDown20B_1", "NumericUpDown20B_2", "NumericUpDown20B_3",
                 "CheckBox20B_4", "CheckBox20B_5", "CheckBox20B_6", "NumericUpDown20B_4", "NumericUpDown20B_5", "NumericUpDown20B_6"
                ' Relay 1 is 20B_1..3, relay 2 20B_4..6; the markers are PictureBox20B_1..12, check boxes before numbers.
                Dim k As Integer = CInt(nome.Substring(nome.Length - 1))
                ' k is the last digit of the name and decides which of the two relay request flags
                ' is zeroed.
                If k <= 3 Then fg_req_ED_rele1 = 0 Else fg_req_ED_rele2 = 0
                ' Find searches nested containers (True); if no control has that name,
                ' FirstOrDefault gives Nothing and no marker is shown.
                segno = Controls.Find("PictureBox20B_" & ((k - 1) \ 3 * 6 + (k - 1) Mod 3 + If(nome.StartsWith("Numeric"), 4, 1)), True).FirstOrDefault
            Case "RadioButton7", "RadioButton8" : fg_req_ED_windchill = 0 : segno = PictureBox3
            Case "RadioButton9", "RadioButton10" : fg_req_ED_windchill = 0 : segno = PictureBox4
            Case "RadioButton11", "RadioButton12" : fg_req_ED_windchill = 0 : segno = PictureBox6
            Case "RadioButton13", "RadioButton14" : fg_req_ED_windchill = 0 : segno = PictureBox7
            ' Wind gain and offset share one request and one marker.
            Case "NumericUpDown3", "NumericUpDown4" : fg_req_ED_gainoffset_wind = 0 : segno = PictureBox9
            Case "NumericUpDown5B_2_1" : fg_req_ED_sens_CO = 0 : segno = PictureBox5B_2_1
            Case "NumericUpDown5B_4_1" : fg_req_ED_sens_piranometro = 0 : segno = PictureBox5B_4_1
            Case "NumericUpDown5B_8_1", "NumericUpDown5B_8_2", "NumericUpDown5B_8_3" : fg_req_ED_act_energy = 0 : segno = PictureBox5B_8_1
            Case "NumericUpDown5B_9_1" : fg_CAL_delta_time_percent = 0 : segno = PictureBox5B_9_1
            Case "RadioButton5B_9_1", "RadioButton5B_9_2" : fg_CAL_delta_time_percent = 0 : segno = PictureBox5B_9_2
            ' Values sent by their SET button beside them: only the marker.
            Case "NumericUpDown5B_10_1" : segno = PictureBox5B_10_1
            Case "NumericUpDown5B_10_2" : segno = PictureBox5B_10_2
            Case "NumericUpDown5B_10_3" : segno = PictureBox5B_10_3
            Case "NumericUpDown5B_10_4" : segno = PictureBox5B_10_5
            Case "NumericUpDown6", "NumericUpDown7", "NumericUpDown8", "NumericUpDown9" : fg_req_ED_sonda_livello = 0 : segno = PictureBox5B_12
            Case "ComboBox1", "ComboBox2", "ComboBox3", "ComboBox4" : fg_req_ED_ch_nr_index = 0 : segno = PictureBox13
            ' No marker is set for these two radio buttons, so a change only zeroes the flag and
            ' enables Apply.
            Case "RadioButton5", "RadioButton6" : fg_req_ED_cal_CO2 = 0
            Case "CheckBox2" : fg_req_ED_autocal_CO2 = 0 : segno = PictureBox8
            Case "NumericUpDown2" : fg_req_ED_CO2_background = 0 : segno = PictureBox8B_1
            ' The delta and the two period fields mark three different requests but share
            ' PictureBox2.
            Case "NumericUpDown1" : fg_req_ED_CO2_delta_max = 0 : segno = PictureBox2
            Case "NumericUpDown8B_1" : fg_req_ED_autocal_CO2_first_period = 0 : segno = PictureBox2
            Case "NumericUpDown8B_2", "NumericUpDown8B_3" : fg_req_ED_autocal_CO2_period = 0 : segno = PictureBox2
        End Select
        ' segno stays Nothing for the CO2 radio buttons, for channels 13 and 14 and for any name
        ' without a case.
        If segno IsNot Nothing Then segno.Visible = True
        ' Apply is enabled and the modified flag set for every change that gets past the guard;
        ' FormClosing reads that flag to ask about unapplied changes.
        Button_Apply.Enabled = True
        fg_modifyvalue_ED = True
    End Sub

End Class
