' Runs the writing of LORA settings from FormImposta_LORA as a set of steps, one small piece of
' work per call. Ten Private Subs follow the same pattern, each keyed on its own
' Variabili.fg_req_LORA_* flag. When the flag is 0, a Sub appends a command string to
' ListBox_SerCmd, moves the flag to 1, shows a status text in Label5 and writes an audit-trail
' entry with the old and new values. When the flag is 2 or 3, it resets the flag to -1, writes its
' own step number (2 to 11, in the order the Subs appear) into Variabili.SetLORA_state and writes
' a closing entry. The closing entries reuse old_data and new_data left in the shared
' Variabili.Info_Activity by the opening case, so case 0 must run first for that step and nothing
' may overwrite those fields in between.
Option Explicit On

Imports System.IO.File
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Net.Mail

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the AppEUI step. Each call reads only fg_req_LORA_AppEUI and does at most one case's
    ''' work, so queuing the command and closing the step happen on different calls. Between those
    ''' calls the flag stays at 1, which no Case matches. Repeated calls in that state do nothing,
    ''' so the command is never queued twice.
    ''' </summary>
    Private Sub SetLORA_AppEUI()
        ' Step number of this method. It is copied to Variabili.SetLORA_state in the -1, 2 and 3
        ' cases but not in case 0, so the shared state only changes once this step is idle or
        ' closed.
        Dim SetLORA_state As Integer = 2

        ' Dotted names below belong to FormImposta_LORA, where .Text is that form's caption.
        ' ListBox_SerCmd has no dot and is a member of MDIParent1 itself.
        With FormImposta_LORA

            ' Values not listed here, including the 1 set by case 0, match no Case, so such a call
            ' changes nothing. The step only moves on when the flag holds 2, 3 or -1.
            Select Case Variabili.fg_req_LORA_AppEUI

                ' Idle branch: nothing is queued, shown or logged. The method only republishes its
                ' step number and returns.
                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                ' The flag is set to 1 before the command is queued. If a later line throws, the
                ' next call therefore matches no Case and does not queue the same command again.
                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_AppEUI = 1
                    ' The command is the fixed prefix followed by TextBox4B's text exactly as
                    ' typed, with no trimming or checking here. Typing ABC adds the item
                    ' "<000>lJES;ABC" at the end of the list.
                    ListBox_SerCmd.Items.Add("<000>lJES;" & .TextBox4B.Text)
                    .Label5.Text = Dizionario.StringaTesto(4218)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    ' The category is the form caption, Label1B and Label4B joined by "/", so it
                    ' names the screen and the field being changed.
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label4B.Text
                    ' The remark reuses the status just put in Label5, so the log carries the same
                    ' words the operator sees on the form.
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox4B.Text
                    ' The old value is read from the Info_AP entry at index Variabili.matr.
                    ' Nothing in these methods assigns that entry, so it still holds the value
                    ' from before this write.
                    Variabili.Info_Activity.old_data = Variabili.Info_AP(Variabili.matr).LORA_AppEui
                    ' computer and login are passed from Info_Activity as they already stand. None
                    ' of these methods sets them, so they must have been filled before any step
                    ' runs.
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                ' Closing case: the flag returns to -1, so the next call takes the idle branch.
                ' old_data and new_data are not reassigned, so the entry repeats the values stored
                ' by case 0 and is only right if that case ran last for this step.
                Case 2
                    Variabili.fg_req_LORA_AppEUI = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4220)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label4B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                ' Second closing case. It has the same flag reset and state update as case 2, but
                ' a different status text and a different value pair in the log.
                Case 3
                    Variabili.fg_req_LORA_AppEUI = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4219)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label4B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' new_data is overwritten with old_data, so this entry shows the previously
                    ' stored AppEUI on both sides, and the trail records no change of value.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' JOIN_Type step, number 3. The command carries the position chosen in ComboBox1, while the
    ''' audit trail records that item's visible text.
    ''' </summary>
    Private Sub SetLORA_JOIN_Type()
        Dim SetLORA_state As Integer = 3

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_JOIN_Type

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_JOIN_Type = 1
                    ' SelectedIndex is an Integer, turned into text by &. The third item gives
                    ' "<000>lJTS;2", and with nothing selected WinForms reports -1, giving
                    ' "<000>lJTS;-1".
                    ListBox_SerCmd.Items.Add("<000>lJTS;" & .ComboBox1.SelectedIndex)
                    .Label5.Text = Dizionario.StringaTesto(4221)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    ' Label2B, not Label4B, names this field in the category.
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label2B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .ComboBox1.Text
                    ' The old value is whatever Info_AP holds in LORA_JoinType for index matr,
                    ' written as is. No mapping to ComboBox1's item texts is done here.
                    Variabili.Info_Activity.old_data = Variabili.Info_AP(Variabili.matr).LORA_JoinType
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                ' Closing case for the join type. The log reuses the old and new values stored
                ' when the command was queued.
                Case 2
                    Variabili.fg_req_LORA_JOIN_Type = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4223)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label2B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_JOIN_Type = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4222)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label2B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Both sides of this entry become the old join type, so the trail shows the
                    ' setting as unchanged.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' ApplicationKey step, number 4. It has the same flow as the AppEUI step but is driven by
    ''' TextBox8B and named by Label8B.
    ''' </summary>
    Private Sub SetLORA_ApplicationKey()
        Dim SetLORA_state As Integer = 4

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_ApplicationKey

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_ApplicationKey = 1
                    ' TextBox8B's whole text is appended after "<000>lAKS;" and also becomes
                    ' new_data, so one string reaches both the command list and the audit trail.
                    ListBox_SerCmd.Items.Add("<000>lAKS;" & .TextBox8B.Text)
                    .Label5.Text = Dizionario.StringaTesto(4224)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label8B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox8B.Text
                    ' The previous key comes from LORA_ApplicationKey of the Info_AP entry at
                    ' index matr.
                    Variabili.Info_Activity.old_data = Variabili.Info_AP(Variabili.matr).LORA_ApplicationKey
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                ' fg_req_LORA_ApplicationKey returns to -1 and state 4 is published. The entry
                ' keeps the key values recorded in case 0.
                Case 2
                    Variabili.fg_req_LORA_ApplicationKey = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4226)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label8B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_ApplicationKey = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4225)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label8B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Copying old_data over new_data logs the previous key on both sides of this
                    ' closing entry.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' DeviceAddress step, number 5. It sends TextBox5B's text and names the field by Label5B, a
    ''' different control from Label5, which holds the status text.
    ''' </summary>
    Private Sub SetLORA_DeviceAddress()
        Dim SetLORA_state As Integer = 5

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_DeviceAddress

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_DeviceAddress = 1
                    ' TextBox5B's text follows "<000>lDAS;" unchanged. An address typed as 1234
                    ' becomes "<000>lDAS;1234".
                    ListBox_SerCmd.Items.Add("<000>lDAS;" & .TextBox5B.Text)
                    .Label5.Text = Dizionario.StringaTesto(4227)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label5B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox5B.Text
                    ' The old address comes from LORA_DeviceAddress of Info_AP(matr), the same
                    ' record the other steps read.
                    Variabili.Info_Activity.old_data = Variabili.Info_AP(Variabili.matr).LORA_DeviceAddress
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case for the device address. It takes the same path as the other
                    ' steps' case 2.
                    Variabili.fg_req_LORA_DeviceAddress = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4229)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label5B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_DeviceAddress = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4228)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label5B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Records the stored address as both old and new, so this entry reports no
                    ' change.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' NetworkSessionKey step, number 6. It is fed by TextBox6B and named by Label6B in the
    ''' category.
    ''' </summary>
    Private Sub SetLORA_NetworkSessionKey()
        Dim SetLORA_state As Integer = 6

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_NetworkSessionKey

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_NetworkSessionKey = 1
                    ' The prefix here is "<000>lNSKS;", followed by the text box content as typed.
                    ListBox_SerCmd.Items.Add("<000>lNSKS;" & .TextBox6B.Text)
                    .Label5.Text = Dizionario.StringaTesto(4230)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label6B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox6B.Text
                    ' The old value comes from LORA_NetworkSessionKey in Info_AP(matr).
                    Variabili.Info_Activity.old_data = Variabili.Info_AP(Variabili.matr).LORA_NetworkSessionKey
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case. The flag goes back to -1 and step 6 becomes the published
                    ' state.
                    Variabili.fg_req_LORA_NetworkSessionKey = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4232)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label6B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_NetworkSessionKey = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4231)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label6B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Both sides of the closing entry become the previous network session key.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' ApplicationSessionKey step, number 7. It is fed by TextBox7B and named by Label7B.
    ''' </summary>
    Private Sub SetLORA_ApplicationSessionKey()
        Dim SetLORA_state As Integer = 7

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_ApplicationSessionKey

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_ApplicationSessionKey = 1
                    ' The prefix here is "<000>lASKS;", followed by TextBox7B's text unchanged.
                    ListBox_SerCmd.Items.Add("<000>lASKS;" & .TextBox7B.Text)
                    .Label5.Text = Dizionario.StringaTesto(4233)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label7B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox7B.Text
                    ' The old value comes from LORA_ApplicationSessionKey in Info_AP(matr).
                    Variabili.Info_Activity.old_data = Variabili.Info_AP(Variabili.matr).LORA_ApplicationSessionKey
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case. The flag goes back to -1 and step 7 becomes the published
                    ' state.
                    Variabili.fg_req_LORA_ApplicationSessionKey = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4235)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label7B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_ApplicationSessionKey = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4234)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label7B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Both sides of the closing entry become the previous application session key.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' Join step, number 8. It sends no form value, only the fixed argument 1. The audit trail
    ''' names the action by GroupBox1B's caption followed by Button2B's.
    ''' </summary>
    Private Sub SetLORA_Join()
        Dim SetLORA_state As Integer = 8

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_Join

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_Join = 1
                    ' Same lJS command as SetLORA_UnJoin, which sends 0 instead of 1.
                    ListBox_SerCmd.Items.Add("<000>lJS;1")
                    .Label5.Text = Dizionario.StringaTesto(4236)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    ' Here the category's third part is two captions joined by a space, not a
                    ' single label.
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .GroupBox1B.Text & " " & .Button2B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .GroupBox1B.Text & " " & .Button2B.Text
                    ' An action has no stored value to compare with, so "-" is logged as old_data.
                    Variabili.Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case for the join. It logs the "-" and button text left by case 0.
                    Variabili.fg_req_LORA_Join = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4238)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .GroupBox1B.Text & " " & .Button2B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_Join = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4237)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .GroupBox1B.Text & " " & .Button2B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Copying old_data makes new_data "-" as well, provided case 0 left it that
                    ' way.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' UnJoin step, number 9. It mirrors the Join step but uses Button3B's caption and the argument
    ''' 0.
    ''' </summary>
    Private Sub SetLORA_UnJoin()
        Dim SetLORA_state As Integer = 9

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_UnJoin

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_UnJoin = 1
                    ' Fixed command "<000>lJS;0". No control on the form affects it.
                    ListBox_SerCmd.Items.Add("<000>lJS;0")
                    .Label5.Text = Dizionario.StringaTesto(4239)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .GroupBox1B.Text & " " & .Button3B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .GroupBox1B.Text & " " & .Button3B.Text
                    ' As with Join, "-" is logged as the old value because there is no setting to
                    ' read.
                    Variabili.Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case for the unjoin, with the same bookkeeping as the Join step.
                    Variabili.fg_req_LORA_UnJoin = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4241)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .GroupBox1B.Text & " " & .Button3B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_UnJoin = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4240)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .GroupBox1B.Text & " " & .Button3B.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Makes new_data "-" too, so both sides of this entry match.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' Protocol step, number 10. Its category uses Label2A_B and Label6B_2 instead of Label1B, so
    ''' these entries group under a different heading on the form.
    ''' </summary>
    Private Sub SetLORA_Protocol()
        Dim SetLORA_state As Integer = 10

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_Protocol

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_Protocol = 1
                    ' The command is built in a local variable first. ComboBox6B_2's position goes
                    ' after the prefix, so the second item gives "<000>lPS;1".
                    Dim record As String = "<000>lPS;" & .ComboBox6B_2.SelectedIndex.ToString
                    ListBox_SerCmd.Items.Add(record)
                    .Label5.Text = Dizionario.StringaTesto(4256)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label2A_B.Text & "/" & .Label6B_2.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' The audit records the chosen item's text, while the command carries its
                    ' index.
                    Variabili.Info_Activity.new_data = .ComboBox6B_2.Text
                    ' Convert.ToInt16 turns the stored LORA_Protocol into an index into
                    ' protocol_list, so the log shows a list entry rather than a number; a stored
                    ' 1 reads protocol_list(1). If the conversion or lookup fails, the exception
                    ' comes after the command is queued and the flag set to 1.
                    Variabili.Info_Activity.old_data = Variabili.protocol_list(Convert.ToInt16(Variabili.Info_AP(Variabili.matr).LORA_Protocol))
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case for the protocol. It reuses the list text and combo text
                    ' recorded in case 0.
                    Variabili.fg_req_LORA_Protocol = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4258)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label2A_B.Text & "/" & .Label6B_2.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_Protocol = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4257)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label2A_B.Text & "/" & .Label6B_2.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Both sides of this entry become the previous protocol's list text.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub
    ''' <summary>
    ''' InfoNotification step, number 11. It is driven by CheckBox6B_3, whose state is sent as a
    ''' digit and logged as a dictionary word.
    ''' </summary>
    Private Sub SetLORA_InfoNotification()
        Dim SetLORA_state As Integer = 11

        With FormImposta_LORA

            Select Case Variabili.fg_req_LORA_InfoNotification

                Case -1
                    Variabili.SetLORA_state = SetLORA_state
                    Exit Sub

                Case 0                                                              'invio scrittura 
                    Variabili.fg_req_LORA_InfoNotification = 1
                    ' The argument is added below as one character: checked gives "<000>lINS;1"
                    ' and unchecked "<000>lINS;0".
                    Dim record As String = "<000>lINS;"
                    If .CheckBox6B_3.Checked = True Then
                        record += "1"
                    Else
                        record += "0"
                    End If
                    ListBox_SerCmd.Items.Add(record)
                    .Label5.Text = Dizionario.StringaTesto(4261)

                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    ' The checkbox's own caption names the field in the category.
                    Variabili.Info_Activity.category = .Text & "/" & .Label2A_B.Text & "/" & .CheckBox6B_3.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' new_data is a dictionary text, not the digit: StringaTesto(4259) when
                    ' checked and StringaTesto(4260) when not.
                    If .CheckBox6B_3.Checked = True Then
                        Variabili.Info_Activity.new_data = Dizionario.StringaTesto(4259)
                    Else
                        Variabili.Info_Activity.new_data = Dizionario.StringaTesto(4260)
                    End If
                    ' The stored value is mapped with the same pair. Exactly "1" gives the checked
                    ' text, and any other stored value gives the unchecked one, so both sides of
                    ' the entry read as words.
                    If Variabili.Info_AP(Variabili.matr).LORA_InfoNotification = "1" Then
                        Variabili.Info_Activity.old_data = Dizionario.StringaTesto(4259)
                    Else
                        Variabili.Info_Activity.old_data = Dizionario.StringaTesto(4260)
                    End If
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    ' Closing case for the notification setting. It logs the word pair chosen in
                    ' case 0.
                    Variabili.fg_req_LORA_InfoNotification = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4263)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label2A_B.Text & "/" & .CheckBox6B_3.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 3
                    Variabili.fg_req_LORA_InfoNotification = -1
                    Variabili.SetLORA_state = SetLORA_state
                    .Label5.Text = Dizionario.StringaTesto(4262)
                    'aggiornamento Audit trail
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .Label2A_B.Text & "/" & .CheckBox6B_3.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Both sides become the previous setting's word, so this closing entry records
                    ' no change.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_Activity.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select

        End With

    End Sub


End Class
