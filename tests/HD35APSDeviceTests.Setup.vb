Imports System.Reflection
Imports System.Windows.Forms
Imports HD35AP_S
Imports HD35APDevice
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' The device setup forms against the access point stand-in: two settings changed, Apply sends
''' them through MDIParent1's setup step, the stand-in holds them, and Reload reads back what it
''' holds into the form. Each test closes its form.
''' </summary>
Partial Public Class HD35APSDeviceTests

    ''' <summary>A click as the user's, also on a button the form keeps disabled while it reads.</summary>
    Friend Shared Sub Premi(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Typed on the keyboard: each character goes to the control that holds the program's keyboard
    ''' focus, as Mono's X11 driver hands on a key of the X server (WM_CHAR to its focus window), and
    ''' arrives with the next messages.
    ''' </summary>
    Friend Shared Sub Digita(testo As String)
        Dim x As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim tipo As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        Dim fuoco As Object = x.GetMethod("GetFocus", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        For Each c As Char In testo
            x.GetMethod("PostMessage", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, {GetType(IntPtr), tipo, GetType(IntPtr), GetType(IntPtr)}, Nothing).Invoke(Nothing, {fuoco, [Enum].ToObject(tipo, &H102), New IntPtr(AscW(c)), IntPtr.Zero})
        Next
    End Sub

    Private Sub SetupDallaGriglia(indirizzo As Integer)
        SetupDallaGriglia(f, indirizzo)
    End Sub

    ''' <summary>The end device's setup window, opened from the grid's Setup column, once it is filled.</summary>
    Private Function SetupED(indirizzo As Integer) As FormImposta_ED
        SetupDallaGriglia(indirizzo)
        Gira(Function() Application.OpenForms.OfType(Of FormImposta_ED).Any AndAlso V.fg_load_setupED)
        Return Application.OpenForms.OfType(Of FormImposta_ED).First
    End Function

    ''' <summary>The grid's Setup column of a device, as the user clicks it.</summary>
    Friend Shared Sub SetupDallaGriglia(f As MDIParent1, indirizzo As Integer)
        Dim g As DataGridView = f.dataGridView_Principale
        Dim riga As Integer = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("AddrID").Value) = CStr(indirizzo)).Index
        GetType(MDIParent1).GetMethod("dataGridView1_CellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {g, New DataGridViewCellEventArgs(g.Columns("Setup").Index, riga)})
    End Sub

    ''' <summary>
    ''' A setup window opens on the screen, its pages (PanelnB) in one place within its client area,
    ''' where Seleziona shows one at a time.
    ''' </summary>
    Friend Shared Sub PagineNellaFinestra(c As Form)
        Assert.True(Screen.FromControl(c).WorkingArea.Contains(c.Bounds), c.Bounds.ToString)
        Dim posti = c.Controls.OfType(Of Panel).Where(Function(p) p.Name Like "Panel#*B").Select(Function(p) p.Location).Distinct
        Assert.True(c.ClientRectangle.Contains(Assert.Single(posti)))
    End Sub

    <Fact>
    Public Sub Setup_AccessPoint_UserCodeAndTemperatureUnitOnTheAccessPoint_ReadBackOnReload()
        Avvia()
        Connetti()
        Dim c As FormImposta_AP = HD35AP_S.My.MyProject.Forms.FormImposta_AP
        Try
            c.CaricaLabel()   ' as the menu does before it opens the form
            c.Show()
            Gira(Function() c.Label1B_5B.Text = "AP_LAB")   ' opening reads the access point into the form
            c.TextBox2B_1.Text = "AP_NUOVO"
            c.ComboBox3B_1.SelectedIndex = 1
            Premi(c.Button_Apply)
            Gira(Function() V.SetAP_state = -1 AndAlso f.ListBox_SerCmd.Items.Count = 0 AndAlso c.Label1B_5B.Text <> "")
            Assert.Equal("AP_NUOVO", ap.UserCode)
            Assert.Equal("<000>HT;1", ap.Rispondi("<000>HT").Trim)
            c.TextBox2B_1.Text = "" : c.ComboBox3B_1.SelectedIndex = 0 : c.Label1B_5B.Text = ""
            Premi(c.Button_Reload)
            Gira(Function() c.Label1B_5B.Text <> "")
            Assert.Equal("AP_NUOVO", c.TextBox2B_1.Text)
            Assert.Equal(1, c.ComboBox3B_1.SelectedIndex)
            ' The user password step ends on the access point's own reply to PW, with the text the audit
            ' trail keeps: a password the access point refuses is an error.
            Dim inizio As String = Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss")
            c.TextBox6B_1.Text = "4321"
            Premi(c.Button6B_1)
            Gira(Function() V.SetAP_state = -1 AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Dim esiti As String = CStr(Sql("SELECT GROUP_CONCAT(category) FROM HD35AP_S.audit_trail_rev2 WHERE DATE_TIME >= '" & inizio & "'"))
            Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2339), esiti)
            Assert.DoesNotContain(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2338), esiti)
        Finally
            c.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A LoRa end device (model "LR...") in the network enables Setup > LoRa. Its keys' page and its
    ''' system page each ask for the calibration password, typed on the keyboard; two keys the user
    ''' may change (AppEUI, application key) are applied and read back on Reload.
    ''' </summary>
    <Fact>
    Public Sub Setup_Lora_FromItsMenu_TwoKeysOnTheAccessPoint_ReadBackOnReload()
        Avvia()
        ap.Nodi(0).Modello = "LR35EDW1NTV"
        Connetti()
        V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim passo As Integer = 0
        Dim applicaAbilitato As New List(Of Boolean)
        Dim tenuti, riletti As String() : tenuti = Nothing : riletti = Nothing
        Dim sistema, digitato As Boolean
        Dim limite As Date = Now.AddSeconds(120)
        dialoghi.Altro = Sub(finestra)
                             Dim p = TryCast(finestra, Form_Request_Password)
                             If p IsNot Nothing AndAlso p.Label2.Text = "" AndAlso Not digitato Then
                                 Digita("9876")   ' the keys reach the box with the next messages
                                 digitato = True
                             ElseIf p IsNot Nothing AndAlso p.Label2.Text = "" Then
                                 digitato = False
                                 applicaAbilitato.Add(p.Button_Apply.Enabled)
                                 p.Button_Apply.Focus() : p.Button_Apply.PerformClick()   ' the mouse's click takes the focus
                                 p.Button_Exit.PerformClick()
                             End If
                             Dim c = TryCast(finestra, FormImposta_LORA)
                             If c Is Nothing OrElse Application.OpenForms.OfType(Of Form_Request_Password).Any(Function(x) x.Visible) Then Return
                             If Now > limite Then c.Close()
                             Select Case passo
                                 Case 0 : If V.fg_leggiInfoLORA Then Return   ' opening reads the access point
                                     c.BeginInvoke(Sub() Premi(c.Panel2))
                                 Case 1 : If Not c.Panel3.Visible Then Return
                                     c.TextBox4B.Text = "8899AABBCCDDEEFF"
                                     c.TextBox8B.Text = "00112233445566778899AABBCCDDEEFF"
                                     Premi(c.Button_Apply)
                                 Case 2 : If V.SetLORA_state <> -1 OrElse V.fg_leggiInfoLORA Then Return
                                     tenuti = {ap.Rispondi("<000>lJEG").Trim, ap.Rispondi("<000>lAKG").Trim}
                                     c.TextBox4B.Text = "" : c.TextBox8B.Text = ""
                                     Premi(c.Button_Reload)
                                 Case 3 : If V.fg_leggiInfoLORA Then Return
                                     riletti = {c.TextBox4B.Text, c.TextBox8B.Text}
                                     c.BeginInvoke(Sub() Premi(c.Panel7))
                                 Case 4 : If Not c.Panel8.Visible AndAlso applicaAbilitato.Count < 2 Then Return
                                     sistema = c.Panel8.Visible   ' the system page, after the password
                                     c.Close()
                             End Select
                             passo += 1
                         End Sub
        Try
            Gira(Function() f.SetupLORAToolStripMenuItem.Enabled)   ' once the connection's state shows
            f.SetupLORAToolStripMenuItem.PerformClick()
        Finally
            dialoghi.Altro = Nothing
            ap.Nodi(0).Modello = "HD35EDW1NTV"
            HD35AP_S.My.MyProject.Forms.FormImposta_LORA.Dispose()
        End Try
        Assert.Equal({"<000>lJEG;8899AABBCCDDEEFF", "<000>lAKG;00112233445566778899AABBCCDDEEFF"}, tenuti)
        Assert.Equal({"8899AABBCCDDEEFF", "00112233445566778899AABBCCDDEEFF"}, riletti)
        Assert.Equal({True, True}, applicaAbilitato)
        Assert.True(sistema)
    End Sub

    <Fact>
    Public Sub Setup_WiFiLan_SmtpUserAndServerOnTheAccessPoint_ReadBackOnReload()
        Avvia(modello:="HD35APW")
        Connetti()
        V.statoLeggiInfoAPW = 0 : V.fgLeggiInfoAPW_inviato = False
        Dim c As FormImposta_APW = HD35AP_S.My.MyProject.Forms.FormImposta_APW
        Try
            c.Show()
            Gira(Function() Not V.fg_leggiInfoAPW)
            c.TextBox1.Text = "logger@lab"
            c.TextBox5.Text = "127.0.0.1"
            c.RadioButton2.Checked = True : c.IP_addr_3.Value = 77   ' a fixed address
            Premi(c.Button_Apply)
            Gira(Function() V.SetAPW_state = -1 AndAlso Not V.fg_leggiInfoAPW, 180)
            Assert.Equal("<000>GGSMTPUSER;logger@lab", ap.Rispondi("<000>GGSMTPUSER").Trim)
            Assert.Equal("<000>GGSMTPSERVER;127.0.0.1", ap.Rispondi("<000>GGSMTPSERVER").Trim)
            Assert.StartsWith("<000>GWIP;0;192.168.1.77;", ap.Rispondi("<000>GWIP").Trim)
            c.TextBox1.Text = "" : c.TextBox5.Text = "" : c.RadioButton1.Checked = True : c.IP_addr_3.Value = 0
            Premi(c.Button_Reload)
            Gira(Function() Not V.fg_leggiInfoAPW)
            Assert.Equal("logger@lab", c.TextBox1.Text)
            Assert.Equal("127.0.0.1", c.TextBox5.Text)
            Assert.True(c.RadioButton2.Checked)
            Assert.Equal(77D, c.IP_addr_3.Value)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_Gsm_UserAndApnOnTheAccessPoint_ReadBackOnReload()
        Avvia(modello:="HD35APG")
        Connetti()
        V.statoLeggiInfoGSM = 0 : V.fgLeggiInfoGSM_inviato = False
        Dim c As FormImposta_GSM = HD35AP_S.My.MyProject.Forms.FormImposta_GSM
        Try
            c.Show()
            Gira(Function() Not V.fg_leggiInfoGSM)
            c.TextBox29.Text = "U2"
            c.TextBox4.Text = "internet"
            Premi(c.Button_Apply)
            Gira(Function() V.SetGSM_state = -1 AndAlso Not V.fg_leggiInfoGSM, 180)
            Assert.Equal("<000>GGPRSUSER;U2", ap.Rispondi("<000>GGPRSUSER").Trim)
            Assert.Equal("<000>GGAPN;internet", ap.Rispondi("<000>GGAPN").Trim)
            c.TextBox29.Text = "" : c.TextBox4.Text = ""
            Premi(c.Button_Reload)
            Gira(Function() Not V.fg_leggiInfoGSM)
            Assert.Equal("U2", c.TextBox29.Text)
            Assert.Equal("internet", c.TextBox4.Text)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_Clock_SyncAndTimeZoneOnTheAccessPoint_ShownAgain()
        Avvia(modello:="HD35APW")   ' the models that keep their clock in sync
        Connetti()
        V.Info_AP(0).net_auto_time_sync = 0 : V.Info_AP(0).net_auto_time_zone = 0 : V.Info_AP(0).net_offset_id = 12
        V.SetCLOCK_state = -1
        Dim inizio As String = Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss")
        Dim c As FormImposta_Clock = HD35AP_S.My.MyProject.Forms.FormImposta_Clock
        Try
            c.Show()
            Application.DoEvents()
            c.CheckBox2.Checked = True
            c.ComboBox_fusi.SelectedIndex = 13
            Premi(c.Button_Apply)
            Gira(Function() V.SetCLOCK_state = -1)
            Assert.Equal("<000>DAA;1;0;13", ap.Rispondi("<000>DAA").Trim)
            ' The access point's DAA reply is recorded as a success (3106), not as a timeout (3107).
            Dim esiti As String = CStr(Sql("SELECT GROUP_CONCAT(remark) FROM HD35AP_S.audit_trail_rev2 WHERE DATE_TIME >= '" & inizio & "'"))
            Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3106), esiti)
            Assert.DoesNotContain(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3107), esiti)
            V.DataOraAP = ""
            Premi(c.Button_Reload)
            Gira(Function() V.SetCLOCK_state = -1 AndAlso V.DataOraAP <> "")
            c.Dispose()
            c = HD35AP_S.My.MyProject.Forms.FormImposta_Clock
            c.Show()
            Application.DoEvents()
            Assert.True(c.CheckBox2.Checked)
            Assert.Equal(13, c.ComboBox_fusi.SelectedIndex)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_EndDevice_UserCodeAndLogIntervalOnTheDevice_ReadBackOnReload()
        Avvia()
        Connetti()
        V.SetED_state = -1
        Dim c As FormImposta_ED = SetupED(1)
        Try
            PagineNellaFinestra(c)
            ' Info page: the device's model, serial and firmware (not the designer names).
            Assert.Equal("HD35EDW1NTV", c.Label1B_3B.Text)
            Assert.Equal("20000001", c.Label1B_4B.Text)
            Assert.StartsWith("1.50", c.Label1B_7B.Text)
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2099), c.Label1B_18B.Text)   ' no error reported
            Assert.Equal("FRIDGE", c.TextBox2B_1.Text)
            c.TextBox2B_1.Text = "CELLA2"
            c.ComboBox3B_1.SelectedIndex = 7   ' 2 min
            Dim inviati As Integer = f.ListBoxTx.Items.Count
            Premi(c.Button_Apply)
            Gira(Function() V.SetED_state = -1 AndAlso V.fg_load_setupED AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.Equal("CELLA2", ap.Nodi(0).UserCode)
            Assert.Equal(120, ap.Nodi(0).LogSecondi)
            ' Only what the user changed is sent: no RF/battery e-mail flags (DAf).
            Assert.DoesNotContain(f.ListBoxTx.Items.Cast(Of Object).Skip(inviati), Function(t) CStr(t).StartsWith("<000>DAf"))
            c.TextBox2B_1.Text = "" : c.ComboBox3B_1.SelectedIndex = 0
            Premi(c.Button_Reload)
            Gira(Function() c.TextBox2B_1.Text <> "")
            Assert.Equal("CELLA2", c.TextBox2B_1.Text)
            Assert.Equal(7, c.ComboBox3B_1.SelectedIndex)
            ' The log pages' steps end on the device's reply with their done text (the audit trail keeps
            ' the status label's): the oldest record, then measurement interval, log stop and cyclic log;
            ' the window opened again shows what the device holds.
            Premi(c.Button6B_2)
            Gira(Function() V.SetED_state = -1 AndAlso c.Button_Reload.Enabled)
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2234), c.Label5.Text)
            Assert.Equal(ap.Inizio, c.DateTimePicker6B_1.Value)
            Dim inizio As String = Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss")
            c.ComboBox3B_2.SelectedIndex = 4   ' 15 s
            Premi(c.RadioButton3B_2) : Premi(c.RadioButton3B_3)
            Premi(c.Button_Apply)
            Gira(Function() V.SetED_state = -1 AndAlso c.Button_Reload.Enabled AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.Equal("<001>LT;004|<001>LS;0|<001>LM;1", String.Join("|", {"LT", "LS", "LM"}.Select(Function(k) ap.Rispondi("<001>" & k).Trim)))
            Dim esiti As String = CStr(Sql("SELECT GROUP_CONCAT(remark) FROM HD35AP_S.audit_trail_rev2 WHERE DATE_TIME >= '" & inizio & "'"))
            For Each testo As Integer In {2216, 2220, 2223}
                Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(testo), esiti)
            Next
            c.Close()
            c = SetupED(1)
            Assert.Equal(4, c.ComboBox3B_2.SelectedIndex)
            Assert.True(c.RadioButton3B_2.Checked AndAlso c.RadioButton3B_3.Checked)
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(1735) & "  -  " & HD35RAP_S_EMAIL.Dizionario.StringaTesto(1737), c.Label1B_10B.Text)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_Repeater_UserCodeAndGroupOnTheDevice_ReadBackOnReload()
        Avvia()
        Connetti()
        ap.Nodi(1).Tipo = "RE"   ' the device the grid shows at address 2 answers as a repeater
        V.SetRE_state = -1
        SetupDallaGriglia(2)
        Gira(Function() Application.OpenForms.OfType(Of FormImposta_RE).Any AndAlso V.fg_load_setupRE)
        Dim c As FormImposta_RE = Application.OpenForms.OfType(Of FormImposta_RE).First
        Try
            Assert.Equal("ROOM", c.TextBox2B_1.Text)
            c.TextBox2B_1.Text = "RIP2"
            c.TextBox2B_2.Text = "PIANO2"
            Premi(c.Button_Apply)
            Gira(Function() V.SetRE_state = -1 AndAlso V.fg_load_setupRE AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.Equal("RIP2", ap.Nodi(1).UserCode)
            Assert.Equal("PIANO2", ap.Nodi(1).Gruppo)
            c.TextBox2B_1.Text = "" : c.TextBox2B_2.Text = ""
            Premi(c.Button_Reload)
            Gira(Function() c.TextBox2B_1.Text <> "")
            Assert.Equal("RIP2", c.TextBox2B_1.Text)
            Assert.Equal("PIANO2", c.TextBox2B_2.Text)
            ' The refresh (JW) ends on the device's reply with its done text.
            Premi(c.Button2B_2)
            Gira(Function() V.SetRE_state = -1 AndAlso c.Button2B_2.Enabled)
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2757), c.Label5.Text)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_UserCode_OneNodeChosenByAddress_HeldByTheDevice()
        Avvia()
        Connetti()
        V.set_All_userCode = -1 : V.fg_req_All_user_code = -1
        Dim c As FormUsercode = HD35AP_S.My.MyProject.Forms.FormUsercode
        Try
            c.Show()
            Application.DoEvents()
            c.ComboBox1.SelectedIndex = c.ComboBox1.Items.Cast(Of Object).ToList.FindIndex(Function(i) CStr(i).StartsWith("002 "))
            Assert.Equal(V.Info_NET(0, 2).UserCode, c.TextBox2B_1.Text)
            Dim altro As String = ap.Nodi(0).UserCode
            c.TextBox2B_1.Text = "SALA3"
            Premi(c.Button_Apply)
            Gira(Function() V.set_All_userCode = -1 AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.Equal("SALA3", ap.Nodi(1).UserCode)
            Assert.Equal(altro, ap.Nodi(0).UserCode)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ParseData_TheReadStepMovesOnOnlyOnItsOwnReply_IntoTheFieldsOfTheReadingForm()
        Avvia()
        V.fg_leggiInfoAPW = False : V.fg_leggiInfoLORA = False
        V.fg_leggiInfoGSM = True : V.fgLeggiInfoGSM_inviato = True : V.statoLeggiInfoGSM = 16
        V.Info_AP(0).GSM_email_1 = "" : V.Info_AP(0).APW_email_1 = ""
        Analizza("<000>GGAPN;web" & vbCrLf)
        Assert.Equal(16, V.statoLeggiInfoGSM)
        Analizza("<000>GGEMAIL;1;a@lab" & vbCrLf)
        Assert.Equal(17, V.statoLeggiInfoGSM)
        Assert.False(V.fgLeggiInfoGSM_inviato)
        Assert.Equal("a@lab", V.Info_AP(0).GSM_email_1)
        Assert.Equal("", V.Info_AP(0).APW_email_1)
        V.fgLeggiInfoGSM_inviato = True
        Analizza("<000>GGEMAIL;?" & vbCrLf)   ' refused: the next read goes, nothing is filled
        Assert.Equal(18, V.statoLeggiInfoGSM)
        V.fg_leggiInfoGSM = False : V.statoLeggiInfoGSM = -1 : V.fgLeggiInfoGSM_inviato = False
    End Sub

    ''' <summary>
    ''' An end device refuses a setup step's command ("?"): the calibration type (CC, also the HD208's)
    ''' ends with its failure shown, in the audit trail and with the next command let go; the channel
    ''' list (D8) ends and the setup goes on to its next step.
    ''' </summary>
    <Fact>
    Public Sub Setup_EndDevice_RefusedCalibrationTypeAndChannelList_EndTheirStepsAsFailed()
        Avvia()
        V.IndirizzoSetup = "1"
        Dim passo = Sub(nome As String) GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        ' The step's command goes out, as the main loop sends it, and the device refuses it.
        Dim rifiutato = Sub(risposta As String)
                            f.ListBoxTx.Items.Add(f.ListBox_SerCmd.Items(0)) : f.ListBox_SerCmd.Items.RemoveAt(0)
                            Analizza(risposta & vbCrLf)
                        End Sub
        Dim forme = HD35AP_S.My.MyProject.Forms
        Dim inizio As String = Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss")
        Try
            For Each caso As Tuple(Of String, Func(Of String), Func(Of Integer)) In {Tuple.Create(Of String, Func(Of String), Func(Of Integer))("setED_CalType", Function() forme.FormImposta_ED.Label5.Text, Function() V.SetED_state),
                              Tuple.Create(Of String, Func(Of String), Func(Of Integer))("SetHD208_CalType", Function() forme.FormImposta_ED_HD208.Label5.Text, Function() V.SetHD208_state)}
                V.fg_req_ED_cal_fact_user = 0 : V.fg_new_command = False
                passo(caso.Item1)
                rifiutato("<001>CC;?")
                passo(caso.Item1)
                Assert.Equal(-1, V.fg_req_ED_cal_fact_user)
                Assert.Equal(18, caso.Item3.Invoke())
                Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2268), caso.Item2.Invoke())
                Assert.True(V.fg_new_command)
            Next
            Assert.Equal(2L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM HD35AP_S.audit_trail_rev2 WHERE DATE_TIME >= '" & inizio & "' AND category = '" & HD35RAP_S_EMAIL.Dizionario.StringaTesto(2268) & "'")))
            forme.FormImposta_ED.ListBox3.Items.Clear() : forme.FormImposta_ED.ListBox3.Items.Add("   1  [0] T")   ' the device's channel list, as its setup shows it
            V.fg_modify_channel_meas = 0 : V.SetED_state = 64
            passo("setED_modify_channel_meas")
            rifiutato("<001>D8;?")
            passo("setED_modify_channel_meas")
            Assert.Equal(-1, V.fg_modify_channel_meas)
            Assert.Equal(65, V.SetED_state)
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3507), forme.FormImposta_ED.Label5.Text)
        Finally
            V.SetED_state = -1 : V.SetHD208_state = -1 : V.fg_req_ED_cal_fact_user = -1 : V.fg_modify_channel_meas = -1
            f.ListBox_SerCmd.Items.Clear()
            forme.FormImposta_ED.Dispose() : forme.FormImposta_ED_HD208.Dispose()
        End Try
    End Sub

End Class
