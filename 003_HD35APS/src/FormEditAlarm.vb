''' <summary>
''' A dialog that shows the alarm held in the shared CurrentAlarm_Val and lets the operator mark it
''' as verified or archived. On load it sets captions from StringaTesto by numeric ID, starts a
''' one-second clock and then has LoadData copy the alarm fields into labels. Each action button
''' runs the optional password checks through FormUserPassw_ScreenSaver, updates the matching
''' alarm_list row with a status and a time-stamped comment, writes an audit-trail entry and closes
''' the form. Almost every mouse and typing event restarts the screen-saver countdown through
''' ReinizializzaTimeoutScreenSaver.
''' </summary>
Public Class FormEditAlarm

    ''' <summary>
    ''' Moving or resizing the window counts as activity, so the screen-saver countdown restarts.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormEditAlarm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Timer1 then refreshes Label7 and dataora every second. Setting them here avoids an empty
        ' clock during the first second. Label7's text goes into the stored comment and dataora
        ' into the audit entry.
        Timer1.Interval = 1000
        Timer1.Enabled = True
        Label7.Text = Now.ToString
        dataora = Now

        Label9.Text = StringaTesto(4175)
        Label8.Text = StringaTesto(4153)
        Bt_VERIFICA.Text = StringaTesto(4178)
        Bt_ARCHIVIA.Text = StringaTesto(4179)

        ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(4030)
        Me.Label21.Text = StringaTesto(4030)

        Me.GroupBox1.Text = StringaTesto(4031)
        Me.Label22.Text = StringaTesto(4032)
        Me.Label23.Text = StringaTesto(4033)
        Me.Label24.Text = StringaTesto(4034)
        Me.Label25.Text = StringaTesto(4035)
        Me.Label26.Text = StringaTesto(4036)
        Me.Label27.Text = StringaTesto(4037)
        ' The value labels are cleared here and filled by LoadData at the end of Load.
        Me.Label1.Text = ""
        Me.Label2.Text = ""
        Me.Label3.Text = ""
        Me.Label4.Text = ""
        Me.Label5.Text = ""
        Me.Label6.Text = ""

        Me.GroupBox2.Text = StringaTesto(4038)
        Me.Label28.Text = StringaTesto(4042)
        Me.Label29.Text = StringaTesto(4039)
        Me.Label30.Text = StringaTesto(4040)
        Me.Label31.Text = StringaTesto(4041)

        Me.Label34.Text = ""
        Me.Label35.Text = ""
        Me.Label36.Text = ""
        Me.Label37.Text = ""

        Me.GroupBox3.Text = StringaTesto(4043)

        ' Clearing first keeps the four entries from doubling if this form instance is loaded
        ' again.
        Me.ComboBox_Commenti.Items.Clear()
        Me.ComboBox_Commenti.Items.Add(StringaTesto(4044))
        Me.ComboBox_Commenti.Items.Add(StringaTesto(4045))
        Me.ComboBox_Commenti.Items.Add(StringaTesto(4046))
        Me.ComboBox_Commenti.Items.Add(StringaTesto(4047))

        ' This runs after all captions are set and reads CurrentAlarm_Val, which must already be
        ' filled before the form is shown.
        LoadData()

    End Sub

    ''' <summary>
    ''' Copies the current alarm's text fields straight into the value labels. Nothing is parsed or
    ''' checked here.
    ''' </summary>
    Private Sub LoadData()

        With CurrentAlarm_Val

            Me.Label1.Text = .field_00
            Me.Label2.Text = .field_06
            Me.Label3.Text = .field_07
            Me.Label4.Text = .field_08
            Me.Label5.Text = .field_17
            Me.Label6.Text = .field_18

            ' With field_02 "A", field_15 "B" and field_01 "C", the label reads "AP_A.B_C".
            Me.Label34.Text = "AP_" + .field_02 + "." + .field_15 + "_" + .field_01
            Me.Label35.Text = .field_13
            Me.Label36.Text = .field_16

            Me.Label37.Text = .field_19 + " " + .field_20

        End With

    End Sub

    Private Sub Panel1_MouseHover(sender As Object, e As EventArgs) Handles Panel1.MouseHover, Label21.MouseHover, ComboBox_Commenti.MouseHover, TableLayoutPanel2.MouseHover, TableLayoutPanel3.MouseHover, Label34.MouseHover, Label35.MouseHover, Label36.MouseHover, Label37.MouseHover, Label31.MouseHover, Label30.MouseHover, Label29.MouseHover, Label28.MouseHover, Label27.MouseHover, Label26.MouseHover, Label25.MouseHover, Label24.MouseHover, Label23.MouseHover, Label22.MouseHover, GroupBox3.MouseHover, GroupBox2.MouseHover, GroupBox1.MouseHover, Label6.MouseHover, Label5.MouseHover, Label4.MouseHover, Label3.MouseHover, Label2.MouseHover, Label1.MouseHover, Bt_VERIFICA.MouseHover, TextBox_Commenti.MouseHover
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' All of these clicks only restart the screen-saver countdown.
    ''' </summary>
    Private Sub Label21_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick, Label21.MouseClick, Panel1.MouseClick, ComboBox_Commenti.MouseClick, TableLayoutPanel2.MouseClick, TableLayoutPanel3.MouseClick, Label34.MouseClick, Label35.MouseClick, Label36.MouseClick, Label37.MouseClick, Label31.MouseClick, Label30.MouseClick, Label29.MouseClick, Label28.MouseClick, Label27.MouseClick, Label26.MouseClick, Label25.MouseClick, Label24.MouseClick, Label23.MouseClick, Label22.MouseClick, Label6.MouseClick, Label5.MouseClick, Label4.MouseClick, Label3.MouseClick, Label2.MouseClick, Label1.MouseClick, TextBox_Commenti.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' The form closes even when RegistraAzione_Verificato returned early after a failed password
    ''' or a database error.
    ''' </summary>
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_VERIFICA.Click
        ReinizializzaTimeoutScreenSaver()
        RegistraAzione_Verificato()
        Me.Close()

    End Sub

    Private Sub Bt_DEL_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Marks the current alarm as verified (al_status "0"), after up to two password prompts, then
    ''' logs the change to the audit trail.
    ''' </summary>
    Private Sub RegistraAzione_Verificato()

        If fg_CFR21_IxteNix = True Then

            ' -2 is preset so that only a 0 written by the dialog counts as success. If the dialog
            ' closes without changing it, the warning shows and nothing is written.
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password

                Case 0

                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

            fg_stato_BloccoSchermo = 0
            date1 = Now
            date2 = Now

        End If

        ' When both flags are set, the user is asked for the password twice. This branch also
        ' resets fg_stato_BloccoSchermo before leaving on failure.
        If fg_CFR21_part11 = True Then

            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password

                Case 0

                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    fg_stato_BloccoSchermo = 0
                    Exit Sub
            End Select

            ' After a successful check the lock state is cleared and both shared timestamps
            ' restart from now.
            fg_stato_BloccoSchermo = 0
            date1 = Now
            date2 = Now

        End If

        ' CDate parses field_00 with the current culture. It sits outside the Try, so text that
        ' cannot be parsed raises out of the button handler.
        Dim dt As Date = CDate(CurrentAlarm_Val.field_00)

        ' Each part is padded to at least two digits, so 5 March 2024 09:07:03 gives 2024, 03, 05,
        ' 09, 07, 03.
        Dim yyyy_str As String = dt.Year.ToString
        If yyyy_str.Length < 2 = True Then yyyy_str = "0" + yyyy_str

        Dim MM_str As String = dt.Month.ToString
        If MM_str.Length < 2 = True Then MM_str = "0" + MM_str

        Dim dd_str As String = dt.Day.ToString
        If dd_str.Length < 2 = True Then dd_str = "0" + dd_str

        Dim hh_str As String = dt.Hour.ToString
        If hh_str.Length < 2 = True Then hh_str = "0" + hh_str

        Dim min_str As String = dt.Minute.ToString
        If min_str.Length < 2 = True Then min_str = "0" + min_str

        Dim ss_str As String = dt.Second.ToString
        If ss_str.Length < 2 = True Then ss_str = "0" + ss_str

        ' For the example above this is "20240305090703", the form compared against date_time in
        ' the WHERE clause.
        Dim newmydate As String = yyyy_str + MM_str + dd_str + hh_str + min_str + ss_str

        ' With no connection, nothing is written and no message is shown.
        If fg_MySQL_Connect = True Then
            Try
                Dim sqlquery As String = ""
                Dim al_status As String = "0"
                ' The comment passes through ControlloCaratteriSpeciali once, and the result is
                ' used in both the row update and the audit entry.
                Dim al_comment As String = ControlloCaratteriSpeciali(Me.TextBox_Commenti.Text)
                ' The row is matched on five columns. If none match, zero rows change without an
                ' exception and the audit steps below still run.
                sqlquery = "update hd35ap_s.alarm_list set al_status=@al_status, username=@username, usercomment=@usercomment where  date_time=@date_time and macaddress=@macaddress and apmacaddress=@apmacaddress and al_type=@al_type and al_fields=@al_fields;"
                Dim Command As MySql.Data.MySqlClient.MySqlCommand
                Command = New MySql.Data.MySqlClient.MySqlCommand(sqlquery, MySQL_Connection)
                With CurrentAlarm_Val
                    Command.Parameters.AddWithValue("@al_status", al_status)
                    Command.Parameters.AddWithValue("@username", Me.TextBox_VerificatoDa.Text)
                    ' The stored comment reads "[<Label7 clock> <text 4154>: <name typed>]
                    ' <comment>".
                    Command.Parameters.AddWithValue("@usercomment", "[" + Me.Label7.Text + " " + StringaTesto(4154) + ": " + Me.TextBox_VerificatoDa.Text + "] " + al_comment)
                    Command.Parameters.AddWithValue("@date_time", newmydate)
                    Command.Parameters.AddWithValue("@macaddress", .field_01)
                    Command.Parameters.AddWithValue("@apmacaddress", .field_02)
                    Command.Parameters.AddWithValue("@al_type", .field_03)
                    Command.Parameters.AddWithValue("@al_fields", .field_04)
                End With
                Command.ExecuteNonQuery()

                ' This is reached only after ExecuteNonQuery returned without throwing.
                fg_arrivati_nuovi_allarmi = True

                Info_Activity.computer = System.Environment.MachineName.ToString
                Info_Activity.dateActivity = dataora
                Info_Activity.category = "[ED_" + CurrentAlarm_Val.field_01 + "] " + StringaTesto(4176)
                ' The eight fields are joined with ";" in a fixed order. field_00 keeps its
                ' original text, not the 14-digit form.
                Dim estratto_remark As String = CurrentAlarm_Val.field_00 + ";" + CurrentAlarm_Val.field_06 + ";" + CurrentAlarm_Val.field_07 + ";" + CurrentAlarm_Val.field_08 + ";" + CurrentAlarm_Val.field_13 + ";" + CurrentAlarm_Val.field_16 + ";" + CurrentAlarm_Val.field_17 + ";" + CurrentAlarm_Val.field_18
                Info_Activity.remark = estratto_remark

                Info_Activity.new_data = StringaTesto(4154)
                Info_Activity.new_data += "; " + al_comment
                ' The audit entry records a transition from text 4174 to text 4154.
                Info_Activity.old_data = StringaTesto(4174)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            Catch ex As Exception
                ' An exception from the update or from the audit write ends up here. If the audit
                ' write fails, the row has already been updated.
                MessageBox.Show(ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The latest Timer1 tick time, used as the audit activity date.
    ''' </summary>
    Private dataora As Date

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label7.Text = Now.ToString
        dataora = Now

    End Sub

    ''' <summary>
    ''' As with verification, the form closes whether or not the archive step completed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Bt_ARCHIVIA.Click
        ReinizializzaTimeoutScreenSaver()
        RegistraAzione_Archiviato()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Follows RegistraAzione_Verificato step for step, but writes al_status "1" and uses text 4177
    ''' in the comment.
    ''' </summary>
    Private Sub RegistraAzione_Archiviato()

        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password

                Case 0

                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select

            fg_stato_BloccoSchermo = 0
            date1 = Now
            date2 = Now

        End If

        If fg_CFR21_part11 = True Then

            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password

                Case 0

                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    fg_stato_BloccoSchermo = 0
                    Exit Sub
            End Select

            fg_stato_BloccoSchermo = 0
            date1 = Now
            date2 = Now

        End If

        Dim dt As Date = CDate(CurrentAlarm_Val.field_00)

        Dim yyyy_str As String = dt.Year.ToString
        If yyyy_str.Length < 2 = True Then yyyy_str = "0" + yyyy_str

        Dim MM_str As String = dt.Month.ToString
        If MM_str.Length < 2 = True Then MM_str = "0" + MM_str

        Dim dd_str As String = dt.Day.ToString
        If dd_str.Length < 2 = True Then dd_str = "0" + dd_str

        Dim hh_str As String = dt.Hour.ToString
        If hh_str.Length < 2 = True Then hh_str = "0" + hh_str

        Dim min_str As String = dt.Minute.ToString
        If min_str.Length < 2 = True Then min_str = "0" + min_str

        Dim ss_str As String = dt.Second.ToString
        If ss_str.Length < 2 = True Then ss_str = "0" + ss_str

        Dim newmydate As String = yyyy_str + MM_str + dd_str + hh_str + min_str + ss_str

        If fg_MySQL_Connect = True Then
            Try
                Dim sqlquery As String = ""
                ' "1" marks archived, where verification writes "0".
                Dim al_status As String = "1"
                Dim al_comment As String = ControlloCaratteriSpeciali(Me.TextBox_Commenti.Text)
                sqlquery = "update hd35ap_s.alarm_list set al_status=@al_status, username=@username, usercomment=@usercomment where  date_time=@date_time and macaddress=@macaddress and apmacaddress=@apmacaddress and al_type=@al_type and al_fields=@al_fields;"
                Dim Command As MySql.Data.MySqlClient.MySqlCommand
                Command = New MySql.Data.MySqlClient.MySqlCommand(sqlquery, MySQL_Connection)
                With CurrentAlarm_Val
                    Command.Parameters.AddWithValue("@al_status", al_status)
                    Command.Parameters.AddWithValue("@username", Me.TextBox_VerificatoDa.Text)
                    Command.Parameters.AddWithValue("@usercomment", "[" + Me.Label7.Text + " " + StringaTesto(4177) + ": " + Me.TextBox_VerificatoDa.Text + "] " + al_comment)
                    Command.Parameters.AddWithValue("@date_time", newmydate)
                    Command.Parameters.AddWithValue("@macaddress", .field_01)
                    Command.Parameters.AddWithValue("@apmacaddress", .field_02)
                    Command.Parameters.AddWithValue("@al_type", .field_03)
                    Command.Parameters.AddWithValue("@al_fields", .field_04)
                End With
                Command.ExecuteNonQuery()

                fg_arrivati_nuovi_allarmi = True

                Info_Activity.computer = System.Environment.MachineName.ToString
                Info_Activity.dateActivity = dataora
                Info_Activity.category = "[ED_" + CurrentAlarm_Val.field_01 + "] " + StringaTesto(4176)
                Dim estratto_remark As String = CurrentAlarm_Val.field_00 + ";" + CurrentAlarm_Val.field_06 + ";" + CurrentAlarm_Val.field_07 + ";" + CurrentAlarm_Val.field_08 + ";" + CurrentAlarm_Val.field_13 + ";" + CurrentAlarm_Val.field_16 + ";" + CurrentAlarm_Val.field_17 + ";" + CurrentAlarm_Val.field_18
                Info_Activity.remark = estratto_remark

                Info_Activity.new_data = StringaTesto(4177)
                Info_Activity.new_data += "; " + al_comment
                ' The audit entry records a transition from text 4154, the verified text, to text
                ' 4177.
                Info_Activity.old_data = StringaTesto(4154)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Catch ex As Exception
                MessageBox.Show(ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Typing in either text box counts as activity for the screen-saver countdown.
    ''' </summary>
    Private Sub TextBox_Commenti_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Commenti.TextChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub TextBox_VerificatoDa_TextChanged(sender As Object, e As EventArgs) Handles TextBox_VerificatoDa.TextChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
