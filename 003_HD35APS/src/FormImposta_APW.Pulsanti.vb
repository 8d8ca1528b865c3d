' Records user edits on a settings form and starts one apply request. Every handler first restarts
' the screen-saver timeout. Only once fg_load_setupAPW is True does it record a change: it zeroes
' one fg_req_APW_* flag, shows that section's PictureBox marker, enables Button_Apply and sets
' fg_modifyvalue_APW, and the network and address-list handlers also enable Timer1. Button19
' instead moves SetAPW_state from -1 to 31, after any required password dialogs. Help buttons pass
' a page anchor through arg_help_view to a new FormHelpView, and the last four handlers highlight
' one row across parallel control collections while clearing a second set of rows.
Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Starts the e-mail start/stop-date apply. If fg_CFR21_IxteNix or fg_CFR21_part11 is set, a
    ''' password dialog must succeed first. With both set, both dialogs run in turn and either
    ''' failure aborts.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        ' Restarting the screen-saver timeout comes before every other check, so even a click that
        ' is then rejected or ignored counts as activity.
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix Then
            ' Preset to -2 so the click can only go on if the dialog writes 0; if the dialog
            ' closes without touching it, the value stays -2 and the click is refused.
            fg_verify_Password = -2
            Call FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        If fg_CFR21_part11 Then
            ' Reset to -2 again so a 0 left by the first dialog cannot pass the second check
            ' without the second dialog succeeding too.
            fg_verify_Password = -2
            Call Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        ' A new request is taken only while SetAPW_state is exactly -1; any other value shows text
        ' 2713 and leaves the state, the cursor and Button_Apply as they were.
        If SetAPW_state <> -1 Then

            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)

        Else

            ' With the state at -1 but loading not finished, the click does nothing at all: no
            ' flag, no cursor change and no state change.
            If fg_load_setupAPW = True Then
                fg_req_APW_email_startstopdate = 0
                Cursor = Cursors.WaitCursor
                Button_Apply.Enabled = False
                ' State 31 is set last, after the flag and the UI changes; from here on every
                ' further Button19 click takes the warning branch until something returns
                ' SetAPW_state to -1.
                SetAPW_state = 31
            End If

        End If

    End Sub

    ''' <summary>
    ''' Marks the e-mail enable setting as changed; PictureBox38 is also the marker used by
    ''' ComboBox1, so seeing it shown does not tell which of the two was edited.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        ' Events raised before fg_load_setupAPW is True only reset the timeout; no request flag,
        ' marker or Apply state is touched then.
        If fg_load_setupAPW = True Then

            fg_req_APW_email_enable = 0
            PictureBox38.Visible = True
            Button_Apply.Enabled = True
            ' Unlike the network handlers further down, the e-mail handlers set no Timer1, they
            ' only mark the change and enable Apply.
            fg_modifyvalue_APW = True

        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_email_period = 0
            PictureBox38.Visible = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' Same recording pattern as CheckBox2 with its own flag, marked by PictureBox39.
            fg_req_APW_email_al_meas = 0
            PictureBox39.Visible = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

        End If

    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' Same recording pattern with its own flag; PictureBox41 is the marker for this
            ' setting.
            fg_req_APW_email_al_rf = 0
            PictureBox41.Visible = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

        End If

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ReinizializzaTimeoutScreenSaver()

        ' The anchor is stored before the new FormHelpView is created; Show rather than ShowDialog
        ' returns at once, and every click opens a further help window.
        arg_help_view = "Home.htm#LAN_ModbusTCP"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_ImpostazioniEmail"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_IndirizziEmail"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_File_email"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_TestEmail"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_ImpostazioniFtp"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_File_ftp"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        ReinizializzaTimeoutScreenSaver()

        arg_help_view = "Home.htm#LAN_TestFtp"
        Dim novo As New FormHelpView
        novo.Show()

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' RadioButton1, RadioButton2, RadioButton3, RadioButton4 and both numeric-field
            ' handlers below all zero this same fg_req_APW_parametri_ip flag, so a change in any
            ' of them is recorded the same way.
            fg_req_APW_parametri_ip = 0

            Timer1.Enabled = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

            ' GroupBox5 is enabled exactly when RadioButton1 is unchecked; RadioButton2's handler
            ' sets it from RadioButton2.Checked instead, so whichever handler runs last decides.
            GroupBox5.Enabled = Not RadioButton1.Checked
            PictureBox4.Visible = True

        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_parametri_ip = 0

            Timer1.Enabled = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

            ' Mirror of RadioButton1: GroupBox5 follows RadioButton2 directly, and PictureBox4 is
            ' the marker shared with the address, gateway and subnet fields.
            GroupBox5.Enabled = RadioButton2.Checked
            PictureBox4.Visible = True

        End If

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_parametri_ip = 0

            Timer1.Enabled = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

            ' GroupBox6 is enabled exactly when RadioButton3 is unchecked; RadioButton4's handler
            ' sets it from RadioButton4.Checked, and PictureBox22 is the marker shared with the
            ' DNS fields.
            GroupBox6.Enabled = Not RadioButton3.Checked
            PictureBox22.Visible = True

        End If

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_parametri_ip = 0

            Timer1.Enabled = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

            ' Mirror of RadioButton3 for GroupBox6.
            GroupBox6.Enabled = RadioButton4.Checked
            PictureBox22.Visible = True

        End If

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' The flag and markers are set after FormAdd_IP closes no matter how it closed, so
            ' even a dialog closed without adding anything enables Apply.
            Call FormAdd_IP.ShowDialog()

            fg_req_APW_add_ip = 0

            Timer1.Enabled = True
            PictureBox26.Visible = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

        End If

    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' Walks indices from the end down so RemoveAt never shifts an item not yet visited;
            ' with items 0 to 3 and 1 and 2 selected, index 2 goes first, then 1, leaving the
            ' original 0 and 3.
            For n = ListBox1.Items.Count - 1 To 0 Step -1

                If ListBox1.GetSelected(n) Then

                    ListBox1.Items.RemoveAt(n)
                    ' The flags are set once per removed item; with nothing selected the loop
                    ' removes nothing and the Apply state stays as it was.
                    fg_req_APW_add_ip = 0

                    Timer1.Enabled = True
                    PictureBox26.Visible = True
                    Button_Apply.Enabled = True
                    fg_modifyvalue_APW = True

                End If

            Next n

        End If

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' Reordering needs at least two items; with one or none the click does nothing.
            If ListBox1.Items.Count > 1 Then

                Dim newitem As String = ""
                Dim n As Integer
                Dim fg_select As Boolean = False

                ' Only the first selected index is used, and Exit For leaves n on it; with no
                ' selection n ends at Count, but fg_select stays False so that value is never
                ' used.
                For n = 0 To ListBox1.Items.Count - 1
                    If ListBox1.GetSelected(n) Then
                        fg_select = True
                        newitem = ListBox1.Items.Item(n).ToString
                        Exit For
                    End If
                Next n

                If fg_select = True Then
                    ' Index 0 cannot move up. Example: A, B, C with B selected at n = 1: B is
                    ' removed, reinserted at 0 giving B, A, C, and index 0 is selected so repeated
                    ' clicks keep moving B.
                    If n > 0 Then
                        ListBox1.Items.RemoveAt(n)
                        ListBox1.Items.Insert(n - 1, newitem)
                        ListBox1.SetSelected(n - 1, True)
                        ' Button18 is enabled after every successful move, in this list and in
                        ' ListBox3 alike.
                        Button18.Enabled = True
                        fg_req_APW_add_ip = 0

                        Timer1.Enabled = True
                        PictureBox26.Visible = True
                        Button_Apply.Enabled = True
                        fg_modifyvalue_APW = True

                    End If
                End If

            End If

        End If

    End Sub


    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            If ListBox1.Items.Count > 1 Then

                Dim newitem As String = ""
                Dim n As Integer
                Dim fg_select As Boolean = False

                For n = 0 To ListBox1.Items.Count - 1
                    If ListBox1.GetSelected(n) Then
                        fg_select = True
                        newitem = ListBox1.Items.Item(n).ToString
                        Exit For
                    End If
                Next n

                If fg_select = True Then

                    ' The last index cannot move down. Example: A, B, C with A selected at n = 0:
                    ' A is removed, reinserted at 1 giving B, A, C, and index 1 is selected.
                    If n < ListBox1.Items.Count - 1 Then
                        ListBox1.Items.RemoveAt(n)
                        ListBox1.Items.Insert(n + 1, newitem)
                        ListBox1.SetSelected(n + 1, True)
                        Button18.Enabled = True
                        fg_req_APW_add_ip = 0

                        Timer1.Enabled = True
                        PictureBox26.Visible = True
                        Button_Apply.Enabled = True
                        fg_modifyvalue_APW = True

                    End If
                End If

            End If

        End If

    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' As with Button9, the prioritario flag and PictureBox37 are set once the dialog
            ' closes, whatever it returned.
            Call Form_Add_IP_prioritario.ShowDialog()

            fg_req_APW_prioritario_ip = 0

            Timer1.Enabled = True
            PictureBox37.Visible = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

        End If

    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' Same backward walk as Button15, so removing several selected items from ListBox3
            ' keeps the remaining indices valid.
            For n = ListBox3.Items.Count - 1 To 0 Step -1

                If ListBox3.GetSelected(n) Then

                    ListBox3.Items.RemoveAt(n)
                    fg_req_APW_prioritario_ip = 0

                    Timer1.Enabled = True
                    PictureBox37.Visible = True
                    Button_Apply.Enabled = True
                    fg_modifyvalue_APW = True

                End If

            Next n

        End If

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            ' Same first-selected move-up as Button16, applied to ListBox3 with its own flag and
            ' PictureBox37 as marker.
            If ListBox3.Items.Count > 1 Then

                Dim newitem As String = ""
                Dim n As Integer
                Dim fg_select As Boolean = False

                For n = 0 To ListBox3.Items.Count - 1
                    If ListBox3.GetSelected(n) Then
                        fg_select = True
                        newitem = ListBox3.Items.Item(n).ToString
                        Exit For
                    End If
                Next n

                If fg_select = True Then
                    If n > 0 Then
                        ListBox3.Items.RemoveAt(n)
                        ListBox3.Items.Insert(n - 1, newitem)
                        ListBox3.SetSelected(n - 1, True)
                        Button18.Enabled = True
                        fg_req_APW_prioritario_ip = 0

                        Timer1.Enabled = True
                        PictureBox37.Visible = True
                        Button_Apply.Enabled = True
                        fg_modifyvalue_APW = True

                    End If
                End If

            End If

        End If

    End Sub


    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            If ListBox3.Items.Count > 1 Then

                Dim newitem As String = ""
                Dim n As Integer
                Dim fg_select As Boolean = False

                For n = 0 To ListBox3.Items.Count - 1
                    If ListBox3.GetSelected(n) Then
                        fg_select = True
                        newitem = ListBox3.Items.Item(n).ToString
                        Exit For
                    End If
                Next n

                If fg_select = True Then

                    ' The last index of ListBox3 cannot move down; otherwise the item swaps with
                    ' the next one and stays selected.
                    If n < ListBox3.Items.Count - 1 Then
                        ListBox3.Items.RemoveAt(n)
                        ListBox3.Items.Insert(n + 1, newitem)
                        ListBox3.SetSelected(n + 1, True)
                        Button18.Enabled = True
                        fg_req_APW_prioritario_ip = 0

                        Timer1.Enabled = True
                        PictureBox37.Visible = True
                        Button_Apply.Enabled = True
                        fg_modifyvalue_APW = True


                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' One handler serves RadioButton6 and RadioButton7, so it can run for both the button turning
    ''' on and the one turning off.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged, RadioButton7.CheckedChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_all_ip = 0

            Timer1.Enabled = True
            ' GroupBox7 reads RadioButton6.Checked whichever button raised the event, so the last
            ' call settles it; PictureBox26 is the same marker the ListBox1 edits use, though the
            ' flag here is fg_req_APW_all_ip.
            GroupBox7.Enabled = RadioButton6.Checked
            PictureBox26.Visible = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True

        End If

    End Sub

    ''' <summary>
    ''' Twelve numeric fields, four each for address, gateway and subnet, share this handler; a
    ''' change in any of them zeroes fg_req_APW_parametri_ip and shows PictureBox4.
    ''' </summary>
    Private Sub IP_addr_0_ValueChanged(sender As Object, e As EventArgs) Handles IP_addr_3.ValueChanged, IP_addr_2.ValueChanged, IP_addr_1.ValueChanged, IP_addr_0.ValueChanged, IP_gat_0.ValueChanged, IP_gat_1.ValueChanged, IP_gat_2.ValueChanged, IP_gat_3.ValueChanged, IP_sub_3.ValueChanged, IP_sub_2.ValueChanged, IP_sub_1.ValueChanged, IP_sub_0.ValueChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_parametri_ip = 0

            Timer1.Enabled = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True
            PictureBox4.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' The two DNS fields record on the same fg_req_APW_parametri_ip flag as the address fields but
    ''' show PictureBox22, the marker RadioButton3 and RadioButton4 also use.
    ''' </summary>
    Private Sub IP_dns1_0_ValueChanged(sender As Object, e As EventArgs) Handles IP_dns2_0.ValueChanged, IP_dns1_0.ValueChanged

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            fg_req_APW_parametri_ip = 0

            Timer1.Enabled = True
            Button_Apply.Enabled = True
            fg_modifyvalue_APW = True
            PictureBox22.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Highlights the clicked row: its position in lab_1 picks the same index in lab_status_1,
    ''' panel_1, picturebox_1, picturebox_3, butt_connetti and butt_elimina, so each must be at
    ''' least as long as lab_1 and in the same order or the indexing fails.
    ''' </summary>
    Public Sub Lab_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            Dim x As Integer
            Dim labc As Label

            x = 0
            For Each labc In lab_1
                ' sender must be a Label or CType throws; Equals compares references, so only the
                ' entry that is sender is highlighted, and if sender is not in lab_1 every row
                ' ends up reset.
                If CType(sender, Label).Equals(labc) Then
                    butt_connetti(x).Visible = True
                    butt_elimina(x).Visible = True
                    ' butt_connetti is shown but disabled when the row's status text equals text
                    ' 2873 or text 3169; any other status enables it, while butt_elimina is shown
                    ' enabled either way.
                    If lab_status_1(x).Text = StringaTesto(2873) Or lab_status_1(x).Text = StringaTesto(3169) Then

                        butt_connetti(x).Enabled = False

                    Else

                        butt_connetti(x).Enabled = True

                    End If

                    labc.BackColor = System.Drawing.SystemColors.ActiveCaption
                    lab_status_1(x).BackColor = System.Drawing.SystemColors.ActiveCaption
                    panel_1(x).BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_1(x).BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_3(x).BackColor = System.Drawing.SystemColors.ActiveCaption

                Else
                    butt_connetti(x).Visible = False
                    butt_elimina(x).Visible = False
                    labc.BackColor = System.Drawing.SystemColors.Control
                    lab_status_1(x).BackColor = System.Drawing.SystemColors.Control
                    panel_1(x).BackColor = System.Drawing.SystemColors.Control
                    picturebox_1(x).BackColor = System.Drawing.SystemColors.Control
                    picturebox_3(x).BackColor = System.Drawing.SystemColors.Control
                End If
                ' x counts positions by hand because For Each gives no index; it must go up on
                ' both branches to stay in step with the other collections.
                x = x + 1
            Next

            ' The second set of rows is cleared and every butt_discovery_connetti hidden, so after
            ' the click only the chosen row of the first set is highlighted, whatever was selected
            ' in the second set before.
            For Each butt_discovery_connetti_X As Button In butt_discovery_connetti
                butt_discovery_connetti_X.Visible = False
            Next

            For Each lab_2_X As Label In lab_2
                lab_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each lab_status_2_X As Label In lab_status_2
                lab_status_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_2_X As PictureBox In picturebox_2
                picturebox_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_4_X As PictureBox In picturebox_4
                picturebox_4_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each panel_2_X As Panel In panel_2
                panel_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same selection as Lab_1_Click, but the row is found by position in lab_status_1, so the
    ''' click may land on the status label instead of the name label.
    ''' </summary>
    Public Sub Lab_status_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then


            Dim y As Integer
            Dim laby As Label

            y = 0
            For Each laby In lab_status_1
                If CType(sender, Label).Equals(laby) Then
                    butt_connetti(y).Visible = True
                    butt_elimina(y).Visible = True
                    ' Same status check as in Lab_1_Click, decided on the clicked row's own status
                    ' text.
                    If lab_status_1(y).Text = StringaTesto(2873) Or lab_status_1(y).Text = StringaTesto(3169) Then

                        butt_connetti(y).Enabled = False

                    Else

                        butt_connetti(y).Enabled = True

                    End If
                    laby.BackColor = System.Drawing.SystemColors.ActiveCaption
                    lab_1(y).BackColor = System.Drawing.SystemColors.ActiveCaption
                    panel_1(y).BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_1(y).BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_3(y).BackColor = System.Drawing.SystemColors.ActiveCaption

                Else
                    butt_connetti(y).Visible = False
                    butt_elimina(y).Visible = False
                    laby.BackColor = System.Drawing.SystemColors.Control
                    lab_1(y).BackColor = System.Drawing.SystemColors.Control
                    panel_1(y).BackColor = System.Drawing.SystemColors.Control
                    picturebox_1(y).BackColor = System.Drawing.SystemColors.Control
                    picturebox_3(y).BackColor = System.Drawing.SystemColors.Control
                End If
                y = y + 1
            Next

            For Each butt_discovery_connetti_X As Button In butt_discovery_connetti
                butt_discovery_connetti_X.Visible = False
            Next

            For Each lab_2_X As Label In lab_2
                lab_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each lab_status_2_X As Label In lab_status_2
                lab_status_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_2_X As PictureBox In picturebox_2
                picturebox_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_4_X As PictureBox In picturebox_4
                picturebox_4_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each panel_2_X As Panel In panel_2
                panel_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

        End If

    End Sub


    ''' <summary>
    ''' Row selection found by position in panel_1, so sender must be a Panel; clicking the third
    ''' panel gives z = 2, turning lab_1(2), lab_status_1(2), picturebox_1(2) and picturebox_3(2)
    ''' ActiveCaption.
    ''' </summary>
    Public Sub Panel_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then


            Dim z As Integer
            Dim panelz As Panel

            z = 0
            For Each panelz In panel_1
                If CType(sender, Panel).Equals(panelz) Then
                    butt_connetti(z).Visible = True
                    butt_elimina(z).Visible = True
                    ' Same two status texts decide whether butt_connetti is enabled for the chosen
                    ' row.
                    If lab_status_1(z).Text = StringaTesto(2873) Or lab_status_1(z).Text = StringaTesto(3169) Then

                        butt_connetti(z).Enabled = False

                    Else

                        butt_connetti(z).Enabled = True

                    End If

                    panelz.BackColor = System.Drawing.SystemColors.ActiveCaption
                    lab_1(z).BackColor = System.Drawing.SystemColors.ActiveCaption
                    lab_status_1(z).BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_1(z).BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_3(z).BackColor = System.Drawing.SystemColors.ActiveCaption

                Else
                    butt_connetti(z).Visible = False
                    butt_elimina(z).Visible = False
                    panelz.BackColor = System.Drawing.SystemColors.Control
                    lab_1(z).BackColor = System.Drawing.SystemColors.Control
                    lab_status_1(z).BackColor = System.Drawing.SystemColors.Control
                    picturebox_1(z).BackColor = System.Drawing.SystemColors.Control
                    picturebox_3(z).BackColor = System.Drawing.SystemColors.Control
                End If
                z = z + 1
            Next

            For Each butt_discovery_connetti_X As Button In butt_discovery_connetti
                butt_discovery_connetti_X.Visible = False
            Next

            For Each lab_2_X As Label In lab_2
                lab_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each lab_status_2_X As Label In lab_status_2
                lab_status_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_2_X As PictureBox In picturebox_2
                picturebox_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_4_X As PictureBox In picturebox_4
                picturebox_4_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each panel_2_X As Panel In panel_2
                panel_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

        End If


    End Sub

    ''' <summary>
    ''' Row selection found by position in picturebox_1; sender must be a PictureBox, and
    ''' picturebox_3 of the same index is highlighted with it.
    ''' </summary>
    Public Sub Picturebox_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupAPW = True Then

            Dim x As Integer
            Dim pictureboxx As PictureBox

            x = 0
            For Each pictureboxx In picturebox_1
                If CType(sender, PictureBox).Equals(pictureboxx) Then
                    butt_connetti(x).Visible = True
                    butt_elimina(x).Visible = True
                    If lab_status_1(x).Text = StringaTesto(2873) Or lab_status_1(x).Text = StringaTesto(3169) Then

                        butt_connetti(x).Enabled = False

                    Else

                        butt_connetti(x).Enabled = True

                    End If

                    pictureboxx.BackColor = System.Drawing.SystemColors.ActiveCaption
                    picturebox_3(x).BackColor = System.Drawing.SystemColors.ActiveCaption
                    panel_1(x).BackColor = System.Drawing.SystemColors.ActiveCaption
                    lab_1(x).BackColor = System.Drawing.SystemColors.ActiveCaption
                    lab_status_1(x).BackColor = System.Drawing.SystemColors.ActiveCaption

                Else
                    butt_connetti(x).Visible = False
                    butt_elimina(x).Visible = False
                    pictureboxx.BackColor = System.Drawing.SystemColors.Control
                    picturebox_3(x).BackColor = System.Drawing.SystemColors.Control
                    panel_1(x).BackColor = System.Drawing.SystemColors.Control
                    lab_1(x).BackColor = System.Drawing.SystemColors.Control
                    lab_status_1(x).BackColor = System.Drawing.SystemColors.Control
                End If
                ' The index advances on both branches so picturebox_3, panel_1, lab_1 and
                ' lab_status_1 stay aligned with picturebox_1.
                x = x + 1
            Next

            ' Clearing the second set comes after the loop, so a click on a picture box also
            ' leaves no second-set row highlighted and no discovery button visible.
            For Each butt_discovery_connetti_X As Button In butt_discovery_connetti
                butt_discovery_connetti_X.Visible = False
            Next

            For Each lab_2_X As Label In lab_2
                lab_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each lab_status_2_X As Label In lab_status_2
                lab_status_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_2_X As PictureBox In picturebox_2
                picturebox_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each picturebox_4_X As PictureBox In picturebox_4
                picturebox_4_X.BackColor = System.Drawing.SystemColors.Control
            Next

            For Each panel_2_X As Panel In panel_2
                panel_2_X.BackColor = System.Drawing.SystemColors.Control
            Next

        End If

    End Sub
End Class
