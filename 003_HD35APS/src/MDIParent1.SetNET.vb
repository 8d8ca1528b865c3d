' Runs the network and access-point setup commands as small state machines. Each one is called
' repeatedly and is keyed on its own request flag: -1 idle, 0 start, 1 sent, then an outcome
' value. Starting a step queues a text command into ListBox_SerCmd and writes an audit row through
' AddTo_AuditTrail_MySQL. The outcome case updates the Info_NET or Info_AP record, the form's
' Label5 and the audit trail again. Adding and removing devices handle one checkbox per round and
' loop back to start until no checked, enabled box is left, then rebuild the device list file, the
' grid and the MySQL tables. The idle branch of each step writes SetNET_state or SetAPW_state,
' which moves the sequence between steps.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Collections.Generic
Imports System.Xml
Imports System.Text
Imports HD35AP_S.General

Imports LibCabHid_ns
Imports HidSharp
Imports CabLib

Imports MimeKit

Imports System.Xml.XPath

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Add-device step. Value 1 of fg_req_NET_AddDevices (command sent) has no case here, so calls
    ''' made while waiting change nothing; 2 is the success outcome and 3 the failure outcome.
    ''' </summary>
    Private Sub SetNET_AddDevices()
        Dim FormImposta_NET As FormImposta_NET
        FormImposta_NET = My.Forms.FormImposta_NET
        Select Case fg_req_NET_AddDevices

            ' With nothing requested, SetNET_state is set to 2 so the sequence moves past this
            ' step; the delete step does the same with 3, the channel search with 4 and the
            ' channel change with 5.
            Case -1 'inattivo:

                SetNET_state = 2

            Case 0

                ' The flag is marked in progress before the command is queued, so the next call
                ' does not send it a second time.
                fg_req_NET_AddDevices = 1


                ' Only the first box that is both checked and still enabled is handled per round;
                ' boxes already added are disabled in case 2, so each pass picks the next pending
                ' one.
                For i As Integer = 0 To FormImposta_NET.ChkBox.Length - 1

                    If FormImposta_NET.ChkBox(i).Checked = True Then
                        If FormImposta_NET.ChkBox(i).Enabled = True Then
                            ' The checkbox Name holds the device address and must parse as an
                            ' integer; for example, a box named "12" queues "<000>SN;12".
                            _newaddr = CInt(FormImposta_NET.ChkBox(i).Name)
                            ListBox_SerCmd.Items.Add("<000>SN;" & _newaddr)

                            Exit For
                        End If
                    End If
                Next

                ' The status text set on Label5 also serves as the audit remark just below.
                FormImposta_NET.Label5.Text = StringaTesto(2379)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label1B.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                ' new_data is the instrument type and MAC of the targeted address; case 2 logs
                ' this value again unchanged.
                Info_Activity.new_data = Info_NET(matr, _newaddr).InstrType & "_" & Info_NET(matr, _newaddr).MacAddress
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2 'ok
                'verifica se è stato aggiunto 
                'carica in memoria
                Info_NET(matr, _newaddr).Present = True
                ' fg_modifyvalue_net is raised once the address has been marked present.
                fg_modifyvalue_net = True

                FormImposta_NET.Label5.Text = StringaTesto(2380)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label1B.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.old_data = "-"

                ' new_data is not reassigned here, so the success row carries the type and MAC
                ' captured when the command was sent.
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                ' The box of the address just added is disabled so the next round of case 0 skips
                ' it; the Name is trimmed before it is compared.
                For i As Integer = 0 To FormImposta_NET.ChkBox.Length - 1

                    If FormImposta_NET.ChkBox(i).Checked = True Then
                        If FormImposta_NET.ChkBox(i).Enabled = True Then
                            If CInt(FormImposta_NET.ChkBox(i).Name.Trim) = _newaddr Then
                                FormImposta_NET.ChkBox(i).Enabled = False

                                Exit For
                            End If
                        End If
                    End If
                Next


                ' If any checked box is still enabled, the flag drops back to 0 so the next call
                ' sends SN for that address, and the method leaves without rebuilding; files, grid
                ' and tables are rebuilt once, after the last device.
                For i As Integer = 0 To FormImposta_NET.ChkBox.Length - 1

                    If FormImposta_NET.ChkBox(i).Checked = True Then
                        If FormImposta_NET.ChkBox(i).Enabled = True Then

                            fg_req_NET_AddDevices = 0
                            Exit Sub

                        End If
                    End If
                Next

                '...........................
                Dim mac As String = Info_AP(matr).MacAddress
                'salvo la situazione attuale in un file xml(tmp) e registro su mysql

                Dim sb As New StringBuilder
                Dim NWserialnumber As String = ""

                ' All 256 address slots of access point matr are scanned, and each present device
                ' is written as one InstrType_MacAddress line to DevicesList<mac>.txt.
                For i As Integer = 0 To 255

                    If Info_NET(matr, i).Present Then

                        sb.Append(Info_NET(matr, i).InstrType & "_" & Info_NET(matr, i).MacAddress & vbCrLf)

                    End If

                Next
                File.WriteAllText(DirectoryIni & "DevicesList" & mac & ".txt", sb.ToString)
                '----------------------------
                'crea lista nomi gruppi che contengono almeno 1 strumento
                Dim lista_gruppi As New List(Of String)

                ' Collects each distinct GroupName among the present devices, with Cerca as the
                ' membership test.
                For i As Integer = 0 To 255
                    If Info_NET(matr, i).Present Then
                        If Cerca(Info_NET(matr, i).GroupName, lista_gruppi) = False Then
                            lista_gruppi.Add(Info_NET(matr, i).GroupName)
                        End If
                    End If
                Next


                ' The per-access-point list files are created if missing; GroupsList and
                ' GraphsList are then emptied in any case, so any device change discards the
                ' stored groups and graphs.
                If File.Exists(DirectoryIni & "GroupsList" & mac & ".txt") = False Then
                    File.WriteAllText(DirectoryIni & "GroupsList" & mac & ".txt", "")
                End If
                If File.Exists(DirectoryIni & "GraphsList" & mac & ".txt") = False Then
                    File.WriteAllText(DirectoryIni & "GraphsList" & mac & ".txt", "")
                End If
                If File.Exists(DirectoryIni & "DevicesList" & mac & ".txt") = False Then
                    File.WriteAllText(DirectoryIni & "DevicesList" & mac & ".txt", "")
                End If
                File.WriteAllText(DirectoryIni & "GroupsList" & mac & ".txt", "")
                File.WriteAllText(DirectoryIni & "GraphsList" & mac & ".txt", "")

                ' A default view setup is written only when none exists yet for this MAC.
                If File.Exists(DirectoryIni & "SetupView" & mac & ".txt") = False Then
                    Config_view_base(mac)
                End If

                ' The device list for matrView starts afresh and the first data table is cleared
                ' before creaDataTable rebuilds it; the grid is then refreshed for each index the
                ' list holds.
                ListaDevice(matrView) = New List(Of Integer)
                dataTable_Info(0).Rows.Clear()
                creaDataTable()

                If (ListaDevice(matrView).Count > 0) Then
                    For i3 As Integer = 0 To ListaDevice(matrView).Count - 1
                        AggiornaDataGRidView(ListaDevice(matrView)(i3))
                    Next
                End If
                VisibleDataGridView()

                '--------------------------------------
                '----------------------------------------------------------------------------
                fg_create_DB = False

                ' fg_create_DB stays False while these MySQL create, update and save routines run,
                ' and is set True only after the last of them.
                CreoDataBase_InfoAP_MySQL()
                creoDataBase_InfoNet_MySQL()
                creoDataBase_DatiNet_MySQL()

                CreoDataBase_Instruments_MySQL()
                Aggiorno_Instruments_mysql()

                SaveDataBase_yaxis_MySQL()

                fg_create_DB = True

                ' The monitor list and the network XML list are rebuilt after the tables, and
                ' MonitorState_NET is reset to 0.
                CreoListaMonitor()
                CreoListaReteXML()
                '----------------------------
                MonitorState_NET = 0


                ' Both flags go back to -1 and Button1B_2 is enabled again, which ends the step.
                SetNET_state = -1
                fg_req_NET_AddDevices = -1

                FormImposta_NET.Button1B_2.Enabled = True

            ' On failure the step ends as it does on success, but Info_NET and the files are left
            ' untouched and the audit row logs "-" for both values.
            Case 3

                SetNET_state = -1
                fg_req_NET_AddDevices = -1

                FormImposta_NET.Button1B_2.Enabled = True

                FormImposta_NET.Label5.Text = StringaTesto(2381)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label1B.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select

        ' Setting the local to Nothing drops only this reference; the default form instance from
        ' My.Forms stays alive.
        FormImposta_NET = Nothing
    End Sub

    ''' <summary>
    ''' Delete-device step, built like the add step: 0 queues the command, 4 is success (not 2 as in
    ''' the add step), 3 is failure, and 1, while waiting, has no case.
    ''' </summary>
    Private Sub SetNET_DeleteDevices()
        Dim FormImposta_NET As FormImposta_NET
        FormImposta_NET = My.Forms.FormImposta_NET
        Select Case fg_req_NET_DeleteDevices

            Case -1 'inattivo:

                SetNET_state = 3

            Case 0

                ' new_data is cleared first so that, when no checked enabled box is found, the
                ' audit row carries an empty new_data.
                Info_Activity.new_data = ""

                fg_req_NET_DeleteDevices = 1

                FormImposta_NET.Label5.Text = StringaTesto(2382)

                For i As Integer = 0 To FormImposta_NET.ChkBox1.Length - 1

                    If FormImposta_NET.ChkBox1(i).Checked = True Then
                        If FormImposta_NET.ChkBox1(i).Enabled = True Then

                            ' Mode defaults to "2". The radio buttons at the same index override
                            ' it, and when several are checked the last test (Rbutt3, "3") wins.
                            Dim mode As String = "2"
                            If FormImposta_NET.Rbutt1(i).Checked = True Then mode = "0"
                            If FormImposta_NET.Rbutt2(i).Checked = True Then mode = "2"
                            If FormImposta_NET.Rbutt3(i).Checked = True Then mode = "3"

                            _newaddr = CInt(FormImposta_NET.ChkBox1(i).Name)
                            ' Queues "<000>SE;<Name>;<mode>" using the untrimmed Name; for
                            ' example, box "12" with Rbutt1 checked gives "<000>SE;12;0".
                            ListBox_SerCmd.Items.Add("<000>SE;" & FormImposta_NET.ChkBox1(i).Name & ";" & mode)

                            Info_Activity.new_data = Info_NET(matr, _newaddr).InstrType & "_" & Info_NET(matr, _newaddr).MacAddress

                            Exit For
                        End If
                    End If
                Next

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label2B.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            Case 4 'ok

                ' The removed address is marked absent, so the rebuild below leaves it out of
                ' DevicesList and the group scan.
                Info_NET(matr, _newaddr).Present = False
                fg_modifyvalue_net = True

                FormImposta_NET.Label5.Text = StringaTesto(2383)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label2B.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' The handled box is disabled, and the flag loops back to 0 while any checked box
                ' is still enabled, as in the add step.
                For i As Integer = 0 To FormImposta_NET.ChkBox1.Length - 1

                    If FormImposta_NET.ChkBox1(i).Checked = True Then
                        If FormImposta_NET.ChkBox1(i).Enabled = True Then
                            If CInt(FormImposta_NET.ChkBox1(i).Name.Trim) = _newaddr Then
                                FormImposta_NET.ChkBox1(i).Enabled = False


                                Exit For
                            End If
                        End If
                    End If
                Next

                For i As Integer = 0 To FormImposta_NET.ChkBox1.Length - 1

                    If FormImposta_NET.ChkBox1(i).Checked = True Then
                        If FormImposta_NET.ChkBox1(i).Enabled = True Then

                            fg_req_NET_DeleteDevices = 0
                            Exit Sub
                        End If
                    End If

                Next

                '...........................
                Dim mac As String = Info_AP(matr).MacAddress
                'salvo la situazione attuale in un file xml(tmp) e registro su mysql

                Dim sb As New StringBuilder
                Dim NWserialnumber As String = ""

                For i As Integer = 0 To 255

                    If Info_NET(matr, i).Present Then

                        sb.Append(Info_NET(matr, i).InstrType & "_" & Info_NET(matr, i).MacAddress & vbCrLf)

                    End If

                Next
                File.WriteAllText(DirectoryIni & "DevicesList" & mac & ".txt", sb.ToString)
                '----------------------------
                'crea lista nomi gruppi che contengono almeno 1 strumento
                Dim lista_gruppi As New List(Of String)

                For i As Integer = 0 To 255
                    If Info_NET(matr, i).Present Then
                        If Cerca(Info_NET(matr, i).GroupName, lista_gruppi) = False Then
                            lista_gruppi.Add(Info_NET(matr, i).GroupName)
                        End If
                    End If
                Next

                If File.Exists(DirectoryIni & "GroupsList" & mac & ".txt") = False Then
                    File.WriteAllText(DirectoryIni & "GroupsList" & mac & ".txt", "")
                End If
                If File.Exists(DirectoryIni & "GraphsList" & mac & ".txt") = False Then
                    File.WriteAllText(DirectoryIni & "GraphsList" & mac & ".txt", "")
                End If
                If File.Exists(DirectoryIni & "DevicesList" & mac & ".txt") = False Then
                    File.WriteAllText(DirectoryIni & "DevicesList" & mac & ".txt", "")
                End If
                File.WriteAllText(DirectoryIni & "GroupsList" & mac & ".txt", "")
                File.WriteAllText(DirectoryIni & "GraphsList" & mac & ".txt", "")

                If File.Exists(DirectoryIni & "SetupView" & mac & ".txt") = False Then
                    Config_view_base(mac)
                End If

                ' Unlike the add step, the device list reset here is the one indexed by matr, not
                ' matrView.
                ListaDevice(matr) = New List(Of Integer)
                dataTable_Info(0).Rows.Clear()
                creaDataTable()

                If (ListaDevice(matr).Count > 0) Then
                    For i3 As Integer = 0 To ListaDevice(matr).Count - 1
                        AggiornaDataGRidView(ListaDevice(matr)(i3))
                    Next
                End If
                VisibleDataGridView()

                fg_create_DB = False

                CreoDataBase_InfoAP_MySQL()
                creoDataBase_InfoNet_MySQL()
                creoDataBase_DatiNet_MySQL()

                CreoDataBase_Instruments_MySQL()
                Aggiorno_Instruments_mysql()

                SaveDataBase_yaxis_MySQL()

                fg_create_DB = True

                CreoListaMonitor()
                CreoListaReteXML()

                MonitorState_NET = 0

                ' When ComboBox1 is empty, views 1 to 36 are all disabled.
                If ComboBox1.Text = "" Then
                    For indew As Integer = 1 To 36
                        EnableView(indew, False)
                    Next
                End If
                '--------------------------------------
                SetNET_state = -1
                ' Button1B_2 is not re-enabled in this step; only the add step does that.
                fg_req_NET_DeleteDevices = -1


            ' Failure ends the step, writes an audit row with "-" values and leaves Info_NET
            ' unchanged.
            Case 3

                SetNET_state = -1
                fg_req_NET_DeleteDevices = -1

                FormImposta_NET.Label5.Text = StringaTesto(2384)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label2B.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select

        FormImposta_NET = Nothing
    End Sub

    ''' <summary>
    ''' Optimal-channel search: case 0 queues SF to the access point, and CanaleOttimale fills the
    ''' list and status bar from the reply lines.
    ''' </summary>
    Private Sub SetNET_SearchOptimalChannel()
        Dim FormImposta_NET As FormImposta_NET
        FormImposta_NET = My.Forms.FormImposta_NET
        Select Case fg_req_NET_SearchOptimalChannel

            Case -1 'inattivo:

                SetNET_state = 4

            Case 0

                fg_req_NET_SearchOptimalChannel = 1

                ' addr_AP is the prefix for the SF, SC and DMA commands, while the device and DW1
                ' commands use the fixed prefix "<000>".
                ListBox_SerCmd.Items.Add(addr_AP & "SF")

                FormImposta_NET.Label5.Text = StringaTesto(2349)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label4B.Text & "/" & FormImposta_NET.Label4B_1.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            Case 2
                fg_req_NET_SearchOptimalChannel = -1
                SetNET_state = -1

                ' The label shows the success text followed by the status bar text, which
                ' CanaleOttimale sets to the reported channel.
                FormImposta_NET.Label5.Text = StringaTesto(2350)
                FormImposta_NET.Label5.Text &= ": " & FormImposta_NET.ToolStripStatusLabel1.Text

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label4B.Text & "/" & FormImposta_NET.Label4B_1.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' On failure the label gets only the failure text.
            Case 3
                fg_req_NET_SearchOptimalChannel = -1
                SetNET_state = -1

                FormImposta_NET.Label5.Text = StringaTesto(2351)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label4B.Text & "/" & FormImposta_NET.Label4B_1.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select

        FormImposta_NET = Nothing
    End Sub

    ''' <summary>
    ''' The reply to SF: a radio channel's line (channel, packets, RSSI, devices) goes to the list,
    ''' the last one names the best channel, shown in the status bar.
    ''' </summary>
    Private Sub CanaleOttimale(ByVal f() As String)
        ' Replies with more than two fields are channel rows: f(0) is dropped and the rest become
        ' the item and its subitems. For example, a five-field reply adds one row built from f(1)
        ' to f(4).
        If f.Length > 2 Then
            My.Forms.FormImposta_NET.ListView4B_1.Items.Add(New ListViewItem(f.Skip(1).ToArray))
        Else
            ' This branch covers replies of two fields or fewer and reads f(1) as the best
            ' channel; received_optimal_channel keeps it after the label is shown.
            received_optimal_channel = f(1)
            My.Forms.FormImposta_NET.ToolStripStatusLabel1.Text = received_optimal_channel
        End If
    End Sub

    ''' <summary>
    ''' RF channel change step: it sends the chosen channel and, on success, stores it in Info_AP.
    ''' </summary>
    Private Sub SetNET_NewRFChannel()
        Dim FormImposta_NET As FormImposta_NET
        FormImposta_NET = My.Forms.FormImposta_NET

        Select Case fg_req_NET_changechRF

            Case -1 'inattivo:

                SetNET_state = 5

            Case 0

                ' The command carries the combo box's SelectedIndex, while the audit and Info_AP
                ' store its displayed Text; for example, index 3 is sent as "SC;3" whatever that
                ' item reads.
                ListBox_SerCmd.Items.Add(addr_AP & "SC;" & FormImposta_NET.ComboBox4B_1.SelectedIndex.ToString)
                fg_req_NET_changechRF = 1
                ' fg_monitor is turned off when the change is sent, and this step does not set it
                ' back.
                fg_monitor = False

                FormImposta_NET.Label5.Text = StringaTesto(2352)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label4B.Text & "/" & FormImposta_NET.Label4B_3.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                Info_Activity.new_data = FormImposta_NET.ComboBox4B_1.Text
                Info_Activity.old_data = Info_AP(matr).RfLogicalChan

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2 'ok
                fg_req_NET_changechRF = -1
                SetNET_state = -1

                FormImposta_NET.Label5.Text = StringaTesto(2353)
                FormImposta_NET.Label5.Text &= ": " & FormImposta_NET.ToolStripStatusLabel1.Text

                ' Info_AP takes the value saved as new_data in case 0, so new_data must not be
                ' overwritten between send and reply.
                Info_AP(matr).RfLogicalChan = Info_Activity.new_data

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label4B.Text & "/" & FormImposta_NET.Label4B_3.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Button4B_2 is re-enabled on both success and failure.
                FormImposta_NET.Button4B_2.Enabled = True
                fg_modifyvalue_net = True

            Case 3
                fg_req_NET_changechRF = -1
                SetNET_state = -1

                FormImposta_NET.Label5.Text = StringaTesto(2354)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_NET.Text & "/" & FormImposta_NET.Label4B.Text & "/" & FormImposta_NET.Label4B_3.Text
                Info_Activity.remark = FormImposta_NET.Label5.Text
                ' On failure new_data is set equal to old_data, so the audit row records no
                ' change.
                Info_Activity.new_data = Info_Activity.old_data

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                FormImposta_NET.Button4B_2.Enabled = True

        End Select

        FormImposta_NET = Nothing
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub setAPW_Modbus_num_comandi_coda()

        ' Each branch, including idle, leaves SetAPW_state at this step's own number, 1, instead
        ' of moving it on as the SetNET steps do.
        Dim tmpSetAPW_state As Integer = 1
        Dim FormImposta_APW As FormImposta_APW
        FormImposta_APW = My.Forms.FormImposta_APW
        Select Case fg_req_APW_Modbus_num_comandi_coda

            Case -1
                SetAPW_state = tmpSetAPW_state

            Case 0

                fg_req_APW_Modbus_num_comandi_coda = 1

                ' Sends "<000>DW1;" followed by the combo box index; for example, index 1 gives
                ' "<000>DW1;1".
                ListBox_SerCmd.Items.Add("<000>DW1;" & (FormImposta_APW.ComboBox7B_4.SelectedIndex).ToString)
                FormImposta_APW.Label5.Text = StringaTesto(3581)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label2.Text & "/" & FormImposta_APW.Label7B_5.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = FormImposta_APW.ComboBox7B_4.Text
                ' old_data is a display text chosen by whether the stored value equals "0", so the
                ' audit compares texts rather than raw values.
                If Info_AP(matr).Modbus_numero_pacchetti_coda = "0" Then
                    Info_Activity.old_data = StringaTesto(3579)
                Else
                    Info_Activity.old_data = StringaTesto(3580)
                End If

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Success writes an audit row with the values captured in case 0; this step does not
            ' update Info_AP.
            Case 2
                fg_req_APW_Modbus_num_comandi_coda = -1
                SetAPW_state = tmpSetAPW_state
                FormImposta_APW.Label5.Text = StringaTesto(3582)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label2.Text & "/" & FormImposta_APW.Label7B_5.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                fg_req_APW_Modbus_num_comandi_coda = -1
                SetAPW_state = tmpSetAPW_state
                FormImposta_APW.Label5.Text = StringaTesto(3583)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label2.Text & "/" & FormImposta_APW.Label7B_5.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = Info_Activity.old_data

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select

        FormImposta_APW = Nothing
    End Sub

    ''' <summary>
    ''' Modbus address change step, the only one here that counts down a timeout in case 1 and
    ''' resends; SetAPW_state stays at 2 throughout.
    ''' </summary>
    Private Sub setAPW_ModAddress()

        Dim tmpSetAPW_state As Integer = 2
        Dim FormImposta_APW As FormImposta_APW
        FormImposta_APW = My.Forms.FormImposta_APW
        Select Case fg_req_APW_cambio_ModAddr

            Case -1 'inattivo:

                SetAPW_state = tmpSetAPW_state

            Case 0

                fg_req_APW_cambio_ModAddr = 1
                ' cntTimeOut is reloaded to 300 each time this case runs, including on a resend.
                cntTimeOut = 300

                ' The combo text must parse as an integer for CInt, and the comparison is numeric,
                ' so "007" equals a stored 7.
                Dim numaddr As String = FormImposta_APW.comboBox7B_5.Text

                ' Only a different address is sent. An unchanged one ends the step at once without
                ' a command, but the audit row below is still written with Label5's current text.
                If (Info_AP(matr).Modbus_Addr <> CInt(numaddr)) Then
                    ListBox_SerCmd.Items.Add(addr_AP & "DMA;" & numaddr)
                    FormImposta_APW.Label5.Text = StringaTesto(2322)

                Else
                    fg_req_APW_cambio_ModAddr = -1
                    SetAPW_state = tmpSetAPW_state
                End If
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label2.Text & "/" & StringaTesto(2253)
                Info_Activity.remark = FormImposta_APW.Label5.Text
                ' old_data is the current address padded to three digits (7 becomes "007"), while
                ' new_data is the text as typed.
                Info_Activity.old_data = String.Format("{0:000}", Info_AP(matr).Modbus_Addr)
                Info_Activity.new_data = numaddr

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 1
                ' Each call while waiting counts down by one. When the counter reaches 1, the flag
                ' returns to 0 and the next call resends DMA and reloads 300, so 299 waiting calls
                ' pass before a resend.
                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                If (cntTimeOut = 1) Then
                    fg_req_APW_cambio_ModAddr = 0
                End If

            Case 2 'ok
                fg_req_APW_cambio_ModAddr = -1
                SetAPW_state = tmpSetAPW_state
                FormImposta_APW.Label5.Text = StringaTesto(2323)

                ' The counter is reset to 300 on both success and failure.
                cntTimeOut = 300
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label2.Text & "/" & StringaTesto(2253)
                Info_Activity.remark = FormImposta_APW.Label5.Text

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                fg_req_APW_cambio_ModAddr = -1
                SetAPW_state = tmpSetAPW_state
                FormImposta_APW.Label5.Text = StringaTesto(2324)

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label2.Text & "/" & StringaTesto(2253)
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = Info_Activity.old_data

                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select

        FormImposta_APW = Nothing
    End Sub

End Class
