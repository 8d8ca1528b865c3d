Imports MySql.Data.MySqlClient

''' <summary>
''' E-mail lists of the alarm service (Form_SoftwareEmail > EmailSetup): each list, named by its
''' filename, holds the To, Cc and Bcc addresses ("a;b;c") in hd35ap_s.email_list. The device
''' setup (FormImposta_ED) links a device to a list by that name in email_device_list. The To...,
''' Cc... and Bcc... buttons open Form_AddName_email, which writes the edited field back here.
''' </summary>
Public Class Frm_emailsender

    ''' <summary>
    ''' Runs before every read or write and creates the database and table when missing; it returns
    ''' False when not connected or when either statement fails, and callers then stop. filename is
    ''' the primary key, so each list name has exactly one row.
    ''' </summary>
    Public Function CreaTabella_EmailList() As Boolean
        If Variabili.fg_MySQL_Connect = False Then Return False
        Try
            Dim cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS hd35ap_s;", Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
            cmd = New MySqlCommand("CREATE TABLE IF NOT EXISTS hd35ap_s.email_list (filename VARCHAR(50) NOT NULL, mailto TEXT NULL, mailcc TEXT NULL, mailbcc TEXT NULL, PRIMARY KEY (filename)) COLLATE='utf8_general_ci', ENGINE = InnoDB;", Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>Fills the list names and shows the list <paramref name="filename"/> ("" for a new one).</summary>
    Public Function LoadEmailSettings(filename As String) As Boolean
        If CreaTabella_EmailList() = False Then Return False
        Try
            Dim dt As New DataTable
            Using da As New MySqlDataAdapter("select * from hd35ap_s.email_list order by filename;", Variabili.MySQL_Connection)
                da.Fill(dt)
            End Using
            ' The fields are cleared before the loop, so a name that is not in the table, such as
            ' "" for a new list, leaves them empty.
            ComboBox_Lista.Items.Clear()
            txtTo.Text = ""
            txtCc.Text = ""
            txtBcc.Text = ""
            For Each r As DataRow In dt.Rows
                ComboBox_Lista.Items.Add(r("filename").ToString)
                If r("filename").ToString = filename Then
                    txtTo.Text = r("mailto").ToString
                    txtCc.Text = r("mailcc").ToString
                    txtBcc.Text = r("mailbcc").ToString
                End If
            Next
            ' The name is set after the items are filled, so a typed name that is not yet saved
            ' stays shown.
            ComboBox_Lista.Text = filename
        Catch ex As Exception
            ' Any failure returns False, and the items and fields may already be cleared by then.
            Return False
        End Try
        Return True
    End Function

    Private Sub Frm_emailsender_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(5634)
        Label_Lista.Text = StringaTesto(5635)
        Button_Save.Text = StringaTesto(2468)
        Button_Delete.Text = StringaTesto(2475)
        Button_Exit.Text = StringaTesto(1007)
    End Sub

    Private Sub ComboBox_Lista_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox_Lista.SelectionChangeCommitted
        ReinizializzaTimeoutScreenSaver()
        ' The name is read here because LoadEmailSettings clears the items, and the selection
        ' would be lost once that happens.
        Dim nome As String = ComboBox_Lista.SelectedItem.ToString
        ' the list is filled again after the selection event, not inside it
        Me.BeginInvoke(Sub() LoadEmailSettings(nome))
    End Sub

    Private Sub Button_Indirizzi_Click(sender As Object, e As EventArgs) Handles Button_To.Click, Button_Cc.Click, Button_Bcc.Click
        ReinizializzaTimeoutScreenSaver()
        ' The index is 0, 1 or 2 for To, Cc and Bcc, and the same index picks the text box below.
        fg_output_email = Array.IndexOf({Button_To, Button_Cc, Button_Bcc}, sender)
        Dim campo As TextBox = {txtTo, txtCc, txtBcc}(fg_output_email)
        Using f As New Form_AddName_email
            ' Blank entries are dropped and the rest are trimmed, so "a; ;b " gives the two items
            ' "a" and "b".
            For Each indirizzo As String In campo.Text.Split(";"c)
                If indirizzo.Trim <> "" Then f.Lb_AllName.Items.Add(indirizzo.Trim)
            Next
            f.ShowDialog()
        End Using
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        Dim nome As String = ComboBox_Lista.Text.Trim
        ' A name that is empty or equal to StringaTesto(4492) is not saved.
        If nome = "" OrElse nome = Dizionario.StringaTesto(4492) OrElse Not CreaTabella_EmailList() Then Exit Sub
        Try
            ' REPLACE uses the filename key: saving an existing name overwrites its three address
            ' fields, and a new name adds a row.
            Dim cmd As New MySqlCommand("REPLACE INTO hd35ap_s.email_list (filename,mailto,mailcc,mailbcc) VALUES (@filename,@mailto,@mailcc,@mailbcc);", Variabili.MySQL_Connection)
            cmd.Parameters.AddWithValue("@filename", nome)
            cmd.Parameters.AddWithValue("@mailto", txtTo.Text.Trim)
            cmd.Parameters.AddWithValue("@mailcc", txtCc.Text.Trim)
            cmd.Parameters.AddWithValue("@mailbcc", txtBcc.Text.Trim)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The list is reloaded even after an error, so the combo box and fields show what the
        ' table really holds.
        LoadEmailSettings(nome)
    End Sub

    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        ReinizializzaTimeoutScreenSaver()
        Dim nome As String = ComboBox_Lista.Text.Trim
        If nome = "" OrElse Not CreaTabella_EmailList() Then Exit Sub
        ' No is the default button, so pressing Enter does not delete.
        If MessageBox.Show(StringaTesto(2475) & " " & nome & "?", NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            Dim cmd As New MySqlCommand("DELETE FROM hd35ap_s.email_list WHERE filename=@filename;", Variabili.MySQL_Connection)
            cmd.Parameters.AddWithValue("@filename", nome)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        ' Delete errors are ignored, and reloading with "" clears the fields whether or not the
        ' row was removed.
        LoadEmailSettings("")
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
