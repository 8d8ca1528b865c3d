Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the Wi-Fi/LAN access point window from Info_AP(matr) once its settings were read
    ''' (end of LeggiInfoAPW), as AggiornaImpostaGSM does for the cellular one: the e-mail, FTP and
    ''' HTTP fields that the setAPW_* steps send, the send periods, the language and the IP page. Changes made
    ''' by the user count from here on (fg_load_setupAPW).
    ''' </summary>
    Sub AggiornaImpostaAPW()
        Dim FormImposta_APW As FormImposta_APW = My.Forms.FormImposta_APW

        fg_load_setupAPW = False
        With FormImposta_APW
            .TextBox7.Text = Info_AP(matr).APW_ret_email
            .TextBox1.Text = Info_AP(matr).APW_smtp_user
            .TextBox2.Text = Info_AP(matr).APW_smtp_psw
            .TextBox5.Text = Info_AP(matr).APW_smtp_server
            .TextBox6.Text = Info_AP(matr).APW_smtp_port
            .CheckBox1.Checked = Info_AP(matr).APW_smtp_cfg = "1"
            .TextBox8.Text = Info_AP(matr).APW_ftp_server
            .TextBox9.Text = Info_AP(matr).APW_ftp_user
            .TextBox10.Text = Info_AP(matr).APW_ftp_psw
            .TextBox11.Text = Info_AP(matr).APW_ftp_file_dest
            .TextBox12.Text = Info_AP(matr).APW_ftp_port
            .TextBox13.Text = Info_AP(matr).APW_email_0
            .TextBox14.Text = Info_AP(matr).APW_email_1
            .TextBox15.Text = Info_AP(matr).APW_email_2
            .TextBox16.Text = Info_AP(matr).APW_email_3
            .TextBox17.Text = Info_AP(matr).APW_HTTP_host
            .TextBox4.Text = Info_AP(matr).APW_HTTP_port
            .TextBox3.Text = Info_AP(matr).APW_HTTP_absLink
            ' The periods are sent as the list position less one (see setAPW_email_period).
            .CheckBox2.Checked = Info_AP(matr).APW_emailstatus = "1"
            If IsNumeric(Info_AP(matr).APW_emailperiod) Then .ComboBox1.SelectedIndex = CInt(Info_AP(matr).APW_emailperiod) + 1
            .CheckBox_ftp_periodico.Checked = Info_AP(matr).APW_ftpstatus = "1"
            If IsNumeric(Info_AP(matr).APW_ftpperiod) Then .ComboBox_Periodo_ftp.SelectedIndex = CInt(Info_AP(matr).APW_ftpperiod) + 1
            .ComboBox_Lingue_APW.SelectedIndex = If(Info_AP(matr).APW_language = "1", 1, 0)
            ' Read registers (Button7B_1) asks for the address chosen here: the access point's own Modbus
            ' address, then each device of its network, as AggiornaImpostaAP lists them.
            .comboBox7B_6.Items.Clear()
            .comboBox7B_6.Items.Add(String.Format("{0:000}", Info_AP(matr).Modbus_Addr))
            .comboBox7B_6.Items.AddRange(Enumerable.Range(1, 255).Where(Function(a) Info_NET(matr, a).Present).Select(Function(a) CObj(String.Format("{0:000}", CInt(Info_NET(matr, a).AddrID)))).ToArray)
            .comboBox7B_6.SelectedIndex = 0
            ' The IP page (GWIP, the fields of DWIP): DHCP or the fixed address, subnet and gateway;
            ' automatic DNS or DNS1 and DNS2. An address the device leaves empty keeps its boxes.
            .RadioButton1.Checked = Info_AP(matr).APW_dhcp_on_IP = "1"
            .RadioButton2.Checked = Not .RadioButton1.Checked
            .GroupBox5.Enabled = .RadioButton2.Checked
            .RadioButton3.Checked = Info_AP(matr).APW_dns_on_IP = "1"
            .RadioButton4.Checked = Not .RadioButton3.Checked
            .GroupBox6.Enabled = .RadioButton4.Checked
            Dim indirizzi() As String = {Info_AP(matr).APW_address_IP, Info_AP(matr).APW_subnet_IP, Info_AP(matr).APW_gateway_IP, Info_AP(matr).APW_dns1_IP, Info_AP(matr).APW_dns2_IP}
            Dim caselle()() As NumericUpDown = {New NumericUpDown() {.IP_addr_0, .IP_addr_1, .IP_addr_2, .IP_addr_3},
                New NumericUpDown() {.IP_sub_0, .IP_sub_1, .IP_sub_2, .IP_sub_3}, New NumericUpDown() {.IP_gat_0, .IP_gat_1, .IP_gat_2, .IP_gat_3},
                New NumericUpDown() {.IP_dns1_0, .IP_dns1_1, .IP_dns1_2, .IP_dns1_3}, New NumericUpDown() {.IP_dns2_0, .IP_dns2_1, .IP_dns2_2, .IP_dns2_3}}
            For i As Integer = 0 To indirizzi.Length - 1
                If indirizzi(i) = "" OrElse Not indirizzi(i).Contains(".") Then Continue For
                Dim parti() As String = indirizzi(i).Split("."c)
                For k As Integer = 0 To 3
                    caselle(i)(k).Value = CDec(parti(k))
                Next
            Next

            .Reset_BackColor()
            fg_modifyvalue_APW = False
            fg_load_setupAPW = True
            .Button_Reload.Enabled = True
            .Button_Apply.Enabled = False
            .Button_Exit.Enabled = True
            .Cursor = Cursors.Default
        End With
    End Sub

End Class
