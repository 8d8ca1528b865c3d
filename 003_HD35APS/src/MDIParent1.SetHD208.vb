' These MDIParent1 methods configure an instrument step by step through a serial command queue.
' Each method is a small state machine that is called again and again, and each reads its own
' request flag. At 0 it queues a command in ListBox_SerCmd and moves to 1. At 1 it counts
' cntTimeOut down and queues the command again when the count runs out. The reply values 2 and 3
' update Label5 and the pictures and write an audit row, and -1 hands over by writing a fixed
' value to SetHD208_state (4 to 9, from the group step to the temperature-unit step). All the
' steps share one cntTimeOut counter, the matr and IndirizzoSetup selection, and the Info_Activity
' record passed to AuditTrail.AddTo_AuditTrail_MySQL.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Math

Imports DundasWinGauge
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
Imports System.Net.Mail


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "funzioni comandi seriali"

    ''' <summary>
    ''' Renames the group of the node at IndirizzoSetup. Step 0 records the old and new names and
    ''' queues a D6 command addressed to that node. On success, step 2 also rewrites the access
    ''' point's group list file. Step 3 shows the failure and raises the error flag. Every ending
    ''' sets the flag to -1 and SetHD208_state to 4.
    ''' </summary>
    Private Sub SetHD208_Group()

        With FormImposta_ED_HD208

            Select Case fg_req_ED_group

                ' A finished request only hands control on, and nothing is sent or logged again,
                ' so repeated calls after the end are harmless.
                Case -1
                    SetHD208_state = 4
                    Exit Sub

                Case 0  ' invio comando
                    ' The flag moves to 1 before anything else, so the next call waits instead of
                    ' queuing the same command a second time.
                    fg_req_ED_group = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2206) '"Configurazione Strumento"

                    ' oldgroup and newgroup are class fields, not locals. Step 2 runs on a later
                    ' call and still needs the name that was in force when the command was queued.
                    oldgroup = Info_NET(matr, IndirizzoSetup).GroupName
                    newgroup = .TextBox2B_2.Text

                    ' The node address is padded to three digits, so address 7 with group text Lab
                    ' queues <007>D6;Lab. The text box value goes out exactly as typed, with no
                    ' trimming.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "D6;" & newgroup)

                    'message for audit trail
                    Dim message As String
                    ' The remark names the node as type, underscore, MAC, then a colon and the new
                    ' group name.
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                        Info_NET(matr, IndirizzoSetup).MacAddress & ": " & newgroup
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    ' The category reuses the status text just written to Label5, so the audit row
                    ' and the form show the same wording.
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    ' Unlike the outcome rows below, this row carries the old and new group names
                    ' as its before and after values.
                    Dim old_value As String = Info_NET(matr, IndirizzoSetup).GroupName
                    Dim new_value As String = newgroup
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 1  ' attesa esecuzione comando
                    ' The counter starts at 300 and each waiting call takes one off. When it
                    ' reaches 1, after 299 calls, the flag drops back to 0 and the next call
                    ' queues the command again with a fresh count of 300. This method never sets 2
                    ' or 3 itself; it only reacts to them.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_group = 0 ' reinvia il comando

                Case 2
                    'comando eseguito: aggiorna la lista e chiudi
                    fg_req_ED_group = -1
                    ' The flag is set to -1 before the file work below. If reading or writing the
                    ' list throws, later calls still only hand over, and the list update is not
                    ' retried.
                    SetHD208_state = 4
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2207) '"Configurazione Strumento: comando eseguito"

                    .PictureBox2B_3W.Visible = False

                    ' se gruppo attuale ha piu' di un elemento, aggiorna file groups
                    Dim path_file As String = DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt"
                    Dim strGroups As String

                    ' legge tutto il file rimuovendo gli spazi
                    strGroups = File.ReadAllText(path_file, Encoding.UTF8)
                    strGroups = strGroups.Trim
                    ' Splitting on CR alone leaves the LF of each CRLF at the start of the next
                    ' piece, and the Trim in the loops below removes it. A file holding A, CRLF,
                    ' B, CRLF becomes A and B after the outer Trim, the split and the per-entry
                    ' Trim. An empty file yields one empty piece, which is written back as a blank
                    ' line.
                    Dim c_grp() As String = strGroups.Split(vbCr)

                    Dim w_index As Integer = 0
                    ' Counts the present nodes in slots 1 to 255 whose group equals oldgroup. This
                    ' comparison is exact and untrimmed, unlike the list comparison below.
                    For i As Integer = 1 To 255
                        If Info_NET(matr, i).Present = True Then
                            If Info_NET(matr, i).GroupName = oldgroup Then
                                w_index += 1
                            End If
                        End If
                    Next

                    ' aggiorna la lista dei gruppi
                    Dim sb As New StringBuilder

                    ' A count of 0 or 1 takes the old group to have no other members, so its name
                    ' is replaced in place; every matching line is replaced, including duplicates.
                    ' Otherwise the old group keeps its members and the new name is added at the
                    ' end, unless the list already holds it.
                    If w_index <= 1 Then
                        'se c'e' un solo elemento, modifica lista gruppi 
                        For i As Integer = 0 To c_grp.Length - 1
                            c_grp(i) = c_grp(i).Trim
                            ' Both sides are trimmed, so an entry with stray spaces still matches.
                            ' With list A, B, oldgroup A and a count of 1, the result is newgroup,
                            ' B.
                            If c_grp(i).Trim = oldgroup.Trim Then c_grp(i) = newgroup

                        Next
                        For i As Integer = 0 To c_grp.Length - 1
                            sb.Append(c_grp(i) & vbCrLf)
                        Next
                    Else
                        'se c'e' + di un elemento, aggiungi in fondo nuovo gruppo
                        For i As Integer = 0 To c_grp.Length - 1
                            c_grp(i) = c_grp(i).Trim
                            ' Entries are written back trimmed, in their original order, one per
                            ' CRLF-ended line.
                            sb.Append(c_grp(i) & vbCrLf)
                        Next
                        ' The duplicate check compares the trimmed new name with the trimmed
                        ' entries and is case-sensitive. The text appended is the untrimmed text
                        ' box value, so a name typed with outer spaces is stored with them.
                        If Array.IndexOf(c_grp, newgroup.Trim) < 0 Then sb.Append(newgroup & vbCrLf)

                    End If

                    ' Without an encoding argument, WriteAllText writes UTF-8 without a byte order
                    ' mark, and it replaces the whole file with the rebuilt list.
                    File.WriteAllText(path_file, sb.ToString)

                    'message for audit trail
                    Dim message As String
                    ' The outcome rows name only the node, and their before and after values stay
                    ' empty; the group names were logged when the command was queued.
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                        Info_NET(matr, IndirizzoSetup).MacAddress
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 3  ' errore  comando
                    fg_req_ED_group = -1
                    SetHD208_state = 4
                    cntTimeOut = 300
                    ' On failure the warning picture replaces the normal one, which is the reverse
                    ' of what the success branch does with PictureBox2B_3W.
                    .PictureBox2B_3W.Visible = True
                    .PictureBox2B_3.Visible = False

                    .Label5.Text = StringaTesto(2268) '"Configurazione Strumento: errore"

                    'message for audit trail
                    Dim message As String
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                        Info_NET(matr, IndirizzoSetup).MacAddress
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                    ' This method sets the error flag but never reads or clears it.
                    fg_modifyvalue_ED_error = True
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Sends the two values entered for active energy as one SAE command to the access point, then
    ''' reports the outcome. Both endings set the flag to -1 and SetHD208_state to 5.
    ''' </summary>
    Private Sub SetHD208_act_energy()

        With FormImposta_ED_HD208

            Select Case fg_req_ED_act_energy

                Case -1
                    SetHD208_state = 5
                    Exit Sub

                Case 0  ' invio comando
                    fg_req_ED_act_energy = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3545) 'Inizializza energia attiva",

                    ' NumericUpDown.Value is a Decimal. Each value is multiplied by 1000 and
                    ' converted with CULng, which rounds half to even and throws OverflowException
                    ' for a negative result. For example, 12.3456 becomes 12345.6 and then 12346,
                    ' while 1.0005 becomes 1000.5 and then 1000.
                    Dim newCC As String = CULng((.NumericUpDown2B_1.Value * 1000)).ToString
                    Dim newDD As String = CULng(.NumericUpDown2B_2.Value * 1000).ToString

                    ' The addr_AP prefix directs the command to the access point rather than to a
                    ' node address. With the values above, the tail reads SAE;12346;1000.
                    ListBox_SerCmd.Items.Add(addr_AP & "SAE;" & newCC & ";" & newDD)

                    'message for audit trail
                    Dim message As String
                    ' The remark holds only the instrument type, and the before and after values
                    ' are empty.
                    message = Info_NET(matr, IndirizzoSetup).InstrType

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 1  ' attesa esecuzione comando
                    ' Same countdown as the group step: 299 waiting calls, then the command is
                    ' queued again.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_act_energy = 0 ' reinvia il comando

                Case 2  ' comando eseguito
                    ' Success and failure differ only in the label text that is shown and logged.
                    ' Both end the request and set SetHD208_state to 5.
                    fg_req_ED_act_energy = -1
                    SetHD208_state = 5
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3546) 'Energia attiva inizzializzata correttamente",

                    'message for audit trail
                    Dim message As String
                    message = Info_NET(matr, IndirizzoSetup).InstrType

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 3  ' errore  comando
                    fg_req_ED_act_energy = -1
                    SetHD208_state = 5
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3547) '"Errore inizilizzazione energia attiva",

                    'message for audit trail
                    Dim message As String
                    message = Info_NET(matr, IndirizzoSetup).InstrType

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)


            End Select

        End With

    End Sub


    ''' <summary>
    ''' Builds one SLP command from the logging settings on the form: sampling period, two flag
    ''' bytes, a month mask, and start and end timestamps, joined by semicolons. Both endings set
    ''' the flag to -1 and SetHD208_state to 6.
    ''' </summary>
    Private Sub SetHD208_log_parameters()

        With FormImposta_ED_HD208

            Select Case fg_req_ED_log_parameters

                Case -1
                    SetHD208_state = 6
                    Exit Sub

                Case 0  ' invio comando
                    fg_req_ED_log_parameters = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3548) ' "Set parametri logging",

                    ' valore sampling period
                    Dim newSampling As String = .NumericUpDown3B_1.Value.ToString

                    ' MSB
                    Dim MSB As Integer = 0
                    ' In the first byte, bit 0 comes from CheckBox3B_2 and bit 1 from
                    ' CheckBox3B_3, so the value ranges from 0 to 3.
                    If .CheckBox3B_2.Checked Then MSB += 1
                    If .CheckBox3B_3.Checked Then MSB += 2
                    newSampling = newSampling & ";" & MSB.ToString

                    ' LSB
                    MSB = 0
                    ' MSB is reused for the second byte. Bits 0 and 1 come from CheckBox3B_5 and
                    ' 3B_6, and bits 4 and 5 from CheckBox3B_1 and 3B_4, so bits 2, 3, 6 and 7
                    ' stay clear. With 3B_5 and 3B_1 ticked the value is 1 + 16 = 17; with all
                    ' four ticked it is 51.
                    If .CheckBox3B_5.Checked Then MSB += 1
                    If .CheckBox3B_6.Checked Then MSB += 2

                    If .CheckBox3B_1.Checked Then MSB += 16
                    If .CheckBox3B_4.Checked Then MSB += 32
                    newSampling = newSampling & ";" & MSB.ToString

                    ' valore abilitazione mesi in anno su bit
                    Dim enablingM As Integer = 0
                    ' Month n sets bit n - 1 only when its box is both enabled and checked, so a
                    ' disabled box counts as off whatever its tick. All twelve give 4095, and the
                    ' first and third alone give 1 + 4 = 5. The ^ operator yields a Double, which
                    ' is converted back to Integer on each addition.
                    If .CheckBoxM_01.Enabled And .CheckBoxM_01.Checked Then enablingM += 2 ^ 0
                    If .CheckBoxM_02.Enabled And .CheckBoxM_02.Checked Then enablingM += 2 ^ 1
                    If .CheckBoxM_03.Enabled And .CheckBoxM_03.Checked Then enablingM += 2 ^ 2
                    If .CheckBoxM_04.Enabled And .CheckBoxM_04.Checked Then enablingM += 2 ^ 3

                    If .CheckBoxM_05.Enabled And .CheckBoxM_05.Checked Then enablingM += 2 ^ 4
                    If .CheckBoxM_06.Enabled And .CheckBoxM_06.Checked Then enablingM += 2 ^ 5
                    If .CheckBoxM_07.Enabled And .CheckBoxM_07.Checked Then enablingM += 2 ^ 6
                    If .CheckBoxM_08.Enabled And .CheckBoxM_08.Checked Then enablingM += 2 ^ 7

                    If .CheckBoxM_09.Enabled And .CheckBoxM_09.Checked Then enablingM += 2 ^ 8
                    If .CheckBoxM_10.Enabled And .CheckBoxM_10.Checked Then enablingM += 2 ^ 9
                    If .CheckBoxM_11.Enabled And .CheckBoxM_11.Checked Then enablingM += 2 ^ 10
                    If .CheckBoxM_12.Enabled And .CheckBoxM_12.Checked Then enablingM += 2 ^ 11

                    newSampling = newSampling & ";" & enablingM.ToString

                    ' data 1 inizio logging
                    Dim dataW As New DateTime
                    Dim timeW As New DateTime
                    Dim strW As String

                    dataW = .DateTimePicker3B_1.Value
                    timeW = .DateTimePicker3B_2.Value
                    ' Each timestamp is twelve digits, two each for year, month, day, hour, minute
                    ' and second. The year is padded to four digits and Substring(2) keeps the
                    ' last two. The date part comes from one picker and the time part from
                    ' another.
                    strW = String.Format("{0:0000}", dataW.Year).Substring(2) _
                    & String.Format("{0:00}", dataW.Month) _
                    & String.Format("{0:00}", dataW.Day) _
                    & String.Format("{0:00}", timeW.Hour) _
                    & String.Format("{0:00}", timeW.Minute) _
                    & String.Format("{0:00}", timeW.Second)
                    newSampling = newSampling & ";" & strW

                    ' The second pair of pickers gives the end timestamp in the same twelve-digit
                    ' form.
                    dataW = .DateTimePicker3B_3.Value
                    timeW = .DateTimePicker3B_4.Value
                    strW = String.Format("{0:0000}", dataW.Year).Substring(2) _
                    & String.Format("{0:00}", dataW.Month) _
                    & String.Format("{0:00}", dataW.Day) _
                    & String.Format("{0:00}", timeW.Hour) _
                    & String.Format("{0:00}", timeW.Minute) _
                    & String.Format("{0:00}", timeW.Second)
                    newSampling = newSampling & ";" & strW

                    ' With sampling 60, bytes 3 and 17 and every month enabled, the command reads
                    ' SLP;60;3;17;4095; followed by the two timestamps.
                    ListBox_SerCmd.Items.Add(addr_AP & "SLP;" & newSampling)

                    'message for audit trail
                    Dim message As String
                    ' The remark appends the table_RFTime entry at new_RF_Log_time, so an index
                    ' outside that array throws before the audit row is written.
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                                Info_NET(matr, IndirizzoSetup).MacAddress & ": " & table_RFTime(new_RF_Log_time).Trim

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 1  ' attesa esecuzione comando
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Same 299-call countdown before the command is queued again.
                    If cntTimeOut = 1 Then fg_req_ED_log_parameters = 0 ' reinvia il comando

                Case 2
                    ' Here both 2 and 3 close the request with SetHD208_state = 6. They differ
                    ' only in the label text shown and logged as the category.
                    fg_req_ED_log_parameters = -1
                    SetHD208_state = 6
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3549) ' "Errore set parametri logging",

                    'message for audit trail
                    Dim message As String
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                                Info_NET(matr, IndirizzoSetup).MacAddress

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 3
                    'comando errato
                    fg_req_ED_log_parameters = -1
                    SetHD208_state = 6
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3550) ' "Comando errato: set parametri logging",

                    'message for audit trail
                    Dim message As String
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                                Info_NET(matr, IndirizzoSetup).MacAddress

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Changes the RF logging interval of the node at IndirizzoSetup, but only when the new value
    ''' differs from the stored one; otherwise it goes straight to the unchanged outcome. Every
    ''' ending sets the flag to -1 and SetHD208_state to 7.
    ''' </summary>
    Private Sub SetHD208_RfLogTime()

        With FormImposta_ED_HD208

            Select Case fg_req_ED_rf_log_interval

                Case -1
                    SetHD208_state = 7
                    Exit Sub

                Case 0  ' invio comando
                    fg_req_ED_rf_log_interval = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2212) '"Rimodula intervallo di log RF",

                    ' Comparing with the node's stored RF_Log_Time avoids sending and auditing a
                    ' command that would change nothing.
                    If new_RF_Log_time <> Info_NET(matr, IndirizzoSetup).RF_Log_Time Then

                        ' The command goes through addr_AP and names the target node inside its
                        ' body. For node 12 and interval index 3 the tail reads MT;012;3.
                        ListBox_SerCmd.Items.Add(addr_AP & "MT;" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ";" & new_RF_Log_time.ToString)

                        'message for audit trail
                        Dim message As String
                        ' The remark shows the table_RFTime text for the new interval index rather
                        ' than the raw number.
                        message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                            Info_NET(matr, IndirizzoSetup).MacAddress & ": " & table_RFTime(new_RF_Log_time).Trim
                        ' traccia le modifiche
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = message
                        Dim old_value As String = ""
                        Dim new_value As String = ""

                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                            Info_Activity.computer, _
                                                            Info_USER.login, _
                                                            Info_Activity.category, _
                                                            Info_Activity.remark, _
                                                            old_value, _
                                                            new_value)

                    Else

                        ' salta settings
                        fg_req_ED_rf_log_interval = 5
                    End If

                Case 1  ' attesa esecuzione comando
                    ' Same 299-call countdown; the comparison in step 0 runs again on each resend.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_rf_log_interval = 0 ' reinvia il comando

                ' No branch handles 2 here, so that value leaves the flag, the state and the timer
                ' unchanged on every call.
                Case 3  ' errore  comando
                    fg_req_ED_rf_log_interval = -1
                    SetHD208_state = 7
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2214) '"Rimodulazione intervallo di log RF: errore"

                    ' A failed command shows only the W picture, hiding the normal and WX
                    ' pictures, and raises fg_modifyvalue_ED_error.
                    .PictureBox3B_1W.Visible = True
                    .PictureBox3B_1.Visible = False
                    .PictureBox3B_1WX.Visible = False
                    fg_modifyvalue_ED_error = True


                    'message for audit trail
                    Dim message As String
                    message = ""
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 4  ' errore intervallo non valido
                    fg_req_ED_rf_log_interval = -1
                    SetHD208_state = 7
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2278) '"Rimodulazione intervallo di log RF: intervallo RF non valido"

                    ' An invalid interval shows only the WX picture, so the two kinds of failure
                    ' look different on the form.
                    .PictureBox3B_1WX.Visible = True
                    .PictureBox3B_1W.Visible = False
                    .PictureBox3B_1.Visible = False
                    fg_modifyvalue_ED_error = True

                    'message for audit trail
                    Dim message As String
                    message = ""
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 5  ' valore invariato, salta
                    fg_req_ED_rf_log_interval = -1
                    SetHD208_state = 7
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2213) '"Intervallo log RF invariato"

                    ' The unchanged outcome hides both warning pictures, leaves PictureBox3B_1 as
                    ' it was, and still writes an audit row with an empty remark.
                    .PictureBox3B_1W.Visible = False
                    .PictureBox3B_1WX.Visible = False

                    'message for audit trail
                    Dim message As String
                    message = ""
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Sends a PDF command that turns the data report on with 1 or off with 0, following
    ''' RadioButton2B_1, then reports the outcome. Both endings set the flag to -1 and
    ''' SetHD208_state to 8.
    ''' </summary>
    Private Sub SetHD208_genera_pdf()

        With FormImposta_ED_HD208

            Select Case fg_req_ED_genera_pdf

                Case -1
                    SetHD208_state = 8
                    Exit Sub

                Case 0  ' invio comando
                    fg_req_ED_genera_pdf = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3589) ' "Set abilita report dati",

                    ' Only RadioButton2B_1 is tested, so any other state of the option group sends
                    ' 0.
                    If .RadioButton2B_1.Checked Then
                        ListBox_SerCmd.Items.Add(addr_AP & "PDF" & ";" & "1")
                    Else
                        ListBox_SerCmd.Items.Add(addr_AP & "PDF" & ";" & "0")
                    End If

                    'message for audit trail
                    Dim message As String
                    ' As in the logging step, the remark appends the table_RFTime entry for
                    ' new_RF_Log_time.
                    message = Info_NET(matr, IndirizzoSetup).InstrType & "_" & _
                        Info_NET(matr, IndirizzoSetup).MacAddress & ": " & table_RFTime(new_RF_Log_time).Trim
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)



                Case 1  ' attesa esecuzione comando
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_genera_pdf = 0 ' reinvia il comando

                ' In this step the outcome codes are the other way round from the group and RF
                ' steps: 3 is success and 2 is failure.
                Case 3
                    'comando eseguito
                    fg_req_ED_genera_pdf = -1
                    SetHD208_state = 8
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3590) ' "Abilitato report dati",

                    'message for audit trail
                    Dim message As String
                    message = ""
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

                Case 2  ' errore  comando
                    fg_req_ED_genera_pdf = -1
                    SetHD208_state = 8
                    cntTimeOut = 300
                    ' Both outcome rows carry an empty remark and empty values, so only the
                    ' category label tells success from failure in the audit trail.
                    .Label5.Text = StringaTesto(3591) '"Problemi abilitazione report dati",

                    'message for audit trail
                    Dim message As String
                    message = ""
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = message

                    Dim old_value As String = ""
                    Dim new_value As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      old_value, _
                                                      new_value)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Switches the temperature unit with a TT command and logs the old and new unit names taken
    ''' from strUmTemperature. Both endings set the flag to -1 and SetHD208_state to 9.
    ''' </summary>
    Private Sub SetHD208_cambio_umT()

        With FormImposta_ED_HD208
            Select Case fg_req_ED_cambio_umT

                Case -1
                    SetHD208_state = 9
                    Exit Sub

                Case 0  ' invio comando
                    fg_req_ED_cambio_umT = 1
                    cntTimeOut = 300

                    ' Unlike the other steps, this command uses neither addr_AP nor
                    ' IndirizzoSetup; its address is fixed at 000.
                    Dim newcmd As String = "<000>"

                    Dim cmdToSend As String = newcmd & "TT;"


                    ' Contains is case-sensitive and matches anywhere in the text, so any entry
                    ' holding an upper-case C selects code 0 and everything else selects 1.
                    If .ComboBox2B_6.Text.Contains("C") Then

                        cmdToSend = cmdToSend & "0"
                        ' The unit names are kept in Info_Activity, and the outcome branches below
                        ' log them again instead of recomputing them.
                        Info_Activity.new_data = strUmTemperature(0)
                    Else
                        cmdToSend = cmdToSend & "1"
                        Info_Activity.new_data = strUmTemperature(1)
                    End If

                    ' The stored unit code is compared with the string 0, and any other value is
                    ' treated as unit 1 when the old name is chosen.
                    If Info_AP(matr).UmTemp = "0" Then
                        Info_Activity.old_data = strUmTemperature(0)
                    Else
                        Info_Activity.old_data = strUmTemperature(1)
                    End If

                    ListBox_SerCmd.Items.Add(cmdToSend)

                    .Label5.Text = StringaTesto(2340) '"Cambio unità di misura temperatura " 

                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    ' The category joins the form caption and the texts of Label2B and Label2B_6
                    ' with slashes, so the row names the setting by the same labels the user sees.
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_6.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      Info_Activity.old_data, _
                                                      Info_Activity.new_data)

                Case 1  ' attesa esecuzione comando
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Same 299-call countdown before the TT command is queued again.
                    If cntTimeOut = 1 Then fg_req_ED_cambio_umT = 0 ' reinvia il comando

                Case 2
                    'comando di errore
                    fg_req_ED_cambio_umT = -1
                    ' Both outcomes reset the timer and set SetHD208_state to 9. Because the flag
                    ' is already -1, the next call only repeats the handover.
                    SetHD208_state = 9
                    .Label5.Text = StringaTesto(2341) '"Cambio unità di misura temperatura e reset"
                    cntTimeOut = 300
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_6.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      Info_Activity.old_data, _
                                                      Info_Activity.new_data)


                Case 3
                    'comando riuscito
                    fg_req_ED_cambio_umT = -1
                    SetHD208_state = 9
                    .Label5.Text = StringaTesto(2342) '"Cambio unità di misura temperatura: successo"
                    cntTimeOut = 300
                    ' traccia le modifiche
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_6.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                      Info_Activity.computer, _
                                                      Info_USER.login, _
                                                      Info_Activity.category, _
                                                      Info_Activity.remark, _
                                                      Info_Activity.old_data, _
                                                      Info_Activity.new_data)

            End Select
        End With

    End Sub

#End Region

End Class
