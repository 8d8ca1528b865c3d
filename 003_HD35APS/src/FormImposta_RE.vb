''' <summary>
''' Dialog for viewing and configuring one networked device, Info_NET(matr, IndirizzoSetup), across
''' three pages: info, setup and MODBUS. The three pages overlap, and Seleziona shows one at a time.
''' The form never talks to the device itself. Each command first checks the shared SetRE_state,
''' which must be -1 (idle). It then records a state code in shared variables, together with request
''' flags zeroed for that action: 0 apply, 3 LED/buzzer test, 4, 5, and 6 register download. Edits
''' are tracked by fg_modifyvalue_RE and by per-field marker pictures. While Load runs,
''' fg_load_setupRE stays False so that filling controls is not counted as an edit. Nearly every
''' handler first restarts the screensaver timeout, and FormClosing settles busy state and unsaved
''' edits before letting the window go.
''' </summary>
Public Class FormImposta_RE
    Private addrSetup As Integer

    ''' <summary>
    ''' Moving or resizing the window counts as user activity and restarts the screensaver timeout.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize, MyBase.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Runs for the Exit button and for any other close. It makes two checks in order, a running
    ''' operation first and unsaved edits second; any path that sets e.Cancel keeps the form open.
    ''' </summary>
    Private Sub FormImpostaStrumenti_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim data As DialogResult
        ReinizializzaTimeoutScreenSaver()

        ' Any SetRE_state other than -1 means an operation is still in progress. The Yes/No prompt
        ' defaults to No, so pressing Enter keeps the form open.
        If SetRE_state <> -1 Then
            data = MessageBox.Show(StringaTesto(2713) + vbCrLf + StringaTesto(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            If data = Windows.Forms.DialogResult.No Then
                e.Cancel = True                             ' Annullamento chiusura Form
                Exit Sub
            End If
        End If

        ' Unsaved edits get a Yes/No/Cancel prompt that defaults to Cancel. Answering No falls
        ' through to the end, so the form closes and the edits are dropped.
        If fg_modifyvalue_RE = True Then
            data = MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)

            If data = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True                             ' Annullamento chiusura Form
                Exit Sub
            ElseIf data = Windows.Forms.DialogResult.Yes Then
                ' Yes starts an apply, but only when idle; if an operation started meanwhile, the
                ' busy message is shown and the close is aborted.
                If SetRE_state <> -1 Then
                    MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
                    e.Cancel = True                         ' Annullamento chiusura Form
                    Exit Sub
                End If
                Button_Apply.Enabled = False                                        ' salva nuove impostazioni
                SetRE_state = 0

                ' Even after the apply starts, the close is cancelled, so the form stays open
                ' while state 0 is pending. fg_modifyvalue_RE is not cleared here.
                e.Cancel = True                             ' Annullamento chiusura Form
                Exit Sub
            Else    ' windows.forms.Dialogresult.No 
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Both flags are reset first. Change events raised while controls are filled, such as by
    ''' LoadAdressID, then exit early and nothing is counted as an edit.
    ''' </summary>
    Private Sub FormImpostaStrumenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        fg_load_setupRE = False
        fg_modifyvalue_RE = False

        ' Button30 is shown only when fg_CFR21_part11 is set.
        Button30.Visible = False
        If fg_CFR21_part11 = True Then Button30.Visible = True

        ' Text in tutte le lingue
        Me.Text = StringaTesto(2112)

        ' Solo modo SINGLE
        Me.ClientSize = New System.Drawing.Size(704, 533)               ' default 900-5-169 setup avanzato
        ' Maximum and minimum are set to the same size, so the window dimensions are fixed.
        Me.MaximumSize = New System.Drawing.Size(704, 533)
        Me.MinimumSize = New System.Drawing.Size(704, 533)
        ' All three content panels share the location 182,9 and overlap; only visibility, set by
        ' Seleziona, decides which one is seen.
        Panel1B.Location = New System.Drawing.Point(182, 9)
        Panel2B.Location = New System.Drawing.Point(182, 9)
        Panel7B.Location = New System.Drawing.Point(182, 9)

        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""

        ' Menu label
        Label1A.Text = StringaTesto(1656)            ' Info
        Label2A.Text = StringaTesto(2113)          ' Setup strumenti
        Label7A.Text = StringaTesto(1493)         ' MODBUS

        ' Label1B info
        Label1B.Text = StringaTesto(1656)           ' Info
        Label1B_1A.Text = StringaTesto(1647) + " - " + StringaTesto(2036)            ' Ambiente MODBUS
        Label1B_2A.Text = StringaTesto(1646)          ' Modo
        Label1B_3A.Text = StringaTesto(1648)          ' Modello 
        Label1B_4A.Text = StringaTesto(1649)         ' Numero seriale
        Label1B_5A.Text = StringaTesto(1651)         ' Versione firmware 
        Label1B_6A.Text = StringaTesto(1650)          ' Data firmware 
        Label1B_7A.Text = StringaTesto(1657)          ' SD card
        Label1B_8A.Text = StringaTesto(1674)          ' Time Zone
        Label1B_9A.Text = StringaTesto(2096)    ' Current Time
        Label1B_14A.Text = StringaTesto(2083)      ' PAN ID

        Label1B_1B.Text = ""
        Label1B_3B.Text = ""
        Label1B_4B.Text = ""
        Label1B_5B.Text = ""
        Label1B_6B.Text = ""
        Label1B_7B.Text = ""
        Label1B_8B.Text = ""
        Label1B_9B.Text = ""
        Label1B_10B.Text = ""
        Label1B_11B.Text = ""
        Label1B_12B.Text = ""
        Label1B_14B.Text = ""

        ' Label2B : Setup strumenti
        Label2B.Text = StringaTesto(2113)       ' Setup strumenti
        ' The address caption is built by concatenating three text entries.
        Label2B_1.Text = StringaTesto(2023)     ' WMBUS indirizzo
        Label2B_1.Text = Label2B_1.Text + StringaTesto(2114)
        Label2B_1.Text = Label2B_1.Text + StringaTesto(2115)

        GroupBox2B_2.Text = StringaTesto(2093)      ' MODE
        RadioButton2B_4.Text = StringaTesto(2094)  ' Wireless
        RadioButton2B_5.Text = StringaTesto(2095)  ' Wired MODBUS

        Label2B_2.Text = StringaTesto(1651)    ' Versione firmware 
        Label2B_3.Text = StringaTesto(1650)     ' Data firmware 
        Label2B_4.Text = StringaTesto(2087)     ' Tensione batteria
        Button2B_1.Text = StringaTesto(2088)    ' TEST LED e buzzer
        Label2B_6.Text = StringaTesto(2045)     ' backup datalogger in SD card
        Button2B_3.Text = StringaTesto(2064)    ' Stato del modulo radio
        ' For instrument type "RW", the backup label and Button2B_3 are hidden and only info row
        ' 10 gets a caption, with rows 11 and 12 left blank. Every other type shows both controls
        ' and captions all three rows.
        If Info_NET(matr, IndirizzoSetup).InstrType = "RW" Then
            Label2B_6.Visible = False
            Button2B_3.Visible = False

            Label1B_10A.Text = StringaTesto(1845) ' Updating sec 
            Label1B_11A.Text = ""
            Label1B_12A.Text = ""
        Else
            Label2B_6.Visible = True
            Button2B_3.Visible = True

            Label1B_10A.Text = StringaTesto(2071)      ' Tempo attivazione RE
            Label1B_11A.Text = StringaTesto(2033)               ' Total rotation
            Label1B_12A.Text = StringaTesto(2034)             ' Reset rotation
        End If

        Label2B_5.Text = StringaTesto(2759)
        Button2B_2.Text = StringaTesto(2760)

        ' The address list is filled while fg_load_setupRE is still False, so the first item that
        ' LoadAdressID selects does not mark the address as edited.
        LoadAdressID()

        Label7B.Text = StringaTesto(1493)           ' MODBUS
        Label7B_1.Text = StringaTesto(2092)     ' indirizzo registri
        GroupBox7B_1.Text = StringaTesto(2093)          ' MODE
        Label7B_2.Text = ""
        Label7B_3.Text = StringaTesto(2195)    ' PROG
        Button7B_1.Text = StringaTesto(2055)   ' Download

        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)

        ' Impostazione iniziale.
        Reset_BackColor()
        Button_Apply.Enabled = False
        Seleziona(1)
        ' From this point, control change events count as user edits. Abilitazioni_cfr runs last
        ' so that its Enabled settings are not overridden by the setup above.
        fg_load_setupRE = True
        Abilitazioni_cfr()
    End Sub

    ''' <summary>
    ''' Only in CFR21 part 11 mode, the profile picks a permission table: "0" user, "1" superuser,
    ''' "2" admin. Column n09 of that table's first row equal to "0" disables all three content
    ''' panels. Any other profile value leaves flag_ok True and enables them. The chosen table must
    ''' contain at least one row.
    ''' </summary>
    Sub Abilitazioni_cfr()
        Dim flag_ok = True

        If fg_CFR21_part11 = False Then Exit Sub

        Select Case Info_USER.profile
            Case "0"
                If dt_user.Rows(0).Item("n09").ToString = "0" Then flag_ok = False
            Case "1"
                If dt_superuser.Rows(0).Item("n09").ToString = "0" Then flag_ok = False
            Case "2"
                If dt_admin.Rows(0).Item("n09").ToString = "0" Then flag_ok = False
        End Select

        Panel1B.Enabled = flag_ok
        Panel2B.Enabled = flag_ok
        Panel7B.Enabled = flag_ok
    End Sub

    ''' <summary>
    ''' Hides the four edit markers, one per setting: address (2B_1), user code (2B_2), group (2B_3)
    ''' and mode (2B_4), the same ones the change handlers show.
    ''' </summary>
    Sub Reset_BackColor()
        PictureBox2B_1.Visible = False
        PictureBox2B_2.Visible = False
        PictureBox2B_3.Visible = False
        PictureBox2B_4.Visible = False
    End Sub

    ''' <summary>
    ''' Values 1, 2 and 7 select the Info, setup and MODBUS pages. The chosen menu entry gets
    ''' ActiveCaption colours and its panel is shown, while the other two get Control colours and
    ''' are hidden. Any other number changes nothing.
    ''' </summary>
    Private Sub Seleziona(ByVal num As Integer)
        ReinizializzaTimeoutScreenSaver()
        Select Case num
            Case 1
                Panel1A.BackColor = System.Drawing.SystemColors.ActiveCaption
                Label1A.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
                Panel1B.Visible = True


                Panel2A.BackColor = System.Drawing.SystemColors.Control
                Label2A.ForeColor = System.Drawing.SystemColors.ControlText
                Panel2B.Visible = False

                Panel7A.BackColor = System.Drawing.SystemColors.Control
                Label7A.ForeColor = System.Drawing.SystemColors.ControlText
                Panel7B.Visible = False
            Case 2
                Panel2A.BackColor = System.Drawing.SystemColors.ActiveCaption
                Label2A.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
                Panel2B.Visible = True

                Panel1A.BackColor = System.Drawing.SystemColors.Control
                Label1A.ForeColor = System.Drawing.SystemColors.ControlText
                Panel1B.Visible = False

                Panel7A.BackColor = System.Drawing.SystemColors.Control
                Label7A.ForeColor = System.Drawing.SystemColors.ControlText
                Panel7B.Visible = False
            Case 7
                Panel7A.BackColor = System.Drawing.SystemColors.ActiveCaption
                Label7A.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
                Panel7B.Visible = True

                Panel1A.BackColor = System.Drawing.SystemColors.Control
                Label1A.ForeColor = System.Drawing.SystemColors.ControlText
                Panel1B.Visible = False

                Panel2A.BackColor = System.Drawing.SystemColors.Control
                Label2A.ForeColor = System.Drawing.SystemColors.ControlText
                Panel2B.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the address choices from the current mode radio button. The list holds the device's
    ''' own address, then every address from 1 to 254 not already used by a present node of
    ''' Info_NET(matr, 1..255).
    ''' </summary>
    Public Sub LoadAdressID()
        Dim addr As Integer
        Dim i As Integer
        Dim stringa As String
        Dim flag As Boolean

        comboBox2B_1.Items.Clear()
        Try
            ' The current address goes in first, unformatted, so it is offered whether or not the
            ' scan below would list it.
            comboBox2B_1.Items.Add(IndirizzoSetup)

            ' Each candidate address is compared with the AddrID of every present slot; a match
            ' sets flag and skips the candidate.
            For addr = 1 To 254
                flag = False
                ' Wireless mode also limits free addresses to the AP's
                ' Modbus_startAddr..Modbus_endAddr range and leaves out the AP's own Modbus_Addr.
                If RadioButton2B_4.Checked = True Then
                    For i = 1 To 255
                        If Info_NET(matr, i).Present = True Then
                            If addr = CInt(Info_NET(matr, i).AddrID) Then
                                flag = True
                                Exit For
                            End If
                        End If
                    Next i

                    ' Solo indirizzi non utilizzati
                    If flag = False Then
                        ' Escludi gli indirizzi di HD35AP_M
                        If addr >= Info_AP(matr).Modbus_startAddr And addr <= Info_AP(matr).Modbus_endAddr Then
                            ' Example: range 10 to 20, AP address 12 and nodes at 11 and 15 give
                            ' the current address, then "010", "013", "014" and "016" through
                            ' "020". The format pads 7 to "007".
                            If addr <> Info_AP(matr).Modbus_Addr Then
                                stringa = String.Format("{0:000}", addr)
                                comboBox2B_1.Items.Add(stringa)
                            End If
                        End If
                    End If
                Else                            ' MODBUS
                    ' In wired MODBUS mode every unused address from 1 to 254 is offered, with no
                    ' range limit.
                    For i = 1 To 255
                        If Info_NET(matr, i).Present = True Then
                            If addr = CInt(Info_NET(matr, i).AddrID) Then
                                flag = True
                                Exit For
                            End If
                        End If
                    Next i

                    ' Solo indirizzi non utilizzati
                    If flag = False Then
                        ' Free addresses are formatted as three digits.
                        stringa = String.Format("{0:000}", addr)
                        comboBox2B_1.Items.Add(stringa)
                    End If
                End If
            Next addr

        Catch ex As Exception
        End Try

        ' Selecting item 0 puts the current address back into the combo text. Item 0 exists unless
        ' the first Add threw, because an exception such as CInt on a non-numeric AddrID only
        ' stops the scan and keeps the items added so far.
        If comboBox2B_1.Items.Count > 0 Then comboBox2B_1.Text = comboBox2B_1.Items.Item(0)
    End Sub

    Private Function ConvertiData(ByVal str As String) As String
        Dim tmp As String
        Dim tmp2 As String
        Dim tmp3 As String
        Dim tmp4 As String

        tmp = "20"
        tmp2 = str.Substring(0, 2)
        tmp3 = str.Substring(2, 2)
        tmp4 = str.Substring(4, 2)

        str = tmp + tmp2 + SeparatoreData + tmp3 + SeparatoreData + tmp4
        Return str
    End Function


    ''' <summary>
    ''' Close goes through FormClosing, so the busy and unsaved-edit prompts still apply.
    ''' </summary>
    Private Sub Button_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ignored while loading. After that, choosing an address shows its marker, zeroes
    ''' fg_req_RE_cambio_Addr, enables Apply and sets fg_modifyvalue_RE, which FormClosing will ask
    ''' about.
    ''' </summary>
    Private Sub ComboBox_AddrID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2B_1.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub
        PictureBox2B_1.Visible = True
        fg_req_RE_cambio_Addr = 0

        Button_Apply.Enabled = True
        fg_modifyvalue_RE = True
    End Sub

    ''' <summary>
    ''' Same edit pattern for the user code box, using fg_req_RE_user_code and marker 2B_2; it runs
    ''' on every text change, not only when leaving the field.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2B_1.TextChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupRE = False Then Exit Sub
        fg_req_RE_user_code = 0
        PictureBox2B_2.Visible = True

        Button_Apply.Enabled = True
        fg_modifyvalue_RE = True
    End Sub

    ''' <summary>
    ''' Same edit pattern for the group box, using fg_req_RE_group and marker 2B_3.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2B_2.TextChanged
        ReinizializzaTimeoutScreenSaver()

        If fg_load_setupRE = False Then Exit Sub
        fg_req_RE_group = 0
        PictureBox2B_3.Visible = True

        Button_Apply.Enabled = True
        fg_modifyvalue_RE = True
    End Sub

    ''' <summary>
    ''' When idle, sets SetRE_state 0, the same step as the Yes path in FormClosing, and disables
    ''' Apply so it cannot be requested twice. When busy, only the message is shown and Apply stays
    ''' enabled.
    ''' </summary>
    Private Sub Button_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        Dim data As DialogResult

        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub

        If SetRE_state <> -1 Then
            data = MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        Else
            Button_Apply.Enabled = False                                        ' salva nuove impostazioni
            SetRE_state = 0
        End If

    End Sub

    ''' <summary>
    ''' When idle, sets fg_leggiInfoED; unlike the other commands, it leaves SetRE_state at -1.
    ''' </summary>
    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        Dim data As System.Windows.Forms.DialogResult

        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub

        If SetRE_state <> -1 Then
            data = MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        Else
            fg_leggiInfoED = True
        End If
    End Sub

    ''' <summary>
    ''' The label, picture and panel of each menu entry are all wired, so a click anywhere on the
    ''' entry selects its page.
    ''' </summary>
    Private Sub Panel1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1A.Click, PictureBox1A.Click, Panel1A.Click
        ReinizializzaTimeoutScreenSaver()
        Seleziona(1)
    End Sub
    ''' <summary>
    ''' The setup page opens only when the AP Environment is "2" or "3"; otherwise message 3333 is
    ''' shown and the current page stays.
    ''' </summary>
    Private Sub Panel2A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2A.Click, PictureBox2A.Click, Panel2A.Click
        ReinizializzaTimeoutScreenSaver()
        If Info_AP(matr).Environment = "2" Or Info_AP(matr).Environment = "3" Then
            Seleziona(2)
        Else
            MessageBox.Show(StringaTesto(3333), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' The MODBUS page follows the same environment rule as the setup page.
    ''' </summary>
    Private Sub Panel7A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7A.Click, PictureBox7A.Click, Panel7A.Click
        ReinizializzaTimeoutScreenSaver()
        If Info_AP(matr).Environment = "2" Or Info_AP(matr).Environment = "3" Then
            Seleziona(7)
        Else
            MessageBox.Show(StringaTesto(3333), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' A mode change rebuilds the address list, because wireless mode narrows it to the AP range.
    ''' Both branches zero fg_req_RE_cambio_Addr and leave the address marker as it was. The mode
    ''' marker is then shown and the form is flagged as edited.
    ''' </summary>
    Private Sub RadioButton2B_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2B_4.CheckedChanged, RadioButton2B_5.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub

        If PictureBox2B_1.Visible = True Then
            LoadAdressID()
            fg_req_RE_cambio_Addr = 0
        Else
            LoadAdressID()
            fg_req_RE_cambio_Addr = 0
            PictureBox2B_1.Visible = False
        End If

        PictureBox2B_4.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_RE = True
    End Sub

    ''' <summary>
    ''' The LED/buzzer test sets fg_buzzer, zeroes fg_req_RE_buzzer_test and enters state 3. The
    ''' button stays disabled, and this form does not re-enable it.
    ''' </summary>
    Private Sub Button2B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2B_1.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub

        If SetRE_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        Else
            Button2B_1.Enabled = False
            fg_buzzer = True
            SetRE_state = 3
            fg_req_RE_buzzer_test = 0
        End If
    End Sub

    ''' <summary>
    ''' Handles Button2B_3. Up to two password checks run, then the check for a running operation,
    ''' before state 4 is requested.
    ''' </summary>
    Private Sub Button2B_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2B_3.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub

        ' fg_verify_Password is preset to -2, so a dialog that closes without writing a result
        ' counts as a failure; only 0 passes. If both CFR21 flags are set, both dialogs must
        ' succeed.
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2                         ' fg_verify_Password viene inizializzato 
            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password

                Case 0

                Case Else                                               ' errore di validazione password
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select


        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2                         ' fg_verify_Password viene inizializzato 
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password

                Case 0

                Case Else                                               ' errore di validazione password
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select


        End If


        If SetRE_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        Else
            ' When idle, the button is disabled, fg_req_RE_reset_batteria is zeroed and state 6 is
            ' not involved here; state 4 is set.
            Button2B_3.Enabled = False
            SetRE_state = 4
            fg_req_RE_reset_batteria = 0
        End If
    End Sub

    ''' <summary>
    ''' Requests a download of the Modbus register list for the device, after the same password
    ''' checks as the other protected commands.
    ''' </summary>
    Private Sub Button7B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7B_1.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupRE = False Then Exit Sub

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2                         ' fg_verify_Password viene inizializzato 
            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password

                Case 0

                Case Else                                               ' errore di validazione password
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select


        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2                         ' fg_verify_Password viene inizializzato 
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password

                Case 0

                Case Else                                               ' errore di validazione password
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select


        End If


        If SetRE_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        Else
            ' State 6 targets IndirizzoSetup. The name pads the address to three digits, so
            ' address 5 gives "Modbus_registers_005"; CInt requires IndirizzoSetup to be numeric.
            Button7B_1.Enabled = False
            fg_dump_lista_Modbus = 0
            SetRE_state = 6
            Download_RegisterModbusAddr = IndirizzoSetup

            nameDevice_ListaModbus = "Modbus_registers_" + String.Format("{0:000}", CInt(Download_RegisterModbusAddr))
        End If

    End Sub

    ''' <summary>
    ''' Here the password checks run before the fg_load_setupRE check; the command then needs idle
    ''' state and a Yes on a confirmation that defaults to No.
    ''' </summary>
    Private Sub Button2B_2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2B_2.Click
        Dim data As DialogResult
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2                         ' fg_verify_Password viene inizializzato 
            FormUserPassw_ScreenSaver.ShowDialog()

            Select Case fg_verify_Password

                Case 0

                Case Else                                               ' errore di validazione password
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select


        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2                         ' fg_verify_Password viene inizializzato 
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password

                Case 0

                Case Else                                       ' errore di validazione password
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select


        End If

        If fg_load_setupRE = False Then Exit Sub

        If SetRE_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        Else

            data = MessageBox.Show(StringaTesto(2755), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            ' Yes disables the button, zeroes fg_refresh_RE and the audit-trail flag, and sets
            ' state 5; No changes nothing.
            If data = Windows.Forms.DialogResult.Yes Then
                Button2B_2.Enabled = False
                fg_refresh_RE = 0

                ' CFR21
                fg_audit_trail_CMD_JW = 0

                SetRE_state = 5
            End If

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReinizializzaTimeoutScreenSaver()

        ' The help anchor is stored in the shared arg_help_view before a new non-modal help window
        ' opens, so each click opens another window.
        arg_help_view = "Home.htm#Setup_RE"
        Dim form_help_view As New FormHelpView
        form_help_view.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ReinizializzaTimeoutScreenSaver()

        ' Same help pattern, pointing at the configuration section.
        arg_help_view = "Home.htm#Conf_RE"
        Dim form_help_view As New FormHelpView
        form_help_view.Show()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ReinizializzaTimeoutScreenSaver()

        ' Same help pattern, pointing at the MODBUS setup section.
        arg_help_view = "Home.htm#Setup_ModbusRE"
        Dim form_help_view As New FormHelpView
        form_help_view.Show()
    End Sub

    Private Sub FormImposta_RE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Restores the default cursor on both the MDI parent and this form once the form is
        ' displayed.
        MDIParent1.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label2B_1_MouseClick(sender As Object, e As MouseEventArgs) Handles Button_Exit.MouseClick, Button_Apply.MouseClick, _
        TableLayoutPanel6.MouseClick, RadioButton1.MouseClick, RadioButton2.MouseClick, Panel1B.MouseClick, Panel24.MouseClick, _
        Label65.MouseClick, PictureBox24.MouseClick, Label1B.MouseClick, Panel2B.MouseClick, Panel30.MouseClick, Label58.MouseClick, _
        PictureBox23.MouseClick, Label2B.MouseClick, Panel9.MouseClick, Panel2A.MouseClick, Label74.MouseClick, Label2A.MouseClick, _
        PictureBox2A.MouseClick, Panel1A.MouseClick, Label76.MouseClick, Label1A.MouseClick, PictureBox1A.MouseClick, Button3.MouseClick, _
        TableLayoutPanel1.MouseClick, Label1B_14B.MouseClick, Label1B_14A.MouseClick, Label1B_7B.MouseClick, Label1B_6B.MouseClick, _
        Label1B_5B.MouseClick, Label1B_4B.MouseClick, Label1B_3B.MouseClick, Label1B_2B.MouseClick, Label1B_1A.MouseClick, _
        Label1B_2A.MouseClick, Label1B_3A.MouseClick, Label1B_4A.MouseClick, Label1B_5A.MouseClick, Label1B_6A.MouseClick, _
        Label1B_7A.MouseClick, Label1B_1B.MouseClick, Label1B_9A.MouseClick, Label1B_9B.MouseClick, Button_Reload.MouseClick, _
        Panel7A.MouseClick, Label53.MouseClick, Label7A.MouseClick, PictureBox7A.MouseClick, Panel7B.MouseClick, Button7B_1.MouseClick, _
        Label7B_1.MouseClick, Panel31.MouseClick, Label67.MouseClick, Button7.MouseClick, PictureBox7B.MouseClick, Label7B.MouseClick, _
        Button2B_1.MouseClick, PictureBox2B_3.MouseClick, PictureBox2B_2.MouseClick, PictureBox2B_1.MouseClick, Button4.MouseClick, _
        Label1B_8A.MouseClick, Label1B_8B.MouseClick, Label1B_12A.MouseClick, Label1B_11A.MouseClick, Label1B_10A.MouseClick, _
        Label1B_12B.MouseClick, Label1B_11B.MouseClick, Label1B_10B.MouseClick, StatusStrip1.MouseClick, PictureBox2B_4.MouseClick, _
        Label7B_3.MouseClick, Label7B_2.MouseClick, Button2B_2.MouseClick, Button30.MouseClick, Label2B_3.MouseClick, _
        Label2B_2.MouseClick, Label2B_4.MouseClick, comboBox2B_1.MouseClick, TextBox2B_1.MouseClick, TextBox2B_2.MouseClick, _
        Button2B_3.MouseClick, Label2B_6.MouseClick, Label2B_1.MouseClick, RadioButton2B_5.MouseClick, RadioButton2B_4.MouseClick, _
        Label2B_5.MouseClick
        ' A click on any listed control counts as activity and restarts the screensaver timeout; a
        ' control added to the form needs adding to this Handles list to behave the same.
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
