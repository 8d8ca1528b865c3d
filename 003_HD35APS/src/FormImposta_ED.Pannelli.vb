' Event handlers for a device setup form. Editing a setting marks it pending: its request flag is
' set to 0, a marker picture is shown and Apply is enabled. Command buttons start work by moving
' SetED_state away from -1, and each command's start path refuses to run unless SetED_state is -1.
' Most of them first pass the optional password dialogs, which accept only when fg_verify_Password
' ends at 0. Change handlers do nothing while fg_load_setupED is False. Option Strict Off lets
' Object items such as comboBox2B_1.Items(0) be assigned to String properties without casts.
Option Strict Off
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Collections.Generic


Partial Public Class FormImposta_ED
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the address combo with the current setup address first, then each address from 1 to
    ''' 254 that no present entry of Info_NET(matr, …) already uses. When RadioButton2B_4 is
    ''' checked, a free address must also lie in the device's Modbus range and differ from its
    ''' Modbus address. For example, with range 10 to 20 and Modbus address 15, addresses 10–14 and
    ''' 16–20 are listed if free. Items are three-digit strings, so 7 becomes "007".
    ''' </summary>
    Public Sub LoadAdressID()
        Dim n_ind As Integer
        Dim ind As Integer
        Dim pres_ADDRESSID As Boolean

        comboBox2B_1.Items.Clear()

        Try

            ' The current address goes in first so it is item 0 and becomes the selected text at
            ' the end. It appears a second time only if no present network entry carries it.
            comboBox2B_1.Items.Add(String.Format("{0:000}", CInt(IndirizzoSetup)))

            'estraggo gli indirizzi attivi meno quello del selettore
            For n_ind = 1 To 254

                ' Reset for each candidate. It is set True when a present network entry already
                ' holds n_ind, which keeps that address out of the list.
                pres_ADDRESSID = False

                If RadioButton2B_4.Checked = True Then

                    'controllo se nella lista degli addressID della rete solo quelli appartenenti
                    For ind = 1 To 255
                        ' Scans all 255 network slots, and the first present match stops the scan.
                        If (Info_NET(matr, ind).Present = True) Then
                            If (n_ind = CInt(Info_NET(matr, ind).AddrID)) Then
                                pres_ADDRESSID = True
                                Exit For
                            End If
                        End If
                    Next

                    'controllo se indirizzo e' compreso nella rete
                    If pres_ADDRESSID = False Then
                        ' Both range ends are inclusive.
                        If (n_ind >= Info_AP(matr).Modbus_startAddr And n_ind <= Info_AP(matr).Modbus_endAddr) Then
                            If (n_ind <> Info_AP(matr).Modbus_Addr) Then
                                Dim IndirizzoFormattato As String
                                IndirizzoFormattato = String.Format("{0:000}", n_ind)
                                comboBox2B_1.Items.Add(IndirizzoFormattato)
                            End If
                        End If
                    End If
                Else
                    'controllo se tra gli indirizzi della rete ce ne sono tra quelli appartenenti e non
                    For ind = 1 To 255
                        If (Info_NET(matr, ind).Present = True) Then
                            If (n_ind = CInt(Info_NET(matr, ind).AddrID)) Then
                                pres_ADDRESSID = True
                                Exit For
                            End If
                        End If
                    Next

                    If pres_ADDRESSID = False Then
                        Dim IndirizzoFormattato As String
                        IndirizzoFormattato = String.Format("{0:000}", n_ind)
                        comboBox2B_1.Items.Add(IndirizzoFormattato)
                    End If
                End If

            Next

        Catch ex As Exception
        End Try

        ' An exception in the loop is swallowed and leaves the items added so far. The first item,
        ' the current address, is then selected.
        If comboBox2B_1.Items.Count > 0 Then
            comboBox2B_1.Text = comboBox2B_1.Items(0)
        End If

    End Sub


    ''' <summary>
    ''' Turns a string beginning with YYMMDD into year, month and day joined by SeparatoreData, with
    ''' "20" prefixed to the year so the century is always 20. This is the same leading layout the
    ''' dump button writes into dataInizioDumpED and dataFineDumpED. Input shorter than six
    ''' characters makes Substring throw, and characters after the sixth are ignored.
    ''' </summary>
    Private Function ConvertiData(ByVal str As String) As String
        Dim y, m, d As String
        'YYMMDD

        y = "20" & str.Substring(0, 2)
        m = str.Substring(2, 2)
        d = str.Substring(4, 2)

        str = y & SeparatoreData & m & SeparatoreData & d
        ConvertiData = str
    End Function
    ''' <summary>
    ''' Handles the Exit button: it resets the screen-saver timeout, then closes the form.
    ''' </summary>
    Private Sub Button_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click

        ReinizializzaTimeoutScreenSaver()
        Me.Close()


    End Sub


    ''' <summary>
    ''' Marks an address change as pending: request flag 0, marker PictureBox2B_5 shown, Apply
    ''' enabled and fg_modifyvalue_ED set. The setting handlers below follow the same pattern, each
    ''' with its own flag and marker.
    ''' </summary>
    Private Sub ComboBox_AddrID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2B_1.SelectedIndexChanged
        ' Selection changes raised while fg_load_setupED is False are ignored and mark nothing as
        ' changed.
        If fg_load_setupED = False Then Exit Sub


        PictureBox2B_5.Visible = True

        fg_req_ED_cambio_Addr = 0
        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2B_1.TextChanged


        If fg_load_setupED = False Then Exit Sub

        fg_req_ED_user_code = 0


        PictureBox2B_2.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub


    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2B_2.TextChanged
        If fg_load_setupED = False Then Exit Sub


        fg_req_ED_group = 0

        PictureBox2B_3.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub


    ''' <summary>
    ''' One handler serves all three mode radio buttons. Switching fires CheckedChanged on both the
    ''' unchecked and the newly checked button, and the second call only repeats the same
    ''' assignments.
    ''' </summary>
    Private Sub RadioButton2B_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2B_1.CheckedChanged, RadioButton2B_2.CheckedChanged, RadioButton2B_3.CheckedChanged
        If fg_load_setupED = False Then Exit Sub


        fg_req_ED_mode_func = 0

        PictureBox2B_4.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub

    ''' <summary>
    ''' Only enables Apply and sets fg_modifyvalue_ED; no request flag or marker picture is touched.
    ''' </summary>
    Private Sub CheckBox_ResetHW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If fg_load_setupED = False Then Exit Sub

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub

    ''' <summary>
    ''' Both log on/off radio buttons share this handler; the pending flag is fg_req_ED_log_activ
    ''' and the marker is PictureBox3B_3.
    ''' </summary>
    Private Sub RadioButtonLogON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3B_1.CheckedChanged, RadioButton3B_2.CheckedChanged
        If fg_load_setupED = False Then Exit Sub

        fg_req_ED_log_activ = 0

        PictureBox3B_3.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True

    End Sub

    Private Sub RadioButtonCiclyc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3B_3.CheckedChanged, RadioButton3B_4.CheckedChanged
        If fg_load_setupED = False Then Exit Sub

        fg_req_ED_log_cicl = 0

        PictureBox3B_4.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True

    End Sub


    Private Sub CheckBoxBuzzerAllarme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If fg_load_setupED = False Then Exit Sub

        fg_req_ED_buzzer_meas = 0

        PictureBox4B_BUZ.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5B_1.CheckedChanged, RadioButton5B_2.CheckedChanged
        If fg_load_setupED = False Then Exit Sub

        fg_req_ED_cal_fact_user = 0

        PictureBox5B_1.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub


    ''' <summary>
    ''' Edits here set no request flag or marker, only Apply and fg_modifyvalue_ED.
    ''' </summary>
    Private Sub TextBox5B_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5B_1.TextChanged
        If fg_load_setupED = False Then Exit Sub

        Button_Apply.Enabled = True

        fg_modifyvalue_ED = True
    End Sub


    ''' <summary>
    ''' Button6B_1 both starts and aborts a dump, told apart by its caption. After a start the
    ''' caption becomes StringaTesto(1140), so a later click takes the abort branch. Both branches
    ''' pass the password dialogs first.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6B_1.Click
        Dim DataTempoI As Date
        Dim DataTempoII As Date
        Dim DataTempoF As Date
        Dim DataTempoFF As Date

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupED = False Then Exit Sub

        'RICHIESTA PASSWORD
        If fg_CFR21_IxteNix = True Then
            ' Preset to -2 so that a 0 left by an earlier check cannot pass. Only the dialog
            ' setting it to 0 lets the click continue.
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        ' When both flags are set, both checks run, so the user passes two dialogs in a row.
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If


        ' The comparison is against the localized caption, so the branch depends on the text set
        ' in the start branch below.
        If Button6B_1.Text = StringaTesto(1140) Then
            Dim returnValue As DialogResult
            ' The default button is No (Button2), so pressing Enter does not abort. Answering No
            ' leaves everything unchanged.
            returnValue = MessageBox.Show(StringaTesto(2126), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (returnValue = DialogResult.Yes) Then
                fg_dumpAbort_fromED = True
            End If
        Else

            ' The idle check covers only the start branch; the abort branch runs whatever
            ' SetED_state holds.
            If SetED_state <> -1 Then
                MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
                Exit Sub
            End If

            RichTextBox6B_1.Text = StringaTesto(2127)
            ' The button is disabled as soon as a dump starts, so the abort branch is reachable
            ' only after it is enabled again.
            Button6B_1.Enabled = False
            Button6B_1.Image = My.Resources.delete21
            Button6B_1.Text = StringaTesto(1140)

            DataTempoI = DateTimePicker6B_1.Value
            DataTempoII = DateTimePicker6B_2.Value
            DataTempoF = DateTimePicker6B_3.Value
            DataTempoFF = DateTimePicker6B_4.Value

            ' Builds a 12-character yyMMddHHmmss stamp from the date of picker 1 and the time of
            ' picker 2; the end stamp uses pickers 3 and 4. The year is formatted to four digits
            ' and Substring(2) drops the century. Month, day and time parts are zero-padded, so
            ' month 7 and hour 9 give "07" and "09".
            dataInizioDumpED = String.Format("{0:0000}", DataTempoI.Year).Substring(2) & String.Format("{0:00}", DataTempoI.Month) & String.Format("{0:00}", DataTempoI.Day) & String.Format("{0:00}", DataTempoII.Hour) & String.Format("{0:00}", DataTempoII.Minute) & String.Format("{0:00}", DataTempoII.Second)
            dataFineDumpED = String.Format("{0:0000}", DataTempoF.Year).Substring(2) & String.Format("{0:00}", DataTempoF.Month) & String.Format("{0:00}", DataTempoF.Day) & String.Format("{0:00}", DataTempoFF.Hour) & String.Format("{0:00}", DataTempoFF.Minute) & String.Format("{0:00}", DataTempoFF.Second)

            ' Only the range and the request are recorded here: SetED_state becomes 14 with
            ' fg_dump_fromED at 0.
            SetED_state = 14
            fg_dump_fromED = 0

        End If

    End Sub

    Sub Set_email_device_list()

        ' The request is marked done only after both tables are built. If either table cannot be
        ' built, the next Apply retries this.

        'costruisce tabella che accoglie elenco id e descrizione delle macchine associate ad una email
        If CreaTabella_EmailDeviceList() = False Then
            Exit Sub
        End If

        'legge tabella delle email con le descrizioni
        If Frm_emailsender.CreaTabella_EmailList() = False Then
            Exit Sub
        End If

        ' Set to 1 before the add. The pair then stored is the MAC address of the Info_NET entry
        ' at the setup address together with the text of ComboBox4B_1.
        fg_req_ED_Set_email_device_list = 1

        'aggiunge la macchin all'email in tabella email_device_list
        AddTo_EmailDeviceList(Info_NET(matr, CInt(IndirizzoSetup)).MacAddress, ComboBox4B_1.Text)

    End Sub

    ''' <summary>
    ''' Apply first runs the idle and password checks. It then validates the channel choice and
    ''' settles the email alarm and device-list requests in place. Finally it disables itself and
    ''' sets SetED_state to 0.
    ''' </summary>
    Private Sub Button_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        Dim fg_almenoUNcanale As Boolean
        Dim ind As Integer

        ReinizializzaTimeoutScreenSaver()

        ' Checked before the password dialogs, so no dialog is shown while another operation is in
        ' progress.
        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        'aggiornamento canali abilitati
        fg_almenoUNcanale = False
        ' Runs only when the channel selection is pending. The loop covers CheckBoxM_x(0) through
        ' CheckBoxM_x(numMeas) inclusive, plus CheckBoxM_13 and CheckBoxM_14. At least one must be
        ' checked, otherwise Apply stops with SetED_state unchanged and the button still enabled.
        If fg_req_ED_ch_check = 0 Then
            For ind = 0 To numMeas
                If CheckBoxM_x(ind).Checked = True Then
                    fg_almenoUNcanale = True
                End If
            Next
            If CheckBoxM_13.Checked = True Then
                fg_almenoUNcanale = True
            End If
            If CheckBoxM_14.Checked = True Then
                fg_almenoUNcanale = True
            End If

            If fg_almenoUNcanale = False Then
                MessageBox.Show(Label8B.Text + ": " + StringaTesto(2808), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        'aggiornamento canale allarme email
        If fg_req_ED_email_thdu = 0 Then
            ' A pending email-threshold request is consumed here: fg_SetAlarm_measuresEmail is
            ' reset to 0, and the flag is set to -1 so it is not handled again.
            fg_SetAlarm_measuresEmail = 0
            fg_req_ED_email_thdu = -1
        End If


        'aggiornamento device list per il canale allarme email 
        If fg_req_ED_Set_email_device_list = 0 Then
            ' Apply continues to SetED_state 0 whether or not the tables could be built this time.
            Set_email_device_list()
        End If

        'prosegue
        Button_Apply.Enabled = False
        ' Apply stays disabled until a change handler enables it again.
        SetED_state = 0

    End Sub

    ''' <summary>
    ''' When the form is loaded and idle, clears the warnings and raises fg_leggiInfoED rather than
    ''' changing SetED_state.
    ''' </summary>
    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupED = False Then Exit Sub

        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        Reset_Warning()
        fg_leggiInfoED = True

    End Sub

    ''' <summary>
    ''' The panel, picture and label of each menu tile share one handler, so a click anywhere on the
    ''' tile selects the same page. The calibration tile (5A) has its own handler because it needs a
    ''' password.
    ''' </summary>
    Private Sub Panel1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1A.Click, PictureBox1A.Click, Label1A.Click
        Seleziona(1)
    End Sub

    Private Sub Panel2A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2A.Click, PictureBox2A.Click, Label2A.Click
        Seleziona(2)
    End Sub

    Private Sub Panel3A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3A.Click, Label3A.Click, PictureBox3A.Click
        Seleziona(3)
    End Sub

    Private Sub Panel4A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4A.Click, Label4A.Click, PictureBox4A.Click
        Seleziona(4)
    End Sub

    Private Sub Panel9A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel9A.Click, Label9A.Click, PictureBox9A.Click
        Seleziona(9)
    End Sub

    ''' <summary>
    ''' Opens the calibration page only after the idle check, the optional audit passwords and the
    ''' calibration password from Form_Request_Password. A result of 0 opens page 5 with
    ''' TableLayoutPanel5B_1 disabled. A result of 1 hides Panel5B_11, enables the table and opens
    ''' the page. Any other value keeps the current page and only disables the table.
    ''' </summary>
    Private Sub Panel5A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5A.Click, Label5A.Click, PictureBox5A.Click

        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If


        'RICHIESTA PASSWORD
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        'richiesta password accesso ambiente calibrazione strumento
        fg_verify_Password = -1
        ' Preset to -1 just before, so closing the dialog without a result falls to Case Else.
        Form_Request_Password.ShowDialog()

        Label5B_7.BackColor = Color.Transparent
        Label5B_8.BackColor = Color.Transparent

        ' The wizard is reset to its first step before the result is checked, so even a refused
        ' attempt starts over at step 0 with Prev disabled.
        start_cal = 0
        Select_Cal(start_cal)
        Button_Prev.Enabled = False
        Button_Next.Enabled = True

        ' In demo mode the result is forced to -1, so the calibration page never opens.
        If demo_program = True Then
            fg_verify_Password = -1
        End If

        Select Case fg_verify_Password
            Case 0
                TableLayoutPanel5B_1.Enabled = False
                Seleziona(5)
            Case 1
                Panel5B_11.Visible = False
                TableLayoutPanel5B_1.Enabled = True
                Seleziona(5)
            Case Else
                TableLayoutPanel5B_1.Enabled = False

        End Select


    End Sub

    Private Sub Panel6A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel6A.Click, Label6A.Click, PictureBox6A.Click
        Seleziona(6)
    End Sub

    Private Sub Panel7A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel7A.Click, Label7A.Click, PictureBox7A.Click
        Seleziona(7)
    End Sub

    Private Sub Panel8A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel8A.Click, Label8A.Click, PictureBox8A.Click
        Seleziona(8)
    End Sub

    ''' <summary>
    ''' After the idle and password checks, shows a warning confirmation that defaults to No. On Yes
    ''' it disables Button2B_2, clears fg_refresh_ED and fg_audit_trail_CMD_JW, and sets SetED_state
    ''' to 33.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2B_2.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupED = False Then Exit Sub

        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        'RICHIESTA PASSWORD
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If


        Dim returnValue As DialogResult
        returnValue = MessageBox.Show(StringaTesto(2755), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If (returnValue = DialogResult.Yes) Then

            Button2B_2.Enabled = False

            fg_refresh_ED = 0
            fg_audit_trail_CMD_JW = 0

            SetED_state = 33

        End If
    End Sub

    ''' <summary>
    ''' The buzzer test uses no password dialog: only the loaded and idle checks run before
    ''' SetED_state becomes 4.
    ''' </summary>
    Private Sub Button2B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2B_1.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupED = False Then Exit Sub

        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        Button2B_1.Enabled = False
        fg_buzzer = True
        SetED_state = 4

        fg_req_ED_buzzer_test = 0
    End Sub

    ''' <summary>
    ''' Shared by both membership radio buttons; it marks fg_req_ED_Appartiene_Modbus pending, shows
    ''' PictureBox2B_1 and enables Apply.
    ''' </summary>
    Private Sub RadioButton2B_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2B_4.CheckedChanged, RadioButton2B_5.CheckedChanged
        If fg_load_setupED = False Then Exit Sub

        fg_req_ED_Appartiene_Modbus = 0

        PictureBox2B_1.Visible = True

        Button_Apply.Enabled = True

    End Sub

    Private Sub Button7B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7B_1.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupED = False Then Exit Sub

        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If


        ' Both strings come from the setup address as three digits. For IndirizzoSetup 7,
        ' Download_RegisterModbusAddr is "007" and nameDevice_ListaModbus is
        ' "Modbus_registers_007"; CInt followed by reformatting gives back the same digits.
        Download_RegisterModbusAddr = String.Format("{0:000}", CInt(IndirizzoSetup))
        nameDevice_ListaModbus = "Modbus_registers_" + String.Format("{0:000}", CInt(Download_RegisterModbusAddr))


        Button7B_1.Enabled = False

        fg_dump_lista_Modbus = 0

        ' The button stays disabled, and the register-list request is recorded with
        ' fg_dump_lista_Modbus at 0 and SetED_state 32.
        SetED_state = 32


    End Sub




    ''' <summary>
    ''' Shows the page of calibration step step_cal(indice) (1: Panel5B_1A, 2: Panel5B_1B, 3: Panel5B_1C,
    ''' 4: Panel5B_1D) above the Prev and Next buttons and hides the other pages. At the first step the
    ''' path is the one the radio button checked chooses (RadioButton3: 1, 2, 4; else 1, 3, 4).
    ''' </summary>
    Public Sub Select_Cal(ByVal indice As Integer)
        ' step_cal is rebuilt only when indice is 0, so later steps keep the path chosen then even
        ' if the radio buttons change. indice must be 0 to 2, the length of either path, or the
        ' list lookup throws.
        If indice = 0 Then step_cal = If(RadioButton3.Checked, New List(Of Integer) From {1, 2, 4}, New List(Of Integer) From {1, 3, 4})
        ' Six pages are listed, but the paths contain only 1 to 4, so this method always hides
        ' Panel5B_1E and Panel5B_1F.
        Dim pagine() As Panel = {Panel5B_1A, Panel5B_1B, Panel5B_1C, Panel5B_1D, Panel5B_1E, Panel5B_1F}
        For n As Integer = 0 To pagine.Length - 1
            ' Page n is shown when n + 1 equals the step number. For example, with RadioButton3
            ' checked and indice 1, step_cal(1) is 2, so n = 1 and Panel5B_1B is shown.
            Dim mostra As Boolean = (n + 1 = step_cal(indice))
            pagine(n).Visible = mostra
            If mostra Then
                ' The shown page is placed at Button_Prev's left edge, 30 pixels from the top, and
                ' brought to the front.
                pagine(n).Location = New Point(Button_Prev.Left, 30)
                pagine(n).BringToFront()
            End If
        Next
    End Sub
End Class
