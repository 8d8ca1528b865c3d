' Sends a user code for each of seven channels (03 to 09) and advances a setup sequence once each
' send has an outcome. Each method is a small state machine keyed by its own
' fg_req_ED_chNN_userCode flag and does one step per call, so it is meant to be called repeatedly.
' In state 0 it queues a command line in ListBox_SerCmd and logs it; in state 1 it counts down the
' shared cntTimeOut and retries; in states 2 and 3 it logs the outcome and sets SetHD208_state to
' the next step, from 22 for channel 03 up to 28 for channel 09. The methods only react to flag
' values 2 and 3 and never set them. Every send and outcome goes to the MySQL audit trail through
' the shared Info_Activity record.
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports tcpServer.CServer_32
Imports MySql.Data.MySqlClient
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports System.Web

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Channel 03 is sent with index 2, and completion sets SetHD208_state to 22. The value of
    ''' fg_req_ED_ch03_userCode chooses the single step done on each call.
    ''' </summary>
    Private Sub setHD208_ch03_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch03_userCode
                ' -1 is both the idle value and the value left after an outcome. Repeated calls
                ' therefore keep writing the same step number 22, and nothing is sent again until
                ' the flag is set back to 0.
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 22
                Case 0 'start
                    ' The countdown is rearmed on every send, retries included, so each attempt
                    ' gets the full wait.
                    cntTimeOut = 300
                    ' Moving to 1 at once makes the next call wait instead of queuing a second
                    ' copy of the command.
                    fg_req_ED_ch03_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' The address is zero-padded to three digits, so address 5 gives <005>Dm;2;
                    ' followed by the box text. The text goes out as typed, with no check, so an
                    ' empty box still queues <005>Dm;2;. CInt throws if the address cannot be
                    ' converted to an integer. This method only queues the line; it does not wait
                    ' for or read any reply.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;2;" + .TextBox8B_03.Text)
                    ' The instrument type and MAC address are looked up by matr and the same
                    ' address. The requested text is appended so the audit shows what value was
                    ' sent; the outcome entries leave it out.
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_03.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    ' Info_Activity is one shared record overwritten just before each log call, so
                    ' its fields hold only the latest entry. Its category is the same string just
                    ' shown in Label5.
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    ' The guard stops the counter from going below zero.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' The check is for 1, not 0, so a retry comes after 299 waiting calls. 300
                    ' drops to 299 on the first call and reaches 1 on the 299th, which puts the
                    ' flag back to 0 so the following call sends again. Nothing here limits the
                    ' number of retries.
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch03_userCode = 0
                    End If
                Case 2 'risposta positiva
                    ' Rearming the counter here leaves it at full value for whichever step runs
                    ' next.
                    cntTimeOut = 300
                    SetHD208_state = 22
                    ' With -1, later calls fall into the first case, which only restates the step
                    ' change.
                    fg_req_ED_ch03_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    ' fg_new_command is raised for both outcomes, but not when a request is only
                    ' sent.
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)

                Case 3 'risposta negativa
                    ' A negative answer ends the step just like a positive one: the sequence still
                    ' moves to 22, so a refused code does not halt the setup. cntTimeOut is not
                    ' rearmed here, but the next send sets it to 300 anyway.
                    SetHD208_state = 22
                    fg_req_ED_ch03_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' These are the same steps as channel 03, for channel 04: the text goes out with index 3, and
    ''' completion sets step 23.
    ''' </summary>
    Private Sub setHD208_ch04_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch04_userCode
                ' While this flag stays -1, each call only writes 23 again and queues nothing.
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 23
                Case 0 'start
                    cntTimeOut = 300
                    fg_req_ED_ch04_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' With address 12 and text 1234, the queued line is <012>Dm;3;1234. In every
                    ' method here, the index after Dm is one less than the channel number.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;3;" + .TextBox8B_04.Text)

                    ' The value from TextBox8B_04 is read twice, for the command and for the note.
                    ' Both therefore carry the same text unless the box changes between the two
                    ' lines.
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_04.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' cntTimeOut is a single counter shared by all seven methods. It times this
                    ' channel correctly only while no other channel is also waiting in state 1.
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch04_userCode = 0
                    End If
                Case 2 'risposta positiva
                    cntTimeOut = 300
                    SetHD208_state = 23
                    ' Resetting to -1 before the log call means that, even if logging throws, the
                    ' flag already marks this channel as finished.
                    fg_req_ED_ch04_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 3 'risposta negativa
                    ' The step advances to 23 regardless of the answer, so the next channel
                    ' follows a refused code too.
                    SetHD208_state = 23
                    fg_req_ED_ch04_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Channel 05 is sent with index 4, and completion sets step 24.
    ''' </summary>
    Private Sub setHD208_ch05_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch05_userCode
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 24
                Case 0 'start
                    ' Setting 300 here also covers a retry from state 1, which returns to this
                    ' case with the counter at 1.
                    cntTimeOut = 300
                    fg_req_ED_ch05_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' The line for address 7 and text 42 would be <007>Dm;4;42. The address keeps
                    ' more than three digits if it is above 999.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;4;" + .TextBox8B_05.Text)

                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_05.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' After the flag goes back to 0, the next call resends the same box text as it
                    ' reads at that moment, so edits made during the wait are picked up.
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch05_userCode = 0
                    End If
                Case 2 'risposta positiva
                    cntTimeOut = 300
                    ' Step 24 is written on the positive path and on the negative path alike; only
                    ' the label text and the counter reset differ.
                    SetHD208_state = 24
                    fg_req_ED_ch05_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    ' Raised after Label5 is updated, so the label already shows the outcome when
                    ' the flag is set.
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 3 'risposta negativa
                    SetHD208_state = 24
                    fg_req_ED_ch05_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Channel 06 is sent with index 5, and completion sets step 25.
    ''' </summary>
    Private Sub setHD208_ch06_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch06_userCode
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 25
                Case 0 'start
                    ' Every channel starts its own wait at 300 calls, so the time before a retry
                    ' depends only on how often these methods are called.
                    cntTimeOut = 300
                    fg_req_ED_ch06_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' Text from TextBox8B_06 follows Dm;5; directly, with no separator after it.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;5;" + .TextBox8B_06.Text)

                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_06.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    ' Once the counter reaches 1 and the flag resets, the counter is not reduced
                    ' again until the next send rearms it.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch06_userCode = 0
                    End If
                Case 2 'risposta positiva
                    cntTimeOut = 300
                    SetHD208_state = 25
                    ' Values other than -1 to 3 match no case, so the call does nothing and the
                    ' step number is left unchanged.
                    fg_req_ED_ch06_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 3 'risposta negativa
                    ' As with the other channels, a negative answer still moves the sequence on to
                    ' step 25.
                    SetHD208_state = 25
                    fg_req_ED_ch06_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Channel 07 is sent with index 6, and completion sets step 26.
    ''' </summary>
    Private Sub setHD208_ch07_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch07_userCode
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 26
                Case 0 'start
                    cntTimeOut = 300
                    fg_req_ED_ch07_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' Address 1 with text 0 queues <001>Dm;6;0.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;6;" + .TextBox8B_07.Text)

                    ' This note is logged under the send category from StringaTesto(2250). The
                    ' outcome notes that follow use the categories from 2251 or 2252.
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_07.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' The flag is put back to 0, not to -1, so the request is retried rather than
                    ' abandoned.
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch07_userCode = 0
                    End If
                Case 2 'risposta positiva
                    cntTimeOut = 300
                    SetHD208_state = 26
                    ' After this, the first case keeps SetHD208_state at 26 on every later call.
                    fg_req_ED_ch07_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 3 'risposta negativa
                    SetHD208_state = 26
                    fg_req_ED_ch07_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    ' Signalled on the negative path too, so whatever reads fg_new_command cannot
                    ' tell the two outcomes apart from this flag alone.
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Channel 08 is sent with index 7, and completion sets step 27.
    ''' </summary>
    Private Sub setHD208_ch08_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch08_userCode
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 27
                Case 0 'start
                    cntTimeOut = 300
                    ' The flag is only ever incremented from 0, so it goes from 0 to 1 and never
                    ' beyond in this method.
                    fg_req_ED_ch08_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' A three-digit padded address followed by Dm;7; and the box text, such as
                    ' <010>Dm;7;ABC for address 10.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;7;" + .TextBox8B_08.Text)

                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_08.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    ' When the counter reaches 1 the request is sent again, so an instrument that
                    ' never answers keeps receiving the command every 300 calls.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch08_userCode = 0
                    End If
                Case 2 'risposta positiva
                    ' This wait ends with the counter rearmed, so the next channel's send starts
                    ' from a full counter.
                    cntTimeOut = 300
                    SetHD208_state = 27
                    fg_req_ED_ch08_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 3 'risposta negativa
                    ' Step 27 follows whether the code was accepted or refused.
                    SetHD208_state = 27
                    fg_req_ED_ch08_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Channel 09 is the last of the series: it is sent with index 8, and completion sets step 28.
    ''' </summary>
    Private Sub setHD208_ch09_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch09_userCode
                Case -1 'richiesta non prevista da HD208
                    SetHD208_state = 28
                Case 0 'start
                    cntTimeOut = 300
                    fg_req_ED_ch09_userCode += 1
                    .Label5.Text = StringaTesto(2250)			'<invio richiesta>
                    ' Address 3 and text 99 give <003>Dm;8;99.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;8;" + .TextBox8B_09.Text)

                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_09.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 1 'attesa TimeOut
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' The retry logic is the same as on the other channels: 299 waiting calls,
                    ' then a resend on the call after.
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch09_userCode = 0
                    End If
                Case 2 'risposta positiva
                    cntTimeOut = 300
                    SetHD208_state = 28
                    ' After this, later calls only restate step 28 until the flag is set back to
                    ' 0.
                    fg_req_ED_ch09_userCode = -1
                    .Label5.Text = StringaTesto(2251)			'<risposta ok>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
                Case 3 'risposta negativa
                    ' A refused code on the last channel still moves the sequence to 28, the
                    ' highest step set here.
                    SetHD208_state = 28
                    fg_req_ED_ch09_userCode = -1
                    .Label5.Text = StringaTesto(2252)			'<timeout>
                    fg_new_command = True
                    Dim nota As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = nota
                    addTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark)
            End Select
        End With
    End Sub
End Class
