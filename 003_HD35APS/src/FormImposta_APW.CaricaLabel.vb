' Fills a settings form with its display texts and decides what happens when the form is closed.
' CaricaLabel takes every caption, tooltip and fixed combo entry from StringaTesto by number. It
' also fills four period combos from the shared ftp_period array, stacks many panels at one point,
' clears fg_load_setupAPW and fg_modifyvalue_APW, and sets fg_leggiInfoAPW last. The FormClosing
' handler reads SetAPW_state and fg_modifyvalue_APW to decide whether to ask for confirmation; it
' may cancel the close or call MDIParent1.Reset_APW. Resizing, moving and closing the form all
' call ReinizializzaTimeoutScreenSaver first.
Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Read-only access to Dest_EMAIL_Test. It returns the field's current value on each read and
    ''' has no setter, so callers cannot change the field through this property.
    ''' </summary>
    Public ReadOnly Property Dest_EMAIL_Test1 As String
        Get
            Return Dest_EMAIL_Test
        End Get
    End Property

    ''' <summary>
    ''' Handles both Resize and Move, so any drag or size change of the form ends in the same
    ''' ReinizializzaTimeoutScreenSaver call.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Can be called more than once. Every list it fills is cleared first and every text is
    ''' overwritten, so a second call gives the same controls as the first, with no doubled entries.
    ''' Several text numbers are reused on more than one control, for example 3205 on Label1A and
    ''' Label1B, and 1015 on eight buttons, so those controls show matching text.
    ''' </summary>
    Public Sub CaricaLabel()

        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""

        ' Both flags are cleared here. The closing handler checks fg_modifyvalue_APW, so closing
        ' right after this call skips the save prompt unless the flag has been set true since.
        fg_load_setupAPW = False

        fg_modifyvalue_APW = False

        Me.Text = StringaTesto(3136)

        Label1A.Text = StringaTesto(3205)
        Label2A.Text = StringaTesto(3122)
        Label3A.Text = StringaTesto(3167)
        Label4A.Text = StringaTesto(3132)
        Label5A.Text = StringaTesto(3153)

        Label6A.Text = StringaTesto(1329)
        Label7A.Text = StringaTesto(1333)
        Label8A.Text = StringaTesto(2710)
        Label9A.Text = StringaTesto(1379)
        Label10A.Text = StringaTesto(1331)
        Label11A.Text = StringaTesto(2709)
        Label12A.Text = StringaTesto(1380)

        '1B
        Label1B.Text = StringaTesto(3205)
        ' These two are cleared here and then given text again a few lines below, so the value
        ' they keep is StringaTesto(3178).
        Label1B_1A.Text = ""
        Label1B_2A.Text = ""

        modulo_ON.Text = StringaTesto(3202)
        RadioButton_wifi.Text = StringaTesto(3203)
        RadioButton_ethernet.Text = StringaTesto(3204)

        ' Both protocol combos get the same two entries in the same order, so index 0 and index 1
        ' mean the same choice in each.
        Combo_protocollo_1.Items.Clear()
        Combo_protocollo_1.Items.Add(StringaTesto(3174))
        Combo_protocollo_1.Items.Add(StringaTesto(3175))

        Combo_protocollo_2.Items.Clear()
        Combo_protocollo_2.Items.Add(StringaTesto(3174))
        Combo_protocollo_2.Items.Add(StringaTesto(3175))

        GroupBox10.Text = StringaTesto(3176)
        GroupBox11.Text = StringaTesto(3177)

        Label1B_1A.Text = StringaTesto(3178)
        Label1B_1B.Text = StringaTesto(3179)
        Label1B_1C.Text = StringaTesto(3180)
        Label1B_2A.Text = StringaTesto(3178)
        Label1B_2B.Text = StringaTesto(3179)
        Label1B_2C.Text = StringaTesto(3180)


        Label8.Text = StringaTesto(3186)
        Label6.Text = StringaTesto(3181)
        Button26.Text = StringaTesto(3183)
        Button27.Text = StringaTesto(3184)
        Button28.Text = StringaTesto(3182)

        Label71.Text = StringaTesto(3153)

        RadioButton7.Text = StringaTesto(3143)
        RadioButton6.Text = StringaTesto(3144)

        ' These four buttons show no caption; their meaning is carried only by the tooltips set
        ' just below.
        Button9.Text = ""
        Button15.Text = ""
        Button16.Text = ""
        Button21.Text = ""


        ToolTip1.SetToolTip(Button9, StringaTesto(3149))
        ToolTip1.SetToolTip(Button15, StringaTesto(3150))
        ToolTip1.SetToolTip(Button16, StringaTesto(3151))
        ToolTip1.SetToolTip(Button21, StringaTesto(3152))

        GroupBox8.Text = StringaTesto(3145)

        Button24.Text = ""
        Button25.Text = ""
        Button23.Text = ""
        Button22.Text = ""

        ' Uses the same four tooltip texts as above: 3149 on Button24, 3150 on Button25, 3151 on
        ' Button23 and 3152 on Button22. This group therefore mirrors Button9, Button15, Button16
        ' and Button21 in that order.
        ToolTip1.SetToolTip(Button24, StringaTesto(3149))
        ToolTip1.SetToolTip(Button25, StringaTesto(3150))
        ToolTip1.SetToolTip(Button23, StringaTesto(3151))
        ToolTip1.SetToolTip(Button22, StringaTesto(3152))

        Label35.Text = StringaTesto(3167)
        Label14.Text = StringaTesto(3122)
        RadioButton1.Text = StringaTesto(3123)
        RadioButton2.Text = StringaTesto(3124)
        Label37.Text = StringaTesto(3125)
        Label38.Text = StringaTesto(3126)
        Label43.Text = StringaTesto(3127)

        RadioButton3.Text = StringaTesto(3128)
        RadioButton4.Text = StringaTesto(3129)
        Label45.Text = StringaTesto(3130)
        Label47.Text = StringaTesto(3131)
        Label2.Text = StringaTesto(3132)



        Label7B_1.Text = StringaTesto(1535)
        Label7B_5.Text = StringaTesto(3578)
        Label7B_6.Text = StringaTesto(2039)
        Label7B_7.Text = StringaTesto(2040)
        Label7B_8.Text = StringaTesto(2060)

        GroupBox7B_1.Text = StringaTesto(2038)
        Button7B_1.Text = StringaTesto(2061)
        GroupBox7B_2.Text = ""
        RadioButton7B_1.Text = StringaTesto(2133)
        RadioButton7B_2.Text = StringaTesto(2134)

        ComboBox7B_4.Items.Clear()
        ComboBox7B_4.Items.Add(StringaTesto(3579))
        ComboBox7B_4.Items.Add(StringaTesto(3580))

        ' Emptied but not refilled here, so this combo has no entries after each call.
        comboBox7B_6.Items.Clear()

        Label5AX.Text = StringaTesto(1329)
        Label18.Text = StringaTesto(1308)

        Label12.Text = StringaTesto(1305)
        Label13.Text = StringaTesto(1307)
        Label16.Text = StringaTesto(1306)

        Label17.Text = StringaTesto(1323)
        CheckBox1.Text = StringaTesto(1324)

        Label88.Text = StringaTesto(3135)

        ComboBox_Lingue_APW.Items.Clear()
        ' The two language names are literal strings, not StringaTesto lookups, so they read the
        ' same whatever language the other texts are in; English is index 0 and Italian index 1.
        ComboBox_Lingue_APW.Items.Add("English")
        ComboBox_Lingue_APW.Items.Add("Italian")


        Label24.Text = StringaTesto(3212)
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(StringaTesto(3213))
        ComboBox2.Items.Add(StringaTesto(3214))
        ComboBox2.Items.Add(StringaTesto(3215))

        Label29.Text = StringaTesto(1333)

        Label25.Text = StringaTesto(1309)
        Label26.Text = StringaTesto(1310)
        Label27.Text = StringaTesto(1311)
        Label28.Text = StringaTesto(1312)


        Label87.Text = StringaTesto(2710)
        GroupBox4.Text = StringaTesto(2935)
        CheckBox2.Text = StringaTesto(2936)

        Label62.Text = StringaTesto(2720)
        ComboBox1.Items.Clear()
        ' Each entry of ftp_period is added in array order, so combo index i matches
        ' ftp_period(i), and an empty array leaves the combo empty. The same loop fills
        ' ComboBox_Periodo_ftp, ComboBox4 and ComboBox5, so all four lists are identical.
        For i = 0 To ftp_period.Length - 1
            ComboBox1.Items.Add(ftp_period(i))
        Next
        GroupBox3.Text = StringaTesto(2928)
        Label61.Text = StringaTesto(2930)
        GroupBox2.Text = StringaTesto(2931)
        Label30.Text = StringaTesto(2933)
        Label55.Text = StringaTesto(2934)
        Button20.Text = StringaTesto(1015)
        Button19.Text = StringaTesto(1015)

        Label67.Text = StringaTesto(1379)
        Label58.Text = StringaTesto(1390)
        Button1.Text = StringaTesto(1379)
        ' Fixed digits, not looked up through StringaTesto, so they stay the same in every
        ' language.
        Label79.Text = "1"
        Label80.Text = "2"
        Label81.Text = "3"
        Label78.Text = "4"

        Label3B.Text = StringaTesto(1331)
        Label19.Text = StringaTesto(1318)
        Label20.Text = StringaTesto(1319)
        Label21.Text = StringaTesto(1320)
        Label22.Text = StringaTesto(1321)
        Label23.Text = StringaTesto(1322)

        Label31.Text = StringaTesto(3212)
        ComboBox3.Items.Clear()
        ComboBox3.Items.Add(StringaTesto(3213))
        ComboBox3.Items.Add(StringaTesto(3214))
        ComboBox3.Items.Add(StringaTesto(3215))

        Label36.Text = StringaTesto(2709)

        GroupBox_ftp_periodico.Text = StringaTesto(2719)
        CheckBox_ftp_periodico.Text = StringaTesto(2718)
        Label57.Text = StringaTesto(2720)

        ComboBox_Periodo_ftp.Items.Clear()
        For i = 0 To ftp_period.Length - 1
            ComboBox_Periodo_ftp.Items.Add(ftp_period(i))
        Next
        GroupBox_ftp_startTime.Text = StringaTesto(2928)
        Label_ftp_startTime.Text = StringaTesto(2930)

        GroupBox1.Text = StringaTesto(2931)
        Label60.Text = StringaTesto(2933)
        Label100.Text = StringaTesto(2934)
        Button17.Text = StringaTesto(1015)
        Button18.Text = StringaTesto(1015)

        Label68.Text = StringaTesto(1380)
        Label59.Text = StringaTesto(1396)
        Button2.Text = StringaTesto(1394)

        CheckBox3.Text = StringaTesto(3049)
        CheckBox4.Text = StringaTesto(3050)

        '1B_1
        Label13A.Text = StringaTesto(4288)
        Label13A_B.Text = StringaTesto(4288)

        Label63.Text = StringaTesto(4293)
        Label53.Text = StringaTesto(4294)
        Label51.Text = StringaTesto(4295)
        Button29.Text = StringaTesto(4296)

        Label14A.Text = StringaTesto(4285)
        Label14A_B.Text = StringaTesto(4285)


        '''http periodico
        GroupBox_http_periodico.Text = StringaTesto(4286)
        CheckBox_http_periodico.Text = StringaTesto(4287)
        Label74.Text = StringaTesto(2720)

        ComboBox4.Items.Clear()
        For i = 0 To ftp_period.Length - 1
            ComboBox4.Items.Add(ftp_period(i))
        Next
        GroupBox12.Text = StringaTesto(4291)
        Label73.Text = StringaTesto(2930)
        GroupBox9.Text = StringaTesto(4292)
        Label66.Text = StringaTesto(2933)
        Label72.Text = StringaTesto(2934)
        Button33.Text = StringaTesto(1015)
        Button32.Text = StringaTesto(1015)

        Label15A.Text = StringaTesto(4289)
        Label15A_B.Text = StringaTesto(4289)

        Label91.Text = StringaTesto(4290)
        Button36.Text = StringaTesto(4289)

        Label16A.Text = StringaTesto(4320)
        Label16A_B.Text = StringaTesto(4320)

        Label105.Text = StringaTesto(4323)
        Label104.Text = StringaTesto(4324)

        Label17A.Text = StringaTesto(4321)
        Label17A_B.Text = StringaTesto(4321)

        GroupBox16.Text = StringaTesto(4325)
        CheckBox6.Text = StringaTesto(4326)
        Label114.Text = StringaTesto(4327)

        ComboBox5.Items.Clear()
        For i = 0 To ftp_period.Length - 1
            ComboBox5.Items.Add(ftp_period(i))
        Next

        GroupBox15.Text = StringaTesto(4328)
        GroupBox14.Text = StringaTesto(4329)
        Button41.Text = StringaTesto(1015)
        Button40.Text = StringaTesto(1015)

        Label113.Text = StringaTesto(2930)
        Label111.Text = StringaTesto(2933)
        Label112.Text = StringaTesto(2934)


        Label18A.Text = StringaTesto(4322)
        Label18A_B.Text = StringaTesto(4322)

        Label110.Text = StringaTesto(4331)
        Button39.Text = StringaTesto(4330)


        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)

        ' Every panel listed here gets the same point, so they all occupy the same spot and
        ' overlap. Removing one from this list changes where that panel alone appears.
        Panel1B.Location = New Point(204, 9)
        Panel3.Location = New Point(204, 9)
        Panel5.Location = New Point(204, 9)
        Panel9.Location = New Point(204, 9)
        Panel11.Location = New Point(204, 9)
        Panel13.Location = New Point(204, 9)
        Panel14.Location = New Point(204, 9)
        Panel20.Location = New Point(204, 9)
        Panel21.Location = New Point(204, 9)
        Panel7.Location = New Point(204, 9)
        Panel19.Location = New Point(204, 9)
        Panel23.Location = New Point(204, 9)

        Panel33.Location = New Point(204, 9)
        Panel35.Location = New Point(204, 9)
        Panel36.Location = New Point(204, 9)

        Panel43.Location = New Point(204, 9)
        Panel45.Location = New Point(204, 9)

        Panel44.Location = New Point(204, 9)


        Bt_add_manual.Text = StringaTesto(3676)

        ' Reset_BackColor runs after all texts are set, and fg_leggiInfoAPW is set last. The flag
        ' therefore becomes true only once every caption, list and panel position above is in
        ' place.
        Reset_BackColor()
        fg_leggiInfoAPW = True
    End Sub


    ''' <summary>
    ''' Two independent checks run in order. First, any SetAPW_state other than -1 brings up a
    ''' Yes/No warning, and No cancels the close. Then, if fg_modifyvalue_APW is true, a
    ''' Yes/No/Cancel prompt decides: No sets SetAPW_state to -1 and closes without Reset_APW,
    ''' Cancel keeps the form open, and Yes disables Button_Apply and calls MDIParent1.Reset_APW.
    ''' </summary>
    Private Sub OptionGSM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ReinizializzaTimeoutScreenSaver()

        If SetAPW_state <> -1 Then

            ' Chr(13) & Chr(10) is a carriage return plus line feed, which puts the two texts on
            ' separate lines of the box. Defaulting to Button2 means pressing Enter picks No and
            ' keeps the form open.
            Dim result As DialogResult = MessageBox.Show(StringaTesto(2713) & Chr(13) & Chr(10) & StringaTesto(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.No Then

                e.Cancel = True
                Exit Sub

            End If

        End If


        ' Reached when SetAPW_state is -1 or the user answered Yes above. With SetAPW_state at -1
        ' and this flag false, the form closes with no prompt at all.
        If fg_modifyvalue_APW = True Then

            Dim result As DialogResult = MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)

            If result = Windows.Forms.DialogResult.No Then

                ' The state is set to -1 and the handler returns without setting e.Cancel, so the
                ' form closes and Reset_APW is skipped on this path.
                SetAPW_state = -1

                Exit Sub

            End If

            ' Cancel is the default button, so pressing Enter on this prompt keeps the form open.
            If result = Windows.Forms.DialogResult.Cancel Then

                e.Cancel = True
                Exit Sub

            End If

            If result = Windows.Forms.DialogResult.Yes Then

                Button_Apply.Enabled = False

            End If

            ' Runs for the Yes answer only, since No and Cancel both exit earlier. e.Cancel stays
            ' false, so the form closes after this returns.
            MDIParent1.Reset_APW()

        End If

    End Sub


End Class
