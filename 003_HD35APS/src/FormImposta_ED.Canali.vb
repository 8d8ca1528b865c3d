Partial Class FormImposta_ED

    ''' <summary>
    ''' The rows of channels 1 to 12 in the scroll panels that the designer leaves empty, reached
    ''' through the channel arrays (channel 1 at index 0): thresholds page (Panel14: name, lower
    ''' threshold, its e-mail alarm, upper threshold, its e-mail alarm, change marker), channels
    ''' page (Panel15: enabled, number, measure, name, resolution, unit; channels 13 and 14 are the
    ''' designer's rows below it) and alarm page (Panel17: name, alarm threshold, delay, change
    ''' marker), placed under the pages' column titles. A change marks its channel's request.
    ''' </summary>
    Private Sub CreaRigheCanali()
        Const N As Integer = 12
        ReDim Pict4B(N - 1), Label4B_A(N - 1), NumUpDw_A(N - 1), NumUpDw_B(N - 1), ChkBox_A(N - 1), ChkBox_B(N - 1)
        ReDim CheckBoxM_x(N - 1), Label8B_x(N - 1), LabelM_x(N - 1), TextBox8B_x(N - 1), LabelR_x(N - 1), LabelUM_x(N - 1)
        ReDim PictureBox9B_Sx(N - 1), Label9B_x(N - 1), NumericUpDown_9B_Sx(N - 1), ComboBox_9B_Ix(N - 1)
        For ch As Integer = 0 To N - 1
            Dim y As Integer = 3 + 27 * ch
            Label4B_A(ch) = Metti(Panel14, New Label, 6, y + 3, 180)
            Pict4B(ch) = Metti(Panel14, New PictureBox With {.Image = My.Resources.Resources.nav_plain_green, .SizeMode = PictureBoxSizeMode.StretchImage, .Visible = False}, 188, y + 2, 18)
            NumUpDw_A(ch) = Metti(Panel14, New NumericUpDown, 211, y, 95)
            ChkBox_A(ch) = Metti(Panel14, New CheckBox, 320, y, 18)
            NumUpDw_B(ch) = Metti(Panel14, New NumericUpDown, 357, y, 95)
            ChkBox_B(ch) = Metti(Panel14, New CheckBox, 466, y, 18)
            CheckBoxM_x(ch) = Metti(Panel15, New CheckBox, 7, y, 18)
            Label8B_x(ch) = Metti(Panel15, New Label With {.BorderStyle = BorderStyle.FixedSingle, .Text = CStr(ch + 1), .TextAlign = ContentAlignment.MiddleCenter}, 31, y, 23)
            LabelM_x(ch) = Metti(Panel15, New Label, 62, y + 3, 150)
            TextBox8B_x(ch) = Metti(Panel15, New TextBox, 219, y, 145)
            LabelR_x(ch) = Metti(Panel15, New Label, 373, y + 3, 38)
            LabelUM_x(ch) = Metti(Panel15, New Label, 413, y + 3, 68)
            Label9B_x(ch) = Metti(Panel17, New Label, 32, y + 3, 170)
            PictureBox9B_Sx(ch) = Metti(Panel17, New PictureBox With {.Image = My.Resources.Resources.nav_plain_green, .SizeMode = PictureBoxSizeMode.StretchImage, .Visible = False}, 205, y + 2, 18)
            NumericUpDown_9B_Sx(ch) = Metti(Panel17, New NumericUpDown With {.Minimum = -10000, .Maximum = 10000}, 227, y, 95)
            ComboBox_9B_Ix(ch) = Metti(Panel17, New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, 373, y, 100)
            ComboBox_9B_Ix(ch).Items.AddRange(alarm_delay)
            AddHandler NumUpDw_A(ch).ValueChanged, AddressOf Canale_Changed
            AddHandler NumUpDw_B(ch).ValueChanged, AddressOf Canale_Changed
            AddHandler CheckBoxM_x(ch).CheckedChanged, AddressOf Canale_Changed
            AddHandler NumericUpDown_9B_Sx(ch).ValueChanged, AddressOf Canale_Changed
            AddHandler ComboBox_9B_Ix(ch).SelectedIndexChanged, AddressOf Canale_Changed
            AddHandler ChkBox_A(ch).CheckedChanged, AddressOf Canale_Changed
            AddHandler ChkBox_B(ch).CheckedChanged, AddressOf Canale_Changed
            AddHandler TextBox8B_x(ch).TextChanged, AddressOf Canale_Changed
        Next
    End Sub

    Private Shared Function Metti(Of T As Control)(pannello As Panel, c As T, x As Integer, y As Integer, larghezza As Integer) As T
        c.Location = New Point(x, y)
        c.Width = larghezza
        If TypeOf c Is Label OrElse TypeOf c Is PictureBox Then c.Height = If(TypeOf c Is PictureBox, 16, 20)
        pannello.Controls.Add(c)
        Return c
    End Function

    ''' <summary>Shows or hides the rows of a channel on the three pages.</summary>
    Public Sub MostraCanale(ByVal ch As Integer, ByVal visibile As Boolean)
        For Each c As Control In {Label4B_A(ch), NumUpDw_A(ch), ChkBox_A(ch), NumUpDw_B(ch), ChkBox_B(ch), CheckBoxM_x(ch), Label8B_x(ch), LabelM_x(ch),
                                  TextBox8B_x(ch), LabelR_x(ch), LabelUM_x(ch), Label9B_x(ch), NumericUpDown_9B_Sx(ch), ComboBox_9B_Ix(ch)}
            c.Visible = visibile
        Next
    End Sub

    ''' <summary>
    ''' A channel's threshold, e-mail alarm box, name, enable, alarm threshold or delay changed by the user marks its request
    ''' (and the channel's entry of the per-channel flags) for the next Apply, as Modificato_Changed
    ''' does for the other settings.
    ''' </summary>
    Private Sub Canale_Changed(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupED = False Then Exit Sub
        For ch As Integer = 0 To CheckBoxM_x.Length - 1
            If sender Is NumUpDw_A(ch) Then fg_req_ED_thd = 0 : fg_req_ED_thd_x(ch) = True : Pict4B(ch).Visible = True
            If sender Is NumUpDw_B(ch) Then fg_req_ED_thu = 0 : fg_req_ED_thu_x(ch) = True : Pict4B(ch).Visible = True
            If sender Is TextBox8B_x(ch) Then fg_req_ED_chx_userCode(ch) = 0 : Label8B_x(ch).BackColor = Color.LightGreen
            If sender Is CheckBoxM_x(ch) Then fg_req_ED_ch_check = 0 : Label8B_x(ch).BackColor = Color.LightGreen
            If sender Is NumericUpDown_9B_Sx(ch) Then fg_req_ED_soglia = 0 : fg_req_ED_soglia_x(ch) = True : PictureBox9B_Sx(ch).Visible = True
            If sender Is ChkBox_A(ch) OrElse sender Is ChkBox_B(ch) Then fg_req_ED_email_thdu = 0 : Pict4B(ch).Visible = True
            If sender Is ComboBox_9B_Ix(ch) Then fg_req_ED_isteresi = 0 : fg_req_ED_isteresi_x(ch) = True : PictureBox9B_Sx(ch).Visible = True
        Next
        Button_Apply.Enabled = True
        fg_modifyvalue_ED = True
    End Sub

End Class
