' Sets up the access point configuration dialog. The Load handler fixes the form size and stacks
' all page panels at one position. It then calls CaricaLabel, which fills the captions from
' StringaTesto, the unit and Modbus choice lists and the blank value labels, and enables controls
' from the strings in Info_AP(matr). After that, Load applies the MAC address check, and
' Abilitazioni_cfr applies the CFR permission check last, so those two settings win over
' CaricaLabel's defaults. LoadAdressID is separate: it builds the Modbus address lists from
' Info_AP(matr) and the Info_NET(matr, …) device table.
Imports System.Windows.Forms.ListView
Imports MySql.Data.MySqlClient
Imports System.Net.NetworkInformation
Imports System.IO.Ports
Imports ZedGraph
Imports System.Object

Partial Public Class FormImposta_AP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts every page back into its starting state, so calling it again clears earlier values.
    ''' Flags are cleared first and set again only at the end, so fg_load_setupAP is True only once
    ''' every list and caption has been filled.
    ''' </summary>
    Public Sub CaricaLabel()
        Dim i As Integer
        Dim p As Integer
        Dim k As Integer
        Dim y As Integer

        ' Both flags start False, so no pending modification carries over from an earlier load.
        Variabili.fg_load_setupAP = False
        Variabili.fg_modifyvalue_AP = False

        Me.Text = StringaTesto(2046)
        Button_Open.Text = StringaTesto(1544)
        Button_Save.Text = StringaTesto(1545)
        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        Button_reportAP.Text = StringaTesto(1619)

        ' Apply, Reload, Open, Save and the report button all start disabled while the wait cursor
        ' and the Label4 status text show that loading is under way.
        Button_Apply.Enabled = False
        Button_Reload.Enabled = False
        Button_Open.Enabled = False
        Button_Save.Enabled = False

        Panel9.Enabled = True
        Button_reportAP.Enabled = False

        Cursor = Cursors.WaitCursor
        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""

        ' Six parity entries and two waiting-time entries are written to fixed slots. ComboBox7B_3
        ' and ComboBox7B_4 are later filled by Length, so the order here sets each entry's
        ' position in those lists.
        parita_MODBUS(0) = StringaTesto(1525)
        parita_MODBUS(1) = StringaTesto(1526)
        parita_MODBUS(2) = StringaTesto(1527)
        parita_MODBUS(3) = StringaTesto(1528)
        parita_MODBUS(4) = StringaTesto(1529)
        parita_MODBUS(5) = StringaTesto(1530)
        attesa_MODBUS(0) = StringaTesto(1540)
        attesa_MODBUS(1) = StringaTesto(1541)
        ' The Modbus rates and interfaces of the access point: ModBaud sends the position in the list.
        baud_MODBUS = {"9600", "19200", "38400", "57600", "115200"}
        ' ComboBox7B_2 later shows the first entry, RS232, and is disabled, so the user cannot
        ' change the interface.
        interfaccia_MODBUS = {"RS232", "RS485"}

        '-------------------------   PAGINE STRUMENTO    ----------------------------
        '------ PAGINA SELEZIONE SONDE ------
        Panel1B.Visible = False                    'pagina 1B
        Panel2B.Visible = False                    'pagina 2B
        Panel3B.Visible = False                    'pagina 3B
        Panel4B.Visible = False                    'pagina 4B
        Panel6B.Visible = False                    'pagina 6B
        Panel7B.Visible = False                    'pagina 7B

        'Label select AP
        Label1A.Text = StringaTesto(1656)
        ' The selector labels reuse the page-title texts (1656, 2041, 1471, 2047, 2057, 1493,
        ' 2125), so each selector matches the title of its page.
        Label2A.Text = StringaTesto(2041)
        Label3A.Text = StringaTesto(1471)
        Label4A.Text = StringaTesto(2047)
        ListView4B_1.Items.Clear()
        ToolStripStatusLabel1.Text = ""
        Label6A.Text = StringaTesto(2057)
        Label7A.Text = StringaTesto(1493)
        Label8A.Text = StringaTesto(2125)

        '------ PAGINA SETUP PRODOTTO ------
        Label1B.Text = StringaTesto(1656)
        ' This caption joins two texts with " - ", unlike the single-text captions around it.
        Label1B_15A.Text = StringaTesto(1647) & " - " & StringaTesto(2036)
        Label1B_1A.Text = StringaTesto(1646)           'testo serial no
        Label1B_3A.Text = StringaTesto(1648)           'range misura
        Label1B_4A.Text = StringaTesto(1649)           'fondo scala 1
        Label1B_5A.Text = StringaTesto(1651)           'atmosfera
        Label1B_6A.Text = StringaTesto(1650)           'umidita
        Label1B_7A.Text = StringaTesto(2030)           'data taratura
        Label1B_8A.Text = StringaTesto(1657)           'acquisition
        Label1B_9A.Text = StringaTesto(2031)           'registration
        Label1B_10A.Text = StringaTesto(2032)          'cyle interval
        Label1B_11A.Text = StringaTesto(1676)          'acq ris atm
        Label1B_12A.Text = StringaTesto(1677)          'acq ris umidita
        Label1B_17A.Text = StringaTesto(2071)          'Acq. Risoluzione
        Label1B_13A.Text = StringaTesto(2033)          'testo 1
        Label1B_14A.Text = StringaTesto(2034)          'testo 2
        Label1B_16A.Text = StringaTesto(2035)          'ultimo backup
        Label1B_18A.Text = StringaTesto(2074)          'numero prodotti da leggere
        Label1B_19A.Text = StringaTesto(2802)          'Versione FW

        ' The value labels stay blank until instrument data is shown, so no value from an earlier
        ' load stays visible.
        Label1B_15B.Text = ""
        Label1B_1B.Text = ""
        Label1B_3B.Text = ""
        Label1B_4B.Text = ""
        Label1B_5B.Text = ""
        Label1B_6B.Text = ""
        Label1B_7B.Text = ""
        Label1B_8B.Text = ""
        Label1B_9B.Text = ""
        Label1B_10B.Text = ""
        Label1B_11B.Text = ""
        Label1B_12B.Text = ""
        Label1B_17B.Text = ""
        Label1B_18B.Text = ""
        Label1B_13B.Text = ""
        Label1B_14B.Text = ""
        Label1B_16B.Text = ""
        Label1B_19B.Text = ""
        '--------------------------   PAGINE SETUP STRUMENTO     ---------------------------
        '------ PAGINA 2B ------
        Label2B.Text = StringaTesto(2041)
        Label2B_1.Text = StringaTesto(1651)           'Confirm Atmosferic Pressure
        Label2B_2.Text = StringaTesto(1650)           'Confirm Relative Humidity
        Label2B_5.Text = StringaTesto(2044)           'Alarm function
        GroupBox1.Text = StringaTesto(4461)
        Label7.Text = StringaTesto(4460)
        Button2B_1.Text = StringaTesto(2064)
        GroupBox2B_1.Text = StringaTesto(2031)       'registration
        RadioButton2B_1.Text = StringaTesto(2042)
        RadioButton2B_2.Text = StringaTesto(2043)
        GroupBox2B_2.Text = StringaTesto(2032)       'ciclo registrazione
        RadioButton2B_3.Text = StringaTesto(2042)
        RadioButton2B_4.Text = StringaTesto(2043)
        GroupBox2B_3.Text = StringaTesto(2045)
        GroupBox2B_4.Text = StringaTesto(2074)
        GroupBox2B_5.Text = StringaTesto(2075)
        CheckBox2B_1.Text = StringaTesto(2076)
        TextBox2B_1.Text = ""
        TextBox2B_2.Text = ""
        NumericUpDown2B_2.Value = 0

        '------ PAGINA 3B ------
        Label3B.Text = StringaTesto(1471)
        Label3B_1.Text = StringaTesto(1473)            'Temperature
        Label3B_2.Text = StringaTesto(1474)            'Pressure
        Label3B_3.Text = StringaTesto(1472)            'Relative Humidity
        Label3B_4.Text = StringaTesto(3317)            'Wind
        Label3B_5.Text = StringaTesto(3318)            'Rain
        Label3B_6.Text = StringaTesto(3319)            'Delta pressure
        '----------------------------------
        CheckBox3B_1.Text = StringaTesto(2077)
        CheckBox3B_2.Text = StringaTesto(2077)
        CheckBox3B_3.Text = StringaTesto(2077)
        CheckBox3B_4.Text = StringaTesto(2077)
        CheckBox3B_5.Text = StringaTesto(2077)
        CheckBox3B_6.Text = StringaTesto(2077)
        '----------------------------------
        'UM Temperature
        ComboBox3B_1.Items.Clear()
        ' When fg_japan is set, each unit combo is filled from the matching _japan array instead
        ' of the standard one. The item order follows the chosen array.
        If fg_japan = False Then
            For i = 0 To strUmTemperature.Length - 1
                ComboBox3B_1.Items.Add(strUmTemperature(i))
            Next
        Else
            For i = 0 To strUmTemperature_japan.Length - 1
                ComboBox3B_1.Items.Add(strUmTemperature_japan(i))
            Next
        End If
        'UM Pressure
        ComboBox3B_2.Items.Clear()
        If fg_japan = False Then
            For i = 0 To strUmPressure.Length - 1
                ComboBox3B_2.Items.Add(strUmPressure(i))
            Next
        Else
            For i = 0 To strUmPressure_japan.Length - 1
                ComboBox3B_2.Items.Add(strUmPressure_japan(i))
            Next
        End If
        'UM Air Speed
        ComboBox3B_3.Items.Clear()
        If fg_japan = False Then
            For i = 0 To strUmAirSpeed.Length - 1
                ComboBox3B_3.Items.Add(strUmAirSpeed(i))
            Next
        Else
            For i = 0 To strUmAirSpeed_japan.Length - 1
                ComboBox3B_3.Items.Add(strUmAirSpeed_japan(i))
            Next
        End If
        'UM Rain
        ComboBox3B_4.Items.Clear()
        If fg_japan = False Then
            For i = 0 To strUmRain.Length - 1
                ComboBox3B_4.Items.Add(strUmRain(i))
            Next
        Else
            For i = 0 To strUmRain_japan.Length - 1
                ComboBox3B_4.Items.Add(strUmRain_japan(i))
            Next
        End If
        'UM Delta Pressure
        ComboBox3B_5.Items.Clear()
        If fg_japan = False Then
            ' The two delta-pressure combos use the same pressure unit lists. They are enabled by
            ' separate flags, UmPressDiff_r4_Enable and UmPressDiff_r1_r2_r3_r5_Enable.
            For i = 0 To strUmPressure.Length - 1
                ComboBox3B_5.Items.Add(strUmPressure(i))
            Next
        Else
            For i = 0 To strUmPressure_japan.Length - 1
                ComboBox3B_5.Items.Add(strUmPressure_japan(i))
            Next
        End If
        ComboBox3B_6.Items.Clear()
        If fg_japan = False Then
            For i = 0 To strUmPressure.Length - 1
                ComboBox3B_6.Items.Add(strUmPressure(i))
            Next
        Else
            For i = 0 To strUmPressure_japan.Length - 1
                ComboBox3B_6.Items.Add(strUmPressure_japan(i))
            Next
        End If
        '----------------------------------
        If Info_AP(matr).UmTemp_Enable = "0" Then
            ComboBox3B_1.Enabled = False
        Else
            ComboBox3B_1.Enabled = True
        End If
        If Info_AP(matr).UmPress_Enable = "0" Then
            ComboBox3B_2.Enabled = False
        Else
            ComboBox3B_2.Enabled = True
        End If
        If Info_AP(matr).UmWind_Enable = "0" Then
            ComboBox3B_3.Enabled = False
        Else
            ComboBox3B_3.Enabled = True
        End If
        '------
        CheckBox3B_1.Checked = False
        If Info_AP(matr).UmPioggia_Enable = "0" Then
            ComboBox3B_4.Enabled = False
        Else
            ComboBox3B_4.Enabled = True
        End If
        If Info_AP(matr).UmPressDiff_r4_Enable = "0" Then
            ComboBox3B_5.Enabled = False
        Else
            ComboBox3B_5.Enabled = True
        End If
        If Info_AP(matr).UmPressDiff_r1_r2_r3_r5_Enable = "0" Then
            ComboBox3B_6.Enabled = False
        Else
            ComboBox3B_6.Enabled = True
        End If

        '------ PAGINA 4B ------
        Label4B.Text = StringaTesto(2047)
        ToolStripStatusLabel1.Text = ""
        Label4B_1.Text = StringaTesto(2048)           'canale logico
        Label4B_2.Text = StringaTesto(2062)           'canale analogico
        Label4B_3.Text = StringaTesto(2049)           'descrizione canale
        ComboBox4B_1.Items.Clear()
        ' CInt converts the channel count. "4" adds items 0 to 3, and "0" leaves the list empty. A
        ' non-numeric value raises InvalidCastException, which leaves CaricaLabel before the later
        ' pages and flags are set.
        For p = 0 To CInt(Info_AP(matr).Number_RfLogicalChan) - 1
            ComboBox4B_1.Items.Add(p)
        Next p
        Button4B_1.Text = StringaTesto(2050)          'button configurazione
        Button4B_2.Text = StringaTesto(2056)

        '------ PAGINA 6B ------
        Label6B.Text = StringaTesto(2057)
        Label6B_1.Text = StringaTesto(2058)           'Password
        TextBox6B_1.Text = ""
        Button6B_1.Text = StringaTesto(2303)
        ' The button starts disabled while the password box is empty.
        Button6B_1.Enabled = False


        '------ PAGINA 7B ------
        Label7B.Text = StringaTesto(1493)             'Comunicazioni
        Label7B_1.Text = StringaTesto(1535)           'Baud Rate
        Label7B_2.Text = StringaTesto(1536)           'Interface
        Label7B_3.Text = StringaTesto(1537)           'Parity
        Label7B_4.Text = StringaTesto(1538)           'Stop Bits
        Label7B_5.Text = StringaTesto(1539)           'Waiting Time
        Label7B_6.Text = StringaTesto(2039)           'Test Trasmission Parameter
        Label7B_7.Text = StringaTesto(2040)           'RS232
        Label7B_8.Text = StringaTesto(2060)           'Network

        GroupBox7B_1.Text = StringaTesto(2038)        'RS232
        Button7B_1.Text = StringaTesto(2061)          'Test Connection
        ComboBox7B_1.Items.Clear()
        ' The rates are added in the order of baud_MODBUS, so ComboBox7B_1's SelectedIndex equals
        ' the position in that array; for example, index 2 is "38400".
        For p = 0 To baud_MODBUS.Length - 1
            ComboBox7B_1.Items.Add(baud_MODBUS(p))
        Next
        ComboBox7B_2.Items.Clear()
        For p = 0 To interfaccia_MODBUS.Length - 1
            ComboBox7B_2.Items.Add(interfaccia_MODBUS(p))
        Next
        ComboBox7B_2.Text = interfaccia_MODBUS(0)
        ComboBox7B_2.Enabled = False
        ComboBox7B_3.Items.Clear()
        For p = 0 To parita_MODBUS.Length - 1
            ComboBox7B_3.Items.Add(parita_MODBUS(p))
        Next
        ComboBox7B_4.Items.Clear()
        For p = 0 To attesa_MODBUS.Length - 1
            ComboBox7B_4.Items.Add(attesa_MODBUS(p))
        Next
        Button7B_1.Enabled = True

        GroupBox7B_2.Text = ""                        'network
        RadioButton7B_1.Text = StringaTesto(2133)     'LAN
        RadioButton7B_2.Text = StringaTesto(2134)     'WIFI

        '------ PAGINA 8B ------
        Label8B.Text = StringaTesto(2125)             'data e ora
        GroupBox8B_1.Text = StringaTesto(2184)        'regolazioni
        Button8B_2.Text = StringaTesto(2185)
        Label8B_1.Text = ""
        Label8B_3.Text = StringaTesto(2004)           'ora
        Label8B_4.Text = StringaTesto(2005)           'data
        RadioButton8B_1.Text = StringaTesto(2100)     'pc
        RadioButton8B_2.Text = StringaTesto(2101)     'manual
        ' The PC clock is the default time source, and the result box starts empty.
        RadioButton8B_1.Checked = True
        Button8B_1.Text = StringaTesto(1015)
        RichTextBox8B_1.Text = ""
        Button8B_1.Enabled = True
        ' Page 1 is selected only after every page is filled. Load may then call Seleziona(3)
        ' instead when the MAC address is "0".
        Seleziona(1)
        '-----------------------------------
        Select Case Info_AP(matr).InstrType

            ' The communications selector (Panel7A, its picture and label) is enabled only for
            ' APS, APR and APGS. AP, APG and APW disable it. Any other InstrType matches no Case
            ' and leaves the three controls as they were.
            Case "AP"
                Panel7A.Enabled = False
                PictureBox7A.Enabled = False
                Label7A.Enabled = False

            Case "APS", "APR", "APGS"
                Panel7A.Enabled = True
                PictureBox7A.Enabled = True
                Label7A.Enabled = True

            Case "APG"
                Panel7A.Enabled = False
                PictureBox7A.Enabled = False
                Label7A.Enabled = False

            Case "APW"
                Panel7A.Enabled = False
                PictureBox7A.Enabled = False
                Label7A.Enabled = False

        End Select

        ' Hides the marker pictures on pages 2B, 3B, 4B and 7B, so no marker from an earlier load
        ' stays visible.
        Call Reset_BackColor()

        ' fg_leggiInfoAP and fg_load_setupAP are set only here, at the very end, after every page
        ' is ready.
        fg_leggiInfoAP = True
        fg_load_setupAP = True

    End Sub

    '********************************************************************************************************************
    Public Sub FormImpostaStrumenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The report button is shown only when fg_CFR21_part11 is set. CaricaLabel still leaves it
        ' disabled.
        Button_reportAP.Visible = False
        If fg_CFR21_part11 = True Then
            Button_reportAP.Visible = True
        End If

        ' All page panels share one origin, so only the visible one is seen. StatusStrip2 sits
        ' below them at y = 477.
        Panel1B.Location = New Point(182, 9)
        Panel2B.Location = New Point(182, 9)
        Panel3B.Location = New Point(182, 9)
        Panel4B.Location = New Point(182, 9)
        Panel6B.Location = New Point(182, 9)
        Panel7B.Location = New Point(182, 9)
        Panel8B.Location = New Point(182, 9)
        Panel9B.Location = New Point(182, 9)
        StatusStrip2.Location = New Point(0, 477)

        ' Setting the minimum and maximum to the client size fixes the form at 704 × 533.
        Me.ClientSize = New System.Drawing.Size(704, 533)
        Me.MaximumSize = New System.Drawing.Size(704, 533)
        Me.MinimumSize = New System.Drawing.Size(704, 533)

        ' Runs before the MAC check, so the Enabled states and the Seleziona(3) call below
        ' override CaricaLabel's defaults.
        CaricaLabel()

        ' A MacAddress of exactly "0" disables the first two selectors and opens page 3. Any other
        ' string enables both and keeps the page CaricaLabel chose.
        If Info_AP(matr).MacAddress = "0" Then
            Panel1A.Enabled = False
            PictureBox1A.Enabled = False
            Label1A.Enabled = False

            Panel2A.Enabled = False
            PictureBox2A.Enabled = False
            Label2A.Enabled = False

            Seleziona(3)
        Else
            Panel1A.Enabled = True
            PictureBox1A.Enabled = True
            Label1A.Enabled = True

            Panel2A.Enabled = True
            PictureBox2A.Enabled = True
            Label2A.Enabled = True
        End If

        ' Runs last, so a denied permission disables pages even if earlier steps enabled them.
        Call Abilitazioni_cfr()

    End Sub
    '********************************************************************************************************************
    Public Sub Abilitazioni_cfr()
        ' Acts only when CFR 21 part 11 is active; otherwise the panels keep their current Enabled
        ' state. The profile code picks one table, and column n08 of its first row decides. "0"
        ' disables pages 2B, 7B, 3B, 6B and 9B, and any other value enables them. A profile other
        ' than "0", "1" or "2" leaves nn True. An empty table makes Rows(0) throw.
        If fg_CFR21_part11 = True Then
            Dim nn As Boolean = True
            Select Case Info_USER.profile
                Case "0"   'user
                    If dt_user.Rows(0).Item("n08").ToString = "0" Then
                        nn = False
                    End If
                Case "1"   'superuser
                    If dt_superuser.Rows(0).Item("n08").ToString = "0" Then
                        nn = False
                    End If
                Case "2"   'admin
                    If dt_admin.Rows(0).Item("n08").ToString = "0" Then
                        nn = False
                    End If
            End Select

            Panel2B.Enabled = nn
            Panel7B.Enabled = nn
            Panel3B.Enabled = nn
            Panel6B.Enabled = nn
            Panel9B.Enabled = nn
        End If
    End Sub
    '********************************************************************************************************************
    Public Sub Reset_BackColor()
        ' Every marker picture listed here is hidden; no colour is changed.
        PictureBox2B_1.Visible = False
        PictureBox2B_2.Visible = False
        PictureBox2B_6.Visible = False
        PictureBox2B_7.Visible = False
        PictureBox2B_8.Visible = False
        PictureBox2B_9.Visible = False
        PictureBox2B_10.Visible = False
        PictureBox3B_1.Visible = False
        PictureBox3B_2.Visible = False
        PictureBox3B_3.Visible = False
        PictureBox3B_4.Visible = False
        PictureBox3B_5.Visible = False
        PictureBox3B_6.Visible = False
        PictureBox4B_1W.Visible = False
        PictureBox7B_8.Visible = False
        PictureBox7B_1.Visible = False
        PictureBox7B_2.Visible = False
        PictureBox7B_3.Visible = False
        PictureBox7B_4.Visible = False
        PictureBox7B_5.Visible = False
        PictureBox7B_6.Visible = False
        PictureBox7B_7.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the Modbus address list with the access point's own address first, then each address of
    ''' Modbus_startAddr..Modbus_endAddr that no present device uses; the start and end lists get 001..247.
    ''' </summary>
    Public Sub LoadAdressID()
        comboBox7B_5.Items.Clear()
        ' Any exception, such as a non-numeric AddrID in CInt, stops the filling silently. The
        ' entries added so far stay in the list.
        Try
            ' The own address comes first and is always added. "{0:000}" pads it to three digits,
            ' so 5 becomes "005".
            comboBox7B_5.Items.Add(String.Format("{0:000}", Info_AP(matr).Modbus_Addr))
            ' The range is inclusive. If the start address is above the end address, the loop adds
            ' nothing and only the own address remains.
            For addr As Integer = Info_AP(matr).Modbus_startAddr To Info_AP(matr).Modbus_endAddr
                Dim usato As Boolean = (addr = Info_AP(matr).Modbus_Addr)
                ' All 255 Info_NET slots for this access point are checked, and only Present
                ' entries count as using an address. For example, with own address 10, range 8 to
                ' 12 and a device at 9, the list is 010, 008, 011, 012.
                For i As Integer = 1 To 255
                    If Info_NET(matr, i).Present AndAlso addr = CInt(Info_NET(matr, i).AddrID) Then usato = True
                Next i
                ' An address already used by a device, or equal to the own address, is skipped, so
                ' no address appears twice.
                If Not usato Then comboBox7B_5.Items.Add(String.Format("{0:000}", addr))
            Next addr
        Catch ex As System.Exception
        End Try
        ' Selects the first entry, normally the own address. The check skips this when the list is
        ' empty.
        If comboBox7B_5.Items.Count > 0 Then comboBox7B_5.Text = comboBox7B_5.Items(0)

        ComboBox7B_7.Items.Clear()
        ComboBox7B_8.Items.Clear()
        ' Both lists cover 1 to 247 in three-digit form. The start list shows "001" and the end
        ' list shows "247", so the widest range is selected by default.
        For addr As Integer = 1 To 247
            ComboBox7B_7.Items.Add(String.Format("{0:000}", addr))
            ComboBox7B_8.Items.Add(String.Format("{0:000}", addr))
        Next addr
        ComboBox7B_7.Text = ComboBox7B_7.Items(0)
        ComboBox7B_8.Text = ComboBox7B_8.Items(ComboBox7B_8.Items.Count - 1)
    End Sub

End Class
