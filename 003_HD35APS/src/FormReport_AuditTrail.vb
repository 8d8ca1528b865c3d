' Turns the rows currently shown in FormAuditTrail.ListViewAuditTrail into a report. Load only
' sets the caption. Once the form is shown, CreateTable copies every list row into a DataTable and
' hands it to the viewer's first local data source, and then the viewer is refreshed. Each of
' these two steps reports its own error, and a failure while building the table skips the refresh.
Imports Microsoft.Reporting.WinForms

Public Class FormReport_AuditTrail

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormReport_AuditTrail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()

        Me.Text = StringaTesto(1619)

    End Sub


    ''' <summary>
    ''' The first eight columns match the list view's first eight subitems by position. Titles,
    ''' footers and captions go only into row 0, so those cells stay DBNull in every later row.
    ''' </summary>
    Private Sub CreateTable()

        'Creazione della tabella filtrata sulla base di quanto scelto
        Dim TabellaReport As New DataTable

        Dim MyTableReport As DataTable = TabellaReport

        MyTableReport.Columns.Add("DATE_TIME")
        MyTableReport.Columns.Add("computer")
        MyTableReport.Columns.Add("user")
        MyTableReport.Columns.Add("access_point")
        MyTableReport.Columns.Add("category")
        MyTableReport.Columns.Add("remark")
        MyTableReport.Columns.Add("old_value")
        MyTableReport.Columns.Add("new_value")
        MyTableReport.Columns.Add("title_1")
        MyTableReport.Columns.Add("title_2")
        MyTableReport.Columns.Add("title_3")
        MyTableReport.Columns.Add("footer_1")
        MyTableReport.Columns.Add("footer_2")

        MyTableReport = Nothing

        With FormAuditTrail.ListViewAuditTrail

            ' With an empty list no row exists and the Rows(0) writes would fail, so the report
            ' instead gets a table that has columns but no rows.
            If .Items.Count > 0 Then

                For i = 0 To .Items.Count - 1
                    ' Rows.Add fills the columns in order, so the eight texts land in DATE_TIME
                    ' through new_value. An item with fewer than eight subitems throws here, and
                    ' the Shown handler reports that error.
                    TabellaReport.Rows.Add(.Items(i).SubItems(0).Text, .Items(i).SubItems(1).Text, .Items(i).SubItems(2).Text, .Items(i).SubItems(3).Text, .Items(i).SubItems(4).Text, .Items(i).SubItems(5).Text, .Items(i).SubItems(6).Text, .Items(i).SubItems(7).Text)
                Next

                TabellaReport.Rows(0).Item("title_1") = StringaTesto(3463)
                TabellaReport.Rows(0).Item("title_2") = StringaTesto(3490) + " " + Info_USER.firstname + " " + Info_USER.surname + " [ " + Info_USER.login + " ]"
                TabellaReport.Rows(0).Item("title_3") = StringaTesto(3491) + " " + Now.ToString("dd/MM/yyyy HH:mm:ss")

                TabellaReport.Rows(0).Item("footer_1") = StringaTesto(3464)
                TabellaReport.Rows(0).Item("footer_2") = StringaTesto(3465)

                ' The caption of column 0 joins two text strings with a space, and each of the
                ' other columns uses one string.
                TabellaReport.Columns(0).Caption = StringaTesto(1986) + " " + StringaTesto(1987)
                TabellaReport.Columns(1).Caption = StringaTesto(1988)
                TabellaReport.Columns(2).Caption = StringaTesto(1989)
                TabellaReport.Columns(3).Caption = StringaTesto(1900)
                TabellaReport.Columns(4).Caption = StringaTesto(1990)
                TabellaReport.Columns(5).Caption = StringaTesto(1991)
                TabellaReport.Columns(6).Caption = StringaTesto(3470)
                TabellaReport.Columns(7).Caption = StringaTesto(3471)

            End If

        End With

        Me.ReportViewer1.LocalReport.DataSources(0).Value = TabellaReport

    End Sub

    Private Sub FormReport_AuditTrail_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Try
            CreateTable()
        Catch ex As Exception
            MessageBox.Show("create table:  " + ex.Message)
            ' Leaving here means the viewer is not refreshed with a partially built table.
            Exit Sub
        End Try

        Try
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("refresh report:  " + ex.Message)
        End Try

    End Sub

    Private Sub ReportViewer1_Click(sender As Object, e As EventArgs) Handles ReportViewer1.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormReport_AuditTrail_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
