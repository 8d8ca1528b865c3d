Partial Public Class HD35APSDeviceTests

    ''' <summary>
    ''' The alarm unit from the grid's Setup column: its user code, RF log interval, relay 1's cycles
    ''' and its buzzer changed, Apply sends them, the unit holds them, and Reload shows what it holds.
    ''' </summary>
    <Fact>
    Public Sub Setup_AlarmUnit_UserCodeRelayAndBuzzerFromTheGridsSetup_ReadBackOnReload()
        Avvia()
        ap.Nodi(1).Tipo = "AL"   ' the device at address 2 is an alarm unit
        Connetti()
        V.SetAL_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Try
            SetupDallaGriglia(2)
            Gira(Function() Application.OpenForms.OfType(Of FormImposta_AL).Any AndAlso V.fg_load_setupAL)
            Dim c As FormImposta_AL = Application.OpenForms.OfType(Of FormImposta_AL).First
            Try
                PagineNellaFinestra(c)
                Assert.Equal("ROOM", c.TextBox2B_1.Text)
                Assert.True(c.RadioButton4B_2.Checked)   ' the unit's buzzer is off
                c.TextBox2B_1.Text = "SIRENA"
                c.NumericUpDown8B_3.Value = 4
                c.RadioButton4B_1.Checked = True
                c.ComboBox3B_1.SelectedIndex = 7   ' 2 min
                c.TextBox2B_2.Text = "PIANO2"   ' the group list, rewritten with the new group, keeps its other names as they are
                IO.File.WriteAllText(V.DirectoryIni & "GroupsListA1B2C3D4.txt", "CAFFÈ" & vbCrLf)
                Dim inizio As String = Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss")
                Premi(c.Button_Apply)
                c.Label1B_5B.Text = ""
                Gira(Function() V.SetAL_state = -1 AndAlso c.Label1B_5B.Text <> "" AndAlso f.ListBox_SerCmd.Items.Count = 0)   ' the end of the sequence reads the unit again
                Assert.Equal("SIRENA", ap.Nodi(1).UserCode)
                Assert.Equal("<000>DAP;1;002;0;0;0;0;0;4", ap.Rispondi("<000>DAP;1;002").Trim)
                Assert.Equal("<002>TZ;1", ap.Rispondi("<002>TZ").Trim)
                ' The audit trail keeps the buzzer's change as the user made it: from off to on.
                Assert.Equal(c.RadioButton4B_2.Text & ">" & c.RadioButton4B_1.Text, CStr(Sql("SELECT CONCAT(old_data, '>', new_data) FROM HD35AP_S.audit_trail_rev2 WHERE DATE_TIME >= '" & inizio & "' AND remark = '" & HD35RAP_S_EMAIL.Dizionario.StringaTesto(2226) & "' LIMIT 1")))
                Assert.Equal(120, ap.Nodi(1).LogSecondi)
                Assert.Contains("CAFFÈ", IO.File.ReadAllLines(V.DirectoryIni & "GroupsListA1B2C3D4.txt"))
                c.TextBox2B_1.Text = "" : c.NumericUpDown8B_3.Value = 0 : c.RadioButton4B_2.Checked = True : c.ComboBox3B_1.SelectedIndex = 0
                Premi(c.Button_Reload)
                Gira(Function() c.TextBox2B_1.Text <> "")
                Assert.Equal("SIRENA", c.TextBox2B_1.Text)
                Assert.Equal(4D, c.NumericUpDown8B_3.Value)
                Assert.True(c.RadioButton4B_1.Checked)
                Assert.Equal("2 min", c.ComboBox3B_1.Text)
            Finally
                c.Dispose()
            End Try
        Finally
            ap.Nodi(1).Tipo = "ED"
        End Try
    End Sub

    ''' <summary>
    ''' Setup > alarms (FormSetup_Alarm) from its menu: opening reads the alarm outputs the access point
    ''' holds, a relay of an end device added to the second alarm is applied, and Reload shows both.
    ''' </summary>
    <Fact>
    Public Sub Setup_AlarmOutputs_FromItsMenu_AppliedAndReadBackOnReload()
        Avvia()
        ap.Rispondi("<000>DAO;0;2;1")   ' the access point's first alarm drives relay 2 of the device at address 1
        Connetti()
        V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim uscite = Function(t As TreeView) t.Nodes.Cast(Of TreeNode).SelectMany(Function(r) r.Nodes.Cast(Of TreeNode)).SelectMany(Function(d) d.Nodes.Cast(Of TreeNode).Select(Function(u) d.Name & "/" & u.Name)).ToArray
        Dim passo As Integer = 0
        Dim letti, tenuti, riletti, avvisi As String() : letti = Nothing : tenuti = Nothing : riletti = Nothing : avvisi = Nothing
        Dim limite As Date = Now.AddSeconds(120)
        dialoghi.Altro = Sub(finestra)
                             Dim w = TryCast(finestra, FormSetup_Alarm)
                             If w Is Nothing Then Return
                             If Now > limite Then w.Close()
                             Select Case passo
                                 Case 0 : If Not w.Button_Exit.Enabled Then Return   ' opening reads the access point
                                     letti = uscite(w.TreeViewAL_OUT_1)
                                     w.TabControl1.SelectedTab = w.Output
                                     w.TabControl_OUT_Alarm.SelectedIndex = 1
                                     w.TreeView_OUT_Net.SelectedNode = w.TreeView_OUT_Net.Nodes(0).Nodes("ed_00aa0002").Nodes("rl_1")
                                     Premi(w.Button1)
                                     w.TabControl_OUT_Alarm.SelectedIndex = 2   ' the third alarm gives the software and e-mail notice only
                                     w.TreeView_OUT_Net.SelectedNode = w.TreeView_OUT_Net.Nodes(0).Nodes("ap_A1B2C3D4").Nodes("software_email")
                                     Premi(w.Button1)
                                     Premi(w.Button_Apply)
                                 Case 1 : If V.SetAL_In_Out_state <> -1 OrElse V.fg_leggiInfo_SetupAlarm <> -1 Then Return
                                     tenuti = ap.Rispondi("<000>BO").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                                     Premi(w.Button_Reload)
                                 Case 2 : If Not w.Button_Exit.Enabled Then Return
                                     riletti = uscite(w.TreeViewAL_OUT_1).Concat(uscite(w.TreeViewAL_OUT_2)).ToArray
                                     avvisi = uscite(w.TreeViewAL_OUT_3)
                                     Premi(w.Button_Exit)
                             End Select
                             passo += 1
                         End Sub
        Try
            Gira(Function() f.SetupAlarmToolStripMenuItem.Enabled)
            f.SetupAlarmToolStripMenuItem.PerformClick()
        Finally
            dialoghi.Altro = Nothing
            HD35AP_S.My.MyProject.Forms.FormSetup_Alarm.Dispose()
        End Try
        Assert.Equal({"ed_00aa0001/rl_2"}, letti)
        Assert.Equal("<000>BO;1;1;2", tenuti(1))
        Assert.Equal({"ed_00aa0001/rl_2", "ed_00aa0002/rl_1"}, riletti)
        Assert.Equal({"ap_A1B2C3D4/software_email"}, avvisi)
    End Sub

End Class
