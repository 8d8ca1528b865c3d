''' <summary>
''' Setup of one HD208 end device (the node at IndirizzoSetup): user code and group, active energy,
''' PDF generation, temperature unit, logging, thresholds and their enables, calibration and probe
''' change, channel names and enables, alarm thresholds and delays. MDIParent1.AggiornaImpostaED_HD208
''' fills it from Info_NET; each edit marks its setting (request flag at 0, per-channel flag set,
''' field highlighted) and Apply starts the SetHD208_* steps at SetHD208_state 0, as FormImposta_ED
''' does with SetED_state. The calibration buttons and the memory erase start their single step.
''' </summary>
Public Class FormImposta_ED_HD208

    ''' <summary>Fields edited since the last load, shown highlighted until Reset_BackColor.</summary>
    Private ReadOnly modificati As New List(Of Control)
    ' Per-channel controls in channel order (index 0 is channel 1).
    Private sogliaInf(), sogliaSup(), sogliaAllarme() As NumericUpDown
    ''' <summary>
    ''' Alarm-delay lists for each channel, which CaricaLabel fills from alarm_delay.
    ''' Isteresi_SelectedIndexChanged finds a list's channel by its position in this array, so the
    ''' order of the array is the order of the channels.
    ''' </summary>
    Private isteresi() As ComboBox
    ''' <summary>
    ''' NomeCanale_TextChanged turns a box's position in this array into the two-digit number in its
    ''' request flag name, so the order must match channels 1 to 12.
    ''' </summary>
    Private nomeCanale() As TextBox

    Public Sub New()
        InitializeComponent()
        ' The threshold handlers find the channel with Array.IndexOf on these arrays. For example,
        ' NumericUpDown4B_5A sits at index 4, so it drives fg_req_ED_thd_5. Reordering an array
        ' would send a change to the wrong channel's flag.
        sogliaInf = {NumericUpDown4B_1A, NumericUpDown4B_2A, NumericUpDown4B_3A, NumericUpDown4B_4A, NumericUpDown4B_5A, NumericUpDown4B_6A, NumericUpDown4B_7A, NumericUpDown4B_8A, NumericUpDown4B_9A, NumericUpDown4B_10A, NumericUpDown4B_11A, NumericUpDown4B_12A}
        sogliaSup = {NumericUpDown4B_1B, NumericUpDown4B_2B, NumericUpDown4B_3B, NumericUpDown4B_4B, NumericUpDown4B_5B, NumericUpDown4B_6B, NumericUpDown4B_7B, NumericUpDown4B_8B, NumericUpDown4B_9B, NumericUpDown4B_10B, NumericUpDown4B_11B, NumericUpDown4B_12B}
        sogliaAllarme = {NumericUpDown_9B_S1, NumericUpDown_9B_S2, NumericUpDown_9B_S3, NumericUpDown_9B_S4, NumericUpDown_9B_S5, NumericUpDown_9B_S6, NumericUpDown_9B_S7, NumericUpDown_9B_S8, NumericUpDown_9B_S9, NumericUpDown_9B_S10, NumericUpDown_9B_S11, NumericUpDown_9B_S12}
        isteresi = {ComboBox_9B_I1, ComboBox_9B_I2, ComboBox_9B_I3, ComboBox_9B_I4, ComboBox_9B_I5, ComboBox_9B_I6, ComboBox_9B_I7, ComboBox_9B_I8, ComboBox_9B_I9, ComboBox_9B_I10, ComboBox_9B_I11, ComboBox_9B_I12}
        nomeCanale = {TextBox8B_01, TextBox8B_02, TextBox8B_03, TextBox8B_04, TextBox8B_05, TextBox8B_06, TextBox8B_07, TextBox8B_08, TextBox8B_09, TextBox8B_10, TextBox8B_11, TextBox8B_12}
        ' The handlers are attached here, not with Handles, so that one method serves all twelve
        ' controls of each kind. This must run after InitializeComponent and after the arrays are
        ' built, or they would hold Nothing.
        For c As Integer = 0 To 11
            AddHandler sogliaInf(c).ValueChanged, AddressOf SogliaInf_ValueChanged
            AddHandler sogliaSup(c).ValueChanged, AddressOf SogliaSup_ValueChanged
            AddHandler sogliaAllarme(c).ValueChanged, AddressOf SogliaAllarme_ValueChanged
            AddHandler isteresi(c).SelectedIndexChanged, AddressOf Isteresi_SelectedIndexChanged
            AddHandler nomeCanale(c).TextChanged, AddressOf NomeCanale_TextChanged
        Next
        ' Captions and lists are set here, since MDIParent1 may fill the form before it is shown.
        CaricaLabel()
    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormImposta_ED_HD208_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        ' Apply starts disabled, and Modificato enables it on the first user edit. An unchanged
        ' form therefore cannot start the send chain.
        Button_Apply.Enabled = False
    End Sub

    ''' <summary>Captions and the lists the fill code selects from (RF intervals, temperature units, alarm delays).</summary>
    Public Sub CaricaLabel()
        Me.Text = StringaTesto(2084)
        ' The tab captions take consecutive text ids, so TabPage1 gets 4732 and TabPage7 gets
        ' 4738. Adding a page to the array shifts the ids of every page after it.
        Dim pagine() As TabPage = {TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6, TabPage7}
        For p As Integer = 0 To pagine.Length - 1
            pagine(p).Text = StringaTesto(4732 + p)
        Next
        ' Label2B copies TabPage2's caption, so it has to come after the loop that sets that
        ' caption.
        Label2B.Text = TabPage2.Text
        Label2B_6.Text = StringaTesto(4739)
        Label5.Text = ""
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        Button_Open.Text = StringaTesto(1544)
        Button_Save.Text = StringaTesto(1545)
        Button3B_1.Text = StringaTesto(2487)
        ' RiempiLista adds items only to an empty list, so calling CaricaLabel a second time
        ' neither duplicates the entries nor drops a selection that the fill code has already
        ' made.
        RiempiLista(ComboBox3B_1, table_RFTime)
        RiempiLista(ComboBox2B_6, strUmTemperature)
        For Each cb As ComboBox In isteresi
            RiempiLista(cb, alarm_delay)
        Next
    End Sub

    ''' <summary>Fills an empty list; a filled one keeps its items and the selection made on them.</summary>
    Private Shared Sub RiempiLista(cb As ComboBox, voci() As String)
        ' If voci is Nothing the list stays empty, and a later call can still fill it once the
        ' array exists.
        If cb.Items.Count = 0 AndAlso voci IsNot Nothing Then cb.Items.AddRange(voci)
    End Sub

    ''' <summary>Hides the change markers, clears the highlights and the per-channel change flags.</summary>
    Public Sub Reset_BackColor()
        ' These are the four markers that the user code, group, log and RF interval handlers show
        ' on a user edit.
        For Each pb As PictureBox In {PictureBox2B_2, PictureBox2B_3, PictureBox3B_1, PictureBox3B_4}
            pb.Visible = False
        Next
        AnnullaEvidenziazione(modificati)
        ' Clears, for channels 1 to 12, the same reflected flags that the threshold and delay
        ' handlers set to True.
        For c As Integer = 0 To 11
            CanaleModificato("fg_req_ED_thd_", c, False)
            CanaleModificato("fg_req_ED_thu_", c, False)
            CanaleModificato("fg_req_ED_soglia_", c, False)
            CanaleModificato("fg_req_ED_isteresi_", c, False)
        Next
    End Sub

    ''' <summary>Sets the per-channel Boolean flag prefix &amp; (channel + 1) of Variabili, e.g. fg_req_ED_thd_3.</summary>
    Private Shared Sub CanaleModificato(prefisso As String, canale As Integer, valore As Boolean)
        ' For example, prefisso "fg_req_ED_thu_" with canale 2 gives the field fg_req_ED_thu_3.
        ' Passing Nothing as the target addresses a shared field. A name with no matching field
        ' makes GetField return Nothing, and SetValue then fails.
        GetType(Variabili).GetField(prefisso & (canale + 1)).SetValue(Nothing, valore)
    End Sub

    ''' <summary>
    ''' Shows page start_cal of the probe-change wizard: step_cal(indice) is the step to show (the
    ''' list depends on RadioButton3/RadioButton4); Prev and Next follow the position.
    ''' </summary>
    Public Sub Select_Cal(indice As Integer)
        If step_cal Is Nothing OrElse indice < 0 OrElse indice >= step_cal.Count Then Exit Sub
        ' The step values are offsets from text 4740. For example, indice 1 of the list {1, 3, 4}
        ' gives text 4740, then "2/3: ", then text 4743.
        Label_cal.Text = StringaTesto(4740) & " " & (indice + 1) & "/" & step_cal.Count & ": " & StringaTesto(4740 + step_cal(indice))
        Button_Prev.Enabled = indice > 0
        Button_Next.Enabled = indice < step_cal.Count - 1
        ' Only step 1 enables Button5B_1, which starts the new probe serial step (state 18).
        Button5B_1.Enabled = step_cal(indice) = 1
    End Sub

    Private Sub Button_Prev_Click(sender As Object, e As EventArgs) Handles Button_Prev.Click
        ReinizializzaTimeoutScreenSaver()
        ' Clamps at the first page. Select_Cal already ignores out-of-range values, so both bounds
        ' are guarded twice.
        If start_cal > 0 Then start_cal -= 1
        Select_Cal(start_cal)
    End Sub

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ReinizializzaTimeoutScreenSaver()
        If step_cal IsNot Nothing AndAlso start_cal < step_cal.Count - 1 Then start_cal += 1
        Select_Cal(start_cal)
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        ' Both radio buttons raise CheckedChanged on a switch. Acting only for the one that became
        ' checked rebuilds the step list once, and nothing happens while the form is being filled.
        If Not fg_load_setupED OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        ' Both step lists share the first step (1) and the last step (4). Only the middle step
        ' depends on the choice. Start_cal goes back to 0 because the old position may not fit the
        ' new list.
        step_cal = If(RadioButton3.Checked, New List(Of Integer) From {1, 2, 4}, New List(Of Integer) From {1, 3, 4})
        start_cal = 0
        Select_Cal(start_cal)
    End Sub

    ''' <summary>Same checks as FormImposta_ED before anything is sent: CFR21 passwords, then no request in progress.</summary>
    Private Function PasswordAccettata() As Boolean
        ' The busy check comes before the password prompt, so while a chain is running the user is
        ' told so without being asked for passwords.
        If SetHD208_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Return False
        End If
        Return PasswordCFR21Accettata()
    End Function

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        Button_Apply.Enabled = False
        ' Writing 0 to SetHD208_state is the whole start signal in this form. The settings it
        ' covers are those whose request flags Modificato set to 0.
        SetHD208_state = 0
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub FormImposta_ED_HD208_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReinizializzaTimeoutScreenSaver()
        ' -1 means idle. Any other value means a chain is still running, and answering Yes closes
        ' the form anyway.
        If SetHD208_state <> -1 Then
            If MessageBox.Show(StringaTesto(2713) & vbCrLf & StringaTesto(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        If fg_modifyvalue_ED Then
            ' Yes and No both go on to Reset_ED, set the state to -1 and clear fg_modifyvalue_ED;
            ' Yes also disables Apply. Cancel keeps the form open and leaves everything as it was.
            Select Case MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                Case DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
                Case DialogResult.Yes
                    Button_Apply.Enabled = False
            End Select
            MDIParent1.Reset_ED()
            SetHD208_state = -1
            fg_modifyvalue_ED = False
        End If
    End Sub

    ''' <summary>
    ''' Marks one setting as changed by the user: its request flag goes to 0 so the next Apply sends
    ''' it and the field is highlighted. Changes made while MDIParent1 fills the form are ignored.
    ''' </summary>
    Private Sub Modificato(ByRef flag As Integer, campo As Object)
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupED Then Exit Sub
        ' Flag is passed ByRef, so this writes directly into the module field that the caller
        ' named.
        flag = 0
        EvidenziaModificato(campo, modificati)
        Button_Apply.Enabled = True
        fg_modifyvalue_ED = True
    End Sub

#Region "CHECK OF MODIFY VALUE TO SET"
    Private Sub TextBox2B_1_TextChanged(sender As Object, e As EventArgs) Handles TextBox2B_1.TextChanged
        Modificato(fg_req_ED_user_code, sender)
        ' The marker is shown only under the same loading guard that Modificato uses, so values
        ' filled by MDIParent1 do not show it.
        If fg_load_setupED Then PictureBox2B_2.Visible = True
    End Sub
    Private Sub TextBox2B_2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2B_2.TextChanged
        Modificato(fg_req_ED_group, sender)
        If fg_load_setupED Then PictureBox2B_3.Visible = True
    End Sub
    Private Sub Energia_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2B_1.ValueChanged, NumericUpDown2B_2.ValueChanged
        Modificato(fg_req_ED_act_energy, sender)
    End Sub
    Private Sub RadioButton2B_1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2B_1.CheckedChanged, RadioButton2B_2.CheckedChanged
        Modificato(fg_req_ED_genera_pdf, sender)
    End Sub
    Private Sub ComboBox2B_6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2B_6.SelectedIndexChanged
        Modificato(fg_req_ED_cambio_umT, sender)
    End Sub
    Private Sub ComboBox3B_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3B_1.SelectedIndexChanged
        ' New_RF_Log_time stores an index into table_RFTime, the list that CaricaLabel gave
        ' ComboBox3B_1, not the interval itself.
        If fg_load_setupED Then new_RF_Log_time = ComboBox3B_1.SelectedIndex
        Modificato(fg_req_ED_rf_log_interval, sender)
        If fg_load_setupED Then PictureBox3B_4.Visible = True
    End Sub
    ''' <summary>
    ''' All twelve log controls share fg_req_ED_log_parameters and the PictureBox3B_1 marker, so the
    ''' request flag does not record which control changed.
    ''' </summary>
    Private Sub Log_Changed(sender As Object, e As EventArgs) Handles NumericUpDown3B_1.ValueChanged, CheckBox3B_1.CheckedChanged, CheckBox3B_2.CheckedChanged, CheckBox3B_3.CheckedChanged, CheckBox3B_4.CheckedChanged, CheckBox3B_5.CheckedChanged, CheckBox3B_6.CheckedChanged, CheckBox3B_7.CheckedChanged, DateTimePicker3B_1.ValueChanged, DateTimePicker3B_2.ValueChanged, DateTimePicker3B_3.ValueChanged, DateTimePicker3B_4.ValueChanged
        Modificato(fg_req_ED_log_parameters, sender)
        If fg_load_setupED Then PictureBox3B_1.Visible = True
    End Sub
    Private Sub Abilita_D_CheckedChanged(sender As Object, e As EventArgs) Handles Ch_4B_1_D.CheckedChanged, Ch_4B_2_D.CheckedChanged, Ch_4B_3_D.CheckedChanged, Ch_4B_4_D.CheckedChanged, Ch_4B_5_D.CheckedChanged, Ch_4B_6_D.CheckedChanged, Ch_4B_7_D.CheckedChanged, Ch_4B_8_D.CheckedChanged, Ch_4B_9_D.CheckedChanged, Ch_4B_10_D.CheckedChanged, Ch_4B_11_D.CheckedChanged, Ch_4B_12_D.CheckedChanged
        ' One flag covers the twelve lower enables, so this handler does not record which channel
        ' changed.
        Modificato(fg_req_ED_en_D, sender)
    End Sub
    Private Sub Abilita_U_CheckedChanged(sender As Object, e As EventArgs) Handles Ch_4B_1_U.CheckedChanged, Ch_4B_2_U.CheckedChanged, Ch_4B_3_U.CheckedChanged, Ch_4B_4_U.CheckedChanged, Ch_4B_5_U.CheckedChanged, Ch_4B_6_U.CheckedChanged, Ch_4B_7_U.CheckedChanged, Ch_4B_8_U.CheckedChanged, Ch_4B_9_U.CheckedChanged, Ch_4B_10_U.CheckedChanged, Ch_4B_11_U.CheckedChanged, Ch_4B_12_U.CheckedChanged
        Modificato(fg_req_ED_en_U, sender)
    End Sub
    Private Sub RadioButton5B_1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5B_1.CheckedChanged, RadioButton5B_2.CheckedChanged
        Modificato(fg_req_ED_cal_fact_user, sender)
    End Sub
    Private Sub CheckBoxM_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxM_01.CheckedChanged, CheckBoxM_02.CheckedChanged, CheckBoxM_03.CheckedChanged, CheckBoxM_04.CheckedChanged, CheckBoxM_05.CheckedChanged, CheckBoxM_06.CheckedChanged, CheckBoxM_07.CheckedChanged, CheckBoxM_08.CheckedChanged, CheckBoxM_09.CheckedChanged, CheckBoxM_10.CheckedChanged, CheckBoxM_11.CheckedChanged, CheckBoxM_12.CheckedChanged
        Modificato(fg_req_ED_ch_check, sender)
    End Sub
    Private Sub SogliaInf_ValueChanged(sender As Object, e As EventArgs)
        ' The shared fg_req_ED_thd asks for the threshold step, and the per-channel flag records
        ' which channel changed. Both are needed, and Reset_BackColor clears only the per-channel
        ' ones.
        Modificato(fg_req_ED_thd, sender)
        If fg_load_setupED Then CanaleModificato("fg_req_ED_thd_", Array.IndexOf(sogliaInf, sender), True)
    End Sub
    Private Sub SogliaSup_ValueChanged(sender As Object, e As EventArgs)
        Modificato(fg_req_ED_thu, sender)
        If fg_load_setupED Then CanaleModificato("fg_req_ED_thu_", Array.IndexOf(sogliaSup, sender), True)
    End Sub
    Private Sub SogliaAllarme_ValueChanged(sender As Object, e As EventArgs)
        Modificato(fg_req_ED_soglia, sender)
        If fg_load_setupED Then CanaleModificato("fg_req_ED_soglia_", Array.IndexOf(sogliaAllarme, sender), True)
    End Sub
    Private Sub Isteresi_SelectedIndexChanged(sender As Object, e As EventArgs)
        Modificato(fg_req_ED_isteresi, sender)
        If fg_load_setupED Then CanaleModificato("fg_req_ED_isteresi_", Array.IndexOf(isteresi, sender), True)
    End Sub
    ''' <summary>Channel names: each box has its own request flag, fg_req_ED_ch01_userCode to fg_req_ED_ch12_userCode.</summary>
    Private Sub NomeCanale_TextChanged(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupED Then Exit Sub
        ' For example, TextBox8B_07 is at index 6, and "{0:00}" of 7 gives "07", so the field is
        ' fg_req_ED_ch07_userCode.
        Dim campo As System.Reflection.FieldInfo = GetType(Variabili).GetField("fg_req_ED_ch" & String.Format("{0:00}", Array.IndexOf(nomeCanale, sender) + 1) & "_userCode")
        ' A reflected field cannot be passed ByRef, so this local receives the 0 that Modificato
        ' writes and is then stored through reflection. The guard above means it always becomes 0
        ' before it is stored.
        Dim flag As Integer = -1
        Modificato(flag, sender)
        campo.SetValue(Nothing, flag)
    End Sub
#End Region

#Region "CALIBRAZIONE"
    ''' <summary>Starts one single SetHD208_* step from the given state; the chain then runs to its end.</summary>
    Private Sub AvviaPasso(ByRef flag As Integer, stato As Integer, pulsante As Button)
        ReinizializzaTimeoutScreenSaver()
        ' Nothing starts while the form is being filled or without passwords and an idle state.
        ' The button is disabled so the same step cannot be queued twice, and nothing in this form
        ' enables it again.
        If Not fg_load_setupED OrElse Not PasswordAccettata() Then Exit Sub
        pulsante.Enabled = False
        flag = 0
        SetHD208_state = stato
    End Sub

    Private Sub Button5B_2_Click(sender As Object, e As EventArgs) Handles Button5B_2.Click
        Label5B_7.ResetBackColor()
        ' The label's colour is cleared before the 75 % step (state 15) starts. Button5B_3 does
        ' the same for the 33 % step (state 16).
        AvviaPasso(fg_req_ED_rh75, 15, Button5B_2)
    End Sub

    Private Sub Button5B_3_Click(sender As Object, e As EventArgs) Handles Button5B_3.Click
        Label5B_8.ResetBackColor()
        AvviaPasso(fg_req_ED_rh33, 16, Button5B_3)
    End Sub

    Private Sub Button5B_1_Click(sender As Object, e As EventArgs) Handles Button5B_1.Click
        AvviaPasso(fg_req_ED_new_probe_sn, 18, Button5B_1)
    End Sub

    ''' <summary>The memory erase (LE, a new log session), once the user confirms it.</summary>
    Private Sub Button3B_1_Click(sender As Object, e As EventArgs) Handles Button3B_1.Click
        ' The default button is No (Button2), so pressing Enter does not start the erase (state
        ' 35).
        If MessageBox.Show(Button3B_1.Text & " ?", NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        AvviaPasso(fg_req_ED_del_memory, 35, Button3B_1)
    End Sub
#End Region

End Class
