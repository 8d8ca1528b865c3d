' Event handlers of the APW settings form turn clicks, key presses and field edits into shared
' state fields rather than doing the work themselves. Each edit handler checks fg_load_setupAPW
' first. If it is True, the handler zeroes its own fg_req_APW_* flag, shows a marker picture and
' enables Apply. Command buttons (Apply, e-mail test, FTP test, date buttons) first pass the
' optional password dialogs, then refuse to start unless SetAPW_state is -1; otherwise they write
' a request code into SetAPW_state and disable Apply. Reload clears fg_load_setupAPW, resets
' statoLeggiInfoAPW to 0 and raises fg_leggiInfoAPW.
Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form

#Region "TAB1 - GESTIONE ALLARMI"
    ''' <summary>
    ''' Resets the screen-saver timeout before closing. Nearly every handler here makes this same
    ''' call first, so any user action counts as activity.
    ''' </summary>
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub
#Region "PANEL SELECTIONE LINGUE"
    ''' <summary>
    ''' Each language handler below ties a panel, its label and its picture to one fixed index, so a
    ''' click anywhere on the tile passes the same value to Seleziona. Indices run 0 to 17 in
    ''' declaration order, not in panel-number order: Panel19 gives 7 and Panel15 gives 11.
    ''' </summary>
    Private Sub Panel35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1A.Click, Label1A.Click, PictureBox1A.Click
        Seleziona(0)
    End Sub
    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click, Label6A.Click, PictureBox1.Click
        Seleziona(1)

    End Sub
    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click, Label10A.Click, PictureBox2.Click
        Seleziona(2)

    End Sub
    Private Sub Panel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel6.Click, Label7A.Click, PictureBox3.Click
        Seleziona(3)

    End Sub
    Private Sub Panel10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel10.Click, Label2A.Click, PictureBox18.Click
        Seleziona(4)

    End Sub
    Private Sub Panel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel8.Click, Label11A.Click, PictureBox5.Click
        Seleziona(5)

    End Sub
    Private Sub Panel12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel12.Click, Label4A.Click, PictureBox6.Click
        Seleziona(6)
    End Sub
    Private Sub Panel19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3A.Click, PictureBox19.Click, Panel19.Click
        Seleziona(7)
    End Sub
    Private Sub Panel22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel22.Click, Label5A.Click, PictureBox25.Click
        Seleziona(8)
    End Sub
    Private Sub Panel17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel17.Click, Label9A.Click, PictureBox9.Click
        Seleziona(9)
    End Sub
    Private Sub Panel18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel18.Click, Label12A.Click, PictureBox10.Click
        Seleziona(10)
    End Sub
    Private Sub Panel15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel15.Click, Label8A.Click, PictureBox51.Click
        Seleziona(11)
    End Sub
    Private Sub Panel39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel39.Click, Label13A.Click, PictureBox76.Click
        Seleziona(12)
    End Sub
    Private Sub Panel38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel38.Click, Label14A.Click, PictureBox75.Click
        Seleziona(13)
    End Sub
    Private Sub Panel37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel37.Click, Label15A.Click, PictureBox74.Click
        Seleziona(14)
    End Sub
    Private Sub Panel42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel42.Click, Label16A.Click, PictureBox64.Click
        Seleziona(15)
    End Sub
    Private Sub Panel41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel41.Click, Label17A.Click, PictureBox63.Click
        Seleziona(16)
    End Sub
    Private Sub Panel40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel40.Click, Label18A.Click, PictureBox62.Click
        Seleziona(17)
    End Sub

#End Region

    ''' <summary>
    ''' Scrolls Panel1 by two thirds of the wheel delta. The direction is read from the text of
    ''' Delta: no leading minus means a positive delta, which lowers Value. Example: Value 200,
    ''' Delta 120 gives 200 - 80 = 120, inside the range, so Value becomes 120.
    ''' </summary>
    Private Sub OptionAPW_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If e.Delta.ToString.Substring(0, 1) <> "-" Then
            ' Positive-delta case: a target below Minimum (Value 50, Delta 120 gives -30) snaps to
            ' Minimum, so the top is still reached with one notch.
            If Panel1.VerticalScroll.Value - (e.Delta / 1.5) >= Panel1.VerticalScroll.Minimum And Panel1.VerticalScroll.Value - (e.Delta / 1.5) <= Panel1.VerticalScroll.Maximum Then
                ' The quotient is a Double; CInt rounds it to the nearest integer (halves to even)
                ' before it is assigned.
                Panel1.VerticalScroll.Value = CInt(Panel1.VerticalScroll.Value - (e.Delta / 1.5))
            Else
                Panel1.VerticalScroll.Value = Panel1.VerticalScroll.Minimum
            End If
        Else
            ' Negative-delta case: subtracting a negative delta adds to Value (Value 100, Delta
            ' -120 gives 180). A target past Maximum leaves the panel where it is instead of
            ' snapping to the end.
            If Panel1.VerticalScroll.Value - (e.Delta / 1.5) >= Panel1.VerticalScroll.Minimum And Panel1.VerticalScroll.Value - (e.Delta / 1.5) <= Panel1.VerticalScroll.Maximum Then
                Panel1.VerticalScroll.Value = CInt(Panel1.VerticalScroll.Value - (e.Delta / 1.5))
            End If
        End If
    End Sub

    Private Sub Config_all_IPaddr()

        Dim iIP() As Integer, index_list As Integer

        index_list = 0
        If ListBox1.Items.Count > 0 Then

            ReDim iIP(0 To ListBox1.Items.Count * 4 - 1)
            For indice As Integer = 0 To ListBox1.Items.Count - 1
                ' Each entry must split into at least four parts with numeric text in the first
                ' four. Otherwise indexing or Convert.ToInt16 raises an exception that this method
                ' does not catch, and Variabili.send_all_ip keeps its previous contents.
                Dim ip_byte() As String = ListBox1.Items.Item(indice).split("."c)
                iIP(index_list * 4) = Convert.ToInt16(ip_byte(0).Trim)
                iIP(index_list * 4 + 1) = Convert.ToInt16(ip_byte(1).Trim)
                iIP(index_list * 4 + 2) = Convert.ToInt16(ip_byte(2).Trim)
                iIP(index_list * 4 + 3) = Convert.ToInt16(ip_byte(3).Trim)
                index_list += 1
            Next indice

            ' The shared array is resized only after every entry has parsed, and is then filled
            ' from the local buffer. ReDim without Preserve discards its old contents.
            ReDim Variabili.send_all_ip(0 To ListBox1.Items.Count * 4 - 1)
            For indice As Integer = 0 To ListBox1.Items.Count * 4 - 1
                Variabili.send_all_ip(indice) = iIP(indice)
            Next indice
        Else
            ' An empty list is sent as a one-element array holding 0, not as an empty array.
            ReDim Variabili.send_all_ip(0 To 0)
            Variabili.send_all_ip(0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Same conversion as Config_all_IPaddr, but it reads ListBox3 and writes
    ''' Variabili.send_all_ip_prioritari. The empty-list rule and the parse-before-resize order are
    ''' the same.
    ''' </summary>
    Private Sub Config_all_IPaddr_prioritari()

        Dim iIP() As Integer, index_list As Integer

        index_list = 0
        If ListBox3.Items.Count > 0 Then

            ReDim iIP(0 To ListBox3.Items.Count * 4 - 1)
            For indice As Integer = 0 To ListBox3.Items.Count - 1
                Dim ip_byte() As String = ListBox3.Items.Item(indice).split("."c)
                iIP(index_list * 4) = Convert.ToInt16(ip_byte(0).Trim)
                iIP(index_list * 4 + 1) = Convert.ToInt16(ip_byte(1).Trim)
                iIP(index_list * 4 + 2) = Convert.ToInt16(ip_byte(2).Trim)
                iIP(index_list * 4 + 3) = Convert.ToInt16(ip_byte(3).Trim)
                index_list += 1
            Next indice

            ReDim Variabili.send_all_ip_prioritari(0 To ListBox3.Items.Count * 4 - 1)
            For indice As Integer = 0 To ListBox3.Items.Count * 4 - 1
                Variabili.send_all_ip_prioritari(indice) = iIP(indice)
            Next indice
        Else
            ReDim Variabili.send_all_ip_prioritari(0 To 0)
            Variabili.send_all_ip_prioritari(0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills comboBox7B_5 with the own Modbus address of the current matr first. It then adds every
    ''' address from Modbus_startAddr to Modbus_endAddr that no present Info_NET slot 1 to 255 uses
    ''' and that differs from the own address. Example: own 010, range 1 to 5, slot using 3 gives
    ''' 010, 001, 002, 004, 005.
    ''' </summary>
    Public Sub LoadAdressID()
        Dim indice2 As Integer

        comboBox7B_5.Items.Clear()

        ' Any exception, such as an index outside Info_AP or Info_NET, ends the fill silently and
        ' keeps the items added so far.
        Try
            comboBox7B_5.Items.Add(String.Format("{0:000}", Variabili.Info_AP(Variabili.matr).Modbus_Addr))
            For index As Integer = Variabili.Info_AP(Variabili.matr).Modbus_startAddr To Variabili.Info_AP(Variabili.matr).Modbus_endAddr
                Dim trovato As Boolean = False
                For indice2 = 1 To 255
                    ' Only slots flagged Present count as taken; the inner scan stops at the first
                    ' match.
                    If Variabili.Info_NET(Variabili.matr, indice2).Present Then
                        If index = CInt(Variabili.Info_NET(Variabili.matr, indice2).AddrID) Then
                            trovato = True
                            Exit For
                        End If
                    End If
                Next indice2
                If Not trovato Then
                    Dim Indirizzo As String = String.Format("{0:000}", index)
                    'not add apw addrr
                    If CInt(Indirizzo) <> Variabili.Info_AP(Variabili.matr).Modbus_Addr Then
                        comboBox7B_5.Items.Add(Indirizzo)
                    End If
                End If
            Next index
        Catch ex As System.Exception
        End Try
        ' Selects the first item, which is the own address whenever the first Add succeeded.
        If comboBox7B_5.Items.Count > 0 Then comboBox7B_5.Text = comboBox7B_5.Items(0)

        ' The start and end lists are rebuilt on every call, so they return to their defaults
        ' whenever the ID list is reloaded.
        LoadIniEndAddress()
    End Sub
    ''' <summary>
    ''' Lists 001 to 247 in both the start and end combo boxes and preselects the widest span: the
    ''' first item for start and the last for end. 247 is the top of the Modbus slave address range.
    ''' </summary>
    Public Sub LoadIniEndAddress()
        ComboBox7B_7.Items.Clear()
        ComboBox7B_8.Items.Clear()

        Try
            For index As Integer = 1 To 247
                Dim Indirizzo As String = String.Format("{0:000}", index)
                ComboBox7B_7.Items.Add(Indirizzo)
                ComboBox7B_8.Items.Add(Indirizzo)
            Next index
        Catch ex As System.Exception
        End Try
        ' These index reads rely on the loop having added items; after a normal run both lists
        ' hold 247 entries.
        ComboBox7B_7.Text = ComboBox7B_7.Items(0)
        ComboBox7B_8.Text = ComboBox7B_8.Items(ComboBox7B_8.Items.Count - 1)

    End Sub


    ''' <summary>
    ''' The gate order matters: the password dialogs run first, so a failed check exits before the
    ''' busy test or any state change.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()


        If fg_CFR21_IxteNix Then
            ' fg_verify_Password is set to -2 before the dialog, so only a dialog that stores 0
            ' lets the handler continue. Any other outcome leaves a non-zero value and shows
            ' warning 2742.
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        ' When both flags are set, both dialogs must succeed in turn.
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

        End If

        ' SetAPW_state = -1 means no request is in progress. Any other value shows message 2713
        ' and changes nothing.
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else


            ' A zero fg_req flag marks an edited address list. Each list is packed into its shared
            ' array only then, and before SetAPW_state changes, so the arrays are ready when the
            ' new state is set.
            If fg_req_APW_add_ip = 0 Then Config_all_IPaddr()
            If fg_req_APW_prioritario_ip = 0 Then Config_all_IPaddr_prioritari()

            Me.Cursor = Cursors.WaitCursor

            Button_Apply.Enabled = False

            ' State 0 is the apply request code. This handler does not restore the cursor or
            ' re-enable Apply.
            SetAPW_state = 0

        End If

    End Sub
#End Region

#Region "ESEGUI CODICE SOLO SCRIVIAMO INTEGER"
    ''' <summary>
    ''' Decides for each key whether the following KeyPress must be discarded. Top-row digits
    ''' (&amp;H30-&amp;H39), keypad digits (96-105) and Backspace (8) are allowed; any other key
    ''' sets nonNumberEntered. TextBox6 and TextBox12 share this filter.
    ''' </summary>
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown, TextBox12.KeyDown
        ReinizializzaTimeoutScreenSaver()
        nonNumberEntered = False
        If (e.KeyValue < &H30 Or e.KeyValue > &H39) Then
            If (e.KeyValue < 96 Or e.KeyValue > 105) Then
                If e.KeyValue <> 8 Then nonNumberEntered = True
            End If
        End If
    End Sub

    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress, TextBox12.KeyPress
        ReinizializzaTimeoutScreenSaver()
        ' KeyPress follows KeyDown for the same key, so the flag reflects that key, and e.Handled
        ' = True keeps the character out of the box. Keys that produce no character raise no
        ' KeyPress and are unaffected.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
#End Region

#Region "EMAIL TEST"
    ''' <summary>
    ''' Uses the same password and busy gates as Apply, then requests code 33.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

        End If

        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else

            Me.Cursor = Cursors.WaitCursor

            ' Clears the previous test output and hides the result picture after resetting it to
            ' check1, so an old result is not shown during the new test.
            TextBoxEMAILTEST.Text = ""
            Label95.Text = ""
            PictureBox53.Image = My.Resources.check1
            PictureBox53.Visible = False

            Button_Apply.Enabled = False

            SetAPW_state = 33

            ' fg_req_APW_email_test = 0 marks the test as requested. statoLeggiInfoAPW goes back
            ' to 0, the same starting value that LeggiInfoAPW uses.
            fg_req_APW_email_test = 0

            statoLeggiInfoAPW = 0

            fg_modifyvalue_APW = True

        End If
    End Sub
#End Region

#Region "CHECK OF MODIFY VALUE TO SET"
    ''' <summary>
    ''' Edit-tracking pattern repeated by every handler in this region. Events raised while
    ''' fg_load_setupAPW is False (LeggiInfoAPW clears it before a reload) are ignored; otherwise
    ''' the field's fg_req flag becomes 0, its marker appears and Apply is enabled.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ret_email = 0
        PictureBox27.Visible = True
        Button_Apply.Enabled = True
        ' fg_modifyvalue_APW records that a value has been edited; handlers in this file only ever
        ' set it to True.
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_smtp_user = 0
        PictureBox28.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_smtp_psw = 0
        PictureBox29.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_smtp_server = 0
        PictureBox30.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' TextBox6 also has the digit-only key filter above, so typed input that reaches here is
    ''' digits or Backspace.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_smtp_port = 0
        PictureBox31.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' Handles CheckedChanged, so both checking and unchecking mark fg_req_APW_smtp_cfg.
    ''' </summary>
    Private Sub CheckBox1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_smtp_cfg = 0
        PictureBox32.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True


    End Sub
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_server = 0
        PictureBox3B_1.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_user = 0
        PictureBox7.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_psw = 0
        PictureBox11.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_file_dest = 0
        PictureBox12.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' TextBox12 shares the digit-only key filter with TextBox6.
    ''' </summary>
    Private Sub TextBox12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_port = 0
        PictureBox13.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox13.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        ' The four recipient boxes TextBox13 to TextBox16 map one-to-one to fg_req_APW_email_0 to
        ' _3, each with its own marker.
        fg_req_APW_email_0 = 0
        PictureBox14.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox14.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_email_1 = 0
        PictureBox15.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_email_2 = 0
        PictureBox16.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub TextBox16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_email_3 = 0
        PictureBox17.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
#End Region

    ''' <summary>
    ''' Runs once, after the form is first displayed.
    ''' </summary>
    Private Sub OptionGSM_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

#Region "FTP TEST"
    ''' <summary>
    ''' Mirrors the e-mail test with request code 34, fg_req_APW_ftp_test and the FTP result
    ''' controls TextBoxFTPTEST, Label98 and PictureBox54.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

        End If

        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else

            Me.Cursor = Cursors.WaitCursor

            TextBoxFTPTEST.Text = ""
            Label98.Text = ""
            PictureBox54.Image = My.Resources.check1
            PictureBox54.Visible = False

            Button_Apply.Enabled = False

            SetAPW_state = 34

            fg_req_APW_ftp_test = 0

            fg_modifyvalue_APW = True

            statoLeggiInfoAPW = 0

        End If
    End Sub
#End Region

#Region "Button Reload - LEGGI INFO APW"
    ''' <summary>
    ''' Refuses while a request is running, so a reload never starts while an apply or test request
    ''' is pending.
    ''' </summary>
    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else

            LeggiInfoAPW()

        End If
    End Sub

    ''' <summary>
    ''' Locks Apply, Reload and Exit and shows the wait cursor; none of them is restored here.
    ''' fg_load_setupAPW is cleared first, so every change handler ignores the control updates
    ''' caused by reloading and loaded values are not mistaken for edits.
    ''' </summary>
    Private Sub LeggiInfoAPW()
        Me.Button_Apply.Enabled = False
        Me.Button_Reload.Enabled = False
        Me.Button_Exit.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        fg_load_setupAPW = False

        statoLeggiInfoAPW = 0

        ' statoLeggiInfoAPW is already back at 0 when fg_leggiInfoAPW is raised.
        fg_leggiInfoAPW = True
    End Sub
#End Region

#Region "COMMON INFO FOR GPRS, SMTP AND FTP"
    ''' <summary>
    ''' Same edit-tracking pattern for the device language choice.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Lingue_APW.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_language = 0
        PictureBox47.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
#End Region

#Region "EMAIL"
    ''' <summary>
    ''' The e-mail transmission mode has its own flag and marker, separate from the FTP mode below.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_email_modo_trasmissione = 0
        PictureBox48.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

#End Region

#Region "FTP"
    Private Sub ComboBox3_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_modo_trasmissione = 0
        PictureBox49.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the period combo box. It shares PictureBox40 with the
    ''' checkbox handler below but sets a different flag, so the marker alone does not show which of
    ''' the two changed.
    ''' </summary>
    Private Sub CheckBox_ftp_periodico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Periodo_ftp.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_period = 0
        PictureBox40.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' Marks fg_req_APW_ftp_enable on both checking and unchecking.
    ''' </summary>
    Private Sub CheckBox_ftp_periodico_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ftp_periodico.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupAPW Then Exit Sub
        fg_req_APW_ftp_enable = 0
        PictureBox40.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
#End Region

#Region "DATE"
    ''' <summary>
    ''' Date commands use the same gates as Apply. Button17 requests code 26 with
    ''' fg_req_APW_ftp_startdate.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

        End If

        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else

            ' This check comes after the busy test, so if settings are not loaded the click is
            ' dropped with no message and no state change.
            If Not fg_load_setupAPW Then Exit Sub
            fg_req_APW_ftp_startdate = 0
            Me.Cursor = Cursors.WaitCursor

            Button_Apply.Enabled = False

            SetAPW_state = 26

        End If

    End Sub

    ''' <summary>
    ''' Same as Button17, but with request code 27 and fg_req_APW_ftp_startstopdate.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

        End If

        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else

            If Not fg_load_setupAPW Then Exit Sub
            fg_req_APW_ftp_startstopdate = 0
            Me.Cursor = Cursors.WaitCursor

            Button_Apply.Enabled = False

            SetAPW_state = 27

        End If

    End Sub

    ''' <summary>
    ''' Same as Button17, but with request code 30 and fg_req_APW_email_startdate.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()

            Select Case fg_verify_Password
                Case 0 'password ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

        End If

        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else

            If Not fg_load_setupAPW Then Exit Sub
            fg_req_APW_email_startdate = 0
            Me.Cursor = Cursors.WaitCursor

            Button_Apply.Enabled = False

            SetAPW_state = 30

        End If

    End Sub
#End Region

End Class
