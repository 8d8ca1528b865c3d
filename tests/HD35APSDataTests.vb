Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' The jobs on the measurements stored in MariaDB: the access point's database and its devices'
''' tables are made by MDIParent1's own routines (as after a connection), the rows are written as
''' a download writes them, then the viewer, its exports and the reports read them through the
''' forms as the program opens them. Message boxes are answered by Dialoghi.
''' </summary>
Public Class HD35APSDataTests
    Implements IDisposable

    Private Const AP As String = "D7A0B1"
    ''' <summary>
    ''' One unique folder per test, as in the alarm tests; the trailing "/" lets file names be
    ''' joined to it directly.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35d_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1
    ''' <summary>
    ''' Date.Today.AddHours(-6) is 18:00 of the previous day, so the rows written by Dati fall at
    ''' 18:00, 18:10, 18:20 and onward.
    ''' </summary>
    Private ReadOnly inizio As Date = Date.Today.AddHours(-6)
    ''' <summary>
    ''' Dati replaces the program's info table for access point 0, and Dispose puts this saved one
    ''' back.
    ''' </summary>
    Private ReadOnly infoPrima As DataTable = V.dataTable_Info(0)

    Public Sub New()
        Directory.CreateDirectory(cartella)
        ' The program reads these colour and image files from its folders, which now point to the
        ' test folder, so they are copied there from the test's output directory.
        For Each f As String In {"ColorList.txt", "ColorGraph.txt", "white.png"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f), cartella & f, True)
        Next
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S"
        V.fg_CFR21_part11 = False
        V.Image_StreamWhite = File.ReadAllBytes(cartella & "white.png")
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        ' Drops any database left by an earlier run, so Dati starts from nothing.
        Sql("drop database if exists ap_" & AP)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        Sql("drop database if exists ap_" & AP)
        V.MySQL_Connection.Close()
        ' Devices 1 and 2 were marked present by Dati, so they are cleared here along with
        ' restoring the info table.
        V.Info_NET(0, 1).Present = False : V.Info_NET(0, 2).Present = False : V.dataTable_Info(0) = infoPrima
        Directory.Delete(cartella, True)
    End Sub

    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlCommand(testo, V.MySQL_Connection)
            Return c.ExecuteScalar()
        End Using
    End Function

    Private Sub Passo(nome As String)
        ' Unlike the alarm tests, this also finds public routines, and it always calls them with
        ' no arguments.
        GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(mdi, Nothing)
    End Sub

    ''' <summary>
    ''' An access point with two devices of two channels each (temperature and humidity), its
    ''' database made by the program, and n rows a device ten minutes apart from inizio.
    ''' </summary>
    Private Sub Dati(n As Integer)
        V.matr = 0
        V.Info_AP(0).MacAddress = AP : V.Info_AP(0).InstrType = "AP" : V.Info_AP(0).UserCode = "SEDE"
        ' All 256 device slots of access point 0 are cleared, so that only devices 1 and 2 below
        ' are present.
        For i As Integer = 0 To 255
            V.Info_NET(0, i).Present = False
        Next
        For Each d In {1, 2}
            V.Info_NET(0, d).Present = True : V.Info_NET(0, d).InstrType = "ED" : V.Info_NET(0, d).MacAddress = "E00" & d
            V.Info_NET(0, d).AddrID = "00" & d : V.Info_NET(0, d).UserCode = "SALA" & d : V.Info_NET(0, d).InstrSN = "1000000" & d
            ReDim V.Info_NET(0, d).ch_vect(35)
            For c As Integer = 0 To 1
                ' Channel 0 gets type "0" and channel 1 gets type "1", which appear later as
                ' TYPE_1 and TYPE_2 in the rows.
                V.Info_NET(0, d).ch_vect(c).fgChPresent = True : V.Info_NET(0, d).ch_vect(c).fgTipoMeas = c.ToString
            Next
        Next
        ' The info table holds a single row, for device E001.
        V.dataTable_Info(0) = New DataTable("INFONET")
        V.dataTable_Info(0).Columns.Add("MacAddress") : V.dataTable_Info(0).Rows.Add("E001")
        mdi.CaricaStringhe_MDI()
        ' The order follows a connection: first the database, then the instruments table, its
        ' contents, and the y-axis settings that the viewer reads.
        Passo("creoDataBase_DatiNet_MySQL")
        Passo("CreoDataBase_Instruments_MySQL")
        Passo("Aggiorno_Instruments_mysql")
        Passo("SaveDataBase_yaxis_MySQL")
        For Each d In {1, 2}
            For k As Integer = 0 To n - 1
                Dim t As Date = inizio.AddMinutes(10 * k)
                ' MEAS_1 = 20 + d + k and MEAS_2 = 50 + k; for example, device 2 at k = 3 gives 25
                ' and 53. DATE_DOUBLE uses the invariant culture so the SQL gets a "." decimal
                ' point. The Replace drops the trailing comma before ")".
                Sql(String.Format("insert into ap_{0}.ED_E00{1} (DATE_TIME,DATE_DOUBLE,ADDR_ID,MAC_ID,TYPE,TYPE_1,MEAS_1,UM_1,TYPE_2,MEAS_2,UM_2) values ('{2:yyyy-MM-dd HH:mm:ss}',{3},{1},'E00{1}','m',0,{4},0,1,{5},0,)", AP, d, t, t.ToOADate.ToString(Globalization.CultureInfo.InvariantCulture), 20 + d + k, 50 + k).Replace(",)", ")"))
            Next
        Next
    End Sub

    ''' <summary>Reads node between the dates of the form, as the toolbar's read button does.</summary>
    Private Function Leggi(f As FormViewSQL, nodo As TreeNode) As DataSet
        ' Selecting the node is what the read button acts on.
        f.treeViewMySQL.SelectedNode = nodo
        Return Attendi(f, f.ToolStripButton4)
    End Function

    ''' <summary>
    ''' Clicks the read button and waits for the background reading. Its end is posted back to the
    ''' thread that started it (the window's thread in the program): here to this queue, run below.
    ''' </summary>
    Private Shared Function Attendi(f As FormViewSQL, pulsante As Object) As DataSet
        Dim coda As New Coda()
        ' BackgroundWorker posts its completion to the SynchronizationContext that is current when
        ' it starts. Setting the queue before the click sends that completion here, where Scorri
        ' runs it on this thread.
        Threading.SynchronizationContext.SetSynchronizationContext(coda)
        If TypeOf pulsante Is Button Then CType(pulsante, Button).PerformClick() Else CType(pulsante, ToolStripButton).PerformClick()
        ' IsBusy turns false only when the posted completion runs, so the loop has to drain the
        ' queue for the wait to end.
        Scorri(coda, Function() f.BackgroundWorker4.IsBusy)
        Application.DoEvents()
        ' The data read is taken from the form's private dset field.
        Return Campo(Of DataSet)(f, "dset")
    End Function

    ''' <summary>Runs the window's events and the queued ends of the background work while it is busy (30 s at most).</summary>
    Private Shared Sub Scorri(coda As Coda, occupato As Func(Of Boolean))
        ' After 30 seconds the loop stops even if the worker is still busy, and the asserts then
        ' see whatever dset holds at that point.
        Dim fine As Date = Now.AddSeconds(30)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            Dim lavoro As Action = Nothing
            ' Drains everything queued so far, including any posts made by the callbacks it runs.
            While coda.Lavori.TryDequeue(lavoro)
                lavoro()
            End While
        Loop While occupato() AndAlso Now < fine
    End Sub

    ''' <summary>
    ''' Only Post is overridden; Send keeps the base behaviour of running the callback at once on
    ''' the calling thread.
    ''' </summary>
    Private Class Coda
        Inherits Threading.SynchronizationContext
        Public ReadOnly Lavori As New Concurrent.ConcurrentQueue(Of Action)
        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Lavori.Enqueue(Sub() d(state))
        End Sub
    End Class

    Private Shared Function Campo(Of T)(f As Object, nome As String) As T
        ' GetField returns Nothing for an unknown name, so a wrong name fails here with
        ' NullReferenceException.
        Return CType(f.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(f), T)
    End Function

    ''' <summary>Device n (0, 1) of the test's access point in the databases' tree.</summary>
    Private Shared Function Dispositivo(f As FormViewSQL, n As Integer) As TreeNode
        ' The first node of the tree contains the databases; the access point's database is found
        ' by its key, and its n-th child is the device.
        Return f.treeViewMySQL.Nodes(0).Nodes("ap_" & AP.ToLowerInvariant).Nodes(n)
    End Function

    ''' <summary>Opens the viewer from the main window's toolbar, as a new window (the one of an earlier test is dropped).</summary>
    Private Function Apri() As FormViewSQL
        ' Setting a My.Forms entry to Nothing drops that instance, so the next access creates a
        ' fresh viewer.
        HD35AP_S.My.MyProject.Forms.FormViewSQL = Nothing
        mdi.Strip_View.PerformClick()
        Application.DoEvents()
        Return HD35AP_S.My.MyProject.Forms.FormViewSQL
    End Function

    <Fact>
    Public Sub Visualizza_AlberoDeiDispositivi_LetturaEGrafico()
        Dati(5)
        ' Both info tables are created, so the access point's node has two tables to read.
        Passo("CreoDataBase_InfoAP_MySQL") : Passo("creoDataBase_InfoNet_MySQL")
        Dim f = Apri()
        Dim ap_nodo As TreeNode = f.treeViewMySQL.Nodes(0).Nodes("ap_" & AP.ToLowerInvariant)
        Assert.Equal(2, ap_nodo.Nodes.Count)
        Dim ed As TreeNode = ap_nodo.Nodes(0)
        Assert.StartsWith("ED_E001", ed.Text)
        Assert.Equal({"MEAS_1", "MEAS_2"}, ed.Nodes.Cast(Of TreeNode).Select(Function(m) m.Name).ToArray())
        ' A window of one hour either side of inizio holds all five rows, which run from 0 to 40
        ' minutes.
        Periodo(f, inizio.AddHours(-1), inizio.AddHours(1))
        Dim ds = Leggi(f, ed)
        Assert.Equal(5, ds.Tables(0).Rows.Count)
        Dim grafico As ZedGraph.GraphPane = Campo(Of ZedGraph.ZedGraphControl)(f, "_zg1").GraphPane
        ' One curve per channel.
        Assert.Equal(2, grafico.CurveList.Count)
        ' The first reading shows the period read.
        Assert.Equal(inizio.AddHours(-1).ToOADate, grafico.XAxis.Scale.Min, 6)
        Assert.Equal(inizio.AddHours(1).ToOADate, grafico.XAxis.Scale.Max, 6)
        ' The access point's node reads each of its info tables into a page of its own.
        Assert.Equal(2, Leggi(f, ap_nodo).Tables.Count)
    End Sub

    <Fact>
    Public Sub Visualizza_DatabaseCancellato_LeScelteSeguentiFunzionano()
        Dati(1)
        Dim f = Apri()
        Dim misura As TreeNode = Dispositivo(f, 0).Nodes(0)
        ' The database is dropped after the tree has been built, so the nodes now refer to tables
        ' that no longer exist.
        Sql("drop database if exists ap_" & AP)
        f.treeViewMySQL.SelectedNode = f.treeViewMySQL.Nodes(0).Nodes("ap_" & AP.ToLowerInvariant)
        ' A measure's choice still lists its statistics.
        f.treeViewMySQL.SelectedNode = misura
        Assert.Equal(1, f.dataGridView_Statistics.Rows.Count)
    End Sub

    ''' <summary>Answers the PDF dialog (DocumentPdf_Setup) with cover, charts, data and statistics, and OK.</summary>
    Private Shared Sub ConfermaPdf(s As Object, e As EventArgs)
        ' Runs on each timer tick while the modal PDF dialog has its own message loop, and
        ' confirms every visible setup dialog.
        For Each d As DocumentPdf_Setup In Application.OpenForms.OfType(Of DocumentPdf_Setup)().Where(Function(x) x.Visible).ToList()
            d.CheckBox_stampa_copertina.Checked = True : d.CheckBox_titolo.Checked = True : d.TextBox_titolo.Text = "Magazzino"
            d.CheckBox_stampa_dati.Checked = True : d.CheckBox_stampa_statistica.Checked = True : d.CheckBox_stampa_grafici.Checked = True
            d.Button_OK.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub Visualizza_EsportaCsvEPdf_LeRigheLette()
        Dati(4)
        Dim f = Apri()
        Periodo(f, inizio.AddMinutes(-10), inizio.AddMinutes(40))
        Leggi(f, Dispositivo(f, 1))
        ' The first curve's colour is kept so it can be searched for in the chart image the PDF
        ' export writes.
        Dim colore As Integer = Campo(Of ZedGraph.ZedGraphControl)(f, "_zg1").GraphPane.CurveList(0).Color.ToArgb
        Dim csv As String = cartella & "export.csv"
        ' Sets the private field that holds the export's target file, so the test knows where the
        ' CSV is written.
        GetType(FormViewSQL).GetField("filenameExcel", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, csv)
        f.ExportcsvToolStripMenuItem.PerformClick()
        Dim righe() As String = File.ReadAllLines(csv)
        ' A header plus four rows: a window from -10 to +40 minutes takes k = 0..3, at 0, 10, 20
        ' and 30 minutes.
        Assert.Equal(5, righe.Length)
        Assert.Equal(String.Join(V.SeparatoreElenco, "DATE_TIME", "DATE_DOUBLE", "MEAS_1", "UM_1", "TYPE_1", "MEAS_2", "UM_2", "TYPE_2"), righe(0))
        ' The last row is device 2 at k = 3: MEAS_1 25, UM_1 0, TYPE_1 0, MEAS_2 53, UM_2 0,
        ' TYPE_2 1.
        Assert.EndsWith(String.Join(V.SeparatoreElenco, "25", "0", "0", "53", "0", "1"), righe(4))

        ' With the charts the export reads the node again: wait for it.
        Using t As New Timer With {.Interval = 100, .Enabled = True}
            ' A Windows Forms timer ticks only while a message loop runs, that is, inside the
            ' modal dialog or in Scorri's DoEvents.
            AddHandler t.Tick, AddressOf ConfermaPdf
            Attendi(f, f.btnExportPDF)
        End Using
        ' Single also asserts that the export wrote exactly one Doc_ file.
        Dim pdf As String = Directory.GetFiles(cartella, "Doc_*.pdf").Single()
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3698), dialoghi.Testi.First)
        Dim lettore As New iTextSharp.text.pdf.PdfReader(pdf)
        ' The pages' content streams are read as ASCII; text drawn on a PDF page appears in them
        ' as a string in parentheses.
        Dim testo As String = String.Join("", Enumerable.Range(1, lettore.NumberOfPages).Select(Function(p) Text.Encoding.ASCII.GetString(lettore.GetPageContent(p))))
        Assert.Contains("(Magazzino)", testo)
        For k As Integer = 0 To 3
            ' The MEAS_2 values of the four rows, 50 through 53.
            Assert.Contains("(" & (50 + k) & ")", testo)
        Next
        ' The graph page shows the period read: the first curve crosses the middle of its chart.
        Using grafico As New Drawing.Bitmap(cartella & "resources/img/file_00.png")
            ' Enumerable.Range(start, count) covers rows from a third of the height to the bottom,
            ' in the middle column; with a height of 300 that is rows 100 to 299.
            Assert.Contains(colore, Enumerable.Range(grafico.Height \ 3, grafico.Height * 2 \ 3).Select(Function(y) grafico.GetPixel(grafico.Width \ 2, y).ToArgb))
        End Using
    End Sub

    <Fact>
    Public Sub Visualizza_ReportDellaPagina_LeRigheNelVisore()
        Dati(3)
        Dim f = Apri()
        f.DateTimePicker1.Value = inizio.AddHours(-1) : f.DateTimePicker2.Value = f.DateTimePicker1.Value
        Leggi(f, Dispositivo(f, 0))
        ' The report and its logo are read beside the program, which xunit runs from a shadow copy.
        Dim programma As String = Path.GetDirectoryName(GetType(FormViewSQL).Assembly.Location)
        For Each nome As String In {"Report_Measure.rdlc", "logo_ubuntu.bmp"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nome), Path.Combine(programma, nome), True)
        Next
        V.path_image_logo = cartella & "white.png"
        ' ToolStripButton7 opens FormReport_Measure, ToolStripButton6 FormReport_Measure_1: each shows the rows of the page.
        For Each pulsante As ToolStripButton In {f.ToolStripButton7, f.ToolStripButton6}
            Dim righe As DataTable = Nothing
            ' Runs on a timer tick while the report window is open: it takes the table bound to
            ' the grid inside the report viewer, then closes the window so that the click returns.
            Dim chiudi As EventHandler = Sub(s, e)
                                             For Each r As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Name.StartsWith("FormReport_Measure")).ToList()
                                                 righe = CType(Campo(Of Control)(r, "_ReportViewer1").Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
                                                 r.Close()
                                             Next
                                         End Sub
            Using t As New Timer With {.Interval = 100, .Enabled = True}
                AddHandler t.Tick, chiudi
                pulsante.PerformClick()
            End Using
            ' Device 1, three rows; rows 1 and 2 are k = 1 and k = 2, so MEAS_1 = 20 + 1 + k gives
            ' 22 and 23, and MEAS_2 at k = 1 is 51.
            Assert.Equal(3, righe.Rows.Count)
            Assert.Equal({"22", "23"}, {righe.Rows(1)("meas_1"), righe.Rows(2)("meas_1")}.Select(Function(v) v.ToString).ToArray())
            Assert.Equal("51", righe.Rows(1)("meas_2").ToString)
        Next
    End Sub

    <Fact>
    Public Sub Collezione_SalvataELettaDalVisore()
        Dati(2)
        Sql("drop table if exists collections.giro_uno")
        Passo("creoDataBase_InfoNet_MySQL")
        ' An info row for E001 with AddrID 1, which the query form shows when that unit is chosen.
        Sql("insert into ap_" & AP & ".info_e001 (DATE_TIME, AddrID) values (now(), 1)")
        Dim q As New FormQueryMySQL()
        q.Show()
        Application.DoEvents()
        Dim albero As TreeView = q.treeViewMySQL
        ' A unit shows the information of its own table.
        albero.SelectedNode = albero.Nodes("ap_" & AP.ToLowerInvariant).Nodes(0)
        Assert.Equal("1", q.Label1B_1B1.Text)
        albero.SelectedNode = albero.Nodes("ap_" & AP.ToLowerInvariant).Nodes(1)
        q.Bt_add_1_item.PerformClick()
        ' The collection is saved under "giro uno" and read back as table giro_uno.
        q.Cb_Collections.Text = "giro uno"
        q.Bt_Save.PerformClick()
        Assert.Equal(2L, CLng(Sql("select count(*) from collections.giro_uno")))
        q.Close()
        Dim f = Apri()
        Dim giro As TreeNode = f.treeViewListMySQL.Nodes("giro_uno")
        f.TabControl2.SelectedTab = f.Tab_Collections
        f.DateTimePicker1.Value = inizio.AddHours(-1) : f.DateTimePicker2.Value = f.DateTimePicker1.Value
        f.treeViewListMySQL.SelectedNode = giro
        ' Button6 reads the selected collection in the background, and Attendi waits for it.
        Dim ds = Attendi(f, f.Button6)
        Assert.Equal(2, ds.Tables(0).Rows.Count)
        Assert.Equal({"DATE_TIME", "DATE_DOUBLE", "MEAS_1", "UM_1", "TYPE_1", "MEAS_2", "UM_2", "TYPE_2"}, ds.Tables(0).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        Sql("drop table if exists collections.giro_uno")
    End Sub

    <Fact>
    Public Sub Collezione_SceltaDiUnNodoMentreUnaQueryLibera_Attende()
        Dati(1)
        Passo("creoDataBase_InfoNet_MySQL")
        Sql("insert into ap_" & AP & ".info_e001 (DATE_TIME, AddrID) values (now(), 1)")
        Dim q As New FormQueryMySQL()
        q.Show()
        Application.DoEvents()
        Dim coda As New Coda()
        Threading.SynchronizationContext.SetSynchronizationContext(coda)
        q.TabControl1.SelectedIndex = 1
        ' The query keeps BackgroundWorker1 busy for two seconds; the 300 ms pause lets it start
        ' before the node is chosen.
        q.TextBox_Query.Text = "SELECT SLEEP(2) AS attesa;"
        q.TS_PlayQuery.PerformClick()
        Threading.Thread.Sleep(300)
        ' The unit's information is read while the query runs.
        q.treeViewMySQL.SelectedNode = q.treeViewMySQL.Nodes("ap_" & AP.ToLowerInvariant).Nodes(0)
        Assert.Equal("1", q.Label1B_1B1.Text)
        ' Waits for the query to finish, then checks that it gave one result page and no message
        ' box.
        Scorri(coda, Function() q.BackgroundWorker1.IsBusy)
        Assert.Equal(1, q.TabControl2.TabPages.Count)
        Assert.Empty(dialoghi.Testi)
        q.Close()
    End Sub

    <Fact>
    Public Sub Collezione_NodoDiUnDatabaseCancellato_NessunaInformazione()
        Dati(1)
        Dim q As New FormQueryMySQL()
        q.Show()
        Application.DoEvents()
        Sql("drop database if exists ap_" & AP)
        q.treeViewMySQL.SelectedNode = q.treeViewMySQL.Nodes("ap_" & AP.ToLowerInvariant).Nodes(0)
        ' When the unit's info table is missing, the label shows " - ".
        Assert.Equal(" - ", q.Label1B_1B1.Text)
        q.Close()
    End Sub

    <Fact>
    Public Sub DocumentoPdf_CopertinaEIntestazione()
        ' The logo file name is resolved inside the test folder, where white.png was copied.
        V.FileNameLogo.nome = "white.png"
        Dim d As DocumentPdf = HD35AP_S.My.MyProject.Forms.DocumentPdf
        d.Show()
        d.CheckBox_stampa_copertina.Checked = True : d.CheckBox_titolo.Checked = True : d.TextBox_titolo.Text = "Magazzino"
        d.CheckBox_stampa_grafici.Checked = False : d.CheckBox_stampa_dati.Checked = False : d.CheckBox_stampa_statistica.Checked = False
        d.TextBox_header_1.Text = "Ditta"
        d.Button_OK.PerformClick()
        ' The form writes its result into the results folder under the data folder. "(1/1)" is the
        ' page numbering of the single page.
        Dim testo As String = Text.Encoding.ASCII.GetString(New iTextSharp.text.pdf.PdfReader(cartella & "results/temp_page_x_of_y.pdf").GetPageContent(1))
        Assert.Contains("(Magazzino)", testo)
        Assert.Contains("(Ditta)", testo)
        Assert.Contains("(1/1)", testo)
    End Sub

    <Fact>
    Public Sub DocumentoPdf_DatiEStatisticheDelVisore()
        Dati(4)
        Dim f = Apri()
        V.FileNameLogo.nome = "white.png"
        Dim stampa = Sub()
                         Dim d As DocumentPdf = HD35AP_S.My.MyProject.Forms.DocumentPdf
                         d.Show()
                         d.CheckBox_stampa_copertina.Checked = False : d.CheckBox_stampa_grafici.Checked = False
                         d.CheckBox_stampa_dati.Checked = True : d.CheckBox_stampa_statistica.Checked = True
                         d.Button_OK.PerformClick()
                     End Sub
        ' A window from 10 to 30 minutes takes k = 1..3 from device 2: MEAS_2 is 51, 52 and 53,
        ' MEAS_1 is 23, 24 and 25, and 50 (k = 0) is left out.
        Periodo(f, inizio.AddMinutes(10), inizio.AddMinutes(30))
        Leggi(f, Dispositivo(f, 1))
        stampa()
        Dim lettore As New iTextSharp.text.pdf.PdfReader(cartella & "results/temp_page_x_of_y.pdf")
        Dim testo As String = String.Join("", Enumerable.Range(1, lettore.NumberOfPages).Select(Function(p) Text.Encoding.ASCII.GetString(lettore.GetPageContent(p))))
        Assert.Equal(2, lettore.NumberOfPages)
        ' 24.04: the mean kinetic temperature of 23, 24 and 25 degrees, ten minutes apart.
        For Each atteso As String In {"(MEAS_2)", "(51)", "(52)", "(53)", "(max)", "(stddev)", "(" & CStr(24.04) & ")"}
            Assert.Contains(atteso, testo)
        Next
        Assert.DoesNotContain("(50)", testo)
    End Sub

    ''' <summary>A range with no rows gives a report of its empty table: one page, numbered.</summary>
    <Fact>
    Public Sub DocumentoPdf_PeriodoSenzaRighe_UnaPagina()
        Dati(2)
        Dim f = Apri()
        V.FileNameLogo.nome = "white.png"
        ' Starts two hours after inizio, well beyond the last row at ten minutes, so the read
        ' returns no rows.
        Periodo(f, inizio.AddHours(2), inizio.AddHours(3))
        Leggi(f, Dispositivo(f, 0))
        Dim d As DocumentPdf = HD35AP_S.My.MyProject.Forms.DocumentPdf
        d.Show()
        d.CheckBox_stampa_copertina.Checked = False : d.CheckBox_stampa_grafici.Checked = False
        d.CheckBox_stampa_dati.Checked = True : d.CheckBox_stampa_statistica.Checked = False
        d.Button_OK.PerformClick()
        Dim lettore As New iTextSharp.text.pdf.PdfReader(cartella & "results/temp_page_x_of_y.pdf")
        Assert.Equal(1, lettore.NumberOfPages)
        Assert.Contains("(1/1)", Text.Encoding.ASCII.GetString(lettore.GetPageContent(1)))
    End Sub

    Private Shared Sub Periodo(f As FormViewSQL, da As Date, a As Date)
        ' Pickers 1 and 3 give the day, 2 and 4 the time of day.
        f.DateTimePicker1.Value = da.Date.AddHours(3) : f.DateTimePicker2.Value = Date.Today.AddYears(-1).Add(da.TimeOfDay)
        f.DateTimePicker3.Value = a.Date.AddHours(3) : f.DateTimePicker4.Value = Date.Today.AddYears(-1).Add(a.TimeOfDay)
    End Sub

    <Fact>
    Public Sub Periodo_EstremiInclusi_VuotoSenzaPunti()
        Dati(5)
        Dim f = Apri()
        Dim ed As TreeNode = Dispositivo(f, 0)
        Periodo(f, inizio.AddMinutes(10), inizio.AddMinutes(30))
        Dim ds = Leggi(f, ed)
        ' Both ends are included: 10, 20 and 30 minutes are k = 1..3, so device 1 gives 22, 23 and
        ' 24.
        Assert.Equal({22.0, 23.0, 24.0}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("MEAS_1"))).ToArray())
        Periodo(f, inizio.AddHours(2), inizio.AddHours(3))
        ds = Leggi(f, ed)
        Assert.Equal(0, ds.Tables(0).Rows.Count)
        ' An empty read keeps the curves but leaves them with no points.
        Assert.True(Campo(Of ZedGraph.ZedGraphControl)(f, "_zg1").GraphPane.CurveList.All(Function(c) c.Points.Count = 0))
    End Sub

    <Fact>
    Public Sub Periodo_MedieOfferteSecondoLaDurata_ScorrimentoDellaScala()
        Dati(1)
        Dim f = Apri()
        ' Sets the period and returns how many averages ComboBox1 offers for that length.
        Dim voci = Function(da As Date, a As Date)
                       Periodo(f, da, a)
                       Return f.ComboBox1.Items.Count
                   End Function
        Assert.Equal(1, voci(inizio, inizio.AddMinutes(59)))
        Assert.Equal(2, voci(inizio, inizio.AddHours(1)))
        Assert.Equal(3, voci(inizio, inizio.AddDays(6)))
        Assert.Equal(4, voci(inizio, inizio.AddDays(29)))
        Assert.Equal(5, voci(inizio, inizio.AddDays(30)))
        ' A period that ends before it starts gets the same single entry as one under an hour.
        Assert.Equal(1, voci(inizio, inizio.AddDays(-3)))
        ' Scale 1 h; scroll "auto" moves by the scale, scroll index 2 (10 min) by ten minutes.
        Dim asse = Campo(Of ZedGraph.ZedGraphControl)(f, "_zg1").GraphPane.XAxis.Scale
        ' Index 3 is the one-hour scale, and Button3 applies it.
        f.ComboBox_Scale.SelectedIndex = 3
        f.Button3.PerformClick()
        f.ComboBox_Scroll.SelectedIndex = 0
        Dim prima As Double = asse.Min
        ' Button1 scrolls forward by the whole scale, one hour or 1/24 day, and the window keeps
        ' its width.
        f.Button1.PerformClick()
        Assert.Equal(1 / 24, asse.Min - prima, 6)
        Assert.Equal(1 / 24, asse.Max - asse.Min, 6)
        f.ComboBox_Scroll.SelectedIndex = 2
        ' Button2 scrolls back by ten minutes, so the net shift from the start is 60/1440 -
        ' 10/1440 = 50/1440 day.
        f.Button2.PerformClick()
        Assert.Equal(1 / 24 - 10 / 1440, asse.Min - prima, 6)
    End Sub

End Class
