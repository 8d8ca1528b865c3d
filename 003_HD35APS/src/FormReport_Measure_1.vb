''' <summary>
''' Builds and shows a local report of measurement rows, copying the rows currently in a grid on
''' FormViewSQL into a DataTable. On load, CreateTable fills and binds that table. The handler then
''' points the ReportViewer at Report_Measure.rdlc next to the executable and sets image parameters
''' with "file:\" paths. RefreshReport comes last, so rendering sees both the bound data and the
''' parameters. A shared flag array lets the first grid row decide which measurement columns are
''' copied for every later row. Resize, move and click all call ReinizializzaTimeoutScreenSaver.
''' </summary>
Public Class FormReport_Measure_1
    ''' <summary>
    ''' Handles both Resize and Move, so any size or position change of the form calls
    ''' ReinizializzaTimeoutScreenSaver, as a click on the form does in the handler at the end of
    ''' the class.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()

    End Sub
    ''' <summary>
    ''' Order matters here: the table is built and bound before the report path is set, and
    ''' RefreshReport runs only after every parameter has been assigned, so the first render uses
    ''' the final data and parameter values.
    ''' </summary>
    Private Sub FormReport_Measure_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The window title comes from StringaTesto with index 1619 instead of a literal.
        Text = StringaTesto(1619) 'Schermata

        ' Create the data table.
        CreateTable()
        'Data file path
        ReportViewer1.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "/Report_Measure.rdlc"

        ' Copies path_image_logo into path_logo_report before the parameter is built; CreateTable
        ' reads the same path_image_logo for the embedded logo bytes, so the parameter and the
        ' table column point at one file.
        path_logo_report = path_image_logo
        ' A one-element array whose single slot is reused for every parameter below; each
        ' SetParameters call wraps the current slot in a fresh one-element array.
        Dim objParam(0) As Microsoft.Reporting.WinForms.ReportParameter 'ReportDatasource

        ' The value is the logo path prefixed with "file:\" so the report can load it as an
        ' external image; the third argument True marks the parameter as visible.
        objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("ext_img", "file:\" & path_logo_report, True)

        ' External images must be enabled on the LocalReport, or the "file:\" image parameters
        ' would not render; CreateTable has already set this once before this point.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' Called after ReportPath is assigned, so the parameter is set against the loaded report
        ' definition.
        ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})

        ' These twelve flags pick which chart image parameters are sent. As written only chart 01
        ' is True, so image_chart_01 is the only chart parameter set and the other eleven blocks
        ' are skipped.
        Dim check_image_chart_01 As Boolean = True
        Dim check_image_chart_02 As Boolean = False
        Dim check_image_chart_03 As Boolean = False
        Dim check_image_chart_04 As Boolean = False
        Dim check_image_chart_05 As Boolean = False
        Dim check_image_chart_06 As Boolean = False
        Dim check_image_chart_07 As Boolean = False
        Dim check_image_chart_08 As Boolean = False
        Dim check_image_chart_09 As Boolean = False
        Dim check_image_chart_10 As Boolean = False
        Dim check_image_chart_11 As Boolean = False
        Dim check_image_chart_12 As Boolean = False

        ' Builds the chart 01 path from the executable's folder, for example DirectoryPath &
        ' "\image_chart_01.jpg". It is sent with the same "file:\" prefix and visible flag as the
        ' logo.
        If check_image_chart_01 = True Then
            Dim path_chart_01 As String = My.Application.Info.DirectoryPath & "\image_chart_01.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_01", "file:\" & path_chart_01, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If

        ' Blocks 02 to 12 repeat the chart 01 pattern with their own file name and parameter name,
        ' and each runs only when its flag above is True.
        If check_image_chart_02 = True Then
            Dim path_chart_02 As String = My.Application.Info.DirectoryPath & "\image_chart_02.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_02", "file:\" & path_chart_02, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_03 = True Then
            Dim path_chart_03 As String = My.Application.Info.DirectoryPath & "\image_chart_03.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_03", "file:\" & path_chart_03, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_04 = True Then
            Dim path_chart_04 As String = My.Application.Info.DirectoryPath & "\image_chart_04.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_04", "file:\" & path_chart_04, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_05 = True Then
            Dim path_chart_05 As String = My.Application.Info.DirectoryPath & "\image_chart_05.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_05", "file:\" & path_chart_05, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_06 = True Then
            Dim path_chart_06 As String = My.Application.Info.DirectoryPath & "\image_chart_06.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_06", "file:\" & path_chart_06, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_07 = True Then
            Dim path_chart_07 As String = My.Application.Info.DirectoryPath & "\image_chart_07.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_07", "file:\" & path_chart_07, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_08 = True Then
            Dim path_chart_08 As String = My.Application.Info.DirectoryPath & "\image_chart_08.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_08", "file:\" & path_chart_08, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_09 = True Then
            Dim path_chart_09 As String = My.Application.Info.DirectoryPath & "\image_chart_09.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_09", "file:\" & path_chart_09, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_10 = True Then
            Dim path_chart_10 As String = My.Application.Info.DirectoryPath & "\image_chart_10.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_10", "file:\" & path_chart_10, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_11 = True Then
            Dim path_chart_11 As String = My.Application.Info.DirectoryPath & "\image_chart_11.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_11", "file:\" & path_chart_11, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If
        If check_image_chart_12 = True Then
            Dim path_chart_12 As String = My.Application.Info.DirectoryPath & "\image_chart_12.jpg"

            objParam(0) = New Microsoft.Reporting.WinForms.ReportParameter("image_chart_12", "file:\" & path_chart_12, True)
            ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {objParam(0)})
        End If

        ' Renders the report once data source and parameters are in place; calling it earlier
        ' would render with incomplete settings.
        ReportViewer1.RefreshReport()


    End Sub

    ''' <summary>
    ''' Builds an in-memory table from the rows of
    ''' FormViewSQL.DataGridView_ViewMySQL(datagrid_index) and binds it as the report's first data
    ''' source. Measurements go into every row. Logo bytes, the chart entries, titles and footer go
    ''' only into row 0. When the grid has no rows the table keeps its columns but has no rows, and
    ''' it is still bound.
    ''' </summary>
    Private Sub CreateTable()
        ' Columns added below without a type default to String, so grid values copied in are
        ' stored in their string form; only image1 is declared as Byte().
        Dim dt As New System.Data.DataTable
        With dt
            'LOAD DB DATA TABLE
            .Columns.Add("DATE_TIME")
            ' date_double is created but no step in this method assigns it, so it stays empty in
            ' every row.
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

            ' The title and footer columns receive fixed text on row 0 only, further down.
            .Columns.Add("title_1")
            .Columns.Add("title_2")
            .Columns.Add("title_3")
            .Columns.Add("footer_1")

            .Columns.Add("path1")
            ' Typed as a byte array so the logo file contents can be stored in the row, alongside
            ' path1 which holds the path the bytes came from.
            .Columns.Add("image1", GetType(Byte()))


            ' Twelve string columns for chart image data and twelve more for their paths; only row
            ' 0 is ever written, and only when the matching file opens.
            .Columns.Add("image_chart_01")
            .Columns.Add("image_chart_02")
            .Columns.Add("image_chart_03")
            .Columns.Add("image_chart_04")
            .Columns.Add("image_chart_05")
            .Columns.Add("image_chart_06")
            .Columns.Add("image_chart_07")
            .Columns.Add("image_chart_08")
            .Columns.Add("image_chart_09")
            .Columns.Add("image_chart_10")
            .Columns.Add("image_chart_11")
            .Columns.Add("image_chart_12")

            .Columns.Add("path_chart_01")
            .Columns.Add("path_chart_02")
            .Columns.Add("path_chart_03")
            .Columns.Add("path_chart_04")
            .Columns.Add("path_chart_05")
            .Columns.Add("path_chart_06")
            .Columns.Add("path_chart_07")
            .Columns.Add("path_chart_08")
            .Columns.Add("path_chart_09")
            .Columns.Add("path_chart_10")
            .Columns.Add("path_chart_11")
            .Columns.Add("path_chart_12")

        End With
        'LOAD DB DATA TABLE
        Dim index_row As Integer
        ' Thirteen flags, index 0 for DATE_TIME and 1 to 12 for MEAS_1 to MEAS_12, all starting
        ' True; row 0 clears a flag when its copy fails, and later rows skip columns whose flag is
        ' False.
        Dim check_dataTableColumn(12) As Boolean
        For index_check_dataTableColumn As Integer = 0 To 12
            check_dataTableColumn(index_check_dataTableColumn) = True
        Next
        ' The source grid is picked from an array on FormViewSQL by datagrid_index. Its column
        ' names in upper case (MEAS_n) map to the table's lower-case names (meas_n).
        With FormViewSQL.DataGridView_ViewMySQL(datagrid_index)
            ' Everything inside, including opening the logo file, runs only when the grid has at
            ' least one row. With zero rows, dt is bound with no data.
            If .RowCount > 0 Then
                Dim path As String
                path = path_image_logo

                Dim fs As IO.FileStream
                Dim br As IO.BinaryReader

                ' Opens the logo file read-only before the row loop. It is read and closed only
                ' after all rows are copied. This open sits outside any Try, so if the file cannot
                ' be opened the exception leaves CreateTable.
                fs = New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                br = New IO.BinaryReader(fs)
                Dim path_chart_01 As String
                Dim path_chart_02 As String
                Dim path_chart_03 As String
                Dim path_chart_04 As String
                Dim path_chart_05 As String
                Dim path_chart_06 As String
                Dim path_chart_07 As String
                Dim path_chart_08 As String
                Dim path_chart_09 As String
                Dim path_chart_10 As String
                Dim path_chart_11 As String
                Dim path_chart_12 As String

                ' Rows.Add() with no arguments appends an empty row, so dt.Rows(index_row) below
                ' always addresses the row just added.
                For index_row = 0 To .RowCount - 1
                    dt.Rows.Add() ' Add a blank row.

                    ' Row 0 probes each source column. Asking a grid row for a cell name it does
                    ' not have throws, and the Catch records that column as absent. For example,
                    ' if the grid has no MEAS_12, flag 12 becomes False here and meas_12 stays
                    ' empty in every row.
                    If index_row = 0 Then
                        Try
                            ' Each column has its own Try, so a failure on one column does not
                            ' stop the copy of the columns after it.
                            dt.Rows(index_row)("DATE_TIME") = .Rows(index_row).Cells("DATE_TIME").Value
                        Catch ex As Exception
                            check_dataTableColumn(0) = False
                        End Try

                        Try
                            ' Same probe for MEAS_1 into meas_1; failure clears flag 1. The blocks
                            ' for MEAS_2 to MEAS_12 follow the same pattern with flags 2 to 12.
                            dt.Rows(index_row)("meas_1") = .Rows(index_row).Cells("MEAS_1").Value
                        Catch ex As Exception
                            check_dataTableColumn(1) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_2") = .Rows(index_row).Cells("MEAS_2").Value
                        Catch ex As Exception
                            check_dataTableColumn(2) = False

                        End Try

                        Try
                            dt.Rows(index_row)("meas_3") = .Rows(index_row).Cells("MEAS_3").Value
                        Catch ex As Exception
                            check_dataTableColumn(3) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_4") = .Rows(index_row).Cells("MEAS_4").Value
                        Catch ex As Exception
                            check_dataTableColumn(4) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_5") = .Rows(index_row).Cells("MEAS_5").Value
                        Catch ex As Exception
                            check_dataTableColumn(5) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_6") = .Rows(index_row).Cells("MEAS_6").Value
                        Catch ex As Exception
                            check_dataTableColumn(6) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_7") = .Rows(index_row).Cells("MEAS_7").Value
                        Catch ex As Exception
                            check_dataTableColumn(7) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_8") = .Rows(index_row).Cells("MEAS_8").Value
                        Catch ex As Exception
                            check_dataTableColumn(8) = False
                        End Try
                        Try
                            dt.Rows(index_row)("meas_9") = .Rows(index_row).Cells("MEAS_9").Value
                        Catch ex As Exception
                            check_dataTableColumn(9) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_10") = .Rows(index_row).Cells("MEAS_10").Value
                        Catch ex As Exception
                            check_dataTableColumn(10) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_11") = .Rows(index_row).Cells("MEAS_11").Value
                        Catch ex As Exception
                            check_dataTableColumn(11) = False
                        End Try

                        Try
                            dt.Rows(index_row)("meas_12") = .Rows(index_row).Cells("MEAS_12").Value
                        Catch ex As Exception
                            check_dataTableColumn(12) = False
                        End Try
                    Else


                        ' For rows after the first, a column is copied only if row 0 succeeded
                        ' with it. The Try is kept so that a failure on one later cell leaves just
                        ' that cell empty without changing the flag.
                        Try
                            ' Flag 0 guards DATE_TIME; the following blocks check flags 1 to 12
                            ' for meas_1 to meas_12 in the same way.
                            If check_dataTableColumn(0) = True Then dt.Rows(index_row)("DATE_TIME") = .Rows(index_row).Cells("DATE_TIME").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(1) = True Then dt.Rows(index_row)("meas_1") = .Rows(index_row).Cells("MEAS_1").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(2) = True Then dt.Rows(index_row)("meas_2") = .Rows(index_row).Cells("MEAS_2").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(3) = True Then dt.Rows(index_row)("meas_3") = .Rows(index_row).Cells("MEAS_3").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(4) = True Then dt.Rows(index_row)("meas_4") = .Rows(index_row).Cells("MEAS_4").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(5) = True Then dt.Rows(index_row)("meas_5") = .Rows(index_row).Cells("MEAS_5").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(6) = True Then dt.Rows(index_row)("meas_6") = .Rows(index_row).Cells("MEAS_6").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(7) = True Then dt.Rows(index_row)("meas_7") = .Rows(index_row).Cells("MEAS_7").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(8) = True Then dt.Rows(index_row)("meas_8") = .Rows(index_row).Cells("MEAS_8").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(9) = True Then dt.Rows(index_row)("meas_9") = .Rows(index_row).Cells("MEAS_9").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(10) = True Then dt.Rows(index_row)("meas_10") = .Rows(index_row).Cells("MEAS_10").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(11) = True Then dt.Rows(index_row)("meas_11") = .Rows(index_row).Cells("MEAS_11").Value
                        Catch ex As Exception
                        End Try

                        Try
                            If check_dataTableColumn(12) = True Then dt.Rows(index_row)("meas_12") = .Rows(index_row).Cells("MEAS_12").Value
                        Catch ex As Exception
                        End Try

                    End If

                Next index_row


                ' Row-level extras are written after the loop, and only to row 0, because row 0 is
                ' known to exist once RowCount > 0.
                dt.Rows(0)("path1") = path
                ' Reads the whole logo file in one call, sized from the stream length converted
                ' with CInt, so the file must fit in the Integer range. For example, a 40,000-byte
                ' file gives a 40,000-element array.
                dt.Rows(0)("image1") = br.ReadBytes(CInt(br.BaseStream.Length))
                ' Closing the reader also closes the FileStream it wraps, releasing the logo file.
                br.Close()


                ' Fixed text for the three title columns and the footer, set only on row 0.
                dt.Rows(0)("title_1") = "row 0"
                dt.Rows(0)("title_2") = "row 1"
                dt.Rows(0)("title_3") = "row 2"

                dt.Rows(0)("footer_1") = "footer 1"


                ' Chart 01's path is built from the executable's folder. Chart 01 has no
                ' file-reading block below, so image_chart_01 and path_chart_01 in the table are
                ' left empty, and the report gets chart 01 through the Load parameter instead.
                path_chart_01 = My.Application.Info.DirectoryPath & "\image_chart_01.jpg"
                ' Paths 02 to 12 are set to an empty string before the reads below.
                path_chart_02 = ""
                path_chart_03 = ""
                path_chart_04 = ""
                path_chart_05 = ""
                path_chart_06 = ""
                path_chart_07 = ""
                path_chart_08 = ""
                path_chart_09 = ""
                path_chart_10 = ""
                path_chart_11 = ""
                path_chart_12 = ""

                ' Each chart block opens its path, stores the path and the full file bytes in row
                ' 0, and swallows any error. With an empty path the FileStream constructor throws
                ' before either column is written, so both columns stay empty.
                Try

                    ' fs and br are reassigned here for each chart, reusing the variables from the
                    ' logo read.
                    fs = New IO.FileStream(path_chart_02, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_02") = path_chart_02
                    dt.Rows(0)("image_chart_02") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_03, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_03") = path_chart_03
                    dt.Rows(0)("image_chart_03") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_04, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_04") = path_chart_04
                    dt.Rows(0)("image_chart_04") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_05, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_05") = path_chart_05
                    dt.Rows(0)("image_chart_05") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_06, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_06") = path_chart_06
                    dt.Rows(0)("image_chart_06") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_07, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_07") = path_chart_07
                    dt.Rows(0)("image_chart_07") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_08, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_08") = path_chart_08
                    dt.Rows(0)("image_chart_08") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_09, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_09") = path_chart_09
                    dt.Rows(0)("image_chart_09") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_10, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_10") = path_chart_10
                    dt.Rows(0)("image_chart_10") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_11, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_11") = path_chart_11
                    dt.Rows(0)("image_chart_11") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
                Try

                    fs = New IO.FileStream(path_chart_12, IO.FileMode.Open, IO.FileAccess.Read)
                    br = New IO.BinaryReader(fs)
                    dt.Rows(0)("path_chart_12") = path_chart_12
                    dt.Rows(0)("image_chart_12") = br.ReadBytes(CInt(br.BaseStream.Length))
                Catch ex As Exception

                End Try
            End If
        End With

        ' Enables external images before binding; the Load handler sets this again before sending
        ' the image parameters.
        ReportViewer1.LocalReport.EnableExternalImages = True
        'load table adapters
        ReportViewer1.LocalReport.DataSources(0).Value = dt

    End Sub

    ''' <summary>
    ''' A mouse click on the form also calls ReinizializzaTimeoutScreenSaver, in the same way as
    ''' resizing or moving it.
    ''' </summary>
    Private Sub FormReport_Measure_1_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
