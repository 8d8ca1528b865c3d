' Lets the user build the alarm setup as trees. Each of eight input alarms and eight output alarms
' has its own TreeView, filled by copying nodes from the network tree or by Add_OUT_node. Reload
' runs CaricaLabel to empty the trees and clear the per-alarm flags, then LeggiInfo_SetupAlarm
' locks the buttons and sets fg_leggiInfo_SetupAlarm to 0; SetImageTreeView unlocks them when the
' reading is over. Apply turns the trees of flagged alarms into command strings in
' Lista_set_input_output_alarm, input alarms first (DAB, DAF and DAC lines), then output alarms
' (one DAO line each), and sets SetAL_In_Out_state to 0. Devices are matched by MAC address to
' their slot in Info_NET(matr, …), and that slot number goes into the strings.
Imports System.Data.OleDb
Partial Public Class FormSetup_Alarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach the Click handlers of these buttons;
    ''' LeggiInfo_SetupAlarm and SetImageTreeView switch them off and on.
    ''' </summary>
    Public WithEvents Button_Reload As System.Windows.Forms.Button
    Public WithEvents Button_Exit As System.Windows.Forms.Button
    Public WithEvents Button_Apply As System.Windows.Forms.Button


    ''' <summary>
    ''' Copies the node selected in TreeView_OUT_Net into the output alarm on the open tab (tab
    ''' index 0 to 7 is alarm 1 to 8). It then marks that tab with image 19 and sets its fg_AL_OUT
    ''' flag so Set_alarm_output will send it. The outer Select picks a helper by the node's depth,
    ''' but every level helper calls Copia_nodo_OUT the same way. A node deeper than level 3, or a
    ''' tab index outside 0 to 7, copies nothing.
    ''' </summary>
    Private Sub Add_OutputNode_to_alarm()
        Dim TreeNode_MySelezione As New System.Windows.Forms.TreeNode
        TreeNode_MySelezione = TreeView_OUT_Net.SelectedNode

        ' With nothing selected, nothing is copied and neither the Apply button nor the change
        ' flag is touched.
        If TreeNode_MySelezione Is Nothing Then Exit Sub
        ' Apply is enabled before the copy, so it stays enabled even when the depth or tab index
        ' matches no case.
        Button_Apply.Enabled = True
        fg_modifyvalue_Setup_Alarm = True

        Select Case TreeNode_MySelezione.Level
            Case 0

                Select Case TabControl_OUT_Alarm.SelectedIndex
                    Case 0
                        Add_OUT_node_level0(TreeViewAL_OUT_1, CheckBoxAL_OUT_1)
                        AL_OUT_1.ImageIndex = 19
                        fg_AL_OUT_1 = True
                    Case 1
                        Add_OUT_node_level0(TreeViewAL_OUT_2, CheckBoxAL_OUT_2)
                        AL_OUT_2.ImageIndex = 19
                        fg_AL_OUT_2 = True
                    Case 2
                        Add_OUT_node_level0(TreeViewAL_OUT_3, CheckBoxAL_OUT_3)
                        AL_OUT_3.ImageIndex = 19
                        fg_AL_OUT_3 = True
                    Case 3
                        Add_OUT_node_level0(TreeViewAL_OUT_4, CheckBoxAL_OUT_4)
                        AL_OUT_4.ImageIndex = 19
                        fg_AL_OUT_4 = True
                    Case 4
                        Add_OUT_node_level0(TreeViewAL_OUT_5, CheckBoxAL_OUT_5)
                        AL_OUT_5.ImageIndex = 19
                        fg_AL_OUT_5 = True
                    Case 5
                        Add_OUT_node_level0(TreeViewAL_OUT_6, CheckBoxAL_OUT_6)
                        AL_OUT_6.ImageIndex = 19
                        fg_AL_OUT_6 = True
                    Case 6
                        Add_OUT_node_level0(TreeViewAL_OUT_7, CheckBoxAL_OUT_7)
                        AL_OUT_7.ImageIndex = 19
                        fg_AL_OUT_7 = True
                    Case 7
                        Add_OUT_node_level0(TreeViewAL_OUT_8, CheckBoxAL_OUT_8)
                        AL_OUT_8.ImageIndex = 19
                        fg_AL_OUT_8 = True
                End Select

            Case 1
                Select Case TabControl_OUT_Alarm.SelectedIndex
                    Case 0

                        Add_OUT_node_level1(TreeViewAL_OUT_1, CheckBoxAL_OUT_1)
                        AL_OUT_1.ImageIndex = 19
                        fg_AL_OUT_1 = True
                    Case 1
                        Add_OUT_node_level1(TreeViewAL_OUT_2, CheckBoxAL_OUT_2)
                        AL_OUT_2.ImageIndex = 19
                        fg_AL_OUT_2 = True
                    Case 2
                        Add_OUT_node_level1(TreeViewAL_OUT_3, CheckBoxAL_OUT_3)
                        AL_OUT_3.ImageIndex = 19
                        fg_AL_OUT_3 = True
                    Case 3
                        Add_OUT_node_level1(TreeViewAL_OUT_4, CheckBoxAL_OUT_4)
                        AL_OUT_4.ImageIndex = 19
                        fg_AL_OUT_4 = True
                    Case 4
                        Add_OUT_node_level1(TreeViewAL_OUT_5, CheckBoxAL_OUT_5)
                        AL_OUT_5.ImageIndex = 19
                        fg_AL_OUT_5 = True
                    Case 5
                        Add_OUT_node_level1(TreeViewAL_OUT_6, CheckBoxAL_OUT_6)
                        AL_OUT_6.ImageIndex = 19
                        fg_AL_OUT_6 = True
                    Case 6
                        Add_OUT_node_level1(TreeViewAL_OUT_7, CheckBoxAL_OUT_7)
                        AL_OUT_7.ImageIndex = 19
                        fg_AL_OUT_7 = True
                    Case 7
                        Add_OUT_node_level1(TreeViewAL_OUT_8, CheckBoxAL_OUT_8)
                        AL_OUT_8.ImageIndex = 19
                        fg_AL_OUT_8 = True
                End Select

            Case 2
                Select Case TabControl_OUT_Alarm.SelectedIndex
                    Case 0
                        Add_OUT_node_level2(TreeViewAL_OUT_1, CheckBoxAL_OUT_1)
                        AL_OUT_1.ImageIndex = 19
                        fg_AL_OUT_1 = True
                    Case 1
                        Add_OUT_node_level2(TreeViewAL_OUT_2, CheckBoxAL_OUT_2)
                        AL_OUT_2.ImageIndex = 19
                        fg_AL_OUT_2 = True
                    Case 2
                        Add_OUT_node_level2(TreeViewAL_OUT_3, CheckBoxAL_OUT_3)
                        AL_OUT_3.ImageIndex = 19
                        fg_AL_OUT_3 = True
                    Case 3
                        Add_OUT_node_level2(TreeViewAL_OUT_4, CheckBoxAL_OUT_4)
                        AL_OUT_4.ImageIndex = 19
                        fg_AL_OUT_4 = True
                    Case 4
                        Add_OUT_node_level2(TreeViewAL_OUT_5, CheckBoxAL_OUT_5)
                        AL_OUT_5.ImageIndex = 19
                        fg_AL_OUT_5 = True
                    Case 5
                        Add_OUT_node_level2(TreeViewAL_OUT_6, CheckBoxAL_OUT_6)
                        AL_OUT_6.ImageIndex = 19
                        fg_AL_OUT_6 = True
                    Case 6
                        Add_OUT_node_level2(TreeViewAL_OUT_7, CheckBoxAL_OUT_7)
                        AL_OUT_7.ImageIndex = 19
                        fg_AL_OUT_7 = True
                    Case 7
                        Add_OUT_node_level2(TreeViewAL_OUT_8, CheckBoxAL_OUT_8)
                        AL_OUT_8.ImageIndex = 19
                        fg_AL_OUT_8 = True
                End Select

            Case 3
                Select Case TabControl_OUT_Alarm.SelectedIndex

                    Case 0
                        Add_OUT_node_level3(TreeViewAL_OUT_1, CheckBoxAL_OUT_1)
                        AL_OUT_1.ImageIndex = 19
                        fg_AL_OUT_1 = True
                    Case 1
                        Add_OUT_node_level3(TreeViewAL_OUT_2, CheckBoxAL_OUT_2)
                        AL_OUT_2.ImageIndex = 19
                        fg_AL_OUT_2 = True
                    Case 2
                        Add_OUT_node_level3(TreeViewAL_OUT_3, CheckBoxAL_OUT_3)
                        AL_OUT_3.ImageIndex = 19
                        fg_AL_OUT_3 = True
                    Case 3
                        Add_OUT_node_level3(TreeViewAL_OUT_4, CheckBoxAL_OUT_4)
                        AL_OUT_4.ImageIndex = 19
                        fg_AL_OUT_4 = True
                    Case 4
                        Add_OUT_node_level3(TreeViewAL_OUT_5, CheckBoxAL_OUT_5)
                        AL_OUT_5.ImageIndex = 19
                        fg_AL_OUT_5 = True
                    Case 5
                        Add_OUT_node_level3(TreeViewAL_OUT_6, CheckBoxAL_OUT_6)
                        AL_OUT_6.ImageIndex = 19
                        fg_AL_OUT_6 = True
                    Case 6
                        Add_OUT_node_level3(TreeViewAL_OUT_7, CheckBoxAL_OUT_7)
                        AL_OUT_7.ImageIndex = 19
                        fg_AL_OUT_7 = True
                    Case 7
                        Add_OUT_node_level3(TreeViewAL_OUT_8, CheckBoxAL_OUT_8)
                        AL_OUT_8.ImageIndex = 19
                        fg_AL_OUT_8 = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Clicks are ignored while CaricaLabel is resetting the window. The button is disabled during
    ''' the copy so that a second click cannot start another one.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAL Then Exit Sub
        Button1.Enabled = False
        Add_OutputNode_to_alarm()
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns a new list of the direct children of parentNode only, in tree order. Grandchildren
    ''' are not included, so each caller descends one level at a time. A node without children gives
    ''' an empty list.
    ''' </summary>
    Private Function GetChildren(parentNode As TreeNode) As List(Of TreeNode)
        Dim nodes = New List(Of TreeNode)
        GetAllChildren(parentNode, nodes)
        Return nodes
    End Function

    Private Sub GetAllChildren(parentNode As TreeNode, nodes As List(Of TreeNode))
        For Each node As TreeNode In parentNode.Nodes
            nodes.Add(node)
        Next
    End Sub

    ''' <summary>
    ''' Turns one input alarm's tree into command lines in Lista_set_input_output_alarm. The root's
    ''' children are devices; each device's children are measure nodes (meas_N, holding DOWN_ and
    ''' UP_ threshold nodes) and rf_alarm or bat_alarm nodes. For each device with children it may
    ''' add a DAB line (measures and threshold codes) and a DAF line (radio and battery alarms),
    ''' both prefixed by the alarm index and the device's Info_NET slot. An empty tree or a
    ''' childless root adds nothing.
    ''' </summary>
    Private Sub Add_input_al(ByVal _TreeViewAL As TreeView, ByVal indice_allarme As Integer)
        Dim indice_input As Integer
        Dim CHILDLIST As List(Of TreeNode)
        Dim mystring As String
        Dim app_NODE As String

        If _TreeViewAL.GetNodeCount(True) <= 0 Then
            Exit Sub
        End If
        CHILDLIST = New List(Of TreeNode)
        CHILDLIST = GetChildren(_TreeViewAL.Nodes(0))

        If CHILDLIST.Count <= 0 Then
            Exit Sub
        End If

        For jj = 0 To CHILDLIST.Count - 1
            mystring = CHILDLIST(jj).Name.Trim
            ' Each prefix test lowercases the whole name and Replace removes every occurrence, not
            ' only a leading one. The MAC comparison below ignores case.
            If (mystring.ToLowerInvariant.Contains("ed_")) Then mystring = mystring.ToLowerInvariant.Replace("ed_", "").Trim
            If (mystring.ToLowerInvariant.Contains("al_")) Then mystring = mystring.ToLowerInvariant.Replace("al_", "").Trim
            If (mystring.ToLowerInvariant.Contains("re_")) Then mystring = mystring.ToLowerInvariant.Replace("re_", "").Trim
            ' The MAC lookup runs over all 256 slots of Info_NET(matr, …). When several slots
            ' match, the last one wins, and with no match the slot stays 0, just like a real match
            ' in slot 0. Example: the name ED_0011AABB becomes 0011aabb and matches a slot 5 MAC
            ' of 0011AABB, giving 5.
            indice_input = 0
            For cont = 0 To 255
                If String.Equals(Info_NET(matr, cont).MacAddress, mystring, StringComparison.OrdinalIgnoreCase) Then
                    indice_input = cont

                End If
            Next

            Dim CHILDLIST1 As List(Of TreeNode)
            CHILDLIST1 = New List(Of TreeNode)
            CHILDLIST1 = GetChildren(CHILDLIST(jj))
            ' A device without children adds no lines at all, neither DAB nor DAF.
            If CHILDLIST1.Count <= 0 Then Continue For

            ' Example: alarm 0, with the device in slot 5 and meas_3 holding DOWN_1 and UP_1,
            ' gives "<000>DAB;0;5;2;3".
            app_NODE = "<000>DAB;" + indice_allarme.ToString + ";" + indice_input.ToString
            mystring = ""
            'print input
            For jj1 = 0 To CHILDLIST1.Count - 1
                Dim CHILDLIST2 As List(Of TreeNode)
                CHILDLIST2 = New List(Of TreeNode)
                CHILDLIST2 = GetChildren(CHILDLIST1(jj1))
                If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("meas_") = True Then
                    ' A meas_ node without threshold children adds no measure and code pair.
                    If CHILDLIST2.Count <= 0 Then Continue For
                    ' Measures are sent 0-based, so meas_3 becomes 2. A suffix that doesn't
                    ' convert to an Integer makes CType throw.
                    Dim indice_misura As String = (CType(CHILDLIST1(jj1).Name.ToLowerInvariant.Replace("meas_", "").Trim, Integer) - 1).ToString
                    mystring = mystring + ";" + indice_misura
                    Dim numero_soglie As Integer = 0
                    ' The threshold code adds 1 for each DOWN_ child and 2 for each UP_ child:
                    ' DOWN only gives 1, UP only gives 2, both give 3. These prefixes are tested
                    ' case-sensitively, unlike meas_.
                    For jj2 = 0 To CHILDLIST2.Count - 1
                        If CHILDLIST2(jj2).Name.StartsWith("DOWN_") = True Then
                            numero_soglie = numero_soglie + 1
                        End If
                        If CHILDLIST2(jj2).Name.StartsWith("UP_") = True Then
                            numero_soglie = numero_soglie + 2
                        End If
                    Next

                    mystring = mystring + ";" + numero_soglie.ToString
                End If
            Next
            ' With no usable measure node, the DAB line is left out.
            If mystring <> "" Then
                Lista_set_input_output_alarm.Add(app_NODE + mystring)
            End If
            'print 
            Dim app_NODE1 As String
            Dim mystring_rf_al As String
            Dim mystring_bat_al As String
            Dim mystring_tot As String

            ' Each rf_alarm child adds ";1" when it has children and ";0" when not, and bat_alarm
            ' works the same way; a missing kind contributes a single ";0". Example: an rf_alarm
            ' with a child and no bat_alarm gives "<000>DAF;0;5;1;0".
            app_NODE1 = "<000>DAF;" + indice_allarme.ToString + ";" + indice_input.ToString
            mystring_rf_al = ""
            mystring_bat_al = ""
            For jj1 = 0 To CHILDLIST1.Count - 1
                Dim CHILDLIST2 As List(Of TreeNode)
                CHILDLIST2 = New List(Of TreeNode)
                CHILDLIST2 = GetChildren(CHILDLIST1(jj1))
                If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("rf_alarm") = True Then

                    If CHILDLIST2.Count > 0 Then
                        mystring_rf_al = mystring_rf_al + ";1"
                    Else
                        mystring_rf_al = mystring_rf_al + ";0"
                    End If
                End If

                If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("bat_alarm") = True Then

                    If CHILDLIST2.Count > 0 Then
                        mystring_bat_al = mystring_bat_al + ";1"
                    Else
                        mystring_bat_al = mystring_bat_al + ";0"
                    End If
                End If
            Next
            If mystring_rf_al <> "" Then
                mystring_tot = app_NODE1 + mystring_rf_al
            Else
                mystring_tot = app_NODE1 + ";0"
            End If
            If mystring_bat_al <> "" Then
                mystring_tot = mystring_tot + mystring_bat_al
            Else
                mystring_tot = mystring_tot + ";0"
            End If
            ' The line is left out only when both the rf part and the battery part are exactly
            ' ";0".
            If mystring_rf_al <> ";0" Or mystring_bat_al <> ";0" Then
                Lista_set_input_output_alarm.Add(mystring_tot)
            End If


        Next


    End Sub

    ''' <summary>
    ''' Turns one output alarm's tree into exactly one DAO line in Lista_set_input_output_alarm,
    ''' starting with "&lt;000&gt;DAO;" and the alarm index. An empty tree or a childless root gives
    ''' "&lt;000&gt;DAO;n;0;". Otherwise the root's children are read in order: an ap_ node adds a
    ''' code for each notice child, and an al_ or ed_ device adds, for each rl_N child, the relay
    ''' number and the device's Info_NET slot.
    ''' </summary>
    Private Sub Add_output_al(ByVal _TreeViewAL As TreeView, ByVal indice_allarme As Integer)

        Dim indice_input As Integer
        Dim CHILDLIST As List(Of TreeNode)
        Dim mystring As String
        Dim app_NODE As String

        ' app_NODE grows across every device in the loop and is added once at the end, so the
        ' order of the root's children is the order of the pairs.
        app_NODE = "<000>DAO;" + indice_allarme.ToString

        If _TreeViewAL.GetNodeCount(True) <= 0 Then
            Lista_set_input_output_alarm.Add(app_NODE + ";0;")
            Exit Sub
        End If
        CHILDLIST = New List(Of TreeNode)
        CHILDLIST = GetChildren(_TreeViewAL.Nodes(0))

        If CHILDLIST.Count <= 0 Then
            Lista_set_input_output_alarm.Add(app_NODE + ";0;")
            Exit Sub
        End If

        For jj = 0 To CHILDLIST.Count - 1
            ' The name is lowercased once here, so the ap_, al_ and ed_ tests below ignore case.
            mystring = CHILDLIST(jj).Name.Trim.ToLowerInvariant
            indice_input = 0
            Dim CHILDLIST1 As List(Of TreeNode)
            If mystring.StartsWith("ap_") = True Then
                CHILDLIST1 = New List(Of TreeNode)
                CHILDLIST1 = GetChildren(CHILDLIST(jj))
                If CHILDLIST1.Count <= 0 Then Continue For
                ' Notice children map to codes: sms is 3, email 4, software 5 and software_email
                ' 6, the inverse of Add_OUT_node's val - 3 lookup. software is tested so that
                ' software_email isn't counted twice. Children matching none of these add nothing.
                For jj1 = 0 To CHILDLIST1.Count - 1

                    If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("sms") = True Then
                        app_NODE += ";3;"
                    End If
                    If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("email") = True Then
                        app_NODE += ";4;"
                    End If
                    If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("software") = True AndAlso CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("software_email") = False Then
                        app_NODE += ";5;"
                    End If
                    If CHILDLIST1(jj1).Name.ToLowerInvariant.StartsWith("software_email") = True Then
                        app_NODE += ";6;"
                    End If

                Next
            End If

            ' The device lookup works as in Add_input_al: the last of the 256 slots whose MAC
            ' matches wins, and no match leaves 0.
            If mystring.StartsWith("al_") = True Then
                mystring = mystring.Replace("al_", "").Trim
                For cont = 0 To 255
                    If String.Equals(Info_NET(matr, cont).MacAddress, mystring, StringComparison.OrdinalIgnoreCase) Then
                        indice_input = cont

                    End If
                Next


                CHILDLIST1 = New List(Of TreeNode)
                CHILDLIST1 = GetChildren(CHILDLIST(jj))
                If CHILDLIST1.Count <= 0 Then Continue For
                For jj1 = 0 To CHILDLIST1.Count - 1
                    ' Example: a device in slot 5 with children rl_1 and rl_2 appends ";1;5;2;5".
                    ' A relay name whose suffix isn't an Integer makes CType throw.
                    Dim indice_rele As String = CType(CHILDLIST1(jj1).Name.ToLowerInvariant.Replace("rl_", "").Trim, Integer).ToString
                    app_NODE += ";" + indice_rele + ";" + indice_input.ToString
                Next

            End If

            ' ed_ devices are handled exactly like al_ devices; a child whose name starts with
            ' none of ap_, al_ or ed_ is skipped.
            If mystring.StartsWith("ed_") = True Then
                mystring = mystring.Replace("ed_", "").Trim
                For cont = 0 To 255
                    If String.Equals(Info_NET(matr, cont).MacAddress, mystring, StringComparison.OrdinalIgnoreCase) Then
                        indice_input = cont

                    End If
                Next


                CHILDLIST1 = New List(Of TreeNode)
                CHILDLIST1 = GetChildren(CHILDLIST(jj))
                If CHILDLIST1.Count <= 0 Then Continue For
                For jj1 = 0 To CHILDLIST1.Count - 1
                    Dim indice_rele As String = CType(CHILDLIST1(jj1).Name.ToLowerInvariant.Replace("rl_", "").Trim, Integer).ToString
                    app_NODE += ";" + indice_rele + ";" + indice_input.ToString
                Next
            End If


        Next

        Lista_set_input_output_alarm.Add(app_NODE)

    End Sub


    ''' <summary>
    ''' Starts a new Lista_set_input_output_alarm, so it must run before Set_alarm_output, which
    ''' only appends. For each input alarm whose fg_AL_IN flag is set, its DAB and DAF lines come
    ''' first, then "&lt;000&gt;DAC;n" with its 0-based index. Unflagged alarms add nothing, not
    ''' even the DAC line.
    ''' </summary>
    Private Sub Set_alarm_input()


        Lista_set_input_output_alarm = New List(Of String)
        Lista_set_input_output_alarm.Clear()
        If fg_AL_IN_1 = True Then
            Add_input_al(TreeViewAL_IN_1, 0)
            Lista_set_input_output_alarm.Add("<000>DAC;0")
        End If
        If fg_AL_IN_2 = True Then
            Add_input_al(TreeViewAL_IN_2, 1)
            Lista_set_input_output_alarm.Add("<000>DAC;1")
        End If
        If fg_AL_IN_3 = True Then
            Add_input_al(TreeViewAL_IN_3, 2)
            Lista_set_input_output_alarm.Add("<000>DAC;2")
        End If
        If fg_AL_IN_4 = True Then
            Add_input_al(TreeViewAL_IN_4, 3)
            Lista_set_input_output_alarm.Add("<000>DAC;3")
        End If
        If fg_AL_IN_5 = True Then
            Add_input_al(TreeViewAL_IN_5, 4)
            Lista_set_input_output_alarm.Add("<000>DAC;4")
        End If
        If fg_AL_IN_6 = True Then
            Add_input_al(TreeViewAL_IN_6, 5)
            Lista_set_input_output_alarm.Add("<000>DAC;5")
        End If
        If fg_AL_IN_7 = True Then
            Add_input_al(TreeViewAL_IN_7, 6)
            Lista_set_input_output_alarm.Add("<000>DAC;6")
        End If
        If fg_AL_IN_8 = True Then
            Add_input_al(TreeViewAL_IN_8, 7)
            Lista_set_input_output_alarm.Add("<000>DAC;7")
        End If

    End Sub

    ''' <summary>
    ''' Appends one DAO line for each output alarm whose fg_AL_OUT flag is set, with alarms 1 to 8
    ''' sent as indices 0 to 7.
    ''' </summary>
    Private Sub Set_alarm_output()

        If fg_AL_OUT_1 = True Then
            Add_output_al(TreeViewAL_OUT_1, 0)

        End If
        If fg_AL_OUT_2 = True Then
            Add_output_al(TreeViewAL_OUT_2, 1)

        End If
        If fg_AL_OUT_3 = True Then
            Add_output_al(TreeViewAL_OUT_3, 2)

        End If
        If fg_AL_OUT_4 = True Then
            Add_output_al(TreeViewAL_OUT_4, 3)

        End If
        If fg_AL_OUT_5 = True Then
            Add_output_al(TreeViewAL_OUT_5, 4)

        End If
        If fg_AL_OUT_6 = True Then
            Add_output_al(TreeViewAL_OUT_6, 5)

        End If
        If fg_AL_OUT_7 = True Then
            Add_output_al(TreeViewAL_OUT_7, 6)

        End If
        If fg_AL_OUT_8 = True Then
            Add_output_al(TreeViewAL_OUT_8, 7)

        End If

    End Sub


    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies only after a password check when either fg_CFR21 mode is on. The dialogs report
    ''' through fg_verify_Password, which is first set to -2 so that only a dialog setting it to 0
    ''' lets Apply go on. When both modes are on, both checks run in turn.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If


        ' Apply runs only while SetAL_In_Out_state is -1. After filling the list it leaves the
        ' state at 0, so repeated clicks build nothing more until the state is set back to -1.
        If SetAL_In_Out_state <> -1 Then
            Exit Sub
        End If
        Button_Apply.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        ' Input lines go first because Set_alarm_input creates the list that Set_alarm_output
        ' appends to.
        Set_alarm_input()
        Set_alarm_output()
        SetAL_In_Out_state = 0

    End Sub

    ''' <summary>
    ''' CaricaLabel empties the trees and flags before LeggiInfo_SetupAlarm starts a new reading, so
    ''' old nodes don't mix with the ones read.
    ''' </summary>
    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()
        CaricaLabel()
        LeggiInfo_SetupAlarm()
    End Sub

    ''' <summary>
    ''' Locks Apply, Reload and Exit, shows the wait cursor, then sets fg_leggiInfo_SetupAlarm to 0.
    ''' SetImageTreeView undoes the lock on Reload and Exit when the reading ends.
    ''' </summary>
    Public Sub LeggiInfo_SetupAlarm()
        Button_Apply.Enabled = False

        Button_Reload.Enabled = False
        Button_Exit.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        fg_leggiInfo_SetupAlarm = 0


    End Sub

    ''' <summary>
    ''' While CaricaLabel is loading, check box changes don't open or close the tree. Otherwise a
    ''' checked box opens every node and an unchecked one closes them. The seven handlers below do
    ''' the same for alarms 2 to 8.
    ''' </summary>
    Private Sub CheckBoxAL_OUT_1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_1.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_1.Checked Then
            TreeViewAL_OUT_1.ExpandAll()
        Else
            TreeViewAL_OUT_1.CollapseAll()
        End If

    End Sub


    Private Sub CheckBoxAL_OUT_2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_2.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_2.Checked Then
            TreeViewAL_OUT_2.ExpandAll()
        Else
            TreeViewAL_OUT_2.CollapseAll()
        End If

    End Sub


    Private Sub CheckBoxAL_OUT_3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_3.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_3.Checked Then
            TreeViewAL_OUT_3.ExpandAll()
        Else
            TreeViewAL_OUT_3.CollapseAll()
        End If

    End Sub

    Private Sub CheckBoxAL_OUT_4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_4.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_4.Checked Then
            TreeViewAL_OUT_4.ExpandAll()
        Else
            TreeViewAL_OUT_4.CollapseAll()
        End If

    End Sub

    Private Sub CheckBoxAL_OUT_5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_5.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_5.Checked Then
            TreeViewAL_OUT_5.ExpandAll()
        Else
            TreeViewAL_OUT_5.CollapseAll()
        End If

    End Sub

    Private Sub CheckBoxAL_OUT_6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_6.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_6.Checked Then
            TreeViewAL_OUT_6.ExpandAll()
        Else
            TreeViewAL_OUT_6.CollapseAll()
        End If

    End Sub

    Private Sub CheckBoxAL_OUT_7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_7.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_7.Checked Then
            TreeViewAL_OUT_7.ExpandAll()
        Else
            TreeViewAL_OUT_7.CollapseAll()
        End If

    End Sub

    Private Sub CheckBoxAL_OUT_8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAL_OUT_8.CheckedChanged
        If fg_load_setupAL Then Exit Sub
        If CheckBoxAL_OUT_8.Checked Then
            TreeViewAL_OUT_8.ExpandAll()
        Else
            TreeViewAL_OUT_8.CollapseAll()
        End If

    End Sub

    ''' <summary>
    ''' Opens a new help window on each click. arg_help_view is set to the alarm setup section
    ''' before the window is created.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Impostazione_allarmi"
        Dim NewFormVisDef = New FormHelpView
        NewFormVisDef.Show()
    End Sub


    ''' <summary>
    ''' Any mouse click on the listed controls counts as activity and restarts the screen saver
    ''' timeout; the handler does nothing else.
    ''' </summary>
    Private Sub TreeView_IN_Net_MouseClick(sender As Object, e As MouseEventArgs) Handles TreeView_IN_Net.MouseClick, Input.MouseClick, CheckBox_IN.MouseClick, TreeViewAL_IN_1.MouseClick, TreeViewAL_IN_2.MouseClick, TreeViewAL_IN_3.MouseClick, TreeViewAL_IN_4.MouseClick, TreeViewAL_IN_5.MouseClick, TreeViewAL_IN_6.MouseClick, TreeViewAL_IN_7.MouseClick, TreeViewAL_IN_8.MouseClick, CheckBoxAL_IN_1.MouseClick, CheckBoxAL_IN_2.MouseClick, CheckBoxAL_IN_3.MouseClick, CheckBoxAL_IN_4.MouseClick, CheckBoxAL_IN_5.MouseClick, CheckBoxAL_IN_6.MouseClick, CheckBoxAL_IN_7.MouseClick, CheckBoxAL_IN_8.MouseClick, TreeViewAL_OUT_1.MouseClick, CheckBoxAL_OUT_1.MouseClick, TreeViewAL_OUT_2.MouseClick, CheckBoxAL_OUT_2.MouseClick, TreeViewAL_OUT_3.MouseClick, CheckBoxAL_OUT_3.MouseClick, TreeViewAL_OUT_4.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ReinizializzaTimeoutScreenSaver()

    End Sub


    ''' <summary>
    ''' Copies the node selected in the network tree (TreeView_OUT_Net, or _Rete), with its children,
    ''' into the alarm's tree under the same path of parent names (the path is made where missing; the
    ''' network's root stands for the alarm tree's root); a node of the same name already there is replaced.
    ''' </summary>
    Private Sub Copia_nodo_OUT(ByVal _TreeViewAL As TreeView, ByVal _CheckBoxAL As CheckBox, Optional ByVal _Rete As TreeView = Nothing)
        ' Without _Rete the source is TreeView_OUT_Net. With no node selected, nodo is Nothing and
        ' reading its Parent throws, so callers check the selection first.
        Dim nodo As TreeNode = If(_Rete, TreeView_OUT_Net).SelectedNode
        Dim percorso As New List(Of TreeNode)
        ' The loop collects the ancestors root first; for a node at level 2 this gives [root,
        ' device].
        Dim p As TreeNode = nodo.Parent
        While p IsNot Nothing
            percorso.Insert(0, p)
            p = p.Parent
        End While
        Dim nodi As TreeNodeCollection = _TreeViewAL.Nodes
        For Each p In percorso
            ' When the alarm tree is still empty, the network root itself is added as the alarm
            ' root, with its name, text and images.
            If p.Level = 0 AndAlso nodi.Count > 0 Then nodi = nodi(0).Nodes : Continue For
            ' Missing parents are added with the network node's key, text and images, but without
            ' their other children.
            If Not nodi.ContainsKey(p.Name) Then nodi.Add(p.Name, p.Text, p.ImageIndex, p.SelectedImageIndex)
            nodi = nodi(p.Name).Nodes
        Next
        ' Removing by key before adding keeps one node per name, so copying the same node twice
        ' leaves a single fresh copy.
        If nodi.ContainsKey(nodo.Name) Then nodi.RemoveByKey(nodo.Name)
        ' Clone copies the whole subtree, so the alarm tree doesn't share nodes with the network
        ' tree.
        nodi.Add(CType(nodo.Clone(), TreeNode))
        If _CheckBoxAL.Checked Then _TreeViewAL.ExpandAll()
    End Sub

    ''' <summary>
    ''' The four level helpers are identical; each hands the copy to Copia_nodo_OUT with the network
    ''' tree's current selection.
    ''' </summary>
    Private Sub Add_OUT_node_level0(ByVal _TreeViewAL As TreeView, ByVal _CheckBoxAL As CheckBox)
        Copia_nodo_OUT(_TreeViewAL, _CheckBoxAL)
    End Sub

    Private Sub Add_OUT_node_level1(ByVal _TreeViewAL As TreeView, ByVal _CheckBoxAL As CheckBox)
        Copia_nodo_OUT(_TreeViewAL, _CheckBoxAL)
    End Sub

    Private Sub Add_OUT_node_level2(ByVal _TreeViewAL As TreeView, ByVal _CheckBoxAL As CheckBox)
        Copia_nodo_OUT(_TreeViewAL, _CheckBoxAL)
    End Sub

    Private Sub Add_OUT_node_level3(ByVal _TreeViewAL As TreeView, ByVal _CheckBoxAL As CheckBox)
        Copia_nodo_OUT(_TreeViewAL, _CheckBoxAL)
    End Sub

    ''' <summary>
    ''' Adds one output read from the access point to an alarm's output tree: val 3 to 6 are the
    ''' notices of the access point (sms, email, software, software_email), any other val is relay
    ''' rl_val of the device in Info_NET slot a. Device nodes are named as Add_output_al reads them.
    ''' </summary>
    Public Sub Add_OUT_node(ByVal _TreeViewAL As TreeView, ByVal _CheckBoxAL As CheckBox, ByVal a As Integer, ByVal val As Integer)
        ' Order matters here: val 3 to 6 index this array as val - 3, matching the codes
        ' Add_output_al writes for these names.
        Dim avvisi() As String = {"sms", "email", "software", "software_email"}
        Dim dispositivo, testo, uscita As String
        If val >= 3 And val <= 6 Then
            testo = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress
            dispositivo = "ap_" & Info_AP(matr).MacAddress
            uscita = avvisi(val - 3)
        Else
            testo = Info_NET(matr, a).InstrType & "_" & Info_NET(matr, a).MacAddress
            ' Device keys are the lowercased InstrType_MAC, so a second output for the same slot
            ' lands under the same node.
            dispositivo = testo.ToLowerInvariant
            uscita = "rl_" & val.ToString
        End If
        ' An empty tree gets a root named and labelled after the control that holds it; every
        ' output is then placed under Nodes(0).
        If _TreeViewAL.Nodes.Count = 0 Then _TreeViewAL.Nodes.Add(_TreeViewAL.Parent.Name, _TreeViewAL.Parent.Text)
        Dim nodi As TreeNodeCollection = _TreeViewAL.Nodes(0).Nodes
        If Not nodi.ContainsKey(dispositivo) Then nodi.Add(dispositivo, testo)
        ' Adding the same output twice leaves one node. Example: val 4 adds email under ap_ plus
        ' the MAC of Info_AP(matr); val 2 adds rl_2 under the slot's device.
        If Not nodi(dispositivo).Nodes.ContainsKey(uscita) Then nodi(dispositivo).Nodes.Add(uscita, uscita)
        If _CheckBoxAL.Checked Then _TreeViewAL.ExpandAll()
    End Sub

    ''' <summary>
    ''' Prepares the window for a new reading of the alarm setup: texts in the current language, empty
    ''' alarm trees, no alarm marked for the next Apply.
    ''' </summary>
    Public Sub CaricaLabel()
        ' fg_load_setupAL stays true while the trees are cleared, so the check box and button
        ' handlers ignore events; it is set back to false at the end.
        fg_load_setupAL = True
        fg_modifyvalue_Setup_Alarm = False

        ' Button texts come from StringaTesto by number, in the current language.
        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)

        For Each tv As TreeView In {TreeViewAL_IN_1, TreeViewAL_IN_2, TreeViewAL_IN_3, TreeViewAL_IN_4, TreeViewAL_IN_5, TreeViewAL_IN_6, TreeViewAL_IN_7, TreeViewAL_IN_8,
                                     TreeViewAL_OUT_1, TreeViewAL_OUT_2, TreeViewAL_OUT_3, TreeViewAL_OUT_4, TreeViewAL_OUT_5, TreeViewAL_OUT_6, TreeViewAL_OUT_7, TreeViewAL_OUT_8}
            tv.Nodes.Clear()
        Next
        ' Clearing every flag means Apply sends only alarms that are flagged again after this
        ' reset.
        fg_AL_IN_1 = False : fg_AL_IN_2 = False : fg_AL_IN_3 = False : fg_AL_IN_4 = False
        fg_AL_IN_5 = False : fg_AL_IN_6 = False : fg_AL_IN_7 = False : fg_AL_IN_8 = False
        fg_AL_OUT_1 = False : fg_AL_OUT_2 = False : fg_AL_OUT_3 = False : fg_AL_OUT_4 = False
        fg_AL_OUT_5 = False : fg_AL_OUT_6 = False : fg_AL_OUT_7 = False : fg_AL_OUT_8 = False

        fg_load_setupAL = False
    End Sub

    ''' <summary>
    ''' After the reading: each alarm tab shows image 18 (check) when its tree holds something and 20
    ''' (grey check) when it is empty; the trees open as their check boxes say.
    ''' </summary>
    Public Sub SetImageTreeView()
        ' The three arrays are matched by position: entry i of each is the same alarm, so an alarm
        ' added to one array must be added to the others at the same place.
        Dim schede() As TabPage = {AL_IN_1, AL_IN_2, AL_IN_3, AL_IN_4, AL_IN_5, AL_IN_6, AL_IN_7, AL_IN_8,
                                   AL_OUT_1, AL_OUT_2, AL_OUT_3, AL_OUT_4, AL_OUT_5, AL_OUT_6, AL_OUT_7, AL_OUT_8}
        Dim alberi() As TreeView = {TreeViewAL_IN_1, TreeViewAL_IN_2, TreeViewAL_IN_3, TreeViewAL_IN_4, TreeViewAL_IN_5, TreeViewAL_IN_6, TreeViewAL_IN_7, TreeViewAL_IN_8,
                                    TreeViewAL_OUT_1, TreeViewAL_OUT_2, TreeViewAL_OUT_3, TreeViewAL_OUT_4, TreeViewAL_OUT_5, TreeViewAL_OUT_6, TreeViewAL_OUT_7, TreeViewAL_OUT_8}
        Dim caselle() As CheckBox = {CheckBoxAL_IN_1, CheckBoxAL_IN_2, CheckBoxAL_IN_3, CheckBoxAL_IN_4, CheckBoxAL_IN_5, CheckBoxAL_IN_6, CheckBoxAL_IN_7, CheckBoxAL_IN_8,
                                     CheckBoxAL_OUT_1, CheckBoxAL_OUT_2, CheckBoxAL_OUT_3, CheckBoxAL_OUT_4, CheckBoxAL_OUT_5, CheckBoxAL_OUT_6, CheckBoxAL_OUT_7, CheckBoxAL_OUT_8}
        For i As Integer = 0 To schede.Length - 1
            ' A tree with any node, at any depth, counts as non-empty.
            schede(i).ImageIndex = If(alberi(i).GetNodeCount(True) > 0, 18, 20)
            If caselle(i).Checked Then alberi(i).ExpandAll() Else alberi(i).CollapseAll()
        Next
        ' The reading is over: LeggiInfo_SetupAlarm locked these. Apply waits for a change.
        Button_Reload.Enabled = True
        Button_Exit.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
