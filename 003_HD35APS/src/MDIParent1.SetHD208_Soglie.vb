' Builds and queues configuration commands for an HD208 instrument at address IndirizzoSetup, one
' setting per method: a logging bitmask (SLP), lower thresholds (TD), upper thresholds (TU) and a
' per-channel digital enable (TED). Each method is one step of a polled state machine that
' switches on its own request flag. On 0 it reads FormImposta_ED_HD208, appends the command text
' to ListBox_SerCmd, sets the flag to 1 and arms the shared cntTimeOut counter. While the flag is
' 1, each call counts down and triggers a resend when the counter reaches 1. Values 2 and 3 end
' the step with a success or error message, and -1 points SetHD208_state at the next step, 11 to
' 14 in order. Each send and each outcome writes an audit trail row through the shared
' Info_Activity record.
Imports System.IO.Ports
Imports CabLib
Imports HD35AP_S.FormImposta_Rete
Imports HD35AP_S.FormConfigurazione_HD208
Imports MailKit.Search
Imports HD35AP_S.Dizionario
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Logging
Imports System.Math
Imports System.Drawing.Text
Imports System.Security.Principal
Imports HD35AP_S.FormImposta_TC
Imports System.Windows.Forms.LinkLabel
Imports System.Web
Imports System.Net.Security
Imports MailKit
Imports System.Runtime.InteropServices
Imports System.Xml.XPath
Imports System.Collections.Concurrent
Imports System.Data.SqlClient
Imports System.Reflection.Emit
Imports System.Drawing.Drawing2D
Imports System.Net.NetworkInformation


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Step that sends the SLP command. Its request flag is fg_req_ED_log_cicl, and once it
    ''' finishes SetHD208_state becomes 11.
    ''' </summary>
    Private Sub SetHD208_LogCicl()
        'imposta Ciclicita log
        Select Case fg_req_ED_log_cicl
            ' -1 means the step is finished, so each further call only keeps SetHD208_state on the
            ' next step.
            Case -1
                SetHD208_state = 11
            Case 0
                ' The flag moves to 1 as soon as the command is built, so the next poll enters the
                ' waiting branch instead of queueing the same command again.
                fg_req_ED_log_cicl = 1
                ' 300 is the number of waiting polls before a resend. All four steps share this
                ' counter and reset it in their send, success and error branches.
                cntTimeOut = 300
                With FormImposta_ED_HD208

                    Dim sCmd As String = ""

                    ' Builds a bitmask from the check boxes: CheckBox3B_2 adds 1, CheckBox3B_3
                    ' adds 2, an unchecked CheckBox3B_1 adds 16 and CheckBox3B_4 adds 32. For
                    ' example, with only CheckBox3B_2 ticked and CheckBox3B_1 unticked, the mask
                    ' is 1 + 16 = 17.
                    Dim k As Integer = 0
                    If .CheckBox3B_2.Checked Then
                        k = k + 1
                    End If

                    If .CheckBox3B_3.Checked Then
                        k = k + 2
                    End If

                    ' This test is inverted, so bit 16 is set when the box is cleared. It matches
                    ' the success branch, where a checked CheckBox3B_1 shows the 'spento' text.
                    If Not .CheckBox3B_1.Checked Then
                        k = k + 16
                    End If

                    If .CheckBox3B_4.Checked Then
                        k = k + 32
                    End If

                    ' The mask is sent as plain decimal text. With CheckBox3B_1 ticked and every
                    ' other box clear, it is "0", giving "SLP;0".
                    sCmd = Convert.ToString(k)

                    ' The address is zero-padded to three digits, so address 7 gives the prefix "<007>SLP;".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">SLP;" & sCmd)

                    'AUDIT TRAIL
                    Dim gr, ch As String

                    ' The remark identifies the instrument as its type, an underscore and its MAC
                    ' address, taken from the Info_NET entry for matr and the setup address.
                    gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    ' Label5 is not changed in this branch, so the logged category is whatever
                    ' status text the label shows at this moment.
                    Info_Activity.category = .Label5.Text

                    Info_Activity.remark = gr
                    ch = ""
                    ' The same audit call is repeated in every send and outcome branch of the four
                    ' steps. Only the category text, taken from Label5 after that branch updates
                    ' it, differs.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

                End With
            ' Waiting for the reply: the counter drops by one per call and stops at zero.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                ' Only the exact value 1 triggers a resend. Starting from 300, this happens after
                ' 299 waiting calls; the flag then returns to 0, and the next call rebuilds and
                ' re-queues the command. A counter already at 0 on entry does not trigger a
                ' resend.
                If cntTimeOut = 1 Then
                    fg_req_ED_log_cicl = 0
                End If
            ' Success: the flag goes straight to -1 and the next state is set in the same call.
            ' The counter is re-armed for the following step.
            Case 2
                fg_req_ED_log_cicl = -1
                SetHD208_state = 11
                cntTimeOut = 300
                With FormImposta_ED_HD208
                    ' The status text follows the bit 16 logic above: a checked CheckBox3B_1 shows
                    ' the 'spento' text, an unchecked one the 'acceso' text.
                    If .CheckBox3B_1.Checked Then
                        .Label5.Text = StringaTesto(2223)  'spento
                    Else
                        .Label5.Text = StringaTesto(2224)  'acceso
                    End If
                    'AUDIT TRAIL
                    Dim gr, ch As String

                    gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text

                    Info_Activity.remark = gr
                    ch = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")


                End With
            ' Error: the step ends as in the success case, so the sequence still moves on to state
            ' 11. fg_modifyvalue_ED_error is raised to record the failure.
            Case 3
                fg_req_ED_log_cicl = -1
                SetHD208_state = 11
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2275)   'errore invio
                ' This error hides PictureBox3B_4, while the lower-threshold error below shows its
                ' icon instead.
                FormImposta_ED_HD208.PictureBox3B_4.Visible = False


                fg_modifyvalue_ED_error = True
                'AUDIT TRAIL
                Dim gr, ch As String

                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

        End Select

    End Sub

    'HD208
    Private Sub SetHD208_MeasThd()
        'imposta Soglie temp

        Select Case fg_req_ED_thd
            ' The step is finished, so each call only keeps SetHD208_state at 12, the state after
            ' the SLP step's 11.
            Case -1
                SetHD208_state = 12

            Case 0
                fg_req_ED_thd = 1
                cntTimeOut = 300
                ' Unlike the SLP step, the label is set to the sending text before the audit row
                ' is written, so that text becomes the audit category.
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2229)  'in invio
                ' Each enabled channel adds a ";index;value" pair with a zero-based index.
                ' Channels whose fg_req_ED_thd_n flag is False are left out; if none is set, the
                ' queued text is only the address prefix and "TD".
                Dim sCmd As String = ""
                If fg_req_ED_thd_1 Then
                    ' The threshold is sent as a scaled integer: 10 raised to the channel's
                    ' fgResolution, times the control value. For example, resolution 1 and 23.5
                    ' give 235, and resolution 2 and 4.2 give 420. CInt rounds to the nearest
                    ' integer, with ties to even, and throws OverflowException if the product is
                    ' outside the Int32 range.
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(0).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_1A.Value)))
                    sCmd = sCmd & ";" & 0 & ";" & str_o
                End If
                If fg_req_ED_thd_2 Then
                    ' Every channel follows the same pattern: NumericUpDown4B_nA is paired with
                    ' ch_vect(n - 1) and sent as index n - 1. For example, NumericUpDown4B_2A uses
                    ' ch_vect(1) and goes out as index 1.
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(1).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_2A.Value)))
                    sCmd = sCmd & ";" & 1 & ";" & str_o
                End If
                If fg_req_ED_thd_3 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(2).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_3A.Value)))
                    sCmd = sCmd & ";" & 2 & ";" & str_o
                End If
                If fg_req_ED_thd_4 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(3).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_4A.Value)))
                    sCmd = sCmd & ";" & 3 & ";" & str_o
                End If
                If fg_req_ED_thd_5 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(4).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_5A.Value)))
                    sCmd = sCmd & ";" & 4 & ";" & str_o
                End If
                If fg_req_ED_thd_6 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(5).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_6A.Value)))
                    sCmd = sCmd & ";" & 5 & ";" & str_o
                End If
                If fg_req_ED_thd_7 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(6).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_7A.Value)))
                    sCmd = sCmd & ";" & 6 & ";" & str_o
                End If
                If fg_req_ED_thd_8 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(7).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_8A.Value)))
                    sCmd = sCmd & ";" & 7 & ";" & str_o
                End If
                If fg_req_ED_thd_9 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(8).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_9A.Value)))
                    sCmd = sCmd & ";" & 8 & ";" & str_o
                End If
                If fg_req_ED_thd_10 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(9).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_10A.Value)))
                    sCmd = sCmd & ";" & 9 & ";" & str_o
                End If
                If fg_req_ED_thd_11 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(10).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_11A.Value)))
                    sCmd = sCmd & ";" & 10 & ";" & str_o
                End If
                If fg_req_ED_thd_12 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(11).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_12A.Value)))
                    sCmd = sCmd & ";" & 11 & ";" & str_o
                End If

                ' Example: address 12, with channels 0 and 3 enabled at scaled values 235 and -50,
                ' queues "<012>TD;0;235;3;-50".
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">TD" & sCmd)

                'AUDIT TRAIL
                Dim gr, ch As String

                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

            ' Same countdown and resend rule as the SLP step: the flag returns to 0 when the
            ' counter reaches 1, and the next call sends the TD command again.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_req_ED_thd = 0
                End If
            ' Success ends the step with the flag at -1 and moves SetHD208_state to 12 in the same
            ' call.
            Case 2
                fg_req_ED_thd = -1
                SetHD208_state = 12
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2230)    'Imposta Soglie temp eseguito
                'AUDIT TRAIL
                Dim gr, ch As String
                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

            ' The error still moves to state 12, so the sequence continues with the upper
            ' thresholds. fg_modifyvalue_ED_error records the failure, and PictureBox4B_1DW is
            ' made visible.
            Case 3
                fg_req_ED_thd = -1
                SetHD208_state = 12
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2280)    'error exec NO ATTACH
                FormImposta_ED_HD208.PictureBox4B_1DW.Visible = True
                fg_modifyvalue_ED_error = True
                'AUDIT TRAIL
                Dim gr, ch As String
                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")


        End Select

    End Sub

    ''' <summary>
    ''' Upper-threshold step with the same structure as SetHD208_MeasThd. It reads the
    ''' fg_req_ED_thu_n flags and the NumericUpDown4B_nB controls, queues a "TU" command and, once
    ''' finished, sets state 13.
    ''' </summary>
    Private Sub SetHD208_MeasThu()
        'imposta Soglie temp

        Select Case fg_req_ED_thu
            ' The step is finished, so each call only keeps SetHD208_state at 13.
            Case -1
                SetHD208_state = 13

            Case 0
                fg_req_ED_thu = 1
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2231)  'in invio
                ' Pairs are added in channel order 0 to 11, skipping channels whose
                ' fg_req_ED_thu_n flag is False.
                Dim sCmd As String = ""
                If fg_req_ED_thu_1 Then
                    ' Scaled the same way as the lower threshold, using the same channel's
                    ' fgResolution, so both thresholds of a channel share one scale factor. For
                    ' example, resolution 1 and 30.0 give 300.
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(0).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_1B.Value)))
                    sCmd = sCmd & ";" & 0 & ";" & str_o
                End If
                If fg_req_ED_thu_2 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(1).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_2B.Value)))
                    sCmd = sCmd & ";" & 1 & ";" & str_o
                End If
                If fg_req_ED_thu_3 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(2).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_3B.Value)))
                    sCmd = sCmd & ";" & 2 & ";" & str_o
                End If
                If fg_req_ED_thu_4 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(3).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_4B.Value)))
                    sCmd = sCmd & ";" & 3 & ";" & str_o
                End If
                If fg_req_ED_thu_5 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(4).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_5B.Value)))
                    sCmd = sCmd & ";" & 4 & ";" & str_o
                End If
                If fg_req_ED_thu_6 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(5).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_6B.Value)))
                    sCmd = sCmd & ";" & 5 & ";" & str_o
                End If
                If fg_req_ED_thu_7 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(6).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_7B.Value)))
                    sCmd = sCmd & ";" & 6 & ";" & str_o
                End If
                If fg_req_ED_thu_8 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(7).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_8B.Value)))
                    sCmd = sCmd & ";" & 7 & ";" & str_o
                End If
                If fg_req_ED_thu_9 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(8).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_9B.Value)))
                    sCmd = sCmd & ";" & 8 & ";" & str_o
                End If
                If fg_req_ED_thu_10 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(9).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_10B.Value)))
                    sCmd = sCmd & ";" & 9 & ";" & str_o
                End If
                If fg_req_ED_thu_11 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(10).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_11B.Value)))
                    sCmd = sCmd & ";" & 10 & ";" & str_o
                End If
                If fg_req_ED_thu_12 Then
                    Dim str_o As String = Convert.ToString(CInt(10 ^ CInt(Info_NET(matr, IndirizzoSetup).ch_vect(11).fgResolution) * Convert.ToDouble(FormImposta_ED_HD208.NumericUpDown4B_12B.Value)))
                    sCmd = sCmd & ";" & 11 & ";" & str_o
                End If
                ' With no fg_req_ED_thu_n flag set, the queued text is only the prefix and "TU",
                ' for example "<012>TU".
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">TU" & sCmd)

                'AUDIT TRAIL
                Dim gr, ch As String

                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text

                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

            ' Same countdown: after 299 waiting calls the flag returns to 0 and the TU command is
            ' rebuilt from the current control values.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_req_ED_thu = 0
                End If
            ' Success sets the flag to -1 and moves SetHD208_state to 13 at once.
            Case 2
                fg_req_ED_thu = -1
                SetHD208_state = 13
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2232)    'Imposta Soglie temp eseguito
                'AUDIT TRAIL
                Dim gr, ch As String
                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

            ' The error still moves to state 13 and raises fg_modifyvalue_ED_error. Unlike the
            ' lower-threshold error, it changes no icon.
            Case 3
                fg_req_ED_thu = -1
                SetHD208_state = 13
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(2279)    'errore imposta soglie NO ATTACH (probabile scheda sonde DOOR non in uso, disattivata via SW)
                fg_modifyvalue_ED_error = True
                'AUDIT TRAIL
                Dim gr, ch As String
                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

        End Select

    End Sub

    ''' <summary>
    ''' Digital-enable step. The TED command always carries all twelve channels, each as ";index;1"
    ''' when its Ch_4B_n_D box is checked and ";index;0" otherwise. Once finished, it sets state 14.
    ''' </summary>
    Private Sub SetHD208_en_D()
        'imposta Soglie temp

        Select Case fg_req_ED_en_D
            ' The step is finished, so each call only keeps SetHD208_state at 14.
            Case -1
                SetHD208_state = 14

            Case 0
                fg_req_ED_en_D = 1
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(3521)    'in invio
                Dim sCmd As String = ""
                With FormImposta_ED_HD208
                    ' Example: with only boxes 1 and 3 checked, the text starts ";0;1;1;0;2;1;3;0"
                    ' and continues with ";4;0" through ";11;0".
                    If .Ch_4B_1_D.Checked Then
                        sCmd = sCmd & ";" & 0 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 0 & ";" & 0
                    End If
                    If .Ch_4B_2_D.Checked Then
                        sCmd = sCmd & ";" & 1 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 1 & ";" & 0
                    End If
                    If .Ch_4B_3_D.Checked Then
                        sCmd = sCmd & ";" & 2 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 2 & ";" & 0
                    End If
                    If .Ch_4B_4_D.Checked Then
                        sCmd = sCmd & ";" & 3 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 3 & ";" & 0
                    End If
                    If .Ch_4B_5_D.Checked Then
                        sCmd = sCmd & ";" & 4 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 4 & ";" & 0
                    End If
                    If .Ch_4B_6_D.Checked Then
                        sCmd = sCmd & ";" & 5 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 5 & ";" & 0
                    End If
                    If .Ch_4B_7_D.Checked Then
                        sCmd = sCmd & ";" & 6 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 6 & ";" & 0
                    End If
                    If .Ch_4B_8_D.Checked Then
                        sCmd = sCmd & ";" & 7 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 7 & ";" & 0
                    End If
                    If .Ch_4B_9_D.Checked Then
                        sCmd = sCmd & ";" & 8 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 8 & ";" & 0
                    End If
                    If .Ch_4B_10_D.Checked Then
                        sCmd = sCmd & ";" & 9 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 9 & ";" & 0
                    End If
                    If .Ch_4B_11_D.Checked Then
                        sCmd = sCmd & ";" & 10 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 10 & ";" & 0
                    End If
                    If .Ch_4B_12_D.Checked Then
                        sCmd = sCmd & ";" & 11 & ";" & 1
                    Else
                        sCmd = sCmd & ";" & 11 & ";" & 0
                    End If
                    ' Because every channel is always present, this command is never sent without
                    ' arguments, unlike TD and TU.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">TED" & sCmd)

                    'AUDIT TRAIL
                    Dim gr, ch As String

                    ' The audit category here is the sending text set on Label5 before the command
                    ' was built.
                    gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED_HD208.Label5.Text

                    Info_Activity.remark = gr
                    ch = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

                End With
            ' Same countdown and resend rule as the other steps, driven by the shared cntTimeOut.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_req_ED_en_D = 0
                End If
            ' Success sets the flag to -1 and moves SetHD208_state to 14.
            Case 2
                fg_req_ED_en_D = -1
                SetHD208_state = 14
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(3522)    'Imposta Digitale eseguito
                'AUDIT TRAIL
                Dim gr, ch As String
                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")


            ' The error also moves to state 14 and raises fg_modifyvalue_ED_error, so the sequence
            ' continues whether or not the digital enable was applied.
            Case 3
                fg_req_ED_en_D = -1
                SetHD208_state = 14
                cntTimeOut = 300
                FormImposta_ED_HD208.Label5.Text = StringaTesto(3523)    'errore Imposta Digitale
                fg_modifyvalue_ED_error = True
                'AUDIT TRAIL
                Dim gr, ch As String
                gr = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED_HD208.Label5.Text
                Info_Activity.remark = gr
                ch = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, ch, "")

        End Select

    End Sub

End Class
