' Fills a local report viewer with measurement rows copied from a grid that lives on another form,
' then renders it. On load the form resets the screen-saver timeout, sets its caption, builds a
' DataTable in CreateTable, points the viewer at Report_Measure.rdlc in the application folder and
' passes the logo path as a report parameter before refreshing. CreateTable reads DATE_TIME and
' MEAS_1 to MEAS_12 from each grid row, using the first row to find which columns can be read.
' Only the table's first row carries the bitmap, titles, user details, timestamp and footer.
' Resizing, moving or clicking the form counts as activity for the screen saver.
Imports Microsoft.Reporting.WinForms
Public Class FormReport_Measure


    '*********************************************************************************************
    '     controllo RESIZE form
    '*********************************************************************************************
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormReport_Measure_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ReinizializzaTimeoutScreenSaver()

        ' The caption comes from the text table entry 1619, not from a literal.
        Me.Text = StringaTesto(1619)

        ' CreateTable runs before the report path is set; it writes into the first entry of the
        ' viewer's data source collection, so that entry must already exist at this point.
        Call CreateTable()

        ' The layout file is looked up next to the executable; if it is absent, rendering fails
        ' rather than loading.
        Me.ReportViewer1.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "/Report_Measure.rdlc"

        Dim ReportParam(0) As ReportParameter
        ' The value is path_logo_report with a "file:\" prefix, so the report can treat it as a
        ' file URL; the third argument marks the parameter as visible.
        ReportParam(0) = New ReportParameter("ext_img", "file:\" & path_logo_report, True)
        ' External images must be enabled before the report is rendered, otherwise the file-based
        ' logo referenced by ext_img is not drawn.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.SetParameters(ReportParam)

        ' Renders with the table from CreateTable and the parameter set above.
        Me.ReportViewer1.RefreshReport()
    End Sub


    Private Sub CreateTable()


        ' Columns added by name only are String columns, so grid values such as dates and numbers
        ' are stored as text; only image1 holds raw bytes.
        Dim tmp_dataTable As DataTable = New DataTable()
        With tmp_dataTable
            .Columns.Add("DATE_TIME")
            .Columns.Add("date_double")
            .Columns.Add("meas_1")
            .Columns.Add("meas_2")
            .Columns.Add("meas_3")
            .Columns.Add("meas_4")
            .Columns.Add("meas_5")
            .Columns.Add("meas_6")
            .Columns.Add("meas_7")
            .Columns.Add("meas_8")
            .Columns.Add("meas_9")
            .Columns.Add("meas_10")
            .Columns.Add("meas_11")
            .Columns.Add("meas_12")
            .Columns.Add("title_1")
            .Columns.Add("title_2")
            .Columns.Add("title_3")
            .Columns.Add("footer_1")
            .Columns.Add("path1")
            .Columns.Add("image1", GetType(Byte()))
        End With

        ' Index 0 tracks DATE_TIME and indexes 1 to 12 track MEAS_1 to MEAS_12; all start True and
        ' are cleared only by a failure on the first grid row.
        Dim FlagColumn(12) As Boolean
        For indc As Integer = 0 To 12
            FlagColumn(indc) = True
        Next

        ' The source grid is the one chosen by datagrid_index among FormViewSQL's grids.
        With FormViewSQL.DataGridView_ViewMySQL(datagrid_index)

            ' With an empty grid the table keeps its columns but no rows, and no logo, titles or
            ' footer are set, yet it is still handed to the report below.
            If .RowCount > 0 Then

                Dim path1 As String

                path1 = My.Application.Info.DirectoryPath & "/logo_ubuntu.bmp"

                ' The bitmap is opened only when there are rows; if the file is missing, the
                ' exception leaves CreateTable and the form's Load handler.
                Dim fs As New System.IO.FileStream(path1, IO.FileMode.Open, IO.FileAccess.Read)
                Dim br As New System.IO.BinaryReader((fs))

                For index As Integer = 0 To .RowCount - 1

                    ' A parameterless Add appends an empty row, so row index in the table always
                    ' matches the grid row index.
                    tmp_dataTable.Rows.Add()

                    ' The first row is the probe: for example, if the grid has no MEAS_12 column,
                    ' Cells("MEAS_12") throws here, FlagColumn(12) becomes False, and every later
                    ' row skips meas_12, leaving it empty.
                    If index = 0 Then

                        Try
                            tmp_dataTable.Rows(index)("DATE_TIME") = .Rows(index).Cells("DATE_TIME").Value
                        Catch ex As Exception
                            FlagColumn(0) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_1") = .Rows(index).Cells("MEAS_1").Value
                        Catch ex As Exception
                            FlagColumn(1) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_2") = .Rows(index).Cells("MEAS_2").Value
                        Catch ex As Exception
                            FlagColumn(2) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_3") = .Rows(index).Cells("MEAS_3").Value
                        Catch ex As Exception
                            FlagColumn(3) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_4") = .Rows(index).Cells("MEAS_4").Value
                        Catch ex As Exception
                            FlagColumn(4) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_5") = .Rows(index).Cells("MEAS_5").Value
                        Catch ex As Exception
                            FlagColumn(5) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_6") = .Rows(index).Cells("MEAS_6").Value
                        Catch ex As Exception
                            FlagColumn(6) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_7") = .Rows(index).Cells("MEAS_7").Value
                        Catch ex As Exception
                            FlagColumn(7) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_8") = .Rows(index).Cells("MEAS_8").Value
                        Catch ex As Exception
                            FlagColumn(8) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_9") = .Rows(index).Cells("MEAS_9").Value
                        Catch ex As Exception
                            FlagColumn(9) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_10") = .Rows(index).Cells("MEAS_10").Value
                        Catch ex As Exception
                            FlagColumn(10) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_11") = .Rows(index).Cells("MEAS_11").Value
                        Catch ex As Exception
                            FlagColumn(11) = False
                        End Try
                        Try
                            tmp_dataTable.Rows(index)("meas_12") = .Rows(index).Cells("MEAS_12").Value
                        Catch ex As Exception
                            FlagColumn(12) = False
                        End Try

                    Else

                        ' On later rows a cleared flag skips the column, and any other per-cell
                        ' error is swallowed without clearing the flag, so only that one cell
                        ' stays empty.
                        Try
                            If FlagColumn(0) = True Then tmp_dataTable.Rows(index)("DATE_TIME") = .Rows(index).Cells("DATE_TIME").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(1) = True Then tmp_dataTable.Rows(index)("meas_1") = .Rows(index).Cells("MEAS_1").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(2) = True Then tmp_dataTable.Rows(index)("meas_2") = .Rows(index).Cells("MEAS_2").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(3) = True Then tmp_dataTable.Rows(index)("meas_3") = .Rows(index).Cells("MEAS_3").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(4) = True Then tmp_dataTable.Rows(index)("meas_4") = .Rows(index).Cells("MEAS_4").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(5) = True Then tmp_dataTable.Rows(index)("meas_5") = .Rows(index).Cells("MEAS_5").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(6) = True Then tmp_dataTable.Rows(index)("meas_6") = .Rows(index).Cells("MEAS_6").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(7) = True Then tmp_dataTable.Rows(index)("meas_7") = .Rows(index).Cells("MEAS_7").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(8) = True Then tmp_dataTable.Rows(index)("meas_8") = .Rows(index).Cells("MEAS_8").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(9) = True Then tmp_dataTable.Rows(index)("meas_9") = .Rows(index).Cells("MEAS_9").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(10) = True Then tmp_dataTable.Rows(index)("meas_10") = .Rows(index).Cells("MEAS_10").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(11) = True Then tmp_dataTable.Rows(index)("meas_11") = .Rows(index).Cells("MEAS_11").Value
                        Catch ex As Exception
                        End Try
                        Try
                            If FlagColumn(12) = True Then tmp_dataTable.Rows(index)("meas_12") = .Rows(index).Cells("MEAS_12").Value
                        Catch ex As Exception
                        End Try
                    End If
                Next

                ' Path, image and text headers are written to row 0 only; the other rows leave
                ' these columns empty.
                tmp_dataTable.Rows(0)("path1") = path1
                ' ReadBytes with the stream length copies the whole bitmap into the row, after
                ' which the reader and stream are closed.
                tmp_dataTable.Rows(0)("image1") = br.ReadBytes(br.BaseStream.Length)
                br.Close()
                fs.Close()

                tmp_dataTable.Rows(0)("title_1") = header_row_0_header
                ' Produces the text entry 3490 followed by first name, surname and the login in
                ' square brackets.
                tmp_dataTable.Rows(0)("title_2") = StringaTesto(3490) & " " & Info_USER.firstname & " " & Info_USER.surname & " [ " & Info_USER.login & " ]"
                ' The timestamp uses a 24-hour clock; in .NET custom formats the slashes are
                ' replaced by the current culture's date separator.
                tmp_dataTable.Rows(0)("title_3") = StringaTesto(3491) & " " & Now.ToString("yyyy/MM/dd HH:mm:ss")
                tmp_dataTable.Rows(0)("footer_1") = header_row_0_footer

            End If

        End With
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' Replaces the value of the first report data source with the new table, which the refresh
        ' in the Load handler then renders.
        Me.ReportViewer1.LocalReport.DataSources.Item(0).Value = tmp_dataTable


    End Sub

    ''' <summary>
    ''' Clicks on the form surface itself, not on the viewer, reset the screen-saver timeout.
    ''' </summary>
    Private Sub FormReport_Measure_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
