''' <summary>
''' Shows a one-row report built from values currently displayed on FormImposta_AP. On load,
''' CreateTable fills a DataTable with three heading lines and 37 label texts, then binds it to the
''' report's first data source. The report is refreshed only after this, so it renders the new
''' table.
''' </summary>
Public Class FormReport_AL

    Private Sub FormReport_AL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(1619)
        Call CreateTable()
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub CreateTable()
        Dim ArticoloTMP As New System.Data.DataTable
        ' The single row is added before any column exists. DataTable extends existing rows as
        ' columns are added, so Rows(0) can be written for every column below.
        ArticoloTMP.Rows.Add()
        Dim dc As String = ""
        ' Creates DataColumn1 through DataColumn150 as string columns. Only columns 1 to 37 are
        ' assigned below, and the rest keep no value.
        For i As Integer = 1 To 150
            dc = "DataColumn" + i.ToString
            ArticoloTMP.Columns.Add(dc)
        Next
        ' footer_1 and footer_2 are created here but are not assigned in this method.
        ArticoloTMP.Columns.Add("title_1")
        ArticoloTMP.Columns.Add("title_2")
        ArticoloTMP.Columns.Add("title_3")
        ArticoloTMP.Columns.Add("footer_1")
        ArticoloTMP.Columns.Add("footer_2")



        ArticoloTMP.Rows(0)("title_1") = StringaTesto(3468)
        ' The result has the form "<text> <firstname> <surname> [ <login> ]".
        ArticoloTMP.Rows(0)("title_2") = StringaTesto(3490) + " " + Info_USER.firstname + " " + Info_USER.surname + " [ " + Info_USER.login + " ]"
        ' In a custom format, "/" and ":" are replaced by the current culture's date and time
        ' separators, and HH is the 24-hour clock.
        ArticoloTMP.Rows(0)("title_3") = StringaTesto(3491) + " " + Now.ToString("yyyy/MM/dd HH:mm:ss")

        ' DataColumn1 takes Label1B. Columns 2 to 19 take the A labels and columns 20 to 37 take
        ' the B labels in the same non-numeric suffix order, so column n+18 pairs with column n.
        ' For example, 2 pairs with 20 (15A, 15B) and 19 pairs with 37 (19A, 19B).
        With FormImposta_AP
            ArticoloTMP.Rows(0)("DataColumn1") = .Label1B.Text
            ArticoloTMP.Rows(0)("DataColumn2") = .Label1B_15A.Text
            ArticoloTMP.Rows(0)("DataColumn3") = .Label1B_1A.Text
            ArticoloTMP.Rows(0)("DataColumn4") = .Label1B_3A.Text
            ArticoloTMP.Rows(0)("DataColumn5") = .Label1B_4A.Text
            ArticoloTMP.Rows(0)("DataColumn6") = .Label1B_5A.Text
            ArticoloTMP.Rows(0)("DataColumn7") = .Label1B_6A.Text
            ArticoloTMP.Rows(0)("DataColumn8") = .Label1B_7A.Text
            ArticoloTMP.Rows(0)("DataColumn9") = .Label1B_8A.Text
            ArticoloTMP.Rows(0)("DataColumn10") = .Label1B_9A.Text
            ArticoloTMP.Rows(0)("DataColumn11") = .Label1B_10A.Text
            ArticoloTMP.Rows(0)("DataColumn12") = .Label1B_18A.Text
            ArticoloTMP.Rows(0)("DataColumn13") = .Label1B_11A.Text
            ArticoloTMP.Rows(0)("DataColumn14") = .Label1B_12A.Text
            ArticoloTMP.Rows(0)("DataColumn15") = .Label1B_17A.Text
            ArticoloTMP.Rows(0)("DataColumn16") = .Label1B_13A.Text
            ArticoloTMP.Rows(0)("DataColumn17") = .Label1B_14A.Text
            ArticoloTMP.Rows(0)("DataColumn18") = .Label1B_16A.Text
            ArticoloTMP.Rows(0)("DataColumn19") = .Label1B_19A.Text

            ArticoloTMP.Rows(0)("DataColumn20") = .Label1B_15B.Text
            ArticoloTMP.Rows(0)("DataColumn21") = .Label1B_1B.Text
            ArticoloTMP.Rows(0)("DataColumn22") = .Label1B_3B.Text
            ArticoloTMP.Rows(0)("DataColumn23") = .Label1B_4B.Text
            ArticoloTMP.Rows(0)("DataColumn24") = .Label1B_5B.Text
            ArticoloTMP.Rows(0)("DataColumn25") = .Label1B_6B.Text
            ArticoloTMP.Rows(0)("DataColumn26") = .Label1B_7B.Text
            ArticoloTMP.Rows(0)("DataColumn27") = .Label1B_8B.Text
            ArticoloTMP.Rows(0)("DataColumn28") = .Label1B_9B.Text
            ArticoloTMP.Rows(0)("DataColumn29") = .Label1B_10B.Text
            ArticoloTMP.Rows(0)("DataColumn30") = .Label1B_18B.Text
            ArticoloTMP.Rows(0)("DataColumn31") = .Label1B_11B.Text
            ArticoloTMP.Rows(0)("DataColumn32") = .Label1B_12B.Text
            ArticoloTMP.Rows(0)("DataColumn33") = .Label1B_17B.Text
            ArticoloTMP.Rows(0)("DataColumn34") = .Label1B_13B.Text
            ArticoloTMP.Rows(0)("DataColumn35") = .Label1B_14B.Text
            ArticoloTMP.Rows(0)("DataColumn36") = .Label1B_16B.Text
            ArticoloTMP.Rows(0)("DataColumn37") = .Label1B_19B.Text
        End With

        ' The table is bound by index, so the report definition needs at least one data source,
        ' and its fields must use these column names.
        Me.ReportViewer1.LocalReport.DataSources(0).Value = ArticoloTMP
    End Sub

    ''' <summary>
    ''' Clicks on the form surface also reset the screen-saver timeout.
    ''' </summary>
    Private Sub FormReport_AL_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
