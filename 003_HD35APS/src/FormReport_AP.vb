''' <summary>
''' Builds a one-row report from the label texts on FormImposta_AP and shows it in ReportViewer1. On
''' load the form sets its caption, CreateTable fills a new DataTable and assigns it to the viewer's
''' first local data source, and only then is the viewer refreshed. The report definition must use
''' the DataColumnN and title_N names created here, because every value is placed by column name.
''' The load, resize, move and mouse-click handlers each call ReinizializzaTimeoutScreenSaver.
''' </summary>
Public Class FormReport_AP

    Private Sub FormReport_AP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()

        Me.Text = StringaTesto(1619)

        ' CreateTable has to finish before RefreshReport so that the refresh renders the newly
        ' assigned table.
        Call CreateTable()
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' The single row is added before any column exists. Columns added afterwards give that row a
    ''' DBNull cell each, and the assignments below overwrite some of them by name.
    ''' </summary>
    Private Sub CreateTable()

        'Creazione della tabella filtrata sulla base di quanto scelto
        Dim TabellaReport As New DataTable

        'AGGIUNGE UNA RIGA VUOTA
        TabellaReport.Rows.Add()

        Dim MyTableReport As DataTable = TabellaReport
        Dim DataField As String = ""

        ' Creates DataColumn1 through DataColumn150, so i = 7 gives "DataColumn7". Only
        ' DataColumn1 to DataColumn37 receive values below, and the rest stay DBNull.
        For i = 1 To 150
            DataField = "DataColumn" + i.ToString

            MyTableReport.Columns.Add(DataField)

        Next

        ' footer_1 and footer_2 are not filled in this file and stay DBNull.
        MyTableReport.Columns.Add("title_1")
        MyTableReport.Columns.Add("title_2")
        MyTableReport.Columns.Add("title_3")
        MyTableReport.Columns.Add("footer_1")
        MyTableReport.Columns.Add("footer_2")

        ' MyTableReport is only a second reference, so clearing it leaves TabellaReport and its
        ' columns intact.
        MyTableReport = Nothing

        TabellaReport.Rows(0).Item("title_1") = StringaTesto(3468)
        TabellaReport.Rows(0).Item("title_2") = StringaTesto(3490) + " " + Info_USER.firstname + " " + Info_USER.surname + " [ " + Info_USER.login + " ]"
        ' The timestamp is year-first here, while the audit-trail report uses day-first.
        TabellaReport.Rows(0).Item("title_3") = StringaTesto(3491) + " " + Now.ToString("yyyy/MM/dd HH:mm:ss")

        With FormImposta_AP
        End With

        With FormImposta_AP
            ' Column order follows this list, not the label numbers. DataColumn1 takes Label1B,
            ' DataColumn2 to DataColumn19 take the A labels starting at 15A, and DataColumn20 to
            ' DataColumn37 take the B labels in the same order. For example, DataColumn12 holds
            ' Label1B_18A and DataColumn30 holds Label1B_18B.
            TabellaReport.Rows(0).Item("DataColumn1") = .Label1B.Text
            TabellaReport.Rows(0).Item("DataColumn2") = .Label1B_15A.Text
            TabellaReport.Rows(0).Item("DataColumn3") = .Label1B_1A.Text
            TabellaReport.Rows(0).Item("DataColumn4") = .Label1B_3A.Text
            TabellaReport.Rows(0).Item("DataColumn5") = .Label1B_4A.Text
            TabellaReport.Rows(0).Item("DataColumn6") = .Label1B_5A.Text
            TabellaReport.Rows(0).Item("DataColumn7") = .Label1B_6A.Text
            TabellaReport.Rows(0).Item("DataColumn8") = .Label1B_7A.Text
            TabellaReport.Rows(0).Item("DataColumn9") = .Label1B_8A.Text
            TabellaReport.Rows(0).Item("DataColumn10") = .Label1B_9A.Text
            TabellaReport.Rows(0).Item("DataColumn11") = .Label1B_10A.Text
            TabellaReport.Rows(0).Item("DataColumn12") = .Label1B_18A.Text
            TabellaReport.Rows(0).Item("DataColumn13") = .Label1B_11A.Text
            TabellaReport.Rows(0).Item("DataColumn14") = .Label1B_12A.Text
            TabellaReport.Rows(0).Item("DataColumn15") = .Label1B_17A.Text
            TabellaReport.Rows(0).Item("DataColumn16") = .Label1B_13A.Text
            TabellaReport.Rows(0).Item("DataColumn17") = .Label1B_14A.Text
            TabellaReport.Rows(0).Item("DataColumn18") = .Label1B_16A.Text
            TabellaReport.Rows(0).Item("DataColumn19") = .Label1B_19A.Text
            TabellaReport.Rows(0).Item("DataColumn20") = .Label1B_15B.Text
            TabellaReport.Rows(0).Item("DataColumn21") = .Label1B_1B.Text
            TabellaReport.Rows(0).Item("DataColumn22") = .Label1B_3B.Text
            TabellaReport.Rows(0).Item("DataColumn23") = .Label1B_4B.Text
            TabellaReport.Rows(0).Item("DataColumn24") = .Label1B_5B.Text
            TabellaReport.Rows(0).Item("DataColumn25") = .Label1B_6B.Text
            TabellaReport.Rows(0).Item("DataColumn26") = .Label1B_7B.Text
            TabellaReport.Rows(0).Item("DataColumn27") = .Label1B_8B.Text
            TabellaReport.Rows(0).Item("DataColumn28") = .Label1B_9B.Text
            TabellaReport.Rows(0).Item("DataColumn29") = .Label1B_10B.Text
            TabellaReport.Rows(0).Item("DataColumn30") = .Label1B_18B.Text
            TabellaReport.Rows(0).Item("DataColumn31") = .Label1B_11B.Text
            TabellaReport.Rows(0).Item("DataColumn32") = .Label1B_12B.Text
            TabellaReport.Rows(0).Item("DataColumn33") = .Label1B_17B.Text
            TabellaReport.Rows(0).Item("DataColumn34") = .Label1B_13B.Text
            TabellaReport.Rows(0).Item("DataColumn35") = .Label1B_14B.Text
            TabellaReport.Rows(0).Item("DataColumn36") = .Label1B_16B.Text
            TabellaReport.Rows(0).Item("DataColumn37") = .Label1B_19B.Text
        End With


        ' The report must already declare at least one data source, because the table replaces the
        ' value at index 0.
        Me.ReportViewer1.LocalReport.DataSources(0).Value = TabellaReport

    End Sub

    Private Sub FormReport_AP_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
