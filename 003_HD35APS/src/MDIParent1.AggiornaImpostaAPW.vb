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

            AggiornaRetiWifi(FormImposta_APW)
            .Reset_BackColor()
            fg_modifyvalue_APW = False
            fg_load_setupAPW = True
            .Button_Reload.Enabled = True
            .Button_Apply.Enabled = False
            .Button_Exit.Enabled = True
            .Cursor = Cursors.Default
        End With
    End Sub

    ''' <summary>
    ''' The Wi-Fi networks page (Panel34): one row a network that GWR-RP20 listed, first those the module keeps
    ''' (present 1: its line of DataGridView_wifi, whose channel Connect and Delete send), then those it only finds
    ''' (wifi_discovery_*, which Form_wifi_pw shows). A row is a panel, two pictures, the SSID, a status (a kept
    ''' network: text 2873 when GW-!RP10 named it connected; a found one: its security type) and the buttons that
    ''' the form's row handlers show when the row is clicked; those handlers walk the form's row arrays.
    ''' </summary>
    Private Sub AggiornaRetiWifi(ByVal form As FormImposta_APW)
        With form
            For Each riga As Panel In .panel_1.Concat(.panel_2)
                riga.Dispose()
            Next
            .DataGridView_wifi.Rows.Clear()
            wifi_discovery_ssid = New List(Of String) : wifi_discovery_securitytype = New List(Of String) : wifi_discovery_apadhoc = New List(Of String)
            Dim gestori1() As EventHandler = {AddressOf .Panel_1_Click, AddressOf .Picturebox_1_Click, AddressOf .Picturebox_3_Click, AddressOf .Lab_1_Click, AddressOf .Lab_status_1_Click, AddressOf .Butt_connetti_Click, AddressOf .Butt_elimina_Click}
            Dim gestori2() As EventHandler = {AddressOf .Panel_2_Click, AddressOf .Picturebox_2_Click, AddressOf .Picturebox_4_Click, AddressOf .Lab_2_Click, AddressOf .Lab_status_2_Click, AddressOf .Butt_2_Click}
            Dim tenute As New List(Of Control()), trovate As New List(Of Control())
            For Each tenuta As Boolean In {True, False}
                For i As Integer = 0 To Info_AP(matr).APW_info_discovery.Count - 1
                    ' channel;present;rssi;discovery;security type;AP or Ad-hoc, and the SSID
                    Dim v() As String = Info_AP(matr).APW_info_discovery(i).Split(";"c)
                    Dim ssid As String = Info_AP(matr).APW_info_discovery_ssid(i)
                    If (v(1) = "1") <> tenuta Then Continue For
                    Dim stato As String = v(4)
                    If tenuta Then
                        .DataGridView_wifi.Rows.Add(v(0), v(1), v(2), v(3), v(4), v(5), ssid)
                        stato = If(ssid = Info_AP(matr).APW_wifi_ssid AndAlso Info_AP(matr).APW_wifi_connection_status = "1", StringaTesto(2873), "")
                    Else
                        wifi_discovery_ssid.Add(ssid) : wifi_discovery_securitytype.Add(v(4)) : wifi_discovery_apadhoc.Add(v(5))
                    End If
                    Dim c() As Control = {New Panel With {.Location = New Point(0, 32 * (tenute.Count + trovate.Count)), .Size = New Size(350, 30)},
                        New PictureBox With {.Location = New Point(2, 5), .Size = New Size(20, 20)}, New PictureBox With {.Location = New Point(24, 5), .Size = New Size(20, 20)},
                        New Label With {.Text = ssid, .Location = New Point(46, 0), .Size = New Size(120, 30), .TextAlign = ContentAlignment.MiddleLeft},
                        New Label With {.Text = stato, .Location = New Point(166, 0), .Size = New Size(70, 30), .TextAlign = ContentAlignment.MiddleLeft},
                        New Button With {.Text = StringaTesto(2477), .Location = New Point(236, 3), .Size = New Size(55, 24), .Visible = False},
                        New Button With {.Text = StringaTesto(2475), .Location = New Point(293, 3), .Size = New Size(55, 24), .Visible = False}}
                    If Not tenuta Then ReDim Preserve c(5)
                    c(0).Controls.AddRange(c.Skip(1).ToArray)
                    .Panel34.Controls.Add(c(0))
                    For k As Integer = 0 To c.Length - 1
                        AddHandler c(k).Click, If(tenuta, gestori1, gestori2)(k)
                    Next
                    If tenuta Then tenute.Add(c) Else trovate.Add(c)
                Next
            Next
            .panel_1 = Colonna(Of Panel)(tenute, 0) : .picturebox_1 = Colonna(Of PictureBox)(tenute, 1) : .picturebox_3 = Colonna(Of PictureBox)(tenute, 2)
            .lab_1 = Colonna(Of Label)(tenute, 3) : .lab_status_1 = Colonna(Of Label)(tenute, 4)
            .butt_connetti = Colonna(Of Button)(tenute, 5) : .butt_elimina = Colonna(Of Button)(tenute, 6)
            .panel_2 = Colonna(Of Panel)(trovate, 0) : .picturebox_2 = Colonna(Of PictureBox)(trovate, 1) : .picturebox_4 = Colonna(Of PictureBox)(trovate, 2)
            .lab_2 = Colonna(Of Label)(trovate, 3) : .lab_status_2 = Colonna(Of Label)(trovate, 4) : .butt_discovery_connetti = Colonna(Of Button)(trovate, 5)
        End With
    End Sub

    ''' <summary>The k-th control of each row.</summary>
    Private Function Colonna(Of T As Control)(ByVal righe As List(Of Control()), ByVal k As Integer) As T()
        Return righe.Select(Function(c) DirectCast(c(k), T)).ToArray
    End Function

End Class
