' Each method runs one step of a multi-step write of device settings, driven by its own request
' flag fg_req_…. At flag 0 it builds a text command from the controls of FormImposta_LORA or
' FormImposta_GSM, queues it on ListBox_SerCmd, moves the flag to 1 and writes an audit record
' with the old and new value. At 2 or 3 it writes the outcome record and puts the flag back to -1;
' nothing here ever sets 2 or 3. The -1, 2 and 3 branches store the method's own step number in
' SetLORA_state (12 to 18) or SetGSM_state (1). All methods share Info_Activity, so the values set
' at 0 carry into the outcome record.
Imports System.IO.Ports
Imports System.Math
Imports System.Data.OleDb
Imports ZedGraph
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.xml
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports tcpServer
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Resources
Imports System.Security.Permissions
Imports MySql.Data.MySqlClient
Imports CabLib


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Step 12: sends the time-sync switch as one digit with no trailing separator. With
    ''' CheckBox6B_4 checked the queued command is "&lt;000&gt;lATS;1", and unchecked it is
    ''' "&lt;000&gt;lATS;0". A flag of 1, or any value other than -1, 0, 2 and 3, matches no case.
    ''' Calls made while the reply is pending therefore change nothing: no command, no audit record,
    ''' and SetLORA_state is left untouched.
    ''' </summary>
    Private Sub SetLORA_TimeSync()
        Dim k As Integer
        With FormImposta_LORA
            k = 12
            ' -1 is the value left after an outcome; 0 asks for the write; 2 and 3 report success
            ' and failure. Only the -1, 2 and 3 branches write k into SetLORA_state.
            Select Case fg_req_LORA_TimeSync
                Case -1
                    SetLORA_state = k
                Case 0
                    ' Raising the flag to 1 first makes every later call fall through the Select
                    ' until the outcome arrives, so one request queues exactly one command.
                    fg_req_LORA_TimeSync = 1
                    Dim AA As String = "<000>lATS;"
                    If .CheckBox6B_4.Checked = True Then
                        AA = AA + "1"
                    Else
                        AA = AA + "0"
                    End If
                    ' The command is only appended to the queue list here; this method does not
                    ' send it itself.
                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4264) '"Ricevuto comando"
                    ' The audit category joins the form title, the section label and the checkbox
                    ' caption with "/", e.g. title/section/caption.
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2A_B.Text + "/" + .CheckBox6B_4.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox6B_4.Checked = True Then
                        Info_Activity.new_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.new_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' The stored device record Info_AP(matr) holds the setting as the string "1"
                    ' when enabled. Any other content, an empty string included, is logged as the
                    ' disabled text.
                    If Info_AP(matr).LORA_TimeSync = "1" Then
                        Info_Activity.old_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.old_data = StringaTesto(4260) '"disabilitato"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Success leaves old_data and new_data as they are, so this record repeats the
                ' pair written at 0, as long as no other method rewrote Info_Activity in between.
                Case 2
                    fg_req_LORA_TimeSync = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4266) '"Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2A_B.Text + "/" + .CheckBox6B_4.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Failure uses the same flag reset and step number as success; only the remark
                ' text and the logged new value differ.
                Case 3
                    fg_req_LORA_TimeSync = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4265) ' "Comando fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2A_B.Text + "/" + .CheckBox6B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' Copying the old value over the new one records that the device setting
                    ' stayed as it was.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Step 13: same pattern as step 12 for the acknowledgement-request switch on CheckBox6B_5.
    ''' Checked queues "&lt;000&gt;lCMS;1" and unchecked queues "&lt;000&gt;lCMS;0". The audit
    ''' category ends with that checkbox's caption.
    ''' </summary>
    Private Sub SetLORA_AckRequest()
        Dim k As Integer
        With FormImposta_LORA
            k = 13
            Select Case fg_req_LORA_AckRequest
                Case -1
                    SetLORA_state = k
                Case 0
                    fg_req_LORA_AckRequest = 1
                    Dim AA As String = "<000>lCMS;"
                    If .CheckBox6B_5.Checked = True Then
                        AA = AA + "1"
                    Else
                        AA = AA + "0"
                    End If
                    ' The command is queued once, on the same call that moves the flag from 0 to
                    ' 1.
                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4267) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2A_B.Text + "/" + .CheckBox6B_5.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox6B_5.Checked = True Then
                        Info_Activity.new_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.new_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' The old value is read from LORA_AckRequest of the current record, where "1"
                    ' means enabled and anything else is logged as disabled.
                    If Info_AP(matr).LORA_AckRequest = "1" Then
                        Info_Activity.old_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.old_data = StringaTesto(4260) '"disabilitato"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Success logs the old/new pair still held in Info_Activity from the request step.
                Case 2
                    fg_req_LORA_AckRequest = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4269) '"Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2A_B.Text + "/" + .CheckBox6B_5.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_LORA_AckRequest = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4268) ' "Comando fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2A_B.Text + "/" + .CheckBox6B_5.Text
                    Info_Activity.remark = .Label5.Text
                    ' On failure new_data is set equal to old_data so the record shows no change.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Step 14: sends two fields, the enable digit from CheckBox8B_1 and the delay from
    ''' NumericUpDown8B_1, separated by ";". With the box checked and the control at 3, the queued
    ''' command is "&lt;000&gt;lR1DS;1;3". The audit category uses the caption of Label8B_1 under
    ''' the section label Label3A_B, not the checkbox text.
    ''' </summary>
    Private Sub SetLORA_RxWindow1_Delay()
        Dim k As Integer
        With FormImposta_LORA
            k = 14
            Select Case fg_req_LORA_RxWindow1_Delay

        Case -1
            SetLORA_state = k

        Case 0
            ' Setting 1 before queuing keeps a second call from queuing the command again while
            ' the reply is pending.
            fg_req_LORA_RxWindow1_Delay = 1
                    Dim AA As String = "<000>lR1DS;"
                    If .CheckBox8B_1.Checked = True Then
                        AA = AA + "1;"
                    Else
                        AA = AA + "0;"
                    End If
                    ' Value is the control's Decimal, turned into text by Convert.ToString; a
                    ' whole value such as 3 gives "3".
                    AA = AA + Convert.ToString(.NumericUpDown8B_1.Value)
                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4270) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox8B_1.Checked = True Then
                        Info_Activity.new_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.new_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' new_data mirrors the command layout, enable text then ";" then the number,
                    ' e.g. the enabled text followed by ";3".
                    Info_Activity.new_data += ";" + Convert.ToString(.NumericUpDown8B_1.Value)
                    If Info_AP(matr).LORA_Enable_RxWindow1_Delay = "1" Then
                        Info_Activity.old_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.old_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' old_data is assembled the same way from two stored strings:
                    ' LORA_Enable_RxWindow1_Delay decides the text and LORA_RxWindow1_Delay is
                    ' appended unchanged.
                    Info_Activity.old_data += ";" + Info_AP(matr).LORA_RxWindow1_Delay
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ' Success reuses the "text;value" pair built at 0.
        Case 2
            fg_req_LORA_RxWindow1_Delay = -1
            SetLORA_state = k
            'Activity
                    .Label5.Text = StringaTesto(4272) '"Comando eseguito"
            Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_1.Text
            Info_Activity.remark = .Label5.Text
            AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        Case 3
            fg_req_LORA_RxWindow1_Delay = -1
            SetLORA_state = k
            'Activity
                    .Label5.Text = StringaTesto(4271) ' "Comando fallito"
            Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_1.Text
            Info_Activity.remark = .Label5.Text
            ' On failure the logged new value becomes the old "text;value" pair.
            Info_Activity.new_data = Info_Activity.old_data
            AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
    End Select
    End With
    End Sub

    ''' <summary>
    ''' Step 15: same two-field layout as step 14 for receive window 2, using CheckBox8B_2 and
    ''' NumericUpDown8B_2. Checked with 2 in the control queues "&lt;000&gt;lR2DS;1;2".
    ''' </summary>
    Private Sub SetLORA_RxWindow2_Delay()
        Dim k As Integer
        With FormImposta_LORA
            k = 15
            Select Case fg_req_LORA_RxWindow2_Delay

                Case -1
                    SetLORA_state = k

            Case 0
                    fg_req_LORA_RxWindow2_Delay = 1
                    Dim AA As String = "<000>lR2DS;"
                    If .CheckBox8B_2.Checked = True Then
                        AA = AA + "1;"
                    Else
                        AA = AA + "0;"
                    End If
                    ' The number is appended after the enable digit and its trailing ";".
                    AA = AA + Convert.ToString(.NumericUpDown8B_2.Value)
                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4273) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_2.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox8B_2.Checked = True Then
                        Info_Activity.new_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.new_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' Enable text, then ";" and the control's value, matching the field order of
                    ' the command.
                    Info_Activity.new_data += ";" + Convert.ToString(.NumericUpDown8B_2.Value)
                    If Info_AP(matr).LORA_Enable_RxWindow2_Delay = "1" Then
                        Info_Activity.old_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.old_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' The old value pairs the stored enable flag's text with the stored delay
                    ' string LORA_RxWindow2_Delay.
                    Info_Activity.old_data += ";" + Info_AP(matr).LORA_RxWindow2_Delay
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                    fg_req_LORA_RxWindow2_Delay = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4275) '"Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                    fg_req_LORA_RxWindow2_Delay = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4274) ' "Comando fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' The failure record repeats the old pair as the new one.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Step 16: data-rate field for receive window 2 from CheckBox8B_3 and NumericUpDown8B_3.
    ''' Unchecked with the control at 0 queues "&lt;000&gt;lR2DRS;0;0". The enable digit and the
    ''' number travel in one command.
    ''' </summary>
    Private Sub SetLORA_RxWindow2_DataRate()
        Dim k As Integer
        With FormImposta_LORA
            k = 16
            Select Case fg_req_LORA_RxWindow2_DataRate

                Case -1
                    SetLORA_state = k

            Case 0
                    fg_req_LORA_RxWindow2_DataRate = 1
                    Dim AA As String = "<000>lR2DRS;"
                    If .CheckBox8B_3.Checked = True Then
                        AA = AA + "1;"
                    Else
                        AA = AA + "0;"
                    End If
                    AA = AA + Convert.ToString(.NumericUpDown8B_3.Value)
                    ' The command is queued while the flag passes from 0 to 1, so it is queued
                    ' only once per request.
                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4276) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_3.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox8B_3.Checked = True Then
                        Info_Activity.new_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.new_data = StringaTesto(4260) '"disabilitato"
                    End If
                    Info_Activity.new_data += ";" + Convert.ToString(.NumericUpDown8B_3.Value)
                    ' LORA_Enable_RxWindow2_DataRate equal to "1" gives the enabled text, and
                    ' anything else gives the disabled text. LORA_RxWindow2_DataRate is then
                    ' appended after ";".
                    If Info_AP(matr).LORA_Enable_RxWindow2_DataRate = "1" Then
                        Info_Activity.old_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.old_data = StringaTesto(4260) '"disabilitato"
                    End If
                    Info_Activity.old_data += ";" + Info_AP(matr).LORA_RxWindow2_DataRate
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Success logs with the values prepared at the request step.
            Case 2
                    fg_req_LORA_RxWindow2_DataRate = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4278) '"Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_3.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                    fg_req_LORA_RxWindow2_DataRate = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4277) ' "Comando fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_3.Text
                    Info_Activity.remark = .Label5.Text
                    ' The failure record shows the new value equal to the old one.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Step 17: frequency for receive window 2, from CheckBox8B_4 and NumericUpDown8B_4. The number
    ''' is sent as Convert.ToString prints the Decimal Value, so any decimals set in the control
    ''' travel in the command as printed.
    ''' </summary>
    Private Sub SetLORA_RxWindow2_Frequency()
        Dim k As Integer
        With FormImposta_LORA
            k = 17
            Select Case fg_req_LORA_RxWindow2_Frequency

                Case -1
                    SetLORA_state = k

            Case 0
                    fg_req_LORA_RxWindow2_Frequency = 1
                    Dim AA As String = "<000>lR2FS;"
                    If .CheckBox8B_4.Checked = True Then
                        AA = AA + "1;"
                    Else
                        AA = AA + "0;"
                    End If
                    ' The frequency is the last field, after "<000>lR2FS;" and the enable digit
                    ' with its ";".
                    AA = AA + Convert.ToString(.NumericUpDown8B_4.Value)
                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4279) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_4.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox8B_4.Checked = True Then
                        Info_Activity.new_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.new_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' The logged new value uses the same Decimal-to-text conversion as the
                    ' command, so both show the same digits.
                    Info_Activity.new_data += ";" + Convert.ToString(.NumericUpDown8B_4.Value)
                    If Info_AP(matr).LORA_Enable_RxWindow2_Frequency = "1" Then
                        Info_Activity.old_data = StringaTesto(4259) '"abilitato"
                    Else
                        Info_Activity.old_data = StringaTesto(4260) '"disabilitato"
                    End If
                    ' The old frequency is the stored string LORA_RxWindow2_Frequency, logged as
                    ' it is kept in the record.
                    Info_Activity.old_data += ";" + Info_AP(matr).LORA_RxWindow2_Frequency
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                    fg_req_LORA_RxWindow2_Frequency = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4281) '"Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_4.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                    fg_req_LORA_RxWindow2_Frequency = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4280) ' "Comando fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .Label8B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' Failure copies old_data into new_data, so the record reads as unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Step 18: queues the reset-to-defaults command "&lt;000&gt;lDFLT". Unlike the other steps it
    ''' has no ";" and no parameter. Its audit category uses the caption of GroupBox8B_1 under
    ''' section Label3A_B.
    ''' </summary>
    Private Sub SetLORA_SetToDefault()
        Dim k As Integer
        With FormImposta_LORA
            k = 18
            Select Case fg_req_LORA_SetToDefault

                Case -1
                    SetLORA_state = k

            Case 0
                    fg_req_LORA_SetToDefault = 1
                    ' The command is fixed and takes nothing from the form's controls.
                    Dim AA As String = "<000>lDFLT"

                    ListBox_SerCmd.Items.Add(AA)

                    'Activity
                    .Label5.Text = StringaTesto(4282) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .GroupBox8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' No single setting value applies, so both sides of the audit record are "-".
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Success logs "-"/"-" again, since those were set at 0.
            Case 2
                    fg_req_LORA_SetToDefault = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4284) '"Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .GroupBox8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    'Rilegge Config
                    fg_load_setupLORA = False
                    ' statoLeggiInfoLORA goes back to 0 and fg_leggiInfoLORA is raised, with
                    ' fg_load_setupLORA cleared just above, so the LoRa configuration is read
                    ' again from the start. The stored values no longer match the device after it
                    ' returns to defaults.
                    statoLeggiInfoLORA = 0
                    fg_leggiInfoLORA = True

            Case 3
                    fg_req_LORA_SetToDefault = -1
                    SetLORA_state = k
                    'Activity
                    .Label5.Text = StringaTesto(4283) ' "Comando fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3A_B.Text + "/" + .GroupBox8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' After a request this copies "-" onto "-", so the failure record still shows
                    ' both sides as "-".
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
    End With
    End Sub

    ''' <summary>
    ''' Step 1 of the GSM write, using FormImposta_GSM and SetGSM_state instead of the LoRa form and
    ''' state. It sends the user code typed in TextBox29. The flag protocol is the same: 0 queues
    ''' and logs, 1 waits, 2 and 3 log the outcome and reset to -1.
    ''' </summary>
    Private Sub setGSM_UserCode()
        Dim k As Integer
        With FormImposta_GSM
            k = 1
            Select Case fg_req_GSM_user_code
                Case -1
                    SetGSM_state = k
                Case 0
                    fg_req_GSM_user_code = 1
                    ' The text is appended exactly as typed, with no escaping. A ";" inside it
                    ' becomes part of the command, and an empty box queues "<000>DGPRSUSER;" with
                    ' nothing after the separator.
                    ListBox_SerCmd.Items.Add("<000>DGPRSUSER;" + .TextBox29.Text)
                    'Activity
                    .Label5.Text = StringaTesto(2941) '"Ricevuto comando"
                    Info_Activity.dateActivity = Now
                    ' The category is the form title, Label2 and Label38 joined with "/".
                    Info_Activity.category = .Text + "/" + .Label2.Text + "/" + .Label38.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox29.Text
                    ' The old value is the stored GSM_user_code string of the current record,
                    ' logged without conversion.
                    Info_Activity.old_data = Info_AP(matr).GSM_user_code
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Success keeps the old/new user codes set at the request step.
                Case 2
                    fg_req_GSM_user_code = -1
                    SetGSM_state = k
                    'Activity
                    .Label5.Text = StringaTesto(2942) ' "Comando eseguito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2.Text + "/" + .Label38.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_GSM_user_code = -1
                    SetGSM_state = k
                    'Activity
                    .Label5.Text = StringaTesto(2943) ' "Comando Fallito"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label2.Text + "/" + .Label38.Text
                    Info_Activity.remark = .Label5.Text
                    ' On failure the new user code is logged equal to the old one, since the
                    ' device kept its code.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

End Class
