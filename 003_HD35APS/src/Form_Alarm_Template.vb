' Shows the alarm templates stored in the MySQL table hd35ap_s.alarm_template and lets a verified
' user add or delete them, logging each change to the audit trail. LoadAlarm_Template_FromDatabase
' fills two parallel list boxes: Lb_ID holds each row's id and Lb_AllTemplate its text at the same
' index. Delete finds a row's id through that shared index. The database methods do nothing when
' fg_MySQL_Connect is False, and save and delete rethrow MySqlException so the button handlers can
' show the message.
Imports MySql.Data.MySqlClient

Public Class Form_Alarm_Template

    Private Sub Form_AddName_email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(4537)
        Lb_Text_AllTemplate.Text = StringaTesto(4535)
        Lb_Text_NewTemplate.Text = StringaTesto(4536)
        LoadAlarm_Template_FromDatabase()
        Bt_DEL.Text = StringaTesto(4517)
        Bt_ADD.Text = StringaTesto(4518)
        Bt_Exit.Text = StringaTesto(4519)
    End Sub

    ''' <summary>
    ''' Rebuilds both lists from scratch, so if the connection is down or a query fails, the lists
    ''' end up empty rather than stale.
    ''' </summary>
    Private Sub LoadAlarm_Template_FromDatabase()

        Lb_ID.Items.Clear()
        Lb_AllTemplate.Items.Clear()
        Dim dataTab As New DataTable
        dataTab.Rows.Clear()
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim Pagina1View As String = "hd35ap_s"
            ' Creates the schema if it is missing and makes it current; any failure here ends the
            ' load quietly with empty lists.
            Dim sqlCreate As MySqlCommand = New MySqlCommand("create database if not exists " + Pagina1View + ";", MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
            sqlCreate = New MySqlCommand("use " + Pagina1View + ";", MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

        ' Errors while creating the table are swallowed; if the table is really unusable, the
        ' select below fails and exits.
        Try
            Dim cmdCreate As String = ""
            cmdCreate &= "create table if not exists hd35ap_s.alarm_template ("
            cmdCreate &= vbTab & "id int(11) not null auto_increment,"
            cmdCreate &= vbTab & "template text null default null collate 'utf8_general_ci',"
            cmdCreate &= vbTab & "primary key (id) using btree"
            cmdCreate &= ")"
            cmdCreate &= "collate='utf8_general_ci'"
            cmdCreate &= ";"
            Dim sqlCreate As MySqlCommand = New MySqlCommand(cmdCreate, MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            Dim cmdSelect As String = "select * from hd35ap_s.alarm_template;"
            Dim adapCfg As MySqlDataAdapter =
            New MySqlDataAdapter(cmdSelect, MySQL_Connection)
            Dim commBCfg As MySqlCommandBuilder = New MySqlCommandBuilder(adapCfg)
            adapCfg.Fill(dataTab)
        Catch ex As MySqlException
            Exit Sub
        End Try

        ' With select *, column 0 is id and column 1 is template, following the create table
        ' order. Adding both in the same pass keeps index i aligned across the two list boxes.
        If dataTab.Rows.Count > 0 Then
            For i = 0 To dataTab.Rows.Count - 1
                Lb_ID.Items.Add(dataTab.Rows(i)(0))
                Lb_AllTemplate.Items.Add(dataTab.Rows(i)(1))
            Next
        End If
    End Sub

    ''' <summary>
    ''' The id comes from auto_increment, so the caller must reload the lists to learn it. The text
    ''' is bound as a parameter, not concatenated into the SQL.
    ''' </summary>
    Private Sub SaveAlarm_Template_FromDatabase(ByVal str As String)
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim Pagina1View As String = "hd35ap_s"
            Dim sqlCreate As MySqlCommand = New MySqlCommand("create database if not exists " + Pagina1View + ";", MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
            sqlCreate = New MySqlCommand("use " + Pagina1View + ";", MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            Dim cmddeleteRig As String = "INSERT INTO hd35ap_s.alarm_template (template) VALUES (@template);"
            Dim sqlCreate As MySqlCommand = New MySqlCommand(cmddeleteRig, MySQL_Connection)
            sqlCreate.Parameters.AddWithValue("@template", str)
            sqlCreate.ExecuteNonQuery()
        Catch ex As MySqlException
            ' Rethrown so Bt_ADD_Click can report the error and reload.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The row is chosen only by the id at position indx in Lb_ID, so indx must be the same
    ''' position in Lb_AllTemplate.
    ''' </summary>
    Private Sub DeleteAlarm_Template_FromDatabase(ByVal str As String, ByVal indx As Integer)
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim Pagina1View As String = "hd35ap_s"
            Dim sqlCreate As MySqlCommand = New MySqlCommand("create database if not exists " + Pagina1View + ";", MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
            sqlCreate = New MySqlCommand("use " + Pagina1View + ";", MySQL_Connection)
            sqlCreate.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            Dim cmddeleteRig As String = "DELETE FROM hd35ap_s.alarm_template WHERE id=@id;"
            Dim sqlCreate As MySqlCommand = New MySqlCommand(cmddeleteRig, MySQL_Connection)
            sqlCreate.Parameters.AddWithValue("@id", Lb_ID.Items(indx))
            sqlCreate.ExecuteNonQuery()
        Catch ex As MySqlException
            Throw
        End Try
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False only for empty or whitespace-only text; any other text gives True.
    ''' </summary>
    Private Function VerificaNomeEmail(ByVal nomeEmail As String) As Boolean
        If nomeEmail.Trim() = "" Then
            Return False
        End If

        If Me.Lb_AllTemplate.Items.Count > 0 Then
            For i = 0 To Me.Lb_AllTemplate.Items.Count - 1
            Next
        End If
        Return True
    End Function

    Private Sub Bt_ADD_Click(sender As Object, e As EventArgs) Handles Bt_ADD.Click
        ' Setting fg_verify_Password to -2 before the dialog means the action goes ahead only if
        ' the dialog sets it to 0. Any other value shows a message and aborts.
        If fg_CFR21_IxteNix = False Then Exit Sub
        fg_verify_Password = -2
        fg_verify_userType = True
        FormUserPassw_ScreenSaver.ShowDialog()
        Select Case fg_verify_Password
            Case 0
            Case Else
                MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
        End Select
        ' The text goes through ControlloCaratteriSpeciali before the check, so the processed text
        ' is what gets stored and audited.
        Dim new_template As String = ControlloCaratteriSpeciali(Me.Tb_NewTemplate.Text)
        If VerificaNomeEmail(new_template) Then
            ' This item is added without a matching Lb_ID entry. The reload after the insert, or
            ' after a failed insert, rebuilds both lists so they line up again.
            Me.Lb_AllTemplate.Items.Add(new_template)
            Try
                SaveAlarm_Template_FromDatabase(new_template)
            Catch ex As MySqlException
                MessageBox.Show(ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                LoadAlarm_Template_FromDatabase()
                Exit Sub
            End Try
            LoadAlarm_Template_FromDatabase()
            Me.Tb_NewTemplate.Text = ""

            ' save into database (MySQL) Last dated
            Info_Activity.login = Info_USER.login
            Info_Activity.dateActivity = Now
            Info_Activity.computer = System.Environment.MachineName
            Info_Activity.category = StringaTesto(4538)
            Info_Activity.remark = StringaTesto(4539)
            Info_Activity.new_data = new_template
            Info_Activity.old_data = ""
            ' Records an addition: old_data is empty and new_data holds the stored template.
            AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End If
    End Sub

    Private Sub Bt_DEL_Click(sender As Object, e As EventArgs) Handles Bt_DEL.Click
        If fg_CFR21_IxteNix = False Then Exit Sub
        fg_verify_Password = -2
        fg_verify_userType = True
        FormUserPassw_ScreenSaver.ShowDialog()
        Select Case fg_verify_Password
            Case 0
            Case Else
                MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
        End Select
        If Me.Lb_AllTemplate.Items.Count > 0 Then
            ' The loop runs backwards so RemoveAt(i) doesn't shift items not yet visited. For
            ' example, with indexes 1 and 3 selected, 3 is removed first and 1 still points to the
            ' right item.
            For i = Me.Lb_AllTemplate.Items.Count - 1 To 0 Step -1
                If Me.Lb_AllTemplate.GetSelected(i) = True Then

                    Dim str_delete As String = Me.Lb_AllTemplate.Items(i).ToString

                    Try
                        DeleteAlarm_Template_FromDatabase(str_delete, i)
                    Catch ex As MySqlException
                        MessageBox.Show(ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Stops at the first failure. Templates already deleted at higher indexes
                        ' stay removed and audited; lower selections are left untouched.
                        Exit Sub
                    End Try

                    ' Both lists are trimmed at the same index so later iterations still find the
                    ' right id.
                    Me.Lb_AllTemplate.Items.RemoveAt(i)
                    Me.Lb_ID.Items.RemoveAt(i)

                    ' save into database (MySQL) Last dated
                    Info_Activity.login = Info_USER.login
                    Info_Activity.dateActivity = Now
                    Info_Activity.computer = System.Environment.MachineName
                    Info_Activity.category = StringaTesto(4540)
                    Info_Activity.remark = StringaTesto(4541)
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = str_delete
                    ' Writes one audit entry per deleted template, with the removed text as
                    ' old_data.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                End If
            Next
        End If
    End Sub
End Class
