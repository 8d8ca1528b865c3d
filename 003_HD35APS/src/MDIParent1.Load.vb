' Prepares the main window before it first appears. It builds ten pairs of DataTables, an info
' table and a data table per index, fills in their column schemas, and binds a grid to the first
' info table through a fixed set of hand-made columns. It then reads view, password-prompt and
' wait settings from text files under DirectoryIni and fills the serial-port option lists. For the
' TCP multi-client connection type it parses the address list into parallel arrays and a grid. The
' handler runs as one long sequence that relies on its own order: white.png is read before the
' image columns take their default, every grid column exists before the grid is bound, and fg_load
' stays raised from the first line until just after the final Refresh.
Imports HD35AP_S.Dizionario
Imports HD35AP_S.Costanti
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised once by the form's Load event, so everything here runs a single time per form
    ''' instance. Any exception that is not caught below ends the handler, and every later step is
    ''' skipped.
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Marks the whole setup span. It is lowered only at the end, after Me.Refresh, so changes
        ' made to controls in between happen while the flag is True.
        fg_load = True
        m_statusBar.Text = ""

        dt_copiaPopUp = New DataTable
        Label_BK.Text = StringaTesto(4441)
        ' The label is shown only when fg_CFR21_IxteNix is set. Its text comes from the string
        ' table by number, like every header below.
        Label_BK.Visible = fg_CFR21_IxteNix

        Dim fg_email_software_visible As Boolean = False
        ' Either flag is enough to show both e-mail menu entries. This is the same condition that,
        ' at the end of the handler, starts the external e-mail program.
        If fg_CFR21_IxteNix Or fg_Email_send Then fg_email_software_visible = True
        EmailSoftwareToolMenuItem.Visible = fg_email_software_visible
        EmailSoftwareToolStripMenuItem2.Visible = fg_email_software_visible

        'leggo white.png e metto in Variabili
        Dim ms1 As New IO.MemoryStream
        ' There is no Try around this block. If white.png is missing from DirectoryIni,
        ' FileMode.Open throws, the exception leaves the handler, and no table or grid below is
        ' built.
        Using fs As New System.IO.FileStream(DirectoryIni & "white.png", IO.FileMode.Open, IO.FileAccess.Read)
        Using im As Image = Image.FromStream(fs)

        ' Re-encodes the image as PNG into memory, so the bytes kept no longer depend on the file
        ' stream, which is closed right after.
        im.Save(ms1, System.Drawing.Imaging.ImageFormat.Png)
        ' GetBuffer hands over the MemoryStream's own underlying array rather than a copy. That
        ' array becomes the default value of every Byte() column of the info tables.
        Image_StreamWhite = ms1.GetBuffer()
        ms1.Close()
        End Using
        fs.Close()
        End Using

        Init_FlagED()
        TS_TimeOut_ScreenSaver.Text = ""


        ' Gives eleven slots, indices 0 to 10, and each one gets its own empty list, so no slot is
        ' Nothing afterwards.
        ReDim ListaDevice(10)
        For jj As Integer = 0 To 10
            ListaDevice(jj) = New List(Of Integer)
        Next

        ' Both timestamps start at the same load moment, so any difference between them starts at
        ' about zero.
        date1 = Now
        date2 = Now

        ' matr = 0 selects row 0 of Info_NET in the loop below and entry 0 of Info_AP further
        ' down.
        matr = 0
        dt_admin = New DataTable
        dt_superuser = New DataTable
        dt_user = New DataTable

        ListaDumpAP = New List(Of String)

        fg_leggiInfoED = False
        ' The value is assigned to Enabled, so with True all ten menu and strip items below start
        ' enabled.
        Dim disabilita_ftp As Boolean = True
        Strip_FTP.Enabled = disabilita_ftp
        SetupFTPToolStripMenuItem1.Enabled = disabilita_ftp
        ScaricodatiToolStripMenuItem.Enabled = disabilita_ftp
        StartdumpToolStripMenuItem.Enabled = disabilita_ftp
        SetupscaricodatiToolStripMenuItem.Enabled = disabilita_ftp
        SetupdumpToolStripMenuItem.Enabled = disabilita_ftp
        ConfigAPToolStripMenuItem.Enabled = disabilita_ftp
        SetupAlarmToolStripMenuItem.Enabled = disabilita_ftp
        ToolStripMenuItem9.Enabled = disabilita_ftp
        SetupAlarmToolStripMenuItem1.Enabled = disabilita_ftp


        m_comboHD208List.Location = New System.Drawing.Point(51, 2)
        ' dump_meas must already have at least 36 rows (0 to 35), since each row is resized in
        ' place. Each row gets 256 slots (0 to 255), all filled with the text "0" so no slot is
        ' Nothing.
        For ii As Integer = 0 To 35
            ReDim dump_meas(ii)(255)
            For jj As Integer = 0 To 255
                dump_meas(ii)(jj) = "0"
            Next
        Next

        ' For each of the 256 entries of Info_NET row matr, ch_vect is resized to 36 elements (0
        ' to 35). A ReDim without Preserve drops whatever that entry held before.
        For ii As Integer = 0 To 255
            ReDim Info_NET(matr, ii).ch_vect(35)
            Info_NET(matr, ii).ch_vect(35) = New Soglia
        Next
        Dim GUID As String

        GUID = GenerateGUID()
        Try
            fg_close_app = False
            If startMinimized Then
                loginPassword = 0
            End If

            If fg_close_app Then
                Me.Close()
            End If


        Catch ex As Exception
            ' Reached only if the block above throws. The modal Form_User then blocks the rest of
            ' Load until it is closed, with fg_newUser raised for it.
            fg_newUser = True
            Dim frmUser As New Form_User
            frmUser.ShowDialog()
        End Try
        ' The ListBox is created in code and is not added to any control collection here, so it
        ' holds items without appearing on the form.
        ListaComandi = New ListBox


        ' Builds ten table pairs, indices 0 to 9, so dataTable_Info and dataTable_Data must each
        ' already have at least ten slots. Column names in the info table must match the
        ' DataPropertyName values of the grid columns added later. Every info column has exactly
        ' one matching grid column, and the Setup button column is the only grid column with no
        ' table column behind it.
        For i1 As Integer = 0 To 9
            dataTable_Info(i1) = New DataTable("INFONET")

            ' Column types are given as type-name strings resolved at run time. Int32 columns
            ' accept only values convertible to integers when rows are filled.
            dataTable_Info(i1).Columns.Add("AddrID", Type.GetType("System.Int32"))
            dataTable_Info(i1).Columns.Add("InstrType", Type.GetType("System.String"))
            ' Byte-array columns feed the grid's image columns, which turn the stored bytes into
            ' the pictures shown in the cells. There are eight of them: ImgType, ImgStat, ImgBatt,
            ' ImgSgn, ImgLog, ImgRfAlarm, ImgMeasAlarm and ImgBuzz.
            dataTable_Info(i1).Columns.Add("ImgType", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("InstrModel", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("InstrSN", Type.GetType("System.Int32"))
            dataTable_Info(i1).Columns.Add("MacAddress", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("GroupName", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("UserCode", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ConnStatus", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ImgStat", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("Battery_Lev", Type.GetType("System.Int32"))
            dataTable_Info(i1).Columns.Add("ImgBatt", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("Rx_PWR", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("Multi_Hop", Type.GetType("System.Int32"))
            dataTable_Info(i1).Columns.Add("ImgSgn", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("RFTime", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("Time_Elapsed", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ConnMode", Type.GetType("System.String"))

            ' The fixed part of the schema runs from AddrID to ImgMeasAlarm, 36 columns in all.
            ' This matches display indices 0 to 35 in the grid block below.
            dataTable_Info(i1).Columns.Add("InstrFirmVer", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("InstrFirmDate", Type.GetType("System.String"))

            dataTable_Info(i1).Columns.Add("LogicalChannel", Type.GetType("System.Int32"))

            dataTable_Info(i1).Columns.Add("RecStruct", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("LogTime", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("LogMode", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("LogStatus", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ImgLog", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("Last_RF_Packet", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("per_MAC", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("RFTimeProblem", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("RE_Interference", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("Sign_Level", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("Device_Off", Type.GetType("System.String"))
            'nuovi 
            dataTable_Info(i1).Columns.Add("RF_Alarm", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ImgRfAlarm", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("Meas_Alarm", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ImgMeasAlarm", Type.GetType("System.Byte[]"))

            ' Adds the channel columns in interleaved pairs (chD_0, chU_0, chD_1, chU_1, and so on
            ' up to chU_35), 72 columns in all and numbered from zero.
            For ic As Integer = 0 To 35
                dataTable_Info(i1).Columns.Add("chD_" & ic.ToString, Type.GetType("System.String"))
                dataTable_Info(i1).Columns.Add("chU_" & ic.ToString, Type.GetType("System.String"))
            Next
            ' These three close the schema, bringing each info table to 111 columns.
            dataTable_Info(i1).Columns.Add("ActiveBuzzer", Type.GetType("System.String"))
            dataTable_Info(i1).Columns.Add("ImgBuzz", Type.GetType("System.Byte[]"))
            dataTable_Info(i1).Columns.Add("memberModbus", Type.GetType("System.String"))         'flag 7
            ' The image columns hold the blank image (white.png, read above) until a row gets its own:
            ' the grid's image cells can't size or paint an empty value.
            For Each colonna As DataColumn In dataTable_Info(i1).Columns
                If colonna.DataType Is GetType(Byte()) Then colonna.DefaultValue = Image_StreamWhite
            Next

            ' The data table numbers its channels from 1 to 36, unlike the zero-based chD_/chU_
            ' names of the info table. Each channel adds a STAT_, TYPE_ and MEAS_ triple after the
            ' four leading Double columns, giving 4 + 36 × 3 = 112 columns.
            dataTable_Data(i1) = New DataTable("DATANET")
            dataTable_Data(i1).Columns.Add("DATE_DOUBLE", Type.GetType("System.Double"))
            dataTable_Data(i1).Columns.Add("SIGN_LEVEL", Type.GetType("System.Double"))
            dataTable_Data(i1).Columns.Add("BATT_LEV", Type.GetType("System.Double"))
            dataTable_Data(i1).Columns.Add("BIT_MASK", Type.GetType("System.Double"))
            For ic As Integer = 1 To 36
                dataTable_Data(i1).Columns.Add("STAT_" & ic.ToString, Type.GetType("System.String"))
                dataTable_Data(i1).Columns.Add("TYPE_" & ic.ToString, Type.GetType("System.String"))
                dataTable_Data(i1).Columns.Add("MEAS_" & ic.ToString, Type.GetType("System.Double"))
            Next
        Next
        ' i always equals the number of grid columns already added. Each DisplayIndex therefore
        ' equals the column's own position, and the on-screen order follows the order of the Add
        ' calls.
        Dim i As Integer
        Dim columnText As DataGridViewColumn = New DataGridViewTextBoxColumn
        Dim columnImage As DataGridViewColumn = New DataGridViewImageColumn
        Dim columnButton As DataGridViewColumn = New DataGridViewButtonColumn

        CaricaStringhe_MDI()

        InitUnitMeas()
        PictureBox10.Visible = False
        PictureBox10.SizeMode = PictureBoxSizeMode.Zoom

        Info_AP(matr).GSM_status = "255"
        ' In demo mode the French, Spanish and both user-language menu entries are disabled. The
        ' other language entries are left as they are.
        If demo_program Then
            FrenchToolStripMenuItem1.Enabled = False
            SpanishToolStripMenuItem.Enabled = False
            UserlanguageToolStripMenuItem.Enabled = False
            SetupUserLanguageToolStripMenuItem.Enabled = False
        End If

        i = 0
        ' Header texts come from the string table. The numbers run from 1836 to 1887 in column
        ' order, with exceptions: MacAddress uses 2036, chD_7 to chU_11 use 2102 to 2111,
        ' memberModbus uses 2168, and channels 12 to 35 start at 4386.
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "AddrID", .Name = "AddrID", .HeaderText = StringaTesto(1836)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 1
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "InstrType", .Name = "InstrType", .HeaderText = StringaTesto(1837)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 2
        ' An image column bound to one of the Byte() columns. Until a row stores its own picture,
        ' it shows the white default set on the table column.
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgType", .Name = "ImgType", .HeaderText = StringaTesto(1838)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 3
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "InstrModel", .Name = "InstrModel", .HeaderText = StringaTesto(1839)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 4
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "InstrSN", .Name = "InstrSN", .HeaderText = StringaTesto(1840)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 5
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "MacAddress", .Name = "MacAddress", .HeaderText = StringaTesto(2036)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 6
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "GroupName", .Name = "GroupName", .HeaderText = StringaTesto(1841)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 7
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "UserCode", .Name = "UserCode", .HeaderText = StringaTesto(1842)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 8
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "ConnStatus", .Name = "ConnStatus", .HeaderText = StringaTesto(1843)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 9
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgStat", .Name = "ImgStat", .HeaderText = StringaTesto(1844)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 10
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Battery_Lev", .Name = "Battery_Lev", .HeaderText = StringaTesto(1845)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 11
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgBatt", .Name = "ImgBatt", .HeaderText = StringaTesto(1846)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 12
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Rx_PWR", .Name = "Rx_PWR", .HeaderText = StringaTesto(1847)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 13
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Multi_Hop", .Name = "Multi_Hop", .HeaderText = StringaTesto(1848)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 14
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgSgn", .Name = "ImgSgn", .HeaderText = StringaTesto(1849)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 15
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "RFTime", .Name = "RFTime", .HeaderText = StringaTesto(1850)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 16
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Time_Elapsed", .Name = "Time_Elapsed", .HeaderText = StringaTesto(1851)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 17
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "ConnMode", .Name = "ConnMode", .HeaderText = StringaTesto(1852)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 18
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "InstrFirmVer", .Name = "InstrFirmVer", .HeaderText = StringaTesto(1853)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 19
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "InstrFirmDate", .Name = "InstrFirmDate", .HeaderText = StringaTesto(1854)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 20
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "LogicalChannel", .Name = "LogicalChannel", .HeaderText = StringaTesto(1855)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 21
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "RecStruct", .Name = "RecStruct", .HeaderText = StringaTesto(1856)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 22
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "LogTime", .Name = "LogTime", .HeaderText = StringaTesto(1857)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 23
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "LogMode", .Name = "LogMode", .HeaderText = StringaTesto(1858)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 24
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "LogStatus", .Name = "LogStatus", .HeaderText = StringaTesto(1859)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 25
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgLog", .Name = "ImgLog", .HeaderText = StringaTesto(1860)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 26
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Last_RF_Packet", .Name = "Last_RF_Packet", .HeaderText = StringaTesto(1861)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 27
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "per_MAC", .Name = "per_MAC", .HeaderText = StringaTesto(1862)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 28
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "RFTimeProblem", .Name = "RFTimeProblem", .HeaderText = StringaTesto(1863)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 29
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "RE_Interference", .Name = "RE_Interference", .HeaderText = StringaTesto(1864)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 30
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Sign_Level", .Name = "Sign_Level", .HeaderText = StringaTesto(1865)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 31
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Device_Off", .Name = "Device_Off", .HeaderText = StringaTesto(1866)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i


        'RF_Active_Alarm
        i = 32
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "RF_Alarm", .Name = "RF_Alarm", .HeaderText = StringaTesto(1867)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i


        i = 33
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgRfAlarm", .Name = "ImgRfAlarm", .HeaderText = StringaTesto(1868)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i


        i = 34
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "Meas_Alarm", .Name = "Meas_Alarm", .HeaderText = StringaTesto(1869)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 35
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgMeasAlarm", .Name = "ImgMeasAlarm", .HeaderText = StringaTesto(1870)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 36
        ' Channel pairs 0 to 11 are written out one by one, at display indices 36 to 59. Pairs 12
        ' to 35 are added by the loop after memberModbus.
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_0", .Name = "chD_0", .HeaderText = StringaTesto(1871)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 37
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_0", .Name = "chU_0", .HeaderText = StringaTesto(1872)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 38
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_1", .Name = "chD_1", .HeaderText = StringaTesto(1873)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 39
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_1", .Name = "chU_1", .HeaderText = StringaTesto(1874)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 40
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_2", .Name = "chD_2", .HeaderText = StringaTesto(1875)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 41
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_2", .Name = "chU_2", .HeaderText = StringaTesto(1876)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 42
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_3", .Name = "chD_3", .HeaderText = StringaTesto(1877)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 43
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_3", .Name = "chU_3", .HeaderText = StringaTesto(1878)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 44
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_4", .Name = "chD_4", .HeaderText = StringaTesto(1879)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 45
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_4", .Name = "chU_4", .HeaderText = StringaTesto(1880)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 46
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_5", .Name = "chD_5", .HeaderText = StringaTesto(1881)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 47
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_5", .Name = "chU_5", .HeaderText = StringaTesto(1882)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 48
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_6", .Name = "chD_6", .HeaderText = StringaTesto(1883)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 49
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_6", .Name = "chU_6", .HeaderText = StringaTesto(1884)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 50
        ' From chD_7 onward the headers jump to a separate numbering block, 2102 to 2111. They are
        ' not the next entries after 1884.
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_7", .Name = "chD_7", .HeaderText = StringaTesto(2102)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 51
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_7", .Name = "chU_7", .HeaderText = StringaTesto(2103)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 52
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_8", .Name = "chD_8", .HeaderText = StringaTesto(2104)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 53
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_8", .Name = "chU_8", .HeaderText = StringaTesto(2105)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 54
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_9", .Name = "chD_9", .HeaderText = StringaTesto(2106)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 55
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_9", .Name = "chU_9", .HeaderText = StringaTesto(2107)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 56
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_10", .Name = "chD_10", .HeaderText = StringaTesto(2108)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 57
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_10", .Name = "chU_10", .HeaderText = StringaTesto(2109)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 58
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_11", .Name = "chD_11", .HeaderText = StringaTesto(2110)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 59
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_11", .Name = "chU_11", .HeaderText = StringaTesto(2111)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 60
        ' ActiveBuzzer and ImgBuzz come before channels 12 to 35 on screen, although in the table
        ' they follow all 36 channel pairs.
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "ActiveBuzzer", .Name = "ActiveBuzzer", .HeaderText = StringaTesto(1885)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        i = 61
        columnImage = New DataGridViewImageColumn() With {.DataPropertyName = "ImgBuzz", .Name = "ImgBuzz", .HeaderText = StringaTesto(1886)}
        dataGridView_Principale.Columns.Add(columnImage)
        dataGridView_Principale.Columns(columnImage.Name).DisplayIndex = i

        i = 62
        ' dataTable_Info has no column called Setup, so binding leaves these button cells without
        ' any table value.
        columnButton = New DataGridViewButtonColumn() With {.DataPropertyName = "Setup", .Name = "Setup", .HeaderText = StringaTesto(1887)}
        dataGridView_Principale.Columns.Add(columnButton)
        dataGridView_Principale.Columns(columnButton.Name).DisplayIndex = i

        i = 63
        ' memberModbus is the last column of the info table but appears at index 63. It sits
        ' before the remaining channel pairs, because display order follows the Add calls, not the
        ' table.
        columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "memberModbus", .Name = "memberModbus", .HeaderText = StringaTesto(2168)}
        dataGridView_Principale.Columns.Add(columnText)
        dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

        'flag 7
        Dim Cont_stringa As Integer = 4386
        For ii As Integer = 12 To 35
            i = i + 1

            columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chD_" & ii.ToString, .Name = "chD_" & ii.ToString, .HeaderText = StringaTesto(Cont_stringa)}
            dataGridView_Principale.Columns.Add(columnText)
            dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i

            Cont_stringa = Cont_stringa + 1
            i = i + 1
            columnText = New DataGridViewTextBoxColumn() With {.DataPropertyName = "chU_" & ii.ToString, .Name = "chU_" & ii.ToString, .HeaderText = StringaTesto(Cont_stringa)}
            dataGridView_Principale.Columns.Add(columnText)
            dataGridView_Principale.Columns(columnText.Name).DisplayIndex = i


            Cont_stringa = Cont_stringa + 1
        Next



        ' Only table 0 is bound here. The other nine info tables are built above but are not
        ' attached to the grid at this point.
        dataGridView_Principale.DataSource = dataTable_Info(0)
        ReDim MonitorLog(255)
        ReDim MonitorLogBuilder(255)
        ReDim dumpLogBuilder(255)
        PictureBox1.Visible = False

        Label_InfoAP.Text = ""

        SetColori_dataGridView1Rows()

        ' Reuses i as the loop counter, since the display-index count is no longer needed.
        ' MonitorLogBuilder, dumpLogBuilder and tb must each have room for index 254.
        For i = 0 To 254
            MonitorLogBuilder(i) = New Text.StringBuilder
            dumpLogBuilder(i) = New Text.StringBuilder
            tb(i) = New TextBox
        Next

        Command.Text = ""

        fg_zoom_in = False
        Me.Visible = False
        ViewSerialCommandToolStripMenuItem.Checked = False
        ' Derives the collapsed state from the menu check just cleared, so the serial-command
        ' panel and its menu mark start out in agreement.
        SplitContainer4.Panel2Collapsed = Not ViewSerialCommandToolStripMenuItem.Checked

        fg_connesso = False
        FlushInfoStrumento()
        fg_error_download = False
        counterCloseMonitor -= 1
        TopMost = True
        TopMost = False
        fg_FACTORY = False
        Control.CheckForIllegalCrossThreadCalls = False
        fg_about = False
        fg_stato_RS = False
        fg_serialPort = False
        Me.Text = NOME_DELTALOG

        ' View.txt must exist in DirectoryIni, or ReadAllText throws and is not caught. Lines are
        ' split on CR, and each piece is trimmed and stripped of LF, so CRLF endings work. The
        ' first four lines set toolbar, status bar, tree view and details, in that order. For
        ' example, "True", "False", "True", "True" shows the toolbar, hides Panel32, checks the
        ' tree view and selects details. A text CBool cannot convert, or fewer than four lines,
        ' throws.
        Dim ViewStr As String = System.IO.File.ReadAllText(String.Format("{0}View.txt", DirectoryIni), System.Text.Encoding.UTF8)
        Dim arr_str() As String = ViewStr.Trim.Split(Chr(13))
        For Ik As Integer = 0 To arr_str.Length - 1
            arr_str(Ik) = arr_str(Ik).Trim
            If arr_str(Ik).Contains(Chr(10)) Then arr_str(Ik) = arr_str(Ik).Replace(Chr(10), "")
        Next
        ToolBarToolStripMenuItem.Checked = CBool(arr_str(0))
        StatusBarToolStripMenuItem.Checked = CBool(arr_str(1))
        TreeviewToolStripMenuItem.Checked = CBool(arr_str(2))
        DettagliToolStripMenuItem.Checked = CBool(arr_str(3))
        ' The icon view is always the opposite of the details view, so exactly one of the two menu
        ' entries is checked.
        IconeToolStripMenuItem.Checked = Not DettagliToolStripMenuItem.Checked
        ToolStrip_L2_x.Visible = ToolBarToolStripMenuItem.Checked
        Panel32.Visible = StatusBarToolStripMenuItem.Checked

        ' ReqP.txt must exist. Only the text "True", after trimming, checks the menu entry; any
        ' other content, including an empty file, leaves it unchecked.
        Dim password_str As String = System.IO.File.ReadAllText(String.Format("{0}ReqP.txt", DirectoryIni), System.Text.Encoding.UTF8)
        password_str = password_str.Trim
        If password_str = "True" Then
            EnreqpasswordToolStripMenuItem.Checked = True
        Else
            EnreqpasswordToolStripMenuItem.Checked = False
        End If
        ' Copies the menu state into the flag used for the startup password prompt.
        fg_req_password_start_program = EnreqpasswordToolStripMenuItem.Checked


        CaricaDirectory()
        ' wait.txt is created with the default line if it is missing. Because of that, the read
        ' below always finds a file.
        If Not IO.File.Exists(String.Format("{0}wait.txt", DirectoryIni)) Then
            IO.File.WriteAllText(DirectoryIni & "wait.txt", "300;sec" & vbCrLf, System.Text.Encoding.ASCII)
        End If
        ' Reads ATTESA from the first field of wait.txt. For example, "120;sec" gives 120, and the
        ' text after the semicolon is never read. An empty file, a file without ';', or a first
        ' field Convert.ToInt32 rejects (such as "abc;sec", which throws FormatException into the
        ' Catch) all overwrite the file with the default line and set ATTESA to 300. A malformed
        ' hand edit is therefore replaced, not kept.
        Try
            Dim wait_str As String = IO.File.ReadAllText(DirectoryIni & "wait.txt")
            If wait_str = "" Then
                IO.File.WriteAllText(DirectoryIni & "wait.txt", "300;sec" & vbCrLf, System.Text.Encoding.ASCII)
                ATTESA = 300
            Else
                If Not wait_str.Contains(";") Then
                    IO.File.WriteAllText(DirectoryIni & "wait.txt", "300;sec" & vbCrLf, System.Text.Encoding.ASCII)
                    ATTESA = 300
                Else
                    Dim in_arr() As String = wait_str.Trim.Split(";")
                    ATTESA = Convert.ToInt32(in_arr(0).Trim)
                End If
            End If

        Catch ex As Exception
            IO.File.WriteAllText(DirectoryIni & "wait.txt", "300;sec" & vbCrLf, System.Text.Encoding.ASCII)
            ATTESA = 300
        End Try

        ' The login, activity and user entries all start hidden here. Code that shows them has to
        ' run after this point, such as Abilitazioni_cfr further down.
        ToolStripLogout.Visible = False
        ToolStripMenuItem_logo_cfr21.Visible = False
        Strip_Activity.Visible = False
        Strip_User.Visible = False
        ToolStripButton2.Visible = False
        AttivitaToolStripMenuItem.Visible = False
        SetupUserToolStripMenuItem.Visible = False

        InstrumentsToolStripMenuItem.Visible = False
        ToolStripSeparator22.Visible = False
        ToolStripSeparator23.Visible = False

        UtenteToolStripMenuItem.Text = ""
        UtenteToolStripMenuItem.ToolTipText = ""
        Label_TimeStamp.Text = ""
        Label_InstrModel.Text = ""
        Label_InstrSN.Text = ""
        Label_UserCode.Text = ""
        Label_GroupName.Text = ""

        TextInfoStrumento = ""


        ' Sizes the window to the full bounds of the primary screen, since My.Computer.Screen
        ' refers to it.
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Height = My.Computer.Screen.Bounds.Height
        Me.StartPosition = FormStartPosition.CenterScreen

        stato.temp_corr = False
        stato.user_corr = False
        stato.log_act = False
        stato.log_dil = False

        ConfiguraTasti_Disable()


        Me.Enabled = True


        SerialTimeOut = 10
        StartTimer1()

        aprFileAutomatico = -1
        ' Clears all 36 measurement labels, Lb_M1 to Lb_M36, so no stale value shows before the
        ' first reading.
        Lb_M1.Text = ""
        Lb_M2.Text = ""
        Lb_M3.Text = ""
        Lb_M4.Text = ""
        Lb_M5.Text = ""
        Lb_M6.Text = ""

        Lb_M7.Text = ""
        Lb_M8.Text = ""
        Lb_M9.Text = ""
        Lb_M10.Text = ""
        Lb_M11.Text = ""
        Lb_M12.Text = ""

        Lb_M13.Text = ""
        Lb_M14.Text = ""
        Lb_M15.Text = ""
        Lb_M16.Text = ""
        Lb_M17.Text = ""
        Lb_M18.Text = ""

        Lb_M19.Text = ""
        Lb_M20.Text = ""
        Lb_M21.Text = ""
        Lb_M22.Text = ""
        Lb_M23.Text = ""
        Lb_M24.Text = ""

        Lb_M25.Text = ""
        Lb_M26.Text = ""
        Lb_M27.Text = ""
        Lb_M28.Text = ""
        Lb_M29.Text = ""
        Lb_M30.Text = ""

        Lb_M31.Text = ""
        Lb_M32.Text = ""
        Lb_M33.Text = ""
        Lb_M34.Text = ""
        Lb_M35.Text = ""
        Lb_M36.Text = ""

        ' Thirteen baud rates, index 0 = 300 up to index 12 = 921600. Item(9) is "115200", so the
        ' default depends on this list order; inserting an entry earlier shifts the default.
        m_edit_baudrate.Items.Clear()
        m_edit_baudrate.Items.Add("300")
        m_edit_baudrate.Items.Add("600")
        m_edit_baudrate.Items.Add("1200")
        m_edit_baudrate.Items.Add("2400")
        m_edit_baudrate.Items.Add("4800")
        m_edit_baudrate.Items.Add("9600")
        m_edit_baudrate.Items.Add("19200")
        m_edit_baudrate.Items.Add("38400")
        m_edit_baudrate.Items.Add("57600")
        m_edit_baudrate.Items.Add("115200")
        m_edit_baudrate.Items.Add("230400")
        m_edit_baudrate.Items.Add("460800")
        m_edit_baudrate.Items.Add("921600")
        m_edit_baudrate.Text = m_edit_baudrate.Items.Item(9).ToString

        m_comboDataBits.Items.Clear()
        m_comboDataBits.Items.Add("5")
        m_comboDataBits.Items.Add("6")
        m_comboDataBits.Items.Add("7")
        m_comboDataBits.Items.Add("8")
        ' Each default is taken from the list itself, so the text always matches an entry: data
        ' bits Item(3) = "8", parity "N", stop bits "1" and flow control "No".
        m_comboDataBits.Text = m_comboDataBits.Items.Item(3).ToString

        m_comboParity.Items.Clear()
        m_comboParity.Items.Add("N")
        m_comboParity.Items.Add("O")
        m_comboParity.Items.Add("E")
        m_comboParity.Items.Add("M")
        m_comboParity.Items.Add("S")
        m_comboParity.Text = m_comboParity.Items.Item(0).ToString

        m_comboStopBits.Items.Clear()
        m_comboStopBits.Items.Add("1")
        m_comboStopBits.Items.Add("1.5/2")
        m_comboStopBits.Text = m_comboStopBits.Items.Item(0).ToString

        m_comboFlowControl.Items.Clear()
        m_comboFlowControl.Items.Add("No")
        m_comboFlowControl.Items.Add("Hw")
        m_comboFlowControl.Text = m_comboFlowControl.Items.Item(0).ToString

        ' EnableView is called with the one-based numbers 1 to 36, the same range as the 36 labels
        ' cleared above.
        For Ii As Integer = 1 To 36
            EnableView(Ii, False)
        Next

        ' Picks the language icon from the Language code. There is no Case Else, so an unlisted
        ' code leaves the icon as set in the designer.
        Select Case Language
            Case "USER"
                ToolStripMenuItem3.Image = My.Resources.text_underlined2
            Case "ITA"
                ToolStripMenuItem3.Image = My.Resources.flag_italy1
            Case "TED"
                ToolStripMenuItem3.Image = My.Resources.flag_germany
            Case "ENG"
                ToolStripMenuItem3.Image = My.Resources.flag_great_britain1
            Case "FRA"
                ToolStripMenuItem3.Image = My.Resources.flag_france1
            Case "ESP"
                ToolStripMenuItem3.Image = My.Resources.flag_spain1
            Case "JAP"
                ToolStripMenuItem3.Image = My.Resources.flag_japan
        End Select
        ' On each of the three tab pages the monitor panel is shown and the single-measure panel
        ' hidden. Both panels are docked Fill, so whichever is visible takes the whole page.
        TabControl_Monitor.Visible = True
        Panel_Monitor_TabPage1.Visible = True
        Panel_OneMeasure_TabPage1.Visible = False

        Panel_Monitor_TabPage2.Visible = True
        Panel_OneMeasure_TabPage2.Visible = False

        Panel_Monitor_TabPage3.Visible = True
        Panel_OneMeasure_TabPage3.Visible = False

        TabControl_Monitor.Dock = DockStyle.Fill
        Panel_Monitor_TabPage1.Dock = DockStyle.Fill
        Panel_OneMeasure_TabPage1.Dock = DockStyle.Fill

        Panel_Monitor_TabPage2.Dock = DockStyle.Fill
        Panel_OneMeasure_TabPage2.Dock = DockStyle.Fill

        Panel_Monitor_TabPage3.Dock = DockStyle.Fill
        Panel_OneMeasure_TabPage3.Dock = DockStyle.Fill

        fg_panel_data_monitor = 0
        SettingGraphic(0)
        SettingGraphic(1)
        SettingGraphic(2)
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        ' fg_view_YM starts as a copy of the check box state at load time.
        fg_view_YM = check_Monitor.Checked
        Set_fg_lettura_network(-1)

        ' Suspending layout makes the Dock and Visible changes cause a single layout pass when
        ' ResumeLayout runs.
        SplitContainer3.SuspendLayout()
        SplitContainer3.Dock = DockStyle.Fill

        SplitContainer3.Visible = True
        SplitContainer3.ResumeLayout()

        ' ControlStyles are protected members of Control, so the form cannot set
        ' OptimizedDoubleBuffer on the grid directly and goes through ChangeControlStyles.
        ChangeControlStyles(dataGridView_Principale, ControlStyles.OptimizedDoubleBuffer, True)


        ' DataGridView2 lists the multi-client endpoints. Column 1 takes the host part and column
        ' 2 the port part of each entry, as filled below.
        DataGridView2.Columns(0).HeaderText = ""
        DataGridView2.Columns(1).HeaderText = Dizionario.StringaTesto(1919)
        DataGridView2.Columns(2).HeaderText = Dizionario.StringaTesto(3179)

        ' Only this connection type shows the endpoint panel and fills it. Every other value
        ' collapses that panel.
        If TipoConnessione = "4" Then
            m_statusBar.Text = "Tcp multi-client"
            Lb_AP.Text = ""
            DataGridView2.Rows.Clear()

            SplitContainer5.Panel1Collapsed = False
            ' The list holds host:port entries separated by '#', with an optional trailing '#'.
            ' For example, "hostA:5000#hostB:5001#" loses its final '#' and splits into two
            ' entries. Each gives a grid row, address and port strings, and a port slot.
            ' multiIpAddr gets a value only where the host part parses as an IP address.
            If elencoTcpMultiAddress <> "" Then
                If elencoTcpMultiAddress.Trim.Contains("#") Then
                    ' Only one trailing '#' is removed. The trimmed result is written back into
                    ' elencoTcpMultiAddress itself.
                    If elencoTcpMultiAddress.Trim.EndsWith("#") Then
                        elencoTcpMultiAddress = elencoTcpMultiAddress.Trim.Substring(0, elencoTcpMultiAddress.Trim.Length - 1)
                    End If
                    Dim app_multiaddr() As String = elencoTcpMultiAddress.Trim.Split("#")
                    ' All four arrays are sized to the entry count. An entry without ':' gets no
                    ' grid row and leaves its slots at their defaults. That is why the row index
                    ' comes from Rows.Add and not from Ih, since the two can differ once an entry
                    ' is skipped.
                    ReDim multiPort(app_multiaddr.Length - 1)
                    ReDim multiIpAddr(app_multiaddr.Length - 1)

                    ReDim TcpMultiAddress(app_multiaddr.Length - 1)
                    ReDim TcpMultiPort(app_multiaddr.Length - 1)
                    For Ih As Integer = 0 To app_multiaddr.Length - 1
                        If app_multiaddr(Ih).Trim.Contains(":") Then
                            ' Only the first two parts are used, so "host:port:extra" is read as
                            ' host and port.
                            Dim app_addr_num() As String = app_multiaddr(Ih).Split(":")
                            Dim idxRow As Integer = DataGridView2.Rows.Add()
                            DataGridView2.Rows(idxRow).Cells(1).Value = app_addr_num(0)
                            DataGridView2.Rows(idxRow).Cells(2).Value = app_addr_num(1)
                            TcpMultiAddress(Ih) = app_addr_num(0)
                            TcpMultiPort(Ih) = app_addr_num(1)
                            ' A host name leaves the slot empty: the connect resolves it through DNS.
                            Net.IPAddress.TryParse(app_addr_num(0), multiIpAddr(Ih))
                            multiPort(Ih) = app_addr_num(1)


                        End If

                    Next
                Else
                    ' With no '#' the whole text is one entry. Row 0 can be written directly
                    ' because Rows.Clear has just emptied the grid. Without ':', the four arrays
                    ' are not resized here.
                    If elencoTcpMultiAddress.Trim.Contains(":") Then
                        ReDim multiPort(0)
                        ReDim multiIpAddr(0)

                        ReDim TcpMultiAddress(0)
                        ReDim TcpMultiPort(0)

                        Dim app_addr_num() As String = elencoTcpMultiAddress.Split(":")
                        DataGridView2.Rows.Add()
                        DataGridView2.Rows(0).Cells(1).Value = app_addr_num(0)
                        DataGridView2.Rows(0).Cells(2).Value = app_addr_num(1)
                        TcpMultiAddress(0) = app_addr_num(0)
                        TcpMultiPort(0) = app_addr_num(1)
                        Net.IPAddress.TryParse(app_addr_num(0), multiIpAddr(0))
                        multiPort(0) = app_addr_num(1)

                    End If


                End If


            End If


        Else
            SplitContainer5.Panel1Collapsed = True

        End If


        ' The refresh paints the finished setup before fg_load is lowered. From this point on,
        ' control changes count as normal activity.
        Me.Refresh()
        fg_load = False

        ' Runs after fg_load is cleared and after the login entries were hidden above.
        Abilitazioni_cfr()
        If fg_CFR21_IxteNix Or fg_Email_send Then
            '***************************************
            'lancio SOLO l'applicazione esterna x email
            '***************************************
            Info_USER.id = 1
            ' When the e-mail feature is on, Info_USER is filled with fixed values: profile "2",
            ' registration time set to now, and "-" in the descriptive fields. No login step
            ' supplies them.
            Info_USER.date_reg = Now
            Info_USER.login = "mirilia"
            Info_USER.password = "-"
            Info_USER.description = "-"
            Info_USER.inactive = "-"
            Info_USER.firstname = "-"
            Info_USER.surname = "-"
            Info_USER.email = "-"
            Info_USER.profile = "2"
            Info_USER.changePasswordAtLogon = "-"
            Info_USER.batch = "-"
            Info_USER.defaultView = "-"
            Info_USER.id_guid = "-"
            Info_USER.lastWriteTime = "-"

            ' The program is looked up in the folder of the running executable, not in
            ' DirectoryIni. If the file is not there, Start throws, and nothing here catches it.
            myProcess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\" & "HD35RAP-S-EMAIL_SERVER.exe"
            myProcess.Start()

            '***************************************
        End If
    End Sub

End Class
