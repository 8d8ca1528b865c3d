Partial Public Class FormSetup_Alarm

    ''' <summary>
    ''' Moving or resizing the window also counts as activity.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Builds the network trees the alarms are made from, then asks the access point for its alarm
    ''' setup. Inputs: each present device with its measures (meas_N, with the DOWN_N and UP_N
    ''' thresholds), its radio and battery alarms. Outputs: the notices of the access point and the
    ''' relays of the AL and ED devices. The names are the ones Add_input_al and Add_output_al read.
    ''' </summary>
    Private Sub FormSetup_Alarm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ReinizializzaTimeoutScreenSaver()
        CaricaLabel()
        TreeView_IN_Net.Nodes.Clear()
        TreeView_OUT_Net.Nodes.Clear()
        Dim ap As String = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress
        Dim ingressi As TreeNode = TreeView_IN_Net.Nodes.Add("rete", ap)
        Dim uscite As TreeNode = TreeView_OUT_Net.Nodes.Add("rete", ap)
        Dim avvisi As TreeNode = uscite.Nodes.Add("ap_" & Info_AP(matr).MacAddress, ap)
        For Each avviso As String In {"sms", "email", "software", "software_email"}
            avvisi.Nodes.Add(avviso, avviso)
        Next
        For i As Integer = 1 To 255
            If Not Info_NET(matr, i).Present Then Continue For
            Dim nome As String = Info_NET(matr, i).InstrType & "_" & Info_NET(matr, i).MacAddress
            Dim dispositivo As TreeNode = ingressi.Nodes.Add(nome.ToLowerInvariant, nome)
            For m As Integer = 1 To Info_NET(matr, i).nMeasure
                Dim misura As TreeNode = dispositivo.Nodes.Add("meas_" & m, "meas_" & m)
                misura.Nodes.Add("DOWN_" & m, "DOWN_" & m)
                misura.Nodes.Add("UP_" & m, "UP_" & m)
            Next
            dispositivo.Nodes.Add("rf_alarm", "rf_alarm").Nodes.Add("rf", "RF")
            dispositivo.Nodes.Add("bat_alarm", "bat_alarm").Nodes.Add("bat", "BAT")
            If Info_NET(matr, i).InstrType = "AL" OrElse Info_NET(matr, i).InstrType = "ED" Then
                Dim rele As TreeNode = uscite.Nodes.Add(nome.ToLowerInvariant, nome)
                rele.Nodes.Add("rl_1", "rl_1")
                rele.Nodes.Add("rl_2", "rl_2")
            End If
        Next
        LeggiInfo_SetupAlarm()
    End Sub

    ''' <summary>
    ''' A request still running asks before closing (No keeps the window); unsent changes ask to be
    ''' applied (Yes applies and keeps the window, Cancel keeps it, No closes without them).
    ''' </summary>
    Private Sub FormSetup_Alarm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReinizializzaTimeoutScreenSaver()
        If SetAL_In_Out_state <> -1 AndAlso MessageBox.Show(StringaTesto(2713) + vbCrLf + StringaTesto(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        If fg_modifyvalue_Setup_Alarm = False Then Exit Sub
        Select Case MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Case DialogResult.Cancel : e.Cancel = True
            Case DialogResult.Yes
                Button_Apply_Click(Button_Apply, EventArgs.Empty)
                e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Copies the node selected in the network's input tree into the input alarm of the active tab.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAL OrElse TreeView_IN_Net.SelectedNode Is Nothing Then Exit Sub
        Dim n As Integer = TabControl_IN_Alarm.SelectedIndex + 1
        Copia_nodo_OUT(CType(Controls.Find("TreeViewAL_IN_" & n, True)(0), TreeView), CType(Controls.Find("CheckBoxAL_IN_" & n, True)(0), CheckBox), TreeView_IN_Net)
        Segna_Allarme(TabControl_IN_Alarm, n)
    End Sub

    ''' <summary>
    ''' Removes the node selected in the alarm tree of the active tab (input or output).
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click, Button2.Click
        ReinizializzaTimeoutScreenSaver()
        Dim schede As TabControl = If(sender Is Button13, TabControl_IN_Alarm, TabControl_OUT_Alarm)
        Dim n As Integer = schede.SelectedIndex + 1
        Dim albero As TreeView = CType(Controls.Find(If(sender Is Button13, "TreeViewAL_IN_", "TreeViewAL_OUT_") & n, True)(0), TreeView)
        If fg_load_setupAL OrElse albero.SelectedNode Is Nothing Then Exit Sub
        albero.SelectedNode.Remove()
        Segna_Allarme(schede, n)
    End Sub

    ''' <summary>
    ''' Puts alarm n (1 to 8) of the input or output tabs into the next Apply (its fg_AL_IN_n or
    ''' fg_AL_OUT_n) with image 19 on its tab.
    ''' </summary>
    Private Sub Segna_Allarme(ByVal schede As TabControl, ByVal n As Integer)
        schede.TabPages(n - 1).ImageIndex = 19
        GetType(FormSetup_Alarm).GetField(If(schede Is TabControl_IN_Alarm, "fg_AL_IN_", "fg_AL_OUT_") & n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Me, True)
        Button_Apply.Enabled = True
        fg_modifyvalue_Setup_Alarm = True
    End Sub

    ''' <summary>
    ''' Each check box opens or closes its tree: CheckBoxAL_IN_n the tree of input alarm n,
    ''' CheckBox_IN the network's input tree.
    ''' </summary>
    Private Sub CheckBoxAL_IN_1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_IN_1.CheckedChanged, CheckBoxAL_IN_2.CheckedChanged, CheckBoxAL_IN_3.CheckedChanged, CheckBoxAL_IN_4.CheckedChanged, CheckBoxAL_IN_5.CheckedChanged, CheckBoxAL_IN_6.CheckedChanged, CheckBoxAL_IN_7.CheckedChanged, CheckBoxAL_IN_8.CheckedChanged, CheckBox_IN.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        Dim casella As CheckBox = CType(sender, CheckBox)
        Dim albero As TreeView = CType(Controls.Find(casella.Name.Replace("CheckBox", "TreeView") & If(sender Is CheckBox_IN, "_Net", ""), True)(0), TreeView)
        If casella.Checked Then albero.ExpandAll() Else albero.CollapseAll()
    End Sub

End Class
