' Gates menu items by the user's profile, shows grid columns and rows chosen by text files tied to
' the current access point's MAC address, and tracks HID devices being plugged in and pulled out.
' RegisterDeviceChange subscribes the form's window to device-interface notifications for the
' class GUID that SLAB_CP2110 supplies. WndProc passes each WM_DEVICECHANGE message to
' OnDeviceChange, which disconnects if the removed device is the open one and then calls
' UpdateDeviceList. UpdateDeviceList rebuilds either the HD208 list or the CP2110 list, chosen by
' TipoConnessione. Much of the state is shared, including matr, Info_NET, statoConnessione and the
' setup forms.
Imports System.IO
Imports System.Text

Imports System.Runtime.InteropServices

Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Reflection

Imports IWshRuntimeLibrary
Imports System.Runtime.Serialization.Formatters.Binary
Imports MySql.Data.MySqlClient
Imports LocalDB


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the permission-driven menu items on or off from fg_CFR21_part11, the user's profile
    ''' and the first row of that profile's permission table.
    ''' </summary>
    Public Sub Abilitazioni_cfr()

        ' With fg_CFR21_part11 off, no profile check runs: both menus are enabled, and
        ' ToolStripMenuItem7 and the HID terminal keep whatever state they already had.
        If fg_CFR21_part11 = False Then
            Me.ToolStripMenuItem_CFR21.Enabled = True
            Me.SessionManagerMySQLToolStripMenuItem.Enabled = True
            Exit Sub
        End If
        ' Profiles 0 and 1 lose the CFR21 menu; profile 2 and above keep it.
        If Info_USER.profile < 2 Then
            Me.ToolStripMenuItem_CFR21.Enabled = False
        Else
            Me.ToolStripMenuItem_CFR21.Enabled = True
        End If


        ' A "0" in column n19 or n18 of the matching table disables the item; any other value
        ' leaves it enabled. For example, with profile 1 and dt_superuser row 0 holding n19 = "0"
        ' and n18 = "1", only ToolStripMenuItem7 is disabled. A profile outside 0 to 2 leaves both
        ' items enabled.
        Dim p1 As Boolean = True
        Dim p2 As Boolean = True
        Select Case Info_USER.profile
            Case "0" 'user
                If dt_user.Rows(0)("n19").ToString = "0" Then p1 = False
                If dt_user.Rows(0)("n18").ToString = "0" Then p2 = False
                Exit Select
            Case "1" 'resp prova
                If dt_superuser.Rows(0)("n19").ToString = "0" Then p1 = False
                If dt_superuser.Rows(0)("n18").ToString = "0" Then p2 = False
                Exit Select
            Case "2" 'admin
                If dt_admin.Rows(0)("n19").ToString = "0" Then p1 = False
                If dt_admin.Rows(0)("n18").ToString = "0" Then p2 = False
                Exit Select
        End Select

        Me.ToolStripMenuItem7.Enabled = p1
        Me.HIDterminalToolStripMenuItem.Enabled = p2

        ' Execution only reaches this line when fg_CFR21_part11 is True, so the session manager
        ' ends up disabled.
        Me.SessionManagerMySQLToolStripMenuItem.Enabled = Not fg_CFR21_part11

    End Sub

    ''' <summary>
    ''' SetStyle is a protected member of Control, so it is found and invoked through reflection. If
    ''' the lookup finds nothing, the call does nothing.
    ''' </summary>
    Private Sub ChangeControlStyles(ByVal ctrl As Control, ByVal flag As ControlStyles, ByVal value As Boolean)
        Dim method As MethodInfo = ctrl.GetType().GetMethod("SetStyle", BindingFlags.Instance Or BindingFlags.NonPublic)
        If (method IsNot Nothing) Then
            method.Invoke(ctrl, New Object() {flag, value})
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds what dataGridView_Principale shows, using three files in DirectoryIni whose names
    ''' end with the access point's MAC address: SetupView for columns, DevicesList for devices and
    ''' GroupsList for groups. It then fills ComboBox1, sets AddrSelect and marks Info_NET entries
    ''' that are visible. The files must exist, because File.ReadAllText throws when a file is
    ''' missing.
    ''' </summary>
    Sub VisibleDataGridView()

        ' Layout is suspended while many columns and rows change visibility, and resumed at the
        ' end.
        dataGridView_Principale.SuspendLayout()

        If dataGridView_Principale.Rows.Count > 0 Then
            dataGridView_Principale.ClearSelection()
        End If


        ComboBox1.Items.Clear()

        Dim MacAddress As String = Info_AP(matr).MacAddress

        Dim ColWidth_art As String = System.IO.File.ReadAllText(DirectoryIni & "SetupView" & MacAddress & ".txt", System.Text.Encoding.UTF8)
        ColWidth_art = ColWidth_art.Trim()


        Dim lista_gruppi_array As List(Of String)
        Dim lista_dispositivi_array As List(Of String)
        Dim lista_totale_gruppi_array As List(Of String)

        Dim array_dispositivi() As String
        Dim contenuto_dispositivi As String

        Dim contenuto_gruppi As String

        ' Every column is hidden first, so only columns listed in SetupView appear.
        For i As Integer = 0 To dataGridView_Principale.ColumnCount - 1
            dataGridView_Principale.Columns(i).Visible = False
        Next

        ' Each line of SetupView has the form StringaTesto(n). The number n picks a header text
        ' from Dizionario, and the column with that header becomes visible, ordered as the lines
        ' are. For example, the lines StringaTesto(12) and StringaTesto(7) give DisplayIndex 0 and
        ' 1 to those two columns. A line without a number makes CInt throw.
        If ColWidth_art <> "" Then
            Dim index_col_visible As Integer

            index_col_visible = 0
            Dim array_col() As String
            array_col = ColWidth_art.Split(vbLf)
            For j As Integer = 0 To array_col.Length - 1
                If array_col(j).Contains(vbCr) Then
                    array_col(j) = array_col(j).Replace(vbCr, "")
                    array_col(j) = array_col(j).Trim
                End If
                Dim param As String = array_col(j)
                param = param.Replace("StringaTesto(", "")
                param = param.Replace(")", "")
                Dim contenuto_colonna As String = Dizionario.StringaTesto(CInt(param.Trim))
                For jj As Integer = 0 To dataGridView_Principale.ColumnCount - 1
                    If dataGridView_Principale.Columns(jj).HeaderText = contenuto_colonna Then
                        dataGridView_Principale.Columns(jj).DisplayIndex = index_col_visible
                        dataGridView_Principale.Columns(jj).Visible = True
                        index_col_visible += 1
                        Exit For
                    End If
                Next
            Next
        End If

        contenuto_dispositivi = System.IO.File.ReadAllText(DirectoryIni & "DevicesList" & MacAddress & ".txt", System.Text.Encoding.UTF8)
        contenuto_dispositivi = contenuto_dispositivi.Trim()


        ' An empty DevicesList is regenerated from the present Info_NET entries, one
        ' InstrType_MacAddress per line, and saved, so later runs read the same list. These names
        ' are later matched against each row's header cell.
        If contenuto_dispositivi = "" Then
            Dim sb As New StringBuilder()
            For j As Integer = 0 To 254
                If Info_NET(matr, j).Present Then
                    sb.Append(Info_NET(matr, j).InstrType & "_" & Info_NET(matr, j).MacAddress & vbNewLine)
                End If
            Next
            System.IO.File.WriteAllText(DirectoryIni & "DevicesList" & MacAddress & ".txt", sb.ToString)
            contenuto_dispositivi = sb.ToString.Trim
        End If

        lista_dispositivi_array = New List(Of String)
        lista_dispositivi_array.Clear()

        array_dispositivi = contenuto_dispositivi.Trim.Split(vbLf)

        contenuto_gruppi = System.IO.File.ReadAllText(DirectoryIni & "GroupsList" & MacAddress & ".txt", System.Text.Encoding.UTF8)
        contenuto_gruppi = contenuto_gruppi.Trim()

        lista_totale_gruppi_array = New List(Of String)

        ' An empty GroupsList is regenerated from the present entries' GroupName values. Cerca
        ' against lista_totale_gruppi_array keeps each name only once.
        If contenuto_gruppi = "" Then
            Dim sb As New StringBuilder()
            For j As Integer = 0 To 254
                If Info_NET(matr, j).Present Then
                    If Not Cerca(Info_NET(matr, j).GroupName, lista_totale_gruppi_array) Then
                        sb.Append(Info_NET(matr, j).GroupName & vbNewLine)
                        lista_totale_gruppi_array.Add(Info_NET(matr, j).GroupName)
                    End If
                End If
            Next
            System.IO.File.WriteAllText(DirectoryIni & "GroupsList" & MacAddress & ".txt", sb.ToString)
            contenuto_gruppi = sb.ToString.Trim
        End If

        lista_gruppi_array = New List(Of String)
        lista_gruppi_array.Clear()

        Dim array_gr() As String
        array_gr = contenuto_gruppi.Trim.Split(vbLf)
        ' Split on vbLf leaves a trailing vbCr on CRLF lines. It is stripped here, and blank lines
        ' are dropped, so the comparisons with grid values match exactly.
        For j As Integer = 0 To array_gr.Length - 1
            array_gr(j) = array_gr(j).Replace(vbCr, "")
            If array_gr(j) <> "" Then
                lista_gruppi_array.Add(array_gr(j))
            End If
        Next

        If array_dispositivi.Length > 0 Then

            For j As Integer = 0 To array_dispositivi.Length - 1
                If array_dispositivi(j).Contains(vbCr) Then
                    array_dispositivi(j) = array_dispositivi(j).Replace(vbCr, "")
                End If
                If array_dispositivi(j) <> "" Then
                    lista_dispositivi_array.Add(array_dispositivi(j))
                End If
            Next
        End If

        ' The grid refuses to hide the row of its data position: the position moves first to the
        ' first row that the lists show (with no row shown, the row of the position stays).
        Dim posizione As BindingManagerBase = BindingContext(dataGridView_Principale.DataSource)
        ' The scan runs from the last row down, so the position ends on the lowest matching row.
        ' For example, if rows 3 and 7 match, the position is set to 7 and then to 3.
        For j As Integer = dataGridView_Principale.RowCount - 1 To 0 Step -1
            If Cerca(dataGridView_Principale.Rows(j).Cells("GroupName").Value.ToString, lista_gruppi_array) AndAlso Cerca(dataGridView_Principale.Rows(j).HeaderCell.Value.ToString, lista_dispositivi_array) Then
                dataGridView_Principale.Rows(j).Visible = True
                posizione.Position = j
            End If
        Next

        ' Rows are hidden first, so with no groups listed every other row stays hidden.
        For j As Integer = 0 To dataGridView_Principale.RowCount - 1
            If j <> posizione.Position Then dataGridView_Principale.Rows(j).Visible = False
        Next

        ' A row stays visible only when both its GroupName and its header text are listed. Its
        ' MacAddress goes into ComboBox1 in row order. The row holding the data position is exempt
        ' from hiding.
        If lista_gruppi_array.Count > 0 Then
            For ii As Integer = 0 To dataGridView_Principale.RowCount - 1
                If Cerca(dataGridView_Principale.Rows(ii).Cells("GroupName").Value.ToString, lista_gruppi_array) Then
                    If Cerca(dataGridView_Principale.Rows(ii).HeaderCell.Value.ToString, lista_dispositivi_array) Then
                        dataGridView_Principale.Rows(ii).Visible = True
                        ComboBox1.Items.Add(dataGridView_Principale.Rows(ii).Cells("MacAddress").Value.ToString)
                    ElseIf ii <> posizione.Position Then
                        dataGridView_Principale.Rows(ii).Visible = False
                    End If
                ElseIf ii <> posizione.Position Then
                    dataGridView_Principale.Rows(ii).Visible = False
                End If
            Next
        End If

        ' The first MAC in ComboBox1 becomes the selection, and AddrSelect takes the index of the
        ' first Info_NET entry with that MAC. Any exception while checking an index is swallowed,
        ' and the search moves on.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.Text = ComboBox1.Items.Item(0)
            For ii As Integer = 0 To 255
                Try
                    If Info_NET(matr, ii).MacAddress = ComboBox1.Text Then
                        AddrSelect = ii
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next
        Else
            AddrSelect = ""
        End If

        SetColori_dataGridView1Rows()

        ' Selects cell 0 of the first visible row, if there is one.
        For i As Integer = 0 To dataGridView_Principale.RowCount - 1
            If dataGridView_Principale.Rows(i).Visible = True Then
                dataGridView_Principale.Item(0, i).Selected = True
                Exit For
            End If
        Next


        ' Every DataGridView flag is cleared first. A flag is then set again only for an Info_NET
        ' entry whose MAC equals the MacAddress of a visible row, so the flags mirror the grid
        ' exactly.
        For j As Integer = 0 To 255
            Info_NET(matr, j).DataGridView = False
        Next

        For i As Integer = 0 To dataGridView_Principale.RowCount - 1
            If dataGridView_Principale.Rows(i).Visible = True Then
                For j As Integer = 0 To 255
                    If Info_NET(matr, j).MacAddress = dataGridView_Principale.Rows(i).Cells("MacAddress").Value Then
                        Info_NET(matr, j).DataGridView = True
                    End If
                Next
            End If
        Next

        dataGridView_Principale.ResumeLayout()
        ' The grid is filled: from now on a row the user selects shows its device.
        fg_load_datagrid = False

    End Sub

    ''' <summary>
    ''' Sets white rows with light gray alternating rows. The alternating style follows row index,
    ''' not which rows are visible.
    ''' </summary>
    Private Sub SetColori_dataGridView1Rows()

        dataGridView_Principale.RowsDefaultCellStyle.BackColor = Color.White
        dataGridView_Principale.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

    End Sub

    ''' <summary>
    ''' Linear search for an exact match of val in Lista. It returns False for an empty list and
    ''' when nothing matches.
    ''' </summary>
    Private Function Cerca(ByVal val As String, ByVal Lista As List(Of String)) As Boolean

        If Lista.Count > 0 Then
            For i As Integer = 0 To Lista.Count - 1
                If val = Lista.Item(i) Then
                    Return True
                End If
            Next
        Else
            Return False
        End If

        Return False

    End Function

    Protected Overridable Overloads Sub OnDeviceArrived(ByVal args As EventArgs)
        RaiseEvent DeviceArrived(Me, args)
    End Sub

    Protected Overridable Overloads Sub OnDeviceRemoved(ByVal args As EventArgs)
        RaiseEvent DeviceRemoved(Me, args)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
    End Sub


    ''' <summary>
    ''' WM_DEVICECHANGE is handled before the base WndProc, and the base still processes every
    ''' message afterwards.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_DEVICECHANGE Then OnDeviceChange(m)

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Returns the letter of the lowest set bit among the mask's 26 low bits, counted from A. For
    ''' example, Unit = 4 (binary 100) shifts twice, so i = 2 and the result is "C". Unit is ByRef,
    ''' so the caller's variable is left shifted. With none of those bits set, i ends at 26 and
    ''' Chr(91) is returned.
    ''' </summary>
    Private Function GetDriveLetterFromMask(ByRef Unit As Integer)
        Dim i As Integer
        For i = 0 To 25
            If (Unit And 1) <> 0 Then
                Exit For
            End If
            Unit = Unit >> 1
        Next
        Return Chr(i + 65)
    End Function

    ''' <summary>
    ''' Handles DBT_DEVICEARRIVAL and the 0x8004 event. Only notifications whose device type is 5
    ''' are handled; this is the same value RegisterDeviceChange subscribes with.
    ''' </summary>
    Friend Sub OnDeviceChange(ByVal m As Message)

        If m.WParam.ToInt32 = DBT_DEVICEARRIVAL Or m.WParam.ToInt32 = &H8004 Then

            Dim dbv = New Win32.DEV_BROADCAST_DEVICEINTERFACE_1()

            Dim dbh = New Win32.DEV_BROADCAST_HDR()
            Marshal.PtrToStructure(m.LParam, dbh)

            If (dbh.dbch_devicetype = 5) Then
                ' The name buffer size is derived from the header's dbch_size. For example, a
                ' dbch_size of 100 gives tamanho 34, and a Char array with upper bound 34, so the
                ' structure can receive the name. szDevId takes the first 34 characters.
                Dim tamanho = CInt((dbh.dbch_size - 32) / 2)
                Dim vazio = New Char(tamanho) {}
                dbv.dbcc_name = vazio
                Marshal.PtrToStructure(m.LParam, dbv)
                Dim szDevId = New [String](dbv.dbcc_name, 0, tamanho)
                Dim path() As Byte
                path = New Byte(260) {}

                ' Only for 0x8004 is the notified path compared, ignoring case, with the open
                ' device's path. That path comes from HidUart_GetOpenedString, or from
                ' SelectedDeviceHID_HD208.DevicePath when TipoConnessione is "3", in which case
                ' iRet stays 0. On a match the device is disconnected and fg_connect is set.
                ' Exceptions in the comparison are swallowed.
                If m.WParam.ToInt32 = &H8004 Then
                    Dim iRet As Integer = 0
                    If TipoConnessione <> "3" Then
                        iRet = SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, path, &H3)
                    End If

                    If iRet = 0 Then

                        Try
                            Dim address As String = ConvertToString(path)
                            If TipoConnessione = "3" Then
                                address = SelectedDeviceHID_HD208.DevicePath
                            End If
                            If String.Compare(szDevId, address, True) = 0 Then

                                Disconnect()

                                fg_connect = True

                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

                ' Both events refresh the device list, whether or not a disconnect happened.
                UpdateDeviceList()

            End If

        End If

    End Sub

#Region "Close HD35AP/S"

    ''' <summary>
    ''' Kills myProcess when either flag is set, ignoring any exception from Kill. It then disposes
    ''' components, and after that calls Application.Exit, so disposing this form ends the
    ''' application.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        Try
            If fg_CFR21_IxteNix = True Or fg_Email_send = True Then
                myProcess.Kill()
            End If
        Catch ex As Exception

        End Try

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)

        Application.Exit()

    End Sub

#End Region

#Region "Device management"

    ''' <summary>
    ''' Refreshes the device combo for the current connection type. It returns True only when the
    ''' list was rebuilt and the previously selected entry is still in it. Types "1" and "2" return
    ''' False without touching anything. Changes are detected only by a different number of entries,
    ''' so swapping one device for another leaves the combo as it was.
    ''' </summary>
    Public Function UpdateDeviceList() As Boolean

        UpdateDeviceList = False

        Try

            If TipoConnessione = "1" Or TipoConnessione = "2" Then
                Return False
            End If

            Dim safetyArray As New List(Of String)
            Dim devicesArray As New List(Of String)

            Dim path() As Byte
            path = New Byte(260) {}

            Dim iRet As Integer
            Dim dwNumDevices As UInteger

            If TipoConnessione = "3" Then
                For i As Integer = 0 To m_comboHD208List.Items.Count - 1
                    safetyArray.Add(m_comboHD208List.Items(i).ToString())
                Next

                ' dwNumDevices is the array length when exactly one device is found, and one less
                ' otherwise. The loop's upper bound is the smaller of that and the last index. For
                ' example, three devices give dwNumDevices 2 and a bound of 2, so all three are
                ' checked.
                arrDeviceHID_HD208 = loaderHID_HD208.GetDevices().ToArray()

                If arrDeviceHID_HD208.Length > 0 Then
                    If arrDeviceHID_HD208.Length = 1 Then
                        dwNumDevices = arrDeviceHID_HD208.Length
                    Else
                        dwNumDevices = arrDeviceHID_HD208.Length - 1
                    End If
                Else
                    dwNumDevices = 0
                End If

                Dim fg_pre As Boolean = False
                Dim primo As Integer = 0
                If dwNumDevices > 0 Then
                    For i As Integer = 0 To Math.Min(CInt(dwNumDevices), arrDeviceHID_HD208.Length - 1)
                        If arrDeviceHID_HD208(i).ProductID = PID_HD208_B Or arrDeviceHID_HD208(i).ProductID = PID_HD208_C Then
                            If arrDeviceHID_HD208(i).VendorID = VID_HD208 Then

                                ' Each device with VID_HD208 and PID_HD208_B or PID_HD208_C adds
                                ' its serial number. primo holds the index of the latest match,
                                ' and that device becomes SelectedDeviceHID_HD208. If nothing
                                ' matches, the previous selection is kept.
                                devicesArray.Add(arrDeviceHID_HD208(i).SerialNumber)

                                If primo >= dwNumDevices Then
                                    Exit For
                                End If
                                fg_pre = True
                                primo = i
                            End If
                        End If
                    Next
                End If

                If fg_pre = True Then
                    SelectedDeviceHID_HD208 = arrDeviceHID_HD208(primo)
                End If

                If safetyArray.Count <> devicesArray.Count Then

                    ' After the rebuild, the earlier text is restored if its serial is still
                    ' listed; otherwise the first entry is chosen. When no device matches, the
                    ' combo is left empty and False is returned.
                    Dim deviceSerialNumber As String = m_comboHD208List.Text
                    m_comboHD208List.Items.Clear()

                    If devicesArray.Count > 0 Then
                        For j As Integer = 0 To devicesArray.Count - 1
                            m_comboHD208List.Items.Add(devicesArray.Item(j))
                        Next

                        For j As Integer = 0 To devicesArray.Count - 1
                            If devicesArray.Item(j) = deviceSerialNumber Then
                                m_comboHD208List.Text = deviceSerialNumber
                                UpdateDeviceList = True
                                Exit For
                            End If
                        Next
                        If Not UpdateDeviceList Then
                            m_comboHD208List.Text = m_comboHD208List.Items(0)
                        End If

                        Return UpdateDeviceList

                    Else

                        Return UpdateDeviceList

                    End If

                Else

                    Return UpdateDeviceList

                End If
            End If

            For i As Integer = 0 To m_comboDeviceList.Items.Count - 1
                safetyArray.Add(m_comboDeviceList.Items(i).ToString())
            Next

            ' For the CP2110 path, j counts the entries added and doubles as the device index
            ' passed to HidUart_GetString. The loop stops once j reaches the reported device
            ' count.
            iRet = SLAB_CP2110.HidUart_GetNumDevices(dwNumDevices, VID, PID)

            If iRet = 0 Then

                If dwNumDevices > 0 Then
                    Dim j As Integer = 0
                    For i As Integer = 0 To dwNumDevices - 1
                        Dim isOpened As Integer

                        ' When HidUart_IsOpened succeeds and m_hidUart equals hid_enumerator, the
                        ' open device is listed under hid_name instead of being queried.
                        iRet = SLAB_CP2110.HidUart_IsOpened(m_hidUart, isOpened)
                        If iRet = 0 Then
                            If m_hidUart = hid_enumerator Then
                                devicesArray.Add(hid_name)
                                j += 1
                                If j = dwNumDevices Then
                                    Exit For
                                End If
                            End If
                        Else
                            iRet = SLAB_CP2110.HidUart_GetString(j, VID, PID, path, &H4)
                            If iRet = 0 Then
                                Dim address As String = ConvertToString(path)
                                devicesArray.Add(address)
                                j += 1
                                If j = dwNumDevices Then
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If

            Else

                ' If the device count cannot be read while a connection is active, the connection
                ' state is reset. Toolbars are re-enabled, the state flags go back to -1, the
                ' connection and setup forms are disposed, and the background dump is reset.
                If statoConnessione > 0 Then

                    ToolStrip_L2_x.Enabled = True
                    MenuStrip.Enabled = True

                    statoConnessione = 0
                    fg_tcp_serial_connect = -1
                    GetIni_NET = -1
                    FormInConnessione.Dispose()
                    SetAP_state = -1
                    FormImposta_AP.Dispose()
                    SetED_state = -1
                    FormImposta_ED.Dispose()
                    SetRE_state = -1
                    FormImposta_RE.Dispose()

                    Reset_DumpBackground()

                End If

            End If

            If safetyArray.Count <> devicesArray.Count Then

                Dim deviceSerialNumber As String = m_comboDeviceList.Text
                m_comboDeviceList.Items.Clear()

                If devicesArray.Count > 0 Then
                    For j As Integer = 0 To devicesArray.Count - 1
                        m_comboDeviceList.Items.Add(devicesArray.Item(j))
                    Next

                    For j As Integer = 0 To devicesArray.Count - 1
                        If devicesArray.Item(j) = deviceSerialNumber Then
                            m_comboDeviceList.Text = deviceSerialNumber
                            UpdateDeviceList = True
                            Exit For
                        End If
                    Next
                    If Not UpdateDeviceList Then
                        m_comboDeviceList.Text = m_comboDeviceList.Items(0)
                    End If

                Else
                    ' A list that becomes empty while connected triggers the same reset. Before
                    ' that, fg_disconnessione_volontaria is set to False and the previously
                    ' selected entry is stored in sernum_strumento_connesso.
                    m_comboDeviceList.Items.Clear()

                    If statoConnessione > 0 Then

                        fg_disconnessione_volontaria = False
                        sernum_strumento_connesso = deviceSerialNumber

                        ToolStrip_L2_x.Enabled = True
                        MenuStrip.Enabled = True

                        statoConnessione = 0
                        fg_tcp_serial_connect = -1
                        GetIni_NET = -1
                        FormInConnessione.Dispose()
                        SetAP_state = -1
                        FormImposta_AP.Dispose()
                        SetED_state = -1
                        FormImposta_ED.Dispose()
                        SetRE_state = -1
                        FormImposta_RE.Dispose()

                        Reset_DumpBackground()

                    End If

                End If

            End If

        Catch ex As Exception
            ' Any exception is traced, and the function returns whatever result has been set so
            ' far.
            System.Diagnostics.Trace.WriteLine(ex.ToString())
        End Try

        Return UpdateDeviceList

    End Function

    ''' <summary>
    ''' Copies the filter structure into unmanaged memory, registers it for this form's Handle, and
    ''' stores the returned handle in m_hNotifyDevNode. The unmanaged buffer is freed right after
    ''' the call. From then on, matching events reach WndProc as WM_DEVICECHANGE.
    ''' </summary>
    Private Sub RegisterDeviceChange()
        Dim DevBroadcastDeviceInterface As Win32.DEV_BROADCAST_DEVICEINTERFACE
        DevBroadcastDeviceInterface = New Win32.DEV_BROADCAST_DEVICEINTERFACE()
        Dim myBroadcast As IntPtr, stat As IntPtr
        Dim mySize As Integer
        mySize = System.Runtime.InteropServices.Marshal.SizeOf(DevBroadcastDeviceInterface)
        DevBroadcastDeviceInterface.dbcc_size = mySize
        DevBroadcastDeviceInterface.dbcc_devicetype = 5
        DevBroadcastDeviceInterface.dbcc_reserved = 0
        SLAB_CP2110.HidUart_GetHidGuid(DevBroadcastDeviceInterface.dbcc_classguid)
        myBroadcast = System.Runtime.InteropServices.Marshal.AllocHGlobal(mySize)
        System.Runtime.InteropServices.Marshal.StructureToPtr(DevBroadcastDeviceInterface, myBroadcast, True)
        stat = Win32.RegisterDeviceNotification(Handle, myBroadcast, 0)
        m_hNotifyDevNode = stat
        System.Runtime.InteropServices.Marshal.FreeHGlobal(myBroadcast)
    End Sub

    Private Sub UnregisterDeviceChange()
        ' Unregisters only a handle that is not zero, then zeroes it, so calling this again does
        ' nothing.
        If (m_hNotifyDevNode <> 0) Then
            Win32.UnregisterDeviceNotification(m_hNotifyDevNode)
            m_hNotifyDevNode = 0
        End If
    End Sub

#End Region


End Class
