' Runs five device-setup requests for the ED form, each as a small state machine that advances one
' step per call: a request flag goes from 0 (start) to 1 (waiting) and ends at -1 once it holds 2
' or 3. Starting or ending a request adds an audit-trail row built from the form's Label5 text,
' the logged-in user, and the instrument type and MAC address of Info_NET(matr, IndirizzoSetup).
' While a request waits, the shared cntTimeOut is counted down, and near zero the flag goes back
' to 0 so the next call starts it again. Each method writes its own number (40 to 44) into
' SetED_state, except that the CO zero request writes -1 when it ends. All five share cntTimeOut
' and Info_Activity, so only one should be waiting at a time.
Imports HD35AP_S.Costanti
Imports HD35AP_S.General
Imports System.Threading.Thread

Partial Public Class MDIParent1

#Region "SET_ED"

    ''' <summary>
    ''' Steps the CO2 background request once per call. The only input is fg_req_ED_CO2_background;
    ''' the outputs are that flag, SetED_state, cntTimeOut and an optional audit row.
    ''' </summary>
    Private Sub setED_CO2_background()

        ' The value written into SetED_state by this method; the other four methods use 41, 42, 43
        ' and 44 in the same way.
        Const SetEdState As Integer = 40

        ' The With block lets .Label5.Text read the setup form's label, which becomes the audit
        ' category.
        With FormImposta_ED_HD208

            Select Case fg_req_ED_CO2_background

                ' -1 means the request is idle or finished, so the call only restates SetED_state
                ' and does no other work.
                Case -1

                    SetED_state = SetEdState
                    Exit Sub

                Case 0

                    ' Moving the flag to 1 before logging means the next call waits rather than
                    ' starting again.
                    fg_req_ED_CO2_background = 1
                    ' This starts a timeout window of 300 calls, counted down in case 1.
                    cntTimeOut = 300
                    ' The remark is the instrument type, an underscore, then the MAC address. CInt
                    ' throws if IndirizzoSetup cannot be converted to an integer.
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    ' Both old and new values are empty, so the row records only that the request
                    ' took place, by whom and on which instrument.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)


                Case 1

                    ' Example: the counter starts at 300 and loses 1 per call, so after 299 calls
                    ' in this state it reaches 1. The guard keeps the counter from going below 0.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Reaching 1 rather than 0 ends the wait. The flag returns to 0, and the next
                    ' call starts the request again, resets the counter to 300 and logs a new
                    ' audit row.
                    If cntTimeOut = 1 Then
                        fg_req_ED_CO2_background = 0
                    End If

                ' 2 and 3 both end the request in the same way. Only the flag value tells them
                ' apart, and these methods treat them alike.
                Case 2

                    ' Setting -1 first makes later calls take the idle branch, so the
                    ' end-of-request row is written only once.
                    fg_req_ED_CO2_background = -1
                    SetED_state = SetEdState
                    ' The counter is reset here so that the next request waiting in case 1 starts
                    ' from a full 300.
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

                ' Identical to case 2, including the audit row, so the audit trail cannot show
                ' which of the two end values was reached.
                Case 3

                    fg_req_ED_CO2_background = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Same state machine as the CO2 background request, but driven by
    ''' fg_req_ED_autocal_CO2_first_period and writing 41 into SetED_state.
    ''' </summary>
    Private Sub setED_autocal_CO2_first_period()

        Const SetEdState As Integer = 41
        With FormImposta_ED_HD208
            ' Any flag value outside -1 to 3 matches no case, so the call changes nothing.
            Select Case fg_req_ED_autocal_CO2_first_period

                Case -1

                    SetED_state = SetEdState
                    Exit Sub

                Case 0

                    ' Starting again from case 1 also passes through here, so each timeout cycle
                    ' adds another audit row with the same category and remark.
                    fg_req_ED_autocal_CO2_first_period = 1
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)


                Case 1

                    ' cntTimeOut is shared by all five methods. If two requests waited at once,
                    ' each would count down the same counter and shorten the other's window.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_autocal_CO2_first_period = 0
                    End If

                Case 2

                    ' Finishing sets the flag to -1 and SetED_state to 41, the same value the idle
                    ' branch writes.
                    fg_req_ED_autocal_CO2_first_period = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

                Case 3

                    fg_req_ED_autocal_CO2_first_period = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Steps the periodic CO2 auto-calibration request held in fg_req_ED_autocal_CO2_period,
    ''' writing 42 into SetED_state.
    ''' </summary>
    Private Sub setED_autocal_CO2_period()

        Const SetEdState As Integer = 42
        With FormImposta_ED_HD208
            Select Case fg_req_ED_autocal_CO2_period

                Case -1

                    SetED_state = SetEdState
                    Exit Sub

                Case 0

                    ' Info_Activity is shared with the other methods. Its date, category and
                    ' remark are overwritten just before each audit call, so the row uses the
                    ' values set here.
                    fg_req_ED_autocal_CO2_period = 1
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)


                Case 1

                    ' One decrement per call, so the length of the wait depends on how often this
                    ' method is called.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_autocal_CO2_period = 0
                    End If

                Case 2

                    ' From now on each call takes the -1 branch until something else sets the flag
                    ' back to 0.
                    fg_req_ED_autocal_CO2_period = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

                Case 3

                    fg_req_ED_autocal_CO2_period = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Steps the CO2 auto-calibration on/off request held in fg_req_ED_autocal_CO2, writing 43 into
    ''' SetED_state.
    ''' </summary>
    Private Sub setED_autocal_CO2()

        Const SetEdState As Integer = 43
        With FormImposta_ED_HD208
            Select Case fg_req_ED_autocal_CO2

                Case -1

                    SetED_state = SetEdState
                    Exit Sub

                Case 0

                    fg_req_ED_autocal_CO2 = 1
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)


                Case 1

                    ' Example: if another request left cntTimeOut at 5, this request restarts
                    ' after 4 more calls, not 299. A fresh 300 is set only when this request's
                    ' case 0 runs.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_autocal_CO2 = 0
                    End If

                Case 2

                    fg_req_ED_autocal_CO2 = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

                Case 3

                    ' The end branch resets cntTimeOut to 300 here as well, so the following
                    ' request starts with a full window.
                    fg_req_ED_autocal_CO2 = -1
                    SetED_state = SetEdState
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Steps the CO zero request held in fg_req_ED_zero_CO. While idle it writes 44 into
    ''' SetED_state, but when it finishes it writes -1.
    ''' </summary>
    Private Sub setED_zero_CO()

        Const SetEdState As Integer = 44
        With FormImposta_ED_HD208
            Select Case fg_req_ED_zero_CO

                Case -1

                    SetED_state = SetEdState
                    Exit Sub

                Case 0

                    ' The start branch is the same as in the four CO2 requests: set the flag to 1,
                    ' set the counter to 300, then log.
                    fg_req_ED_zero_CO = 1
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)


                Case 1

                    ' The same 300-call countdown applies here; at 1 the flag returns to 0 and the
                    ' request starts again.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_zero_CO = 0
                    End If

                Case 2

                    fg_req_ED_zero_CO = -1
                    ' Unlike the other four methods, a finished request writes -1 into SetED_state
                    ' rather than this method's 44. Later idle calls then write 44 back through
                    ' the -1 branch.
                    SetED_state = -1
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

                Case 3

                    fg_req_ED_zero_CO = -1
                    ' Case 3 matches case 2: SetED_state becomes -1, the counter is reset and one
                    ' audit row is added.
                    SetED_state = -1
                    cntTimeOut = 300
                    Dim descriz = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = descriz
                    Dim oldVal As String = ""
                    Dim newVal As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldVal, newVal)

            End Select

        End With

    End Sub
#End Region

End Class
