''' <summary>
''' Shows an email status in a colored label and offers one button that switches email sending off
''' or back on in the hd35ap_s MySQL database. The numeric state comes from Label_EmailStatus.Tag: 2
''' offers disabling, above 2 offers enabling, below 2 hides the button. A click asks for
''' confirmation, then SetDB_InvioEmail puts 0 or 2 into the SEGNAPOSTO placeholder of
''' strCreateCommand and runs it on the shared MySQL_Connection. On success the alarm list form is
''' refreshed and the button is relabelled. strCreateCommand and the label Tag must be set before
''' the form is used.
''' </summary>
Public Class FormEmailStatus
    Public strCreateCommand As String = ""


    Private Sub FormEmailStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Bt_DisableEmail_Label()

        Bt_OK.Text = StringaTesto(4126)
    End Sub
    Private Sub Bt_DisableEmail_Label()
        Dim emailStatus As Integer

        Bt_DisableEmail.Visible = False
        ' Tag must hold integer text before Load runs, because Nothing or non-numeric text makes
        ' this conversion throw.
        emailStatus = Convert.ToInt32(Label_EmailStatus.Tag.ToString)
        ' For example, a Tag of "3" shows the button with text 4567, "2" shows it with text 4568,
        ' and "1" leaves it hidden.
        If emailStatus >= 2 Then
            Bt_DisableEmail.Visible = True
        End If

        If emailStatus = 2 Then
            Bt_DisableEmail.Text = StringaTesto(4568)
        End If
        If emailStatus > 2 Then
            Bt_DisableEmail.Text = StringaTesto(4567)
        End If
    End Sub
    Private Sub Bt_DisableEmail_Status()
        Dim emailStatus As Integer, dlgRis As DialogResult

        Bt_DisableEmail.Visible = False
        emailStatus = Convert.ToInt32(Label_EmailStatus.Tag.ToString)
        If emailStatus >= 2 Then
            Bt_DisableEmail.Visible = True
        End If


        If emailStatus = 2 Then
            'disabilita
            Bt_DisableEmail.Text = StringaTesto(4568)

            ' The button text is set before asking, and only a Yes answer writes to the database.
            dlgRis = MessageBox.Show(StringaTesto(4570), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question)           'disabilitare Email
            If dlgRis = Windows.Forms.DialogResult.Yes Then
                Call SetDB_InvioEmail(0)
            End If
        End If

        If emailStatus > 2 Then
            'abilita
            Bt_DisableEmail.Text = StringaTesto(4567)

            dlgRis = MessageBox.Show(StringaTesto(4569), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question)           'abilitare Email
            If dlgRis = Windows.Forms.DialogResult.Yes Then
                Call SetDB_InvioEmail(2)
            End If
        End If
    End Sub
    Private Function SetDB_InvioEmail(ByVal value As Integer) As Boolean
        Dim sqlCommand As MySql.Data.MySqlClient.MySqlCommand
        Dim dbName As String
        Dim sqlException As MySql.Data.MySqlClient.MySqlException

        ' Without an open connection nothing runs and False is returned; the caller here ignores
        ' the result.
        If fg_MySQL_Connect = False Then
            Return False
        End If

        Try
            ' The database is created if missing and made current on the shared connection, so the
            ' following command runs against it.
            dbName = "hd35ap_s"

            'dbName:	è il nome del database da usare
            sqlCommand = New MySql.Data.MySqlClient.MySqlCommand("create database if not exists " & dbName & ";", MySQL_Connection)
            sqlCommand.ExecuteNonQuery()

            sqlCommand = New MySql.Data.MySqlClient.MySqlCommand("use " & dbName & ";", MySQL_Connection)
            sqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' A failure to create or select the database shows the error and returns False.
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Try
            'replace segnaposto con il valore da inserire
            strCreateCommand = strCreateCommand.Replace("SEGNAPOSTO", value.ToString)

            ' Replace writes its result back into strCreateCommand, so the SEGNAPOSTO placeholder
            ' is no longer in the field after the first call.
            sqlCommand = New MySql.Data.MySqlClient.MySqlCommand(strCreateCommand, MySQL_Connection)
            sqlCommand.ExecuteNonQuery()

            'Aggiornamento avvenuto con successo
            SetDB_InvioEmail = True
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' Only MySqlException is caught here, so other exceptions propagate to the click
            ' handler.
            sqlException = ex
            MessageBox.Show(sqlException.Message)

            'Aggiornamento non riuscito
            SetDB_InvioEmail = False
            Exit Function
        End Try

        ' This is reached only after the update succeeded: the alarm list grids are reloaded, this
        ' form's Tag is passed as text to that form's status label, and then the button is
        ' relabelled from Label_EmailStatus.Tag.
        Call FormVisualizza_Alarm_List.InitDataGridsAlarmList()
        Call FormVisualizza_Alarm_List.AggiornaLabelStatus(CStr(Tag))

        Call Bt_DisableEmail_Label()

    End Function

    Public Sub SetEmailStatus(ByVal stato As String)
        Label_EmailStatus.Text = stato

        With Label_EmailStatus
            ' Text that matches none of the four keywords, including an empty one, gets silver
            ' with black text. Tag is not touched here, so the button state does not follow this
            ' text.
            Select Case stato
                Case "sent"
                    .BackColor = Color.LightGreen
                    .ForeColor = Color.White
                Case "wait"
                    .BackColor = Color.Gold
                    .ForeColor = Color.Black
                Case "retray"
                    .BackColor = Color.Red
                    .ForeColor = Color.White
                Case "disabled"
                    .BackColor = Color.LightGray
                    .ForeColor = Color.White
                Case Else
                    .BackColor = Color.Silver
                    .ForeColor = Color.Black
            End Select
        End With
    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Me.Close()
    End Sub

    Private Sub Bt_DisableEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_DisableEmail.Click
        Call Bt_DisableEmail_Status()
    End Sub

End Class
