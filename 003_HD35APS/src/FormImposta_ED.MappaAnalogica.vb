Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient

Partial Public Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when channel 1's type, resolution or unit combo changes. Picking a unit or resolution
    ''' therefore re-runs the whole type switch and calls Setup_map_anx_1 again with the same code.
    ''' Channels 2 and 3 have copies of this handler, so a change to the index table has to be made
    ''' in all three.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb_anx_1_type.SelectedIndexChanged, Cb_anx_1_res.SelectedIndexChanged, Cb_anx_1_um.SelectedIndexChanged

        ' Indices without a Case, including -1 when nothing is selected, leave the diagram and
        ' panel as they were. The change-flag block below still runs for them.
        Select Case Cb_anx_1_type.SelectedIndex
            ' The first argument to Setup_map_anx_1 is 0 for every type that hides the scaling
            ' panel. It is 1 to 6 for the types that show it, and 26 and 27 both pass 6.
            Case 0, 3
                ' Indices 0 and 3 share one diagram, as do 1/4 and 2/5. Only the index picks the
                ' image, so the item order in Cb_anx_1_type must match this table.
                PictureBox_CHX_1.Image = My.Resources._2_wire_Pt100_rev11
                ' Hiding the scaling panel and the map picture does not clear what they hold. X1,
                ' X2 and their unit labels keep the values they had before.
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                ' Setup_map_anx returns at once for code 0, so this call changes nothing. The
                ' points and units of the last scaled type stay in the hidden controls.
                Setup_map_anx_1(0, fg_load_setupED)
            Case 1, 4
                PictureBox_CHX_1.Image = My.Resources._3_wire_Pt100_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 2, 5
                PictureBox_CHX_1.Image = My.Resources._4_wire_Pt100_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            ' Eight indices, 6 to 13, share one diagram and take the same path through this
            ' handler.
            Case 6, 7, 8, 9, 10, 11, 12, 13
                PictureBox_CHX_1.Image = My.Resources.TC_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            ' Index 14 shows the same diagram as index 18, but it hides the panel and passes code
            ' 0 instead of 1.
            Case 14
                PictureBox_CHX_1.Image = My.Resources._0_1_V_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            ' Each scaled type reuses the diagram of its unscaled partner: 14/18, 15/19, 16/20,
            ' 17/21, 23/24 and 25/26/27. The scaled cases must enable the unit combo and show
            ' Label56, Button21 and Button22 again. Case 27 disables and hides them, and no other
            ' case restores them.
            Case 18
                PictureBox_CHX_1.Image = My.Resources._0_1_V_rev11
                Panel_chx1.Visible = True
                Cb_anx_1_um.Enabled = True
                Label56.Visible = True
                Button21.Visible = True
                Button22.Visible = True
                PictureBox_MAP_CHX_1.Visible = True
                ' Code 1 gives X1 and X2 four decimals and a step of 0.0001. On a user change X1
                ' becomes 0 and X2 becomes 1, and both input labels read "V".
                Setup_map_anx_1(1, fg_load_setupED)
            Case 15
                ' Indices 15 and 19 share this diagram. Only 19 shows the scaling panel.
                PictureBox_CHX_1.Image = My.Resources._0_50_mV_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 19
                PictureBox_CHX_1.Image = My.Resources._0_50_mV_rev11
                Panel_chx1.Visible = True
                Cb_anx_1_um.Enabled = True
                Label56.Visible = True
                Button21.Visible = True
                Button22.Visible = True
                PictureBox_MAP_CHX_1.Visible = True
                ' Code 2 gives two decimals and a step of 0.01. On a user change X1 = 0 and X2 =
                ' 50, with the input unit "mV".
                Setup_map_anx_1(2, fg_load_setupED)
            Case 16
                ' Indices 16 and 20 share this diagram. Only 20 shows the scaling panel.
                PictureBox_CHX_1.Image = My.Resources.mA_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 20
                PictureBox_CHX_1.Image = My.Resources.mA_rev11
                Panel_chx1.Visible = True
                Cb_anx_1_um.Enabled = True
                Label56.Visible = True
                Button21.Visible = True
                Button22.Visible = True
                PictureBox_MAP_CHX_1.Visible = True
                ' Code 3 is the only range whose lower end is not zero. On a user change X1 = 4
                ' and X2 = 20, with two decimals and the unit "mA".
                Setup_map_anx_1(3, fg_load_setupED)
            Case 17
                PictureBox_CHX_1.Image = My.Resources.POT_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 21
                PictureBox_CHX_1.Image = My.Resources.POT_rev11
                Panel_chx1.Visible = True
                Cb_anx_1_um.Enabled = True
                Label56.Visible = True
                Button21.Visible = True
                Button22.Visible = True
                PictureBox_MAP_CHX_1.Visible = True
                ' Code 4 has 0 decimals, so Increment is 10^0 = 1 and the points move in whole
                ' steps from 0 to 100 "%".
                Setup_map_anx_1(4, fg_load_setupED)
            Case 22
                ' Index 22 is the only index with the Not_Def2 diagram. It hides the panel like
                ' every other unscaled type.
                PictureBox_CHX_1.Image = My.Resources.Not_Def2
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 23
                PictureBox_CHX_1.Image = My.Resources._0_10_V_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 24
                PictureBox_CHX_1.Image = My.Resources._0_10_V_rev11
                Panel_chx1.Visible = True
                Cb_anx_1_um.Enabled = True
                Label56.Visible = True
                Button21.Visible = True
                Button22.Visible = True
                PictureBox_MAP_CHX_1.Visible = True
                ' Code 5 gives three decimals, a step of 0.001 and a range of 0 to 10 "V".
                Setup_map_anx_1(5, fg_load_setupED)
            Case 25
                PictureBox_CHX_1.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx1.Visible = False
                PictureBox_MAP_CHX_1.Visible = False
                Setup_map_anx_1(0, fg_load_setupED)
            Case 26
                PictureBox_CHX_1.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx1.Visible = True
                Cb_anx_1_um.Enabled = True
                Label56.Visible = True
                Button21.Visible = True
                Button22.Visible = True
                PictureBox_MAP_CHX_1.Visible = True
                ' Code 6 is the only range with a negative start. On a user change X1 is set to
                ' -50, so the X1 control's Minimum must allow -50 or NumericUpDown throws
                ' ArgumentOutOfRangeException.
                Setup_map_anx_1(6, fg_load_setupED)
            Case 27
                PictureBox_CHX_1.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx1.Visible = True
                ' This handler also handles Cb_anx_1_um.SelectedIndexChanged. When the unit is not
                ' already at 22, this line re-enters the handler, which runs case 27 again,
                ' Setup_map_anx_1 and the change-flag block included. The nested assignment finds
                ' the index already at 22, so it raises no further event and the recursion stops
                ' at one level. The unit list needs at least 23 items or this assignment throws.
                Cb_anx_1_um.SelectedIndex = 22
                ' The user cannot pick another unit after this. Only a change to one of the scaled
                ' types 18 to 26 enables the combo again.
                Cb_anx_1_um.Enabled = False
                Label56.Visible = False
                Button21.Visible = False
                Button22.Visible = False
                PictureBox_MAP_CHX_1.Visible = True
                ' This call runs after the unit was forced to index 22, so the measured-unit
                ' labels take the text of that item, not the unit the user had picked before.
                Setup_map_anx_1(6, fg_load_setupED)

        End Select
        ' The combos also raise these events while setup is being loaded. This flag keeps those
        ' events from enabling Apply or marking the settings as modified.
        If fg_load_setupED = True Then
            ' A change of the resolution combo also enables Apply, although no Case here reads
            ' Cb_anx_1_res.
            Button_Apply.Enabled = True
            fg_modifyvalue_ED = True
            ' Reset_BackColor hides PictureBox15 again, so this marker stays visible only until
            ' the next reset.
            PictureBox15.Visible = True
            ' Channel 1 resets the ch0 request, channel 2 resets ch1 and channel 3 resets ch2.
            fg_req_ED_ch0_meas = 0
        End If
    End Sub
    ''' <summary>
    ''' Same index table and rules as channel 1, driving the channel 2 controls, Setup_map_anx_2,
    ''' PictureBox18 and fg_req_ED_ch1_meas.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb_anx_2_type.SelectedIndexChanged, Cb_anx_2_res.SelectedIndexChanged, Cb_anx_2_um.SelectedIndexChanged
        ' The type combo is read even when the event came from the resolution or unit combo. A
        ' unit change on channel 2 therefore re-runs the type's case, as on channel 1.
        Select Case Cb_anx_2_type.SelectedIndex
            Case 0, 3
                PictureBox_CHX_2.Image = My.Resources._2_wire_Pt100_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 1, 4
                PictureBox_CHX_2.Image = My.Resources._3_wire_Pt100_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 2, 5
                PictureBox_CHX_2.Image = My.Resources._4_wire_Pt100_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 6, 7, 8, 9, 10, 11, 12, 13
                PictureBox_CHX_2.Image = My.Resources.TC_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 14
                PictureBox_CHX_2.Image = My.Resources._0_1_V_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 18
                PictureBox_CHX_2.Image = My.Resources._0_1_V_rev11
                Panel_chx2.Visible = True
                Cb_anx_2_um.Enabled = True
                ' Label81, Button23 and Button24 fill the roles of channel 1's Label56, Button21
                ' and Button22. They are shown and hidden by the same cases.
                Label81.Visible = True
                Button23.Visible = True
                Button24.Visible = True
                PictureBox_MAP_CHX_2.Visible = True
                ' fg_load_setupED is passed as modificato, so X1 and X2 are reset to the range
                ' ends only on changes outside setup loading. During loading, the values already
                ' in N_an_2_x1 and N_an_2_x2 are kept.
                Setup_map_anx_2(1, fg_load_setupED)
            Case 15
                PictureBox_CHX_2.Image = My.Resources._0_50_mV_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 19
                PictureBox_CHX_2.Image = My.Resources._0_50_mV_rev11
                Panel_chx2.Visible = True
                Cb_anx_2_um.Enabled = True
                Label81.Visible = True
                Button23.Visible = True
                Button24.Visible = True
                PictureBox_MAP_CHX_2.Visible = True
                Setup_map_anx_2(2, fg_load_setupED)
            Case 16
                PictureBox_CHX_2.Image = My.Resources.mA_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 20
                PictureBox_CHX_2.Image = My.Resources.mA_rev11
                Panel_chx2.Visible = True
                Cb_anx_2_um.Enabled = True
                Label81.Visible = True
                Button23.Visible = True
                Button24.Visible = True
                PictureBox_MAP_CHX_2.Visible = True
                Setup_map_anx_2(3, fg_load_setupED)
            Case 17
                PictureBox_CHX_2.Image = My.Resources.POT_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 21
                PictureBox_CHX_2.Image = My.Resources.POT_rev11
                Panel_chx2.Visible = True
                Cb_anx_2_um.Enabled = True
                Label81.Visible = True
                Button23.Visible = True
                Button24.Visible = True
                PictureBox_MAP_CHX_2.Visible = True
                Setup_map_anx_2(4, fg_load_setupED)
            Case 22
                ' As on channel 1, index 22 alone uses the Not_Def2 diagram.
                PictureBox_CHX_2.Image = My.Resources.Not_Def2
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 23
                PictureBox_CHX_2.Image = My.Resources._0_10_V_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 24
                PictureBox_CHX_2.Image = My.Resources._0_10_V_rev11
                Panel_chx2.Visible = True
                Cb_anx_2_um.Enabled = True
                Label81.Visible = True
                Button23.Visible = True
                Button24.Visible = True
                PictureBox_MAP_CHX_2.Visible = True
                Setup_map_anx_2(5, fg_load_setupED)
            Case 25
                PictureBox_CHX_2.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx2.Visible = False
                PictureBox_MAP_CHX_2.Visible = False
                Setup_map_anx_2(0, fg_load_setupED)
            Case 26
                PictureBox_CHX_2.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx2.Visible = True
                Cb_anx_2_um.Enabled = True
                Label81.Visible = True
                Button23.Visible = True
                Button24.Visible = True
                PictureBox_MAP_CHX_2.Visible = True
                ' Setup_map_anx_2 passes Cb_anx_2_um, so channel 2's measured-unit labels copy
                ' that combo's current text and never channel 1's.
                Setup_map_anx_2(6, fg_load_setupED)
            Case 27
                PictureBox_CHX_2.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx2.Visible = True
                ' Re-enters this handler through Cb_anx_2_um.SelectedIndexChanged, as on channel
                ' 1. The list needs at least 23 items.
                Cb_anx_2_um.SelectedIndex = 22
                Cb_anx_2_um.Enabled = False
                Label81.Visible = False
                Button23.Visible = False
                Button24.Visible = False
                PictureBox_MAP_CHX_2.Visible = True
                ' Runs after the unit was forced to 22, so channel 2's measured-unit labels show
                ' that item's text.
                Setup_map_anx_2(6, fg_load_setupED)
        End Select
        If fg_load_setupED = True Then
            Button_Apply.Enabled = True
            fg_modifyvalue_ED = True
            ' PictureBox18 is the channel 2 marker that Reset_BackColor hides again.
            PictureBox18.Visible = True
            ' The whole block is skipped while fg_load_setupED is False, so this request is reset
            ' to 0 only by changes outside loading.
            fg_req_ED_ch1_meas = 0
        End If
    End Sub

    ''' <summary>
    ''' Same index table and rules as channel 1, driving the channel 3 controls, Setup_map_anx_3,
    ''' PictureBox22 and fg_req_ED_ch2_meas.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb_anx_3_type.SelectedIndexChanged, Cb_anx_3_res.SelectedIndexChanged, Cb_anx_3_um.SelectedIndexChanged
        ' Same table as channels 1 and 2. A change to the resolution or unit combo of channel 3
        ' re-runs the type's case here.
        Select Case Cb_anx_3_type.SelectedIndex
            Case 0, 3
                PictureBox_CHX_3.Image = My.Resources._2_wire_Pt100_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 1, 4
                PictureBox_CHX_3.Image = My.Resources._3_wire_Pt100_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 2, 5
                PictureBox_CHX_3.Image = My.Resources._4_wire_Pt100_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 6, 7, 8, 9, 10, 11, 12, 13
                PictureBox_CHX_3.Image = My.Resources.TC_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 14
                PictureBox_CHX_3.Image = My.Resources._0_1_V_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 18
                PictureBox_CHX_3.Image = My.Resources._0_1_V_rev11
                Panel_chx3.Visible = True
                Cb_anx_3_um.Enabled = True
                ' Label96, Button25 and Button26 are channel 3's counterparts of Label56, Button21
                ' and Button22.
                Label96.Visible = True
                Button25.Visible = True
                Button26.Visible = True
                PictureBox_MAP_CHX_3.Visible = True
                ' Code 1 sets up the same 0 to 1 "V" scale as on the other channels, with four
                ' decimals.
                Setup_map_anx_3(1, fg_load_setupED)
            Case 15
                PictureBox_CHX_3.Image = My.Resources._0_50_mV_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 19
                PictureBox_CHX_3.Image = My.Resources._0_50_mV_rev11
                Panel_chx3.Visible = True
                Cb_anx_3_um.Enabled = True
                Label96.Visible = True
                Button25.Visible = True
                Button26.Visible = True
                PictureBox_MAP_CHX_3.Visible = True
                Setup_map_anx_3(2, fg_load_setupED)
            Case 16
                PictureBox_CHX_3.Image = My.Resources.mA_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 20
                PictureBox_CHX_3.Image = My.Resources.mA_rev11
                Panel_chx3.Visible = True
                Cb_anx_3_um.Enabled = True
                Label96.Visible = True
                Button25.Visible = True
                Button26.Visible = True
                PictureBox_MAP_CHX_3.Visible = True
                Setup_map_anx_3(3, fg_load_setupED)
            Case 17
                PictureBox_CHX_3.Image = My.Resources.POT_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 21
                PictureBox_CHX_3.Image = My.Resources.POT_rev11
                Panel_chx3.Visible = True
                Cb_anx_3_um.Enabled = True
                Label96.Visible = True
                Button25.Visible = True
                Button26.Visible = True
                PictureBox_MAP_CHX_3.Visible = True
                Setup_map_anx_3(4, fg_load_setupED)
            Case 22
                PictureBox_CHX_3.Image = My.Resources.Not_Def2
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 23
                PictureBox_CHX_3.Image = My.Resources._0_10_V_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 24
                PictureBox_CHX_3.Image = My.Resources._0_10_V_rev11
                Panel_chx3.Visible = True
                Cb_anx_3_um.Enabled = True
                Label96.Visible = True
                Button25.Visible = True
                Button26.Visible = True
                PictureBox_MAP_CHX_3.Visible = True
                Setup_map_anx_3(5, fg_load_setupED)
            Case 25
                PictureBox_CHX_3.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx3.Visible = False
                PictureBox_MAP_CHX_3.Visible = False
                Setup_map_anx_3(0, fg_load_setupED)
            Case 26
                PictureBox_CHX_3.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx3.Visible = True
                Cb_anx_3_um.Enabled = True
                Label96.Visible = True
                Button25.Visible = True
                Button26.Visible = True
                PictureBox_MAP_CHX_3.Visible = True
                Setup_map_anx_3(6, fg_load_setupED)
            Case 27
                PictureBox_CHX_3.Image = My.Resources.m50_p50_mV_rev11
                Panel_chx3.Visible = True
                ' Re-enters this handler through Cb_anx_3_um.SelectedIndexChanged, as on channel
                ' 1. The list needs at least 23 items.
                Cb_anx_3_um.SelectedIndex = 22
                Cb_anx_3_um.Enabled = False
                Label96.Visible = False
                Button25.Visible = False
                Button26.Visible = False
                PictureBox_MAP_CHX_3.Visible = True
                ' As on channel 1, this runs with the unit already at 22, so channel 3's
                ' measured-unit labels take that item's text.
                Setup_map_anx_3(6, fg_load_setupED)
        End Select
        If fg_load_setupED = True Then
            Button_Apply.Enabled = True
            fg_modifyvalue_ED = True
            ' PictureBox22 is the channel 3 marker, which Reset_BackColor hides again.
            PictureBox22.Visible = True
            ' Only fg_req_ED_ch2_meas is reset here. The ch0 and ch1 requests are left to the
            ' other two handlers.
            fg_req_ED_ch2_meas = 0
        End If
    End Sub
    ''' <summary>
    ''' Sets the scaling panel of an analogue channel for the input type (1: 0-1 V, 2: 0-50 mV, 3: 4-20 mA,
    ''' 4: potentiometer %, 5: 0-10 V, 6: -50..+50 mV; 0 shows no scaling): the input points X1 and X2 take
    ''' the decimals the device command is scaled by, the input unit and the measured unit beside them.
    ''' When the user picked the type (modificato) X1 and X2 start at the ends of the input range.
    ''' </summary>
    Private Sub Setup_map_anx(ByVal tipo As Integer, ByVal modificato As Boolean, x1 As NumericUpDown, x2 As NumericUpDown,
                              um_x1 As Label, um_x2 As Label, um_y1 As Label, um_y2 As Label, um As ComboBox)
        ' Code 0 from the handlers, and any code above 6, returns here before anything changes.
        ' For unscaled types the unit labels are therefore not refreshed either.
        If tipo < 1 Or tipo > 6 Then Exit Sub
        ' The four arrays are parallel and indexed by tipo - 1. Each must keep six entries in the
        ' same order, so a new type means extending all four and the range check above.
        Dim unita() As String = {"V", "mV", "mA", "%", "V", "mV"}
        Dim decimali() As Integer = {4, 2, 2, 0, 3, 2}
        Dim minimo() As Decimal = {0, 0, 4, 0, 0, -50}
        Dim massimo() As Decimal = {1, 50, 20, 100, 10, 50}
        ' The array literal {x1, x2} gives both points the same decimals and step in one loop.
        For Each x As NumericUpDown In {x1, x2}
            x.DecimalPlaces = decimali(tipo - 1)
            ' 10 ^ -n is a Double, and CDec turns it into the step. Four decimals give 0.0001 and
            ' 0 decimals give 1, so each arrow click moves by one unit of the last digit shown.
            x.Increment = CDec(10 ^ -decimali(tipo - 1))
        Next
        ' Every call shown passes fg_load_setupED as modificato, so the range ends are written
        ' only on user changes. Otherwise the loaded points stay, even if they lie outside the new
        ' input range.
        If modificato Then
            ' Setting Value outside the control's Minimum to Maximum throws
            ' ArgumentOutOfRangeException, and nothing here catches it. The limits of all six X
            ' controls must cover -50 to 100.
            x1.Value = minimo(tipo - 1)
            x2.Value = massimo(tipo - 1)
        End If
        ' Both input labels show the same unit, since X1 and X2 are points on one input scale.
        um_x1.Text = unita(tipo - 1)
        um_x2.Text = unita(tipo - 1)
        ' The measured-unit labels copy um.Text at call time. Because the handlers also run on the
        ' unit combo's SelectedIndexChanged, picking a unit on a scaled type refreshes them.
        um_y1.Text = um.Text
        um_y2.Text = um.Text
    End Sub

    ''' <summary>
    ''' Each of the three wrappers binds one channel's controls to Setup_map_anx, so all channels
    ''' share one range table.
    ''' </summary>
    Private Sub Setup_map_anx_1(ByVal tipo As Integer, ByVal modificato As Boolean)
        Setup_map_anx(tipo, modificato, N_an_1_x1, N_an_1_x2, Label_um_xx1_ch1, Label_um_xx2_ch1, Label_um_yy1_ch1, Label_um_yy2_ch1, Cb_anx_1_um)
    End Sub

    ''' <summary>
    ''' The arguments follow the same order as channel 1: the two points, the two input-unit labels,
    ''' the two measured-unit labels, then the unit combo.
    ''' </summary>
    Private Sub Setup_map_anx_2(ByVal tipo As Integer, ByVal modificato As Boolean)
        Setup_map_anx(tipo, modificato, N_an_2_x1, N_an_2_x2, Label_um_xx1_ch2, Label_um_xx2_ch2, Label_um_yy1_ch2, Label_um_yy2_ch2, Cb_anx_2_um)
    End Sub

    ''' <summary>
    ''' The argument order must match Setup_map_anx's parameters. Swapping the xx and yy labels
    ''' would put the measured unit where the input unit belongs.
    ''' </summary>
    Private Sub Setup_map_anx_3(ByVal tipo As Integer, ByVal modificato As Boolean)
        Setup_map_anx(tipo, modificato, N_an_3_x1, N_an_3_x2, Label_um_xx1_ch3, Label_um_xx2_ch3, Label_um_yy1_ch3, Label_um_yy2_ch3, Cb_anx_3_um)
    End Sub
End Class
