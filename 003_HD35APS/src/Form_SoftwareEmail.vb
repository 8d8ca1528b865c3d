' Lets the operator choose which computer is recorded as the e-mail sender and whether sending is
' enabled, storing both in a one-row MySQL table, hd35ap_s.emailmaster.
' LeggoDataBase_Master_EmailSender copies that row into the globals pcSoftwareEmail and
' pcSoftwareEmail_Enable, and View_pcSoftwareEmail shows those globals on the form. Saving goes
' through SalvoDataBase_Master_EmailSender, which may ask for a password, creates the database and
' table if needed, truncates the table, inserts the new row and writes an audit trail entry. Every
' database routine returns early unless fg_CFR21_IxteNix or fg_Email_send is set and
' fg_MySQL_Connect is True. The Change and Apply handlers re-read the table and refresh the view
' after they act.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.Sql


Public Class Form_SoftwareEmail
#Region "Inizializzazione form"
    ''' <summary>
    ''' True while the form fills its controls, so CheckBox1_CheckedChanged ignores the Checked
    ''' value that View_pcSoftwareEmail sets during Load.
    ''' </summary>
    Dim fg_load As Boolean = True
    Private Sub Form_SoftwareEmail_Load(sender As Object, e As EventArgs) Handles Me.Load
        fg_load = True

        ' The client size and both limits are equal, so the window cannot be resized.
        ClientSize = New Size(500, 375)
        MaximumSize = New Size(500, 375)
        MinimumSize = New Size(500, 375)

        Me.Text = StringaTesto(4442)

        Label1.Text = StringaTesto(4446)

        GroupBox1.Text = StringaTesto(4448)
        GroupBox2.Text = StringaTesto(4454)
        GroupBox3.Text = StringaTesto(4491)
        Label3.Text = StringaTesto(4490)

        Bt_Change.Text = StringaTesto(4452)
        Bt_Exit.Text = StringaTesto(4451)
        Bt_Apply.Text = StringaTesto(4457)

        Bt_EmailSetup.Text = StringaTesto(4352)


        ' Apply stays disabled until the user toggles the checkbox after loading.
        Bt_Apply.Enabled = False

        ' The read must come before View_pcSoftwareEmail, which only shows the globals that the
        ' read fills.
        LeggoDataBase_Master_EmailSender()
        View_pcSoftwareEmail()

        fg_load = False
    End Sub
    ''' <summary>
    ''' An empty master name shows placeholder text instead. Only the exact string "1" counts as
    ''' enabled; for example "0" or an empty value leaves the box unchecked.
    ''' </summary>
    Private Sub View_pcSoftwareEmail()

        If pcSoftwareEmail = "" Then
            Label2.Text = StringaTesto(4449)
        Else
            Label2.Text = pcSoftwareEmail
        End If

        If pcSoftwareEmail_Enable = "1" Then
            CheckBox1.Checked = True
            CheckBox1.Text = StringaTesto(4455)
        Else
            CheckBox1.Checked = False
            CheckBox1.Text = StringaTesto(4456)
        End If


    End Sub

#End Region

#Region "Utility database e tabelle"
    Public Sub CreoDataBase_Master_EmailSender()
        ' If both flags are False, neither feature needs the table, so nothing is created.
        If fg_CFR21_IxteNix = False And fg_Email_send = False Then Exit Sub
        If fg_MySQL_Connect = False Then Exit Sub

        '------------------------------------
        'creo il database se non esiste
        '------------------------------------
        Try
            Dim dbname_master As String = "hd35ap_s"
            Dim commandDatabase As New MySqlCommand("create database if not exists " + dbname_master + ";", MySQL_Connection)
            commandDatabase.ExecuteNonQuery()
            ' The USE statement also makes hd35ap_s the current database of the shared
            ' MySQL_Connection for later commands. If either statement fails, the routine stops
            ' without trying to create the table.
            commandDatabase = New MySqlCommand("use " + dbname_master + ";", MySQL_Connection)
            commandDatabase.ExecuteNonQuery()

        Catch ex As Exception
            Exit Sub
        End Try

        '------------------
        'creo la tabella ad hoc
        '------------------
        Try
            ' The pcmaster column holds the computer name and the service column holds the enable
            ' value. Errors while creating the table are swallowed, so a failure would only
            ' surface at a later insert.
            Dim stringa_sql As String = ""
            stringa_sql = stringa_sql + "create table if not exists hd35ap_s.emailmaster (" + vbCrLf
            stringa_sql = stringa_sql + "pcmaster text," + vbCrLf
            stringa_sql = stringa_sql + "service text" + vbCrLf
            stringa_sql = stringa_sql + ")" + vbCrLf
            stringa_sql = stringa_sql + "collate ='utf8_general_ci'" + vbCrLf
            stringa_sql = stringa_sql + ";"

            Dim commandDatabase As New MySqlCommand(stringa_sql, MySQL_Connection)
            commandDatabase.ExecuteNonQuery()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub LeggoDataBase_Master_EmailSender()
        Dim pcdefault As String = ""
        Dim EmailEnable As String = ""

        ' When a guard exits here, the globals keep their previous values.
        If fg_CFR21_IxteNix = False And fg_Email_send = False Then Exit Sub
        If fg_MySQL_Connect = False Then Exit Sub


        Dim dataTable As New DataTable
        Try
            Dim UserCode As String = Info_AP(matr).UserCode

            Dim dataAdapter As New MySqlDataAdapter("SELECT * FROM hd35ap_s.emailmaster;", MySQL_Connection)
            Dim sqlBuilder As New MySqlCommandBuilder(dataAdapter)
            dataAdapter.Fill(dataTable)

            ' Only the first row is used. With no rows both globals become empty. On a
            ' MySqlException they keep the values they already had.
            If dataTable.Rows.Count > 0 Then
                ' SELECT * returns the columns in table order, so item 0 is pcmaster and item 1 is
                ' service.
                pcdefault = CStr(dataTable.Rows(0).Item(0))
                EmailEnable = CStr(dataTable.Rows(0).Item(1))
            End If
        Catch ex As MySqlException
            Exit Sub
        End Try

        pcSoftwareEmail = pcdefault
        pcSoftwareEmail_Enable = EmailEnable

    End Sub
    ''' <summary>
    ''' Holds the message of the last failed TRUNCATE, or is empty after a successful one;
    ''' SalvoDataBase_Master_EmailSender checks it to decide whether to insert.
    ''' </summary>
    Dim err_truncate As String = ""
    Public Sub EliminoDataBase_Master_EmailSender()
        If fg_CFR21_IxteNix = False And fg_Email_send = False Then Exit Sub
        If fg_MySQL_Connect = False Then Exit Sub



        Try
            err_truncate = ""
            ' Emptying the table before the insert keeps it at a single row, which the reader
            ' relies on when it takes row 0.
            Dim stringa_sql As String = "TRUNCATE hd35ap_s.emailmaster;"
            Dim commandDatabase As New MySqlCommand(stringa_sql, MySQL_Connection)
            commandDatabase.ExecuteNonQuery()
        Catch ex As Exception
            err_truncate = ex.Message
        End Try


    End Sub

    Public Sub SalvoDataBase_Master_EmailSender(ByVal val_pcmaster As String, val_pcenable As String, fg_chiedipassword As Boolean)

        '------------------
        'richiede password_sito e password software
        '------------------
        If fg_chiedipassword = True Then
            ' The password dialog appears only when fg_CFR21_IxteNix is set. fg_verify_Password is
            ' preset to -2, so the save continues only if the dialog sets it to 0; any other value
            ' shows a warning and aborts.
            If fg_CFR21_IxteNix = True Then
                fg_verify_Password = -2
                FormUserPassw_ScreenSaver.ShowDialog()
                Select Case fg_verify_Password
                    Case 0

                    Case Else
                        MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                End Select
            End If

        End If

        ' Creation runs before the guards below, which repeat its own checks, so the table exists
        ' before it is truncated.
        CreoDataBase_Master_EmailSender()

        '--------------------
        'se abilitato CFR21 creo la tabella di Default
        '--------------------
        If fg_CFR21_IxteNix = False And fg_Email_send = False Then Exit Sub
        If fg_MySQL_Connect = False Then Exit Sub

        EliminoDataBase_Master_EmailSender()
        ' If truncation failed, the insert is skipped, which leaves the old row in place instead
        ' of adding a second one.
        If err_truncate <> "" Then
            MessageBox.Show(err_truncate, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '-------------------------------------------
        'aggiungo la configurazione nel database
        '-------------------------------------------
        Try
            Dim stringa_sql As String = "INSERT INTO hd35ap_s.emailmaster (pcmaster,service) VALUES (@pcmaster,@service);"
            Dim commandDatabase As New MySqlCommand(stringa_sql, MySQL_Connection)
            ' The values are passed as parameters rather than concatenated into the SQL text.
            commandDatabase.Parameters.AddWithValue("@pcmaster", val_pcmaster)
            commandDatabase.Parameters.AddWithValue("@service", val_pcenable)
            commandDatabase.ExecuteNonQuery()

            '------------------------------------------------------------
            'AUDIT TRAIL
            '------------------------------------------------------------
            Info_Activity.computer = Environment.MachineName
            Info_Activity.dateActivity = Now
            Info_Activity.category = StringaTesto(4442)
            Info_Activity.remark = StringaTesto(4450)
            Info_Activity.new_data = val_pcmaster + ";" + val_pcenable
            Info_Activity.old_data = "-"

            ' The old value comes from the globals, so it reflects the last read rather than the
            ' table at this moment. For example, changing from PC-A;1 to PC-B;1 logs old PC-A;1
            ' and new PC-B;1, while an empty master logs "-".
            If pcSoftwareEmail <> "" Then
                Info_Activity.old_data = pcSoftwareEmail + ";" + pcSoftwareEmail_Enable
            End If

            AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub

#End Region

#Region "Gestione click pulsanti"
    Private Sub Bt_Change_Click(sender As Object, e As EventArgs) Handles Bt_Change.Click
        Dim xx As DialogResult


        ' A fresh read lets the decision below use the current master, even if another computer
        ' changed it after the form opened.
        LeggoDataBase_Master_EmailSender()


        '--------------------------------
        'vedo se ho un PC privilegiato ad inviare le e-mail
        '--------------------------------
        If pcSoftwareEmail = "" Then
            'non ho assegnazioni, chiedo se questo PC è quello privilegiato (al momento attuale)
            xx = MessageBox.Show(StringaTesto(4443), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
            If xx = DialogResult.Yes Then
                ' Choosing this PC always stores the enable value "1".
                SalvoDataBase_Master_EmailSender(NomeDelMioPC, "1", True)
            End If
        Else
            ' If another PC is recorded, the user is asked whether to take over. If this PC is
            ' already the master, only an information message is shown.
            If pcSoftwareEmail <> NomeDelMioPC Then
                Dim stringa As String = pcSoftwareEmail + " " + StringaTesto(4444)
                stringa = stringa + vbCrLf
                stringa = stringa + StringaTesto(4445)
                xx = MessageBox.Show(stringa, NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                If xx = DialogResult.Yes Then
                    SalvoDataBase_Master_EmailSender(NomeDelMioPC, "1", True)
                End If
            Else
                MessageBox.Show(StringaTesto(4453), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' The refresh runs after every branch, including No or Cancel, so the form shows what the
        ' table now holds.
        LeggoDataBase_Master_EmailSender()
        View_pcSoftwareEmail()

    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Changes made by the form itself during load are ignored.
        If fg_load = True Then Exit Sub

        If CheckBox1.Checked = True Then
            CheckBox1.Text = StringaTesto(4455)
        Else
            CheckBox1.Text = StringaTesto(4456)
        End If
        Bt_Apply.Enabled = True
    End Sub

    Private Sub Bt_Apply_Click(sender As Object, e As EventArgs) Handles Bt_Apply.Click
        Dim xx As DialogResult
        xx = MessageBox.Show(StringaTesto(4458), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If xx = DialogResult.Yes Then
            Dim val_enable As String = "0"
            If CheckBox1.Checked = True Then val_enable = "1"
            ' The saved name is always this PC's, so applying the checkbox also records this PC as
            ' the master.
            SalvoDataBase_Master_EmailSender(NomeDelMioPC, val_enable, True)
        End If

        LeggoDataBase_Master_EmailSender()
        View_pcSoftwareEmail()
        ' Disabling comes after the refresh because View_pcSoftwareEmail sets Checked, which
        ' raises CheckedChanged and would otherwise enable the button again.
        Bt_Apply.Enabled = False

    End Sub

    Private Sub Bt_emailSetup_Click(sender As Object, e As EventArgs) Handles Bt_EmailSetup.Click
        If fg_MySQL_Connect = False Then Exit Sub

        ' The sender dialog opens only when LoadEmailSettings returns True; fg_email_daDevice is
        ' cleared before the dialog is shown.
        If Frm_emailsender.LoadEmailSettings("") = True Then
            fg_email_daDevice = False
            Frm_emailsender.ShowDialog()
        End If
    End Sub

#End Region
End Class
