' Shows and edits a LoRa device's settings on three stacked panels, each opened by clicking its
' header: system setup (Panel6), join and network server (Panel3) and advanced RX windows
' (Panel8). The form does not talk to the device itself; it raises shared flags (fg_leggiInfoLORA,
' statoLeggiInfoLORA, the fg_req_LORA_* fields set to 0, SetLORA_state set to 0, 7, 8 or 17) and
' refuses new actions while SetLORA_state is not -1. Change handlers do nothing while
' fg_load_setupLORA is False, so filling controls during a read is not counted as a user edit. A
' real edit shows a marker picture box, enables Apply and sets fg_modifyvalue_LORA, which the
' closing handler checks before letting the form go.
Imports MySql.Data.MySqlClient

Public Class FormImposta_LORA

    ''' <summary>
    ''' Per-textbox key filters: each KeyDown handler clears its flag, and the matching KeyPress
    ''' handler discards the typed character whenever the flag is True.
    ''' </summary>
    Private nonNumberEntered_DeviceEUI As Boolean
    Private nonNumberEntered_AppEUI As Boolean
    Private nonNumberEntered_DeviceAddress As Boolean
    Private nonNumberEntered_NetworkSessionKey As Boolean
    Private nonNumberEntered_ApplicationSessionKey As Boolean
    Private nonNumberEntered_ApplicationKey As Boolean
    ''' <summary>
    ''' Builds the localized UI from StringaTesto text ids, refills both combo boxes and overlays
    ''' the three content panels. It finishes by raising fg_leggiInfoLORA, so the read is requested
    ''' only once the controls are ready.
    ''' </summary>
    Public Sub CaricaLabel()

        'imposta valore corrente come valore originale
        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""

        ' Both flags are cleared before the combo boxes are refilled, so any SelectedIndexChanged
        ' raised while items change returns early instead of marking an edit.
        fg_load_setupLORA = False
        fg_modifyvalue_LORA = False

        Text = (StringaTesto(4201))

        '------------------------------------------------------------
        Label1A.Text = StringaTesto(4202)
        Label1B.Text = StringaTesto(4202)

        Label2B.Text = StringaTesto(4203)
        GroupBox1B.Text = StringaTesto(4204)
        Button2B.Text = StringaTesto(4205)
        Button3B.Text = StringaTesto(4206)
        Label3B.Text = StringaTesto(4207)
        Label4B.Text = StringaTesto(4208)
        Label5B.Text = StringaTesto(4209)
        Label6B.Text = StringaTesto(4210)
        Label7B.Text = StringaTesto(4211)
        Label8B.Text = StringaTesto(4212)

        Dim i As Integer

        ' Clearing first keeps items from being duplicated if CaricaLabel is called more than
        ' once.
        ComboBox1.Items.Clear()
        For i = 0 To join_type_list.Length - 1
            ComboBox1.Items.Add(join_type_list(i))
        Next

        '------------------------------------------------------------

        Label2A.Text = StringaTesto(4242)
        Label2A_B.Text = StringaTesto(4242)

        Label6B_1.Text = StringaTesto(4243)
        Label6B_2.Text = StringaTesto(4244)
        CheckBox6B_3.Text = StringaTesto(4245)
        CheckBox6B_4.Text = StringaTesto(4246)
        CheckBox6B_5.Text = StringaTesto(4247)

        Label3A.Text = StringaTesto(4248)
        Label3A_B.Text = StringaTesto(4248) '"LoRa System Setup"

        Label8B_1.Text = StringaTesto(4249)
        Label8B_2.Text = StringaTesto(4250)
        Label8B_3.Text = StringaTesto(4251)
        Label8B_4.Text = StringaTesto(4252)

        GroupBox8B_1.Text = StringaTesto(4253)
        Button8B_1.Text = StringaTesto(4254)

        ComboBox6B_2.Items.Clear()
        For i = 0 To protocol_list.Length - 1
            ComboBox6B_2.Items.Add(protocol_list(i))
        Next


        '------------------------------------------------------------

        Button_Reload.Text = StringaTesto(1543) '"Reload"
        Button_Apply.Text = StringaTesto(73) '"Apply"
        Button_Exit.Text = StringaTesto(1007) '"Cancel"


        ' All three panels share one position; Seleziona shows one and hides the other two, so
        ' only one is visible at a time.
        Panel3.Location = New Point(204, 9)
        Panel6.Location = New Point(204, 9)
        Panel8.Location = New Point(204, 9)

        'ripulisci gli outline delle picturebox
        Reset_BackColor()

        ' Raised last so the read request comes after labels, lists and markers are in their
        ' initial state.
        fg_leggiInfoLORA = True
    End Sub

    ''' <summary>
    ''' Moving or resizing the window counts as user activity and restarts the screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()

    End Sub
    ''' <summary>
    ''' Closing is refused outright while an operation is in progress (SetLORA_state not -1). With
    ''' unsaved edits the user chooses: Cancel keeps the form open, while Yes and No both reach
    ''' MDIParent1.Reset_LORA; Yes also disables Apply first.
    ''' </summary>
    Private Sub OptionLORA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If SetLORA_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            e.Cancel = True
            Exit Sub
        End If


        If fg_modifyvalue_LORA = True Then
            Dim t As DialogResult = MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If t = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf t = Windows.Forms.DialogResult.Yes Then
                Button_Apply.Enabled = False

            End If
            MDIParent1.Reset_LORA()

        End If


    End Sub

    ''' <summary>
    ''' Hides every change marker on all three panels; no colours are changed, only visibility.
    ''' Called from CaricaLabel so a fresh load starts with no pending-edit markers.
    ''' </summary>
    Public Sub Reset_BackColor()
        PictureBox2B.Visible = False
        PictureBox3B.Visible = False '-> deviceEUI nuovo valore
        PictureBox4B.Visible = False
        PictureBox5B.Visible = False
        PictureBox6B.Visible = False
        PictureBox7B.Visible = False
        PictureBox8B.Visible = False

        PictureBox6B_1.Visible = False
        PictureBox6B_2.Visible = False '-> device protocol
        PictureBox6B_3.Visible = False '-> is info notification
        PictureBox6B_4.Visible = False '-> is time sync
        PictureBox6B_5.Visible = False '-> ack request

        PictureBox8B_1.Visible = False '-> rx window 1 delay
        PictureBox8B_2.Visible = False '-> rx window 2 delay
        PictureBox8B_3.Visible = False '-> rx window 2 data rate
        PictureBox8B_4.Visible = False '-> rx window 2 frequency


    End Sub

    ''' <summary>
    ''' Setting minimum and maximum to the same 600x478 size locks the window against resizing.
    ''' Order matters: CaricaLabel must build the lists before InizilizzaTextBox sets limits, and
    ''' Seleziona(1) then opens the system setup panel first.
    ''' </summary>
    Private Sub OptionLORA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ReinizializzaTimeoutScreenSaver()

        Button_Apply.Enabled = False
        Cursor = Cursors.WaitCursor

        Me.Size = New Size(600, 478)
        Me.MaximumSize = New Size(600, 478)
        Me.MinimumSize = New Size(600, 478)

        CaricaLabel()
        InizilizzaTextBox()

        Seleziona(1)

    End Sub

    ''' <summary>
    ''' Applies a CFR21 part 11 permission only when that mode is on. The profile picks the
    ''' permission table (0 user, 1 superuser, 2 admin) and column n08 of its first row decides; for
    ''' example profile "1" with dt_superuser n08 = "0" disables Panel3. Any other profile leaves t
    ''' True, so Panel3 stays enabled.
    ''' </summary>
    Public Sub Abilitazioni_cfr()

        If fg_CFR21_part11 = False Then Exit Sub

        Dim t As Boolean = True

        Select Case Info_USER.profile

            Case "0"
                If dt_user.Rows(0)("n08").ToString = "0" Then t = False
            Case "1"
                If dt_superuser.Rows(0)("n08").ToString = "0" Then t = False
            Case "2"
                If dt_admin.Rows(0)("n08").ToString = "0" Then t = False

        End Select

        Panel3.Enabled = t

    End Sub
    Private Sub InizilizzaTextBox()

        ' The six key fields start empty; the read that follows is expected to fill them while
        ' fg_load_setupLORA is False.
        TextBox3B.Text = ""
        TextBox4B.Text = ""
        TextBox5B.Text = ""
        TextBox6B.Text = ""
        TextBox7B.Text = ""
        TextBox8B.Text = ""

        ' Maximum is set before Minimum on each control; delays accept 0 to 1,000,000 and the data
        ' rate 0 to 13.
        NumericUpDown8B_1.Maximum = 1000000
        NumericUpDown8B_1.Minimum = 0

        NumericUpDown8B_2.Maximum = 1000000
        NumericUpDown8B_2.Minimum = 0

        NumericUpDown8B_3.Maximum = 13
        NumericUpDown8B_3.Minimum = 0

        NumericUpDown8B_4.Maximum = 950000000 '868-950
        NumericUpDown8B_4.Minimum = 0

    End Sub

    ''' <summary>
    ''' Highlights the chosen header (ActiveCaption colours, bold font) and shows its panel while
    ''' returning the other two headers to normal and hiding their panels: 1 opens Panel6, 2 opens
    ''' Panel3, 3 opens Panel8. Any other number changes nothing.
    ''' </summary>
    Private Sub Seleziona(ByVal num As Integer)

        ReinizializzaTimeoutScreenSaver()

        Select Case num
            Case 1
                Panel5.BackColor = SystemColors.ActiveCaption
                Label2A.ForeColor = SystemColors.ActiveCaptionText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel6.Visible = True

                Panel2.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3.Visible = False

                Panel7.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel8.Visible = False

            Case 2
                Panel2.BackColor = SystemColors.ActiveCaption
                Label1A.ForeColor = SystemColors.ActiveCaptionText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel3.Visible = True

                Panel5.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6.Visible = False

                Panel7.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel8.Visible = False

            Case 3
                Panel7.BackColor = SystemColors.ActiveCaption
                Label3A.ForeColor = SystemColors.ActiveCaptionText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel8.Visible = True

                Panel5.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6.Visible = False

                Panel2.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3.Visible = False

        End Select

    End Sub
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Opens the join/network panel only after the password chain. Each optional check presets
    ''' fg_verify_Password to -2 and stops only if its dialog sets it to 0; any other value lets the
    ''' flow continue.
    ''' </summary>
    Private Sub Panel2_Click(sender As System.Object, e As System.EventArgs) Handles Panel2.Click, Label1A.Click, PictureBox1A.Click

        '-- Possibilità accesso via utente
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If


        ' Preset to -1 so a value left over from the earlier dialogs cannot count as a result of
        ' this one; only 0 or 1 open the panel, and in this method both lead to the same call.
        fg_verify_Password = -1
        Form_Request_Password.ShowDialog()

        Select Case fg_verify_Password
            Case 0

                '--solo visualizza
                Seleziona(2)

            Case 1

                Seleziona(2)

        End Select

    End Sub

    ''' <summary>
    ''' The system setup panel needs no password.
    ''' </summary>
    Private Sub Panel5_Click(sender As System.Object, e As System.EventArgs) Handles Panel5.Click, Label2A.Click, PictureBox2A.Click
        Seleziona(1)
    End Sub
    ''' <summary>
    ''' Same password chain as Panel2_Click, but a result of 0 or 1 opens the advanced panel (3).
    ''' </summary>
    Private Sub Panel7_Click(sender As System.Object, e As System.EventArgs) Handles Panel7.Click, Label3A.Click, PictureBox3A.Click

        '-- Possibilità accesso via utente
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If

        fg_verify_Password = -1
        Form_Request_Password.ShowDialog()

        Select Case fg_verify_Password
            Case 0

                '--solo visualizza
                Seleziona(3)

            Case 1

                Seleziona(3)

        End Select

    End Sub

    Private Sub OptionLORA_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ReinizializzaTimeoutScreenSaver()

        ' The wheel direction is read from the first character of Delta's text: a leading "-"
        ' means scrolling down.
        If e.Delta.ToString.Substring(0, 1) <> "-" Then ' wheel up

            ' The scroll step is Delta / 1.5, for example 120 / 1.5 = 80 pixels. Scrolling up from
            ' Value 200 lands on 120; from Value 50 the target is -30, below Minimum, so it clamps
            ' to Minimum.
            If (Not (Me.Panel1.VerticalScroll.Value - e.Delta / 1.5) < Me.Panel1.VerticalScroll.Minimum) And (Not (Me.Panel1.VerticalScroll.Value - e.Delta / 1.5) > Me.Panel1.VerticalScroll.Maximum) Then
                Me.Panel1.VerticalScroll.Value = Me.Panel1.VerticalScroll.Value - e.Delta / 1.5
            Else '' caso limite
                Me.Panel1.VerticalScroll.Value = Me.Panel1.VerticalScroll.Minimum
            End If

        Else

            ' Scrolling down with Delta -120 adds 80; when the target would pass Maximum there is
            ' no clamp, so the position stays where it was.
            If (Not (Me.Panel1.VerticalScroll.Value - e.Delta / 1.5) < Me.Panel1.VerticalScroll.Minimum) And (Not (Me.Panel1.VerticalScroll.Value - e.Delta / 1.5) > Me.Panel1.VerticalScroll.Maximum) Then
                Me.Panel1.VerticalScroll.Value = Me.Panel1.VerticalScroll.Value - e.Delta / 1.5
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies pending edits after the same password chain. Setting SetLORA_state to 0 marks an
    ''' operation as started, and from then on every -1 check in this form (close, reload, join,
    ''' unjoin, defaults) refuses to act until it is back to -1.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Apply.Click

        ReinizializzaTimeoutScreenSaver()


        '-- Possibilità accesso via utente
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If

        ' The busy check comes after the password dialogs, so a user can pass authentication and
        ' still be refused here.
        If SetLORA_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If


        Cursor = Cursors.WaitCursor
        ' Apply is disabled at once so a second click cannot start the sequence again.
        Button_Apply.Enabled = False

        SetLORA_state = 0
    End Sub

    ''' <summary>
    ''' KeyDown always fires before KeyPress for the same key, so clearing the flag here sets up the
    ''' decision made in TextBox3B_KeyPress.
    ''' </summary>
    Private Sub TextBox3B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3B.KeyDown

        ReinizializzaTimeoutScreenSaver()

        nonNumberEntered_DeviceEUI = False

    End Sub

    Private Sub TextBox3B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3B.KeyPress

        ReinizializzaTimeoutScreenSaver()
        If nonNumberEntered_DeviceEUI = True Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same KeyDown/KeyPress pairing as TextBox3B, for TextBox4B and its own flag.
    ''' </summary>
    Private Sub TextBox4B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4B.KeyDown

        ReinizializzaTimeoutScreenSaver()

        nonNumberEntered_AppEUI = False

    End Sub

    Private Sub TextBox4B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4B.KeyPress

        ReinizializzaTimeoutScreenSaver()
        If nonNumberEntered_AppEUI = True Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same pairing for TextBox5B.
    ''' </summary>
    Private Sub TextBox5B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5B.KeyDown

        ReinizializzaTimeoutScreenSaver()

        nonNumberEntered_DeviceAddress = False

    End Sub

    Private Sub TextBox5B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5B.KeyPress

        ReinizializzaTimeoutScreenSaver()

        If nonNumberEntered_DeviceAddress = True Then e.Handled = True

    End Sub
    ''' <summary>
    ''' Same pairing for TextBox6B.
    ''' </summary>
    Private Sub TextBox6B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6B.KeyDown

        ReinizializzaTimeoutScreenSaver()

        nonNumberEntered_NetworkSessionKey = False

    End Sub
    Private Sub TextBox6B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6B.KeyPress

        ReinizializzaTimeoutScreenSaver()

        If nonNumberEntered_NetworkSessionKey = True Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same pairing for TextBox7B.
    ''' </summary>
    Private Sub TextBox7B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7B.KeyDown

        ReinizializzaTimeoutScreenSaver()

        nonNumberEntered_ApplicationSessionKey = False

    End Sub
    Private Sub TextBox7B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7B.KeyPress

        ReinizializzaTimeoutScreenSaver()

        If nonNumberEntered_ApplicationSessionKey = True Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same pairing for TextBox8B.
    ''' </summary>
    Private Sub TextBox8B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8B.KeyDown

        ReinizializzaTimeoutScreenSaver()

        nonNumberEntered_ApplicationKey = False

    End Sub

    Private Sub TextBox8B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8B.KeyPress

        ReinizializzaTimeoutScreenSaver()
        If nonNumberEntered_ApplicationKey = True Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Always returns True, whatever the field contents.
    ''' </summary>
    Private Function ControlloTestoSMS() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Rewrites the typed character by its code: 123 and 125 become Chr(0) and return at once;
    ''' codes below 33 other than 8, 24 and 32 also become Chr(0), as does anything above 126. For
    ''' example code 9 becomes 0, while code 65 passes through unchanged.
    ''' </summary>
    Private Sub TxtOnlyLetters_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ReinizializzaTimeoutScreenSaver()

        Dim num_asc As Int16
        num_asc = Asc(e.KeyChar)

        If num_asc = 123 Then
            num_asc = 0
            e.KeyChar = Chr(num_asc)
            Exit Sub
        ElseIf num_asc = 125 Then
            num_asc = 0
            e.KeyChar = Chr(num_asc)
            Exit Sub
        ElseIf num_asc < 33 And num_asc <> 24 And num_asc <> 8 And num_asc <> 32 Then
            num_asc = 0
        ElseIf num_asc > 126 Then
            num_asc = 0
        End If

        e.KeyChar = Chr(num_asc)

    End Sub

    Private Sub OptionLORA_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' A reload is refused while an operation is running, because the read would share the device
    ''' with it.
    ''' </summary>
    Private Sub Button_Reload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Reload.Click

        ReinizializzaTimeoutScreenSaver()

        If SetLORA_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        LeggiInfoLORA()
    End Sub

    ''' <summary>
    ''' Starts a fresh read: every button is disabled and fg_load_setupLORA is cleared so values
    ''' written into the controls are not taken as edits. statoLeggiInfoLORA = 0 sets the first read
    ''' step and fg_leggiInfoLORA raises the request.
    ''' </summary>
    Private Sub LeggiInfoLORA()

        Button_Apply.Enabled = False
        Button_Reload.Enabled = False
        Button_Exit.Enabled = False

        Cursor = Cursors.WaitCursor

        fg_load_setupLORA = False

        statoLeggiInfoLORA = 0
        fg_leggiInfoLORA = True

    End Sub

    ''' <summary>
    ''' Clicks on these controls count as activity and restart the screen-saver timeout.
    ''' </summary>
    Private Sub PictureBox62_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseClick, Button_Reload.MouseClick, Button_Exit.MouseClick, StatusStrip2.MouseClick, Button_Apply.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Choosing a join type marks it for sending (fg_req_LORA_JOIN_Type = 0). Index 1 hides Panel4;
    ''' every other index, including -1 for no selection, shows it.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_JOIN_Type = 0

        If ComboBox1.SelectedIndex = 1 Then
            Panel4.Visible = False
        Else
            Panel4.Visible = True
        End If

        PictureBox2B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Edit pattern shared by all field handlers: ignore while loading, reset the field's request
    ''' flag to 0 so it is sent on Apply, show its marker, enable Apply and record the pending edit
    ''' for FormClosing.
    ''' </summary>
    Private Sub TextBox3B_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox3B.TextChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_DeviceEUI = 0
        PictureBox3B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub
    ''' <summary>
    ''' Same edit pattern for the value in TextBox4B.
    ''' </summary>
    Private Sub TextBox4B_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox4B.TextChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_AppEUI = 0
        PictureBox4B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Same edit pattern for the value in TextBox5B.
    ''' </summary>
    Private Sub TextBox5B_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox5B.TextChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_DeviceAddress = 0
        PictureBox5B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Same edit pattern for the value in TextBox6B.
    ''' </summary>
    Private Sub TextBox6B_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox6B.TextChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_NetworkSessionKey = 0
        PictureBox6B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True
    End Sub

    ''' <summary>
    ''' Same edit pattern for the value in TextBox7B.
    ''' </summary>
    Private Sub TextBox7B_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox7B.TextChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_ApplicationSessionKey = 0
        PictureBox7B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True
    End Sub

    ''' <summary>
    ''' Same edit pattern for the value in TextBox8B.
    ''' </summary>
    Private Sub TextBox8B_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox8B.TextChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_ApplicationKey = 0
        PictureBox8B.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Join works only once values are loaded, and runs on its own without Apply: after the
    ''' password chain and busy check it sets fg_req_LORA_Join and SetLORA_state = 7 directly.
    ''' </summary>
    Private Sub Button2B_Click(sender As System.Object, e As System.EventArgs) Handles Button2B.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        '-- Possibilità accesso via utente
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If

        If SetLORA_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        fg_req_LORA_Join = 0
        Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        SetLORA_state = 7

    End Sub

    ''' <summary>
    ''' Unjoin follows the same path as Join but sets fg_req_LORA_UnJoin and SetLORA_state = 8.
    ''' </summary>
    Private Sub Button3B_Click(sender As System.Object, e As System.EventArgs) Handles Button3B.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        '-- Possibilità accesso via utente
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password errata

                    '--impedisce di continuare
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub


            End Select
        End If

        If SetLORA_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If


        fg_req_LORA_UnJoin = 0
        Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        SetLORA_state = 8

    End Sub

    ''' <summary>
    ''' Same edit pattern for the protocol selection.
    ''' </summary>
    Private Sub ComboBox6B_2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox6B_2.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_Protocol = 0
        PictureBox6B_2.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True
    End Sub

    ''' <summary>
    ''' Same edit pattern for CheckBox6B_3.
    ''' </summary>
    Private Sub CheckBox6B_3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6B_3.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_InfoNotification = 0
        PictureBox6B_3.Visible = True

        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub
    ''' <summary>
    ''' Same edit pattern for CheckBox6B_4.
    ''' </summary>
    Private Sub CheckBox6B_4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6B_4.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_TimeSync = 0
        PictureBox6B_4.Visible = True

        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Same edit pattern for CheckBox6B_5.
    ''' </summary>
    Private Sub CheckBox6B_5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6B_5.CheckedChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_AckRequest = 0
        PictureBox6B_5.Visible = True

        Button_Apply.Enabled = True
        fg_modifyvalue_LORA = True
    End Sub

    ''' <summary>
    ''' One handler serves both the checkbox and its NumericUpDown, so toggling the box or changing
    ''' the number both count as an edit.
    ''' </summary>
    Private Sub CheckBox8B_1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox8B_1.CheckedChanged, NumericUpDown8B_1.ValueChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_RxWindow1_Delay = 0

        ' The number can be edited only while its checkbox is ticked; this mirroring happens only
        ' after loading, since the early return above skips it during a read.
        NumericUpDown8B_1.Enabled = CheckBox8B_1.Checked

        PictureBox8B_1.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_LORA = True

    End Sub
    ''' <summary>
    ''' Same checkbox/number pairing for the second RX window delay.
    ''' </summary>
    Private Sub CheckBox8B_2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox8B_2.CheckedChanged, NumericUpDown8B_2.ValueChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_RxWindow2_Delay = 0

        NumericUpDown8B_2.Enabled = CheckBox8B_2.Checked

        PictureBox8B_2.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Same checkbox/number pairing for the RX window 2 data rate (limited to 0 to 13).
    ''' </summary>
    Private Sub CheckBox8B_3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox8B_3.CheckedChanged, NumericUpDown8B_3.ValueChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        fg_req_LORA_RxWindow2_DataRate = 0

        NumericUpDown8B_3.Enabled = CheckBox8B_3.Checked

        PictureBox8B_3.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_LORA = True

    End Sub

    ''' <summary>
    ''' Same checkbox/number pairing for the RX window 2 frequency (limited to 0 to 950,000,000).
    ''' </summary>
    Private Sub CheckBox8B_4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox8B_4.CheckedChanged, NumericUpDown8B_4.ValueChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub


        fg_req_LORA_RxWindow2_Frequency = 0

        NumericUpDown8B_4.Enabled = CheckBox8B_4.Checked

        PictureBox8B_4.Visible = True

        Button_Apply.Enabled = True

        fg_modifyvalue_LORA = True
    End Sub

    ''' <summary>
    ''' Restore defaults asks first with No as the default button, then calls PasswordCFR21Accettata
    ''' and the busy check. Only after all three pass does it set fg_req_LORA_SetToDefault and start
    ''' operation 17.
    ''' </summary>
    Private Sub Button8B_1_Click(sender As System.Object, e As System.EventArgs) Handles Button8B_1.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupLORA = False Then Exit Sub

        Dim t As DialogResult = MessageBox.Show(StringaTesto(4255), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If t = Windows.Forms.DialogResult.Yes Then

            If Not PasswordCFR21Accettata() Then Exit Sub
            If SetLORA_state <> -1 Then
                MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
                Exit Sub
            End If

            ' Unlike Join and Unjoin, this path also enables Apply and records a pending edit, so
            ' closing afterwards still prompts about unsaved changes.
            fg_req_LORA_SetToDefault = 0
            Button_Apply.Enabled = True
            fg_modifyvalue_LORA = True
            SetLORA_state = 17
        End If

    End Sub

    ''' <summary>
    ''' Each help button sets the shared arg_help_view anchor before creating a new, non-modal
    ''' FormHelpView, which must find the anchor already set.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LORA_Setup"
        Dim FM As New FormHelpView()
        FM.Show()
    End Sub

    ''' <summary>
    ''' Opens a new help window at the network server section.
    ''' </summary>
    Private Sub Button1B_Click(sender As System.Object, e As System.EventArgs) Handles Button1B.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LORA_Network_Server"
        Dim FM As New FormHelpView()
        FM.Show()
    End Sub

    ''' <summary>
    ''' Opens a new help window at the advanced settings section.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LORA_Advanced"
        Dim FM As New FormHelpView()
        FM.Show()
    End Sub

End Class
