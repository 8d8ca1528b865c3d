' These methods carry out request-and-reply sequences that reconfigure field devices from the
' setup windows. Each method switches on its own flag: at 0 it queues a text command on
' ListBox_SerCmd, at 1 it counts the shared cntTimeOut down, and at 2 or more it handles a reply
' code. Apart from the RE refresh step, no method here assigns a flag value above 1, so those
' values must come from the code that reads replies. All methods share cntTimeOut, the selected
' device in IndirizzoSetup and matr, and the Info_Activity record, which is filled field by field
' and written to the audit trail. Label5 is set before remark is copied from it, so each logged
' remark matches the message just shown.
Imports System
Imports System.Net.Sockets
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Threading.Thread
Imports zedgraph
Imports System.IO.Ports
Imports System.Management
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports System.Globalization
Imports System.String
Imports Org.BouncyCastle.Crypto.Paddings
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Utilities.Encoders
Imports System.Array
Imports EET704_Server
Imports GaugeSpace
Imports tcpServer
Imports EET704_Diagnosi.ModuliClass
Imports System.Data.SqlClient
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.DocumentObjectModel.Tables

Imports CabLib
Imports Org.BouncyCastle.Utilities
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refreshes the device at IndirizzoSetup in two commands: JW first, then SW once the flag is
    ''' moved to 5. Flag 6 has no branch, so after SW the method does nothing until the flag changes
    ''' again; 7 ends the sequence.
    ''' </summary>
    Private Sub SetRE_refresh()
        ' This is the step number the method reports through Variabili.SetRE_state while its flag
        ' is -1. The other methods report 7, 1, 2 and 3 the same way.
        Dim SetRE_State = 6
        With FormImposta_RE
            Select Case fg_refresh_RE
                Case -1
                    Variabili.SetRE_state = SetRE_State
                Case 0
                    fg_refresh_RE = 1
                    cntTimeOut = 300


                    .Label5.Text = StringaTesto(2756)

                    ' The command is addr_AP & "JW;" followed by the device address padded to
                    ' three digits, so IndirizzoSetup "5" gives "005".
                    ListBox_SerCmd.Items.Add(addr_AP & "JW" & ";" & String.Format("{0:000}", CInt(IndirizzoSetup)))
                    ' fg_audit_trail_CMD_JW is never cleared here, so a resend after a timeout
                    ' does not log the JW request a second time.
                    If fg_audit_trail_CMD_JW = 0 Then
                        fg_audit_trail_CMD_JW = 1
                        Info_Activity.old_data = "-"
                        Info_Activity.new_data = "-"
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_5.Text
                        Info_Activity.remark = .Label5.Text
                        AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    End If

                Case 1
                    ' The send leaves cntTimeOut at 300 and each call here subtracts 1. On the
                    ' 299th call it reaches 1, the flag falls back to 0 and the next call resends.
                    ' A missing reply therefore only causes a retry, never a failure.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_refresh_RE = 0
                Case 2
                    ' Success on JW ends the sequence: the flag returns to -1, SetRE_state becomes
                    ' -1 and Button2B_2 is enabled again.
                    fg_refresh_RE = -1
                    Variabili.SetRE_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2757)
                    .Button2B_2.Enabled = True

                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_5.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Reply codes 3 and 4 both resend JW at once with a fresh timeout, and nothing
                    ' limits the number of attempts.
                    fg_refresh_RE = 0 'RIPROVO
                Case 4
                    fg_refresh_RE = 0 'RIPROVO
                Case 5

                    ' The flag moves to 6 after SW is queued. Because 6 has no branch, this
                    ' command gets no countdown and no resend.
                    fg_refresh_RE = 6
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2756)

                    ListBox_SerCmd.Items.Add(addr_AP & "SW" & ";" & String.Format("{0:000}", CInt(IndirizzoSetup)))
                Case 7
                    ' Code 7 closes the sequence after SW the same way code 2 does after JW; only
                    ' the message text 2758 differs.
                    fg_refresh_RE = -1
                    Variabili.SetRE_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2758)
                    .Button2B_2.Enabled = True

                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_5.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub


    ''' <summary>
    ''' Requests the device's Modbus register list with one GRM command, using the same countdown
    ''' and resend as the other steps. Code 2 saves the received data and code 3 ends without
    ''' saving. Both outcomes reset SetRE_state to -1 and set fg_new_command.
    ''' </summary>
    Private Sub SetRE_dump_lista_Modbus()
        Dim SetRE_State = 7
        With FormImposta_RE
            Select Case fg_dump_lista_Modbus
                Case -1
                    Variabili.SetRE_state = SetRE_State
                Case 0
                    cntTimeOut = 300
                    fg_dump_lista_Modbus = 1

                    .Label5.Text = StringaTesto(2334)
                    ' The status strip is repainted immediately so the message appears before the
                    ' command is queued.
                    .StatusStrip1.Refresh()
                    ' The address field is the fixed "<000>" rather than IndirizzoSetup. The
                    ' register start comes from Download_RegisterModbusAddr.
                    ListBox_SerCmd.Items.Add("<000>" & "GRM" & ";" & Download_RegisterModbusAddr)


                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' This is the same countdown as the refresh step: after about 300 calls
                    ' without a reply, GRM is queued again.
                    If cntTimeOut = 1 Then fg_dump_lista_Modbus = 0
                Case 2
                    cntTimeOut = 300
                    Variabili.SetRE_state = -1
                    fg_dump_lista_Modbus = -1
                    .Label5.Text = StringaTesto(2335)
                    .Button7B_1.Enabled = True


                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    ' The text in m_hexEditReceive is written out only on this branch; code 3
                    ' leaves it unsaved.
                    SalvaListaModbus(m_hexEditReceive.Text)

                    fg_new_command = True

                Case 3
                    cntTimeOut = 300
                    Variabili.SetRE_state = -1
                    fg_dump_lista_Modbus = -1

                    .Label5.Text = StringaTesto(2336)
                    .Button7B_1.Enabled = True

                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_1.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    fg_new_command = True

            End Select

        End With
    End Sub


    ''' <summary>
    ''' Sends one D3 user-code command built from FormUsercode.TextBox2B_1 and resends it after each
    ''' timeout. The idle flag and every outcome set set_All_userCode to 2. This step writes no
    ''' audit record.
    ''' </summary>
    Private Sub setAll_UserCode()

        With FormUsercode

            ' Flag values: -1 is idle, 0 sends, 1 waits, and 2 and 3 are the reply outcomes.
            Select Case fg_req_All_user_code

                Case -1
                    set_All_userCode = 2

                Case 0
                    fg_req_All_user_code = 1
                    cntTimeOut = 300


                    .Label5.Text = StringaTesto(2204) 'modifica del valore

                    ' The format is "<NNN>D3;" followed by the typed code, with NNN the device
                    ' address padded to three digits, for example "<012>D3;1234".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "D3" & ";" & .TextBox2B_1.Text)


                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_All_user_code = 0 ' in questo caso provo di nuovo
                Case 2
                    ' Codes 2 and 3 both end the step; they differ only in the message shown.
                    fg_req_All_user_code = -1
                    set_All_userCode = 2
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2205) 'i due valori sono uguali oppure per eccesso di tentativi

                Case 3
                    fg_req_All_user_code = -1
                    set_All_userCode = 2
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2252) 'i valori non vengono accettati modificare strand digit


            End Select
        End With

    End Sub

    Private Sub setAll_Group()

    End Sub


    Private Sub setAll_testBuzzer()
        ' No window asks for a buzzer test of every device, so this step closes the sequence
        ' (99: the codes are read back).
        set_All_userCode = 99
    End Sub

    ''' <summary>
    ''' Changes a device's address. Once the reply accepts it, the change is applied to Info_NET, to
    ''' the device list file and to ListaDevice.
    ''' </summary>
    Private Sub setED_Address()
        With FormImposta_ED
            ' After the send, Case 1 counts down and resends, as in the other methods, until the
            ' flag becomes 2 or 3.
            Select Case fg_req_ED_cambio_Addr
                Case -1
                    Variabili.SetED_state = 1
                Case 0
                    fg_req_ED_cambio_Addr = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2202)

                    ' The audit new data starts with the requested address and then collects the
                    ' membership and recovery labels, while cmdSet carries the same choices as 1/0
                    ' fields.
                    Dim newAddr = .comboBox2B_1.Text

                    Info_Activity.new_data = .comboBox2B_1.Text

                    ' oldaddress is kept in a shared field because the success branch runs on a
                    ' later call and needs the previous slot to move the entry.
                    oldaddress = Info_NET(matr, IndirizzoSetup).AddrID
                    Info_Activity.category = .Text & "/" & StringaTesto(2023)

                    ' For example, current AddrID "012", new address "020", RadioButton2B_4
                    ' checked and CheckBox2B_1 unchecked give addr_AP & "SN;012;020;1;0".
                    Dim cmdSet As String = addr_AP & "SN" & ";" & Info_NET(matr, IndirizzoSetup).AddrID & ";" & newAddr

                    If .RadioButton2B_4.Checked Then
                        cmdSet += ";" & "1"
                        Info_Activity.new_data += ";" & .RadioButton2B_4.Text
                    Else
                        cmdSet += ";" & "0"
                        Info_Activity.new_data += ";" & .RadioButton2B_5.Text
                    End If

                    ' The recovery field is sent from the checkbox state even when the checkbox is
                    ' hidden, but its label enters the audit data only when it is visible.
                    If .CheckBox2B_1.Checked Then
                        cmdSet += ";" & "1"
                        If .CheckBox2B_1.Visible = True Then
                            Info_Activity.new_data += ";" & .CheckBox2B_1.Text
                        End If

                    Else
                        cmdSet += ";" & "0"
                    End If

                    ListBox_SerCmd.Items.Add(cmdSet)

                    Info_Activity.dateActivity = Now
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.old_data = Info_NET(matr, IndirizzoSetup).AddrID

                    ' Only the stored values "1" and "0" add a membership label; any other value
                    ' leaves old_data as the bare address.
                    Select Case Info_NET(matr, IndirizzoSetup).memberModbus
                        Case "1"
                            Info_Activity.old_data += ";" & StringaTesto(2094)
                        Case "0"
                            Info_Activity.old_data += ";" & StringaTesto(2095)

                    End Select

                    If .CheckBox2B_1.Visible = True Then
                        If Info_NET(matr, IndirizzoSetup).recoveryData = "1" Then
                            Info_Activity.old_data += ";" & .CheckBox2B_1.Text
                        End If
                    End If

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_cambio_Addr = 0

                Case 3
                    ' Rejection by code 3 ends like Case Else below, showing the warning picture
                    ' and raising fg_modifyvalue_ED_error. Unlike Case Else, it keeps new_data as
                    ' the requested value in the record.
                    fg_req_ED_cambio_Addr = -1
                    Variabili.SetED_state = 1
                    .Label5.Text = StringaTesto(2267)
                    .PictureBox2B_5W.Visible = True
                    .PictureBox2B_5.Visible = False
                    fg_modifyvalue_ED_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & StringaTesto(2023)
                    Info_Activity.remark = .Label5.Text

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    ' Flag 2 means a reply arrived, and Variabili.codiceUscita decides the
                    ' outcome. Only "7" and "8" count as accepted; any other code is handled as a
                    ' rejection.
                    fg_req_ED_cambio_Addr = -1
                    Variabili.SetED_state = 1


                    Select Case Variabili.codiceUscita
                        Case "7", "8"
                            .Label5.Text = StringaTesto(2203)
                            .PictureBox2B_5W.Visible = False

                            Info_Activity.dateActivity = Now
                            Info_Activity.category = .Text & "/" & StringaTesto(2023)
                            Info_Activity.remark = .Label5.Text
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                            Dim address As Integer
                            ' Scans slots 1 to 255 for the entry whose numeric AddrID equals the
                            ' device being set. Entries whose AddrID does not parse as a Short are
                            ' skipped, and the first match takes codiceNewAddr.
                            For i = 1 To 255
                                If Short.TryParse(Info_NET(matr, i).AddrID, NumberStyles.Integer, Nothing, address) Then

                                    ' IndirizzoSetup is normalised to three digits on every pass,
                                    ' so "7" becomes "007"; repeating it changes nothing further.
                                    IndirizzoSetup = String.Format("{0:000}", CInt(IndirizzoSetup))

                                    ' The comparison is done on integers so that "007" and "7"
                                    ' match.
                                    If CInt(Info_NET(matr, i).AddrID) = CInt(IndirizzoSetup) Then
                                        Info_NET(matr, i).AddrID = codiceNewAddr

                                        fg_Aggiornamenti = False

                                        Exit For
                                    End If
                                End If

                            Next i

                            ' Info_NET is indexed by address. After CopyFromTo_Info_NET, the new
                            ' slot gets the new AddrID and the old slot is marked not present, so
                            ' moving 12 to 20 leaves slot 12 absent.
                            CopyFromTo_Info_NET(CInt(codiceNewAddr), CInt(oldaddress))
                            Info_NET(matr, CInt(codiceNewAddr)).AddrID = codiceNewAddr
                            Info_NET(matr, CInt(oldaddress)).Present = False


                            'bisogna rinominare all'interno delle liste uploaded i moduli eletti

                            Dim readtext As String = System.IO.File.ReadAllText(DirectoryIni & "DevicesList" & Info_AP(matr).MacAddress & ".txt", System.Text.Encoding.ASCII)
                            ' The file DevicesList<access point MAC>.txt holds one "prefix_MAC"
                            ' entry per line. Trimming the whole text first drops the trailing
                            ' line break, so the split yields no empty last line.
                            readtext = readtext.Trim

                            Dim lines() As String = readtext.Split(vbCrLf)

                            For j = 0 To lines.Length - 1
                                lines(j) = lines(j).Trim
                                ' Each line must contain an underscore; otherwise struct(1) is out
                                ' of range.
                                Dim struct() As String = lines(j).Split("_")

                                ' A line whose MAC matches the old slot is rewritten with the same
                                ' prefix and the MAC held at the IndirizzoSetup slot.
                                If struct(1).Trim = Info_NET(matr, CInt(oldaddress)).MacAddress Then
                                    lines(j) = struct(0) & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                                End If

                            Next

                            Dim dummy As New StringBuilder
                            ' The whole file is rebuilt with CRLF after every line and then
                            ' overwritten, so it always ends with a line break.
                            For j = 0 To lines.Length - 1
                                dummy.Append(lines(j) & vbCrLf)
                                'Riscrivo tutto da capo
                            Next j

                            IO.File.WriteAllText(DirectoryIni & "DevicesList" & Info_AP(matr).MacAddress & ".txt", dummy.ToString())

                            CreoListaMonitor()
                            ' ListaDevice(matr) is replaced, not appended to, and refilled with
                            ' the numeric AddrID of every present slot from 1 to 254.
                            ListaDevice(matr) = New List(Of Integer)


                            For i = 1 To 254
                                If Info_NET(matr, i).Present Then
                                    ListaDevice(matr).Add(CInt(Info_NET(matr, i).AddrID))

                                End If
                            Next i

                        Case Else
                            .Label5.Text = StringaTesto(2267)
                            .PictureBox2B_5W.Visible = True
                            .PictureBox2B_5.Visible = False
                            fg_modifyvalue_ED_error = True

                            Info_Activity.dateActivity = Now
                            Info_Activity.category = .Text & "/" & StringaTesto(2023)
                            Info_Activity.remark = .Label5.Text
                            ' Setting new_data equal to old_data makes the audit record show that
                            ' nothing changed.
                            Info_Activity.new_data = Info_Activity.old_data
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                    End Select


            End Select
        End With

    End Sub

    ''' <summary>
    ''' Sends the same SN command as the address change, but to set the Modbus membership and
    ''' recovery flags. The audit records labels rather than addresses, and success updates no
    ''' Info_NET field.
    ''' </summary>
    Private Sub setED_Appartiene_Modbus()
        With FormImposta_ED
            Select Case fg_req_ED_Appartiene_Modbus
                Case -1
                    Variabili.SetED_state = 2
                Case 0
                    fg_req_ED_Appartiene_Modbus = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2499)
                    Dim newAddr = .comboBox2B_1.Text


                    oldaddress = Info_NET(matr, IndirizzoSetup).AddrID


                    ' The new-address field is still taken from comboBox2B_1, so the device
                    ' receives whatever that box holds together with the flags.
                    Dim cmdSet As String = addr_AP & "SN" & ";" & Info_NET(matr, IndirizzoSetup).AddrID & ";" & newAddr

                    If .RadioButton2B_4.Checked Then
                        cmdSet += ";" & "1"
                        Info_Activity.new_data = .RadioButton2B_4.Text
                    Else
                        cmdSet += ";" & "0"
                        Info_Activity.new_data = .RadioButton2B_5.Text
                    End If

                    If .CheckBox2B_1.Checked Then
                        cmdSet += ";" & "1"
                        If .CheckBox2B_1.Visible = True Then
                            Info_Activity.new_data += ";" & .CheckBox2B_1.Text
                        End If
                    Else
                        cmdSet += ";" & "0"
                    End If

                    ListBox_SerCmd.Items.Add(cmdSet)

                    ' old_data is assigned only for stored values "1" or "0". Otherwise it keeps
                    ' whatever the previous step left in it before the recovery label is appended.
                    Select Case Info_NET(matr, IndirizzoSetup).memberModbus
                        Case "1"
                            Info_Activity.old_data = .RadioButton2B_4.Text
                        Case "0"
                            Info_Activity.old_data = .RadioButton2B_5.Text

                    End Select

                    If .CheckBox2B_1.Visible = True Then
                        Select Case Info_NET(matr, IndirizzoSetup).recoveryData
                            Case "1"
                                Info_Activity.old_data += ";" & .CheckBox2B_1.Text
                            Case "0"
                        End Select
                    End If

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                    Info_Activity.remark = .Label5.Text


                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_Appartiene_Modbus = 0

                Case 3
                    fg_req_ED_Appartiene_Modbus = -1
                    Variabili.SetED_state = 2
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2501)
                    .PictureBox2B_5W.Visible = True
                    .PictureBox2B_5.Visible = False


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' The failure record logs new_data equal to old_data, so the trail shows no
                    ' change.
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                    fg_modifyvalue_ED_error = True

                Case 2
                    fg_req_ED_Appartiene_Modbus = -1
                    Variabili.SetED_state = 2
                    cntTimeOut = 300
                    Select Case Variabili.codiceUscita
                        ' The accepted codes are the same as in the address step, but here success
                        ' only updates the message, the picture and the audit trail.
                        Case "7", "8"

                            .Label5.Text = StringaTesto(2500)
                            .PictureBox2B_5W.Visible = False


                            Info_Activity.dateActivity = Now
                            Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                            Info_Activity.remark = .Label5.Text
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)



                        Case Else
                            .Label5.Text = StringaTesto(2267)
                            .PictureBox2B_5W.Visible = True
                            .PictureBox2B_5.Visible = False


                            Info_Activity.dateActivity = Now
                            Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                            Info_Activity.remark = .Label5.Text
                            Info_Activity.new_data = Info_Activity.old_data
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                            fg_modifyvalue_ED_error = True

                    End Select
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Sends a D3 user-code command for the device being set. The stored Info_NET UserCode is
    ''' logged as old data and the typed code as new data.
    ''' </summary>
    Private Sub setED_UserCode()


        With FormImposta_ED
            Select Case Variabili.fg_req_ED_user_code
                Case -1
                    Variabili.SetED_state = 3

                Case 0
                    fg_req_ED_user_code = 1
                    cntTimeOut = 300


                    .Label5.Text = StringaTesto(2204) 'modifica del valore

                    ' The format is the same "<NNN>D3;code" as in the all-devices step, but the
                    ' code is read from FormImposta_ED.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "D3" & ";" & FormImposta_ED.TextBox2B_1.Text)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = Info_NET(matr, IndirizzoSetup).UserCode
                    Info_Activity.new_data = .TextBox2B_1.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_user_code = 0 ' in questo caso provo di nuovo
                Case 2
                    fg_req_ED_user_code = -1
                    Variabili.SetED_state = 3
                    cntTimeOut = 300
                    ' Success hides the warning picture; code 3 shows it and hides PictureBox2B_2
                    ' instead.
                    .PictureBox2B_2W.Visible = False
                    .Label5.Text = StringaTesto(2205) 'i due valori sono uguali oppure per eccesso di tentativi
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_ED_user_code = -1
                    Variabili.SetED_state = 3
                    cntTimeOut = 300
                    .PictureBox2B_2W.Visible = True
                    .PictureBox2B_2.Visible = False
                    .Label5.Text = StringaTesto(2252) 'i valori non vengono accettati modificare strand digit


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' On rejection the stored code is logged as both the old and the new value,
                    ' and fg_modifyvalue_ED_error is raised.
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    fg_modifyvalue_ED_error = True

            End Select
        End With
    End Sub


End Class
