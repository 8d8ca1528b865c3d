Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' The handlers of 003's FormImposta_AL, FormImposta_ED and FormViewSQL on the default instances the
''' program uses: a change marks its request, a click sets the step, and MDIParent1's own step turns
''' it into the command queued in ListBox_SerCmd. Message boxes are answered by Dialoghi.
''' </summary>
Public Class HD35APSEventsAlEdViewSqlTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder, named with a fresh GUID, so files written by
    ''' the forms never mix between tests; the trailing slash is needed because paths are built by
    ''' plain concatenation, as in cartella &amp; "ColorList.txt".
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35eventsaledviewsql_" & Guid.NewGuid().ToString("N")) & "/"
    ''' <summary>
    ''' Created per instance, so Testi holds only the message texts shown during one test; it is
    ''' disposed first in Dispose.
    ''' </summary>
    Private ReadOnly dialoghi As New Dialoghi()
    ''' <summary>
    ''' The program's default MDIParent1 is shared by all tests and is never disposed here; only its
    ''' command list is cleared, so Comandi sees what the current test queued.
    ''' </summary>
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1

    ''' <summary>
    ''' Variabili is global state, so every test resets it here: paths point to the temp folder,
    ''' audit and database flags are off, and network 0 holds only an AL module at address 5, which
    ''' IndirizzoSetup selects.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.fg_MySQL_Connect = False
        V.matr = 0
        V.addr_AP = "<000>"
        ' Clearing Present on all 256 slots drops any device left by an earlier test before slot 5
        ' is filled.
        For i As Integer = 0 To 255
            V.Info_NET(0, i).Present = False
        Next
        V.Info_NET(0, 5).Present = True : V.Info_NET(0, 5).AddrID = "005" : V.Info_NET(0, 5).InstrType = "AL" : V.Info_NET(0, 5).MacAddress = "9999"
        V.Info_NET(0, 5).RF_Log_Time = "1" : V.Info_NET(0, 5).ActiveBuzzer = "1" : V.Info_NET(0, 5).memberModbus = "0"
        V.IndirizzoSetup = "5"
        ' -1 is the idle value of both sequences; tests set other values to simulate a request
        ' already running.
        V.SetAL_state = -1 : V.SetED_state = -1
        mdi.ListBox_SerCmd.Items.Clear()
    End Sub

    ''' <summary>
    ''' Disposes every open form except the shared parent, so the next My.Forms access builds fresh
    ''' instances, then deletes the temp folder with its contents.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        ' ToList takes a snapshot first, because disposing a form removes it from OpenForms while
        ' it is being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>Runs a private step of MDIParent1 n times, as its timer does.</summary>
    Private Sub Passo(nome As String, Optional n As Integer = 1)
        For i As Integer = 1 To n
            ' The method is looked up by name on each pass, and n lets a multi-step sequence
            ' advance until it queues its command, as the eight passes of the relay test do.
            GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, Nothing)
        Next
    End Sub

    Private Function Comandi() As String()
        ' Returns the queued serial commands as text, in queue order.
        Return mdi.ListBox_SerCmd.Items.Cast(Of Object).Select(Function(c) c.ToString).ToArray()
    End Function

    Private Shared Sub Clicca(c As Control)
        ' Raising Click through the protected OnClick works on labels and picture boxes too, which
        ' have no PerformClick.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

#Region "FormImposta_AL"
    ''' <summary>Opens the alarm module setup filled by MDIParent1.AggiornaImpostaAL, as the program does.</summary>
    Private Function ApriAL() As FormImposta_AL
        ' The default instance is the one the program's menu shows, so the form and MDIParent1 act
        ' on the same object.
        Dim f As FormImposta_AL = HD35AP_S.My.MyProject.Forms.FormImposta_AL
        f.Show()
        ' The form is filled for address 5 after Show; DoEvents then runs the pending window
        ' messages before the test reads its controls.
        mdi.AggiornaImpostaAL(5)
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ImpostaAL_Rele1Modificato_ApplySpedisceIlComandoDelRele()
        Dim f = ApriAL()
        Clicca(f.Label8A)   ' the relays' page, from the menu
        ' Values just loaded by the program mark nothing, so Apply starts disabled.
        Assert.False(f.Button_Apply.Enabled)
        ' Two user changes on relay 1 each move fg_req_AL_rele1 from -1 to 0 and show a change
        ' marker, while relay 2's request stays -1.
        f.CheckBox8B_1.Checked = True
        f.NumericUpDown8B_2.Value = 30
        Assert.Equal(0, V.fg_req_AL_rele1)
        Assert.Equal(-1, V.fg_req_AL_rele2)
        Assert.True(f.PictureBox8B_1.Visible AndAlso f.PictureBox8B_4.Visible)
        ' Apply starts the AL sequence at step 0 and stays disabled until it ends.
        f.Button_Apply.PerformClick()
        Assert.Equal(0, V.SetAL_state)
        Assert.False(f.Button_Apply.Enabled)
        ' After eight passes the relay-1 request is exactly one command; only its start and its
        ' two trailing values, the 30 just set and NumericUpDown8B_3's value, are checked.
        Passo("ImpostazioniAL", 8)
        Assert.Equal(1, Comandi().Length)
        Assert.StartsWith("<000>DAP;1;005;1;0;0;", Comandi()(0))
        Assert.EndsWith(";30;" & f.NumericUpDown8B_3.Value, Comandi()(0))
    End Sub

    <Fact>
    Public Sub ImpostaAL_SempreAttivo_BloccaITempi_EValoriDelProgrammaNonSonoModifiche()
        Dim f = ApriAL()
        Clicca(f.Label8A)
        ' With fg_load_setupAL False the change counts as written by the program: it still locks
        ' the time fields but marks no request and leaves Apply off.
        V.fg_load_setupAL = False
        f.CheckBox2.Checked = True
        Assert.False(f.TableLayoutPanel8B_3.Enabled)
        Assert.Equal(-1, V.fg_req_AL_rele2)
        Assert.False(f.Button_Apply.Enabled)
        ' With the flag True the same kind of change is a user edit, so relay 2's request becomes
        ' 0 and its marker shows.
        V.fg_load_setupAL = True
        f.CheckBox2.Checked = False
        Assert.True(f.TableLayoutPanel8B_3.Enabled)
        Assert.Equal(0, V.fg_req_AL_rele2)
        Assert.True(f.PictureBox2.Visible)
        ' The same rule holds on the setup page, where the buzzer radio button marks
        ' fg_req_AL_buzzer_meas.
        Clicca(f.Label2A)
        f.RadioButton4B_2.Checked = True
        Assert.Equal(0, V.fg_req_AL_buzzer_meas)
        Assert.True(f.PictureBox4B_13.Visible)
    End Sub

    <Fact>
    Public Sub ImpostaAL_TestBuzzer_SoloSenzaRichiesteInCorso()
        Dim f = ApriAL()
        Clicca(f.Label2A)   ' the setup page, where the buzzer test is
        ' A step other than -1 simulates a sequence in progress: the click is refused with text
        ' 2713 and neither the step nor the request changes.
        V.SetAL_state = 7
        f.Button2B_1.PerformClick()
        Assert.Equal(7, V.SetAL_state)
        Assert.Equal(-1, V.fg_req_AL_buzzer_test)
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2713), dialoghi.Testi)
        V.SetAL_state = -1
        ' From idle the click goes straight to step 4 and disables the button; one pass queues the
        ' buzzer test addressed to the module.
        f.Button2B_1.PerformClick()
        Assert.Equal(4, V.SetAL_state)
        Assert.False(f.Button2B_1.Enabled)
        Passo("ImpostazioniAL")
        Assert.Equal({"<005>PB;5"}, Comandi())
    End Sub

    <Fact>
    Public Sub ImpostaAL_RegistriModbus_DellIndirizzoDelModulo_EPaginaDalMenu()
        Dim f = ApriAL()
        ' The menu label shows page 7 and hides page 1, so only one page is visible at a time.
        Clicca(f.Label7A)
        Assert.True(f.Panel7B.Visible)
        Assert.False(f.Panel1B.Visible)
        ' The list name and the GRM request both use the module's AddrID "005"; the request runs
        ' as step 32.
        f.Button7B_1.PerformClick()
        Assert.Equal("Modbus_registers_005", V.nameDevice_ListaModbus)
        Assert.Equal(32, V.SetAL_state)
        Passo("ImpostazioniAL")
        Assert.Equal({"<000>GRM;005"}, Comandi())
    End Sub
#End Region

#Region "FormImposta_ED"
    ''' <summary>
    ''' Nothing fills this form; fg_load_setupED True makes later control changes count as user
    ''' edits, and fg_modifyvalue_ED starts False so the test can see a change set it.
    ''' </summary>
    Private Function ApriED() As FormImposta_ED
        Dim f As FormImposta_ED = HD35AP_S.My.MyProject.Forms.FormImposta_ED
        f.Show()
        Application.DoEvents()
        V.fg_load_setupED = True
        V.fg_modifyvalue_ED = False
        Return f
    End Function

    <Fact>
    Public Sub ImpostaED_ModificheMarcate_SoloDallUtente()
        Dim f = ApriED()
        V.fg_req_ED_rele1 = -1 : V.fg_req_ED_rele2 = -1
        Clicca(f.Label20A)
        ' Moving to the opposite end of the range guarantees a ValueChanged event whatever value
        ' the form loaded.
        f.NumericUpDown20B_2.Value = If(f.NumericUpDown20B_2.Value = f.NumericUpDown20B_2.Maximum, f.NumericUpDown20B_2.Minimum, f.NumericUpDown20B_2.Maximum)
        Assert.Equal(0, V.fg_req_ED_rele1)
        Assert.True(f.PictureBox20B_5.Visible)
        ' Toggling, rather than setting True, always raises CheckedChanged.
        f.CheckBox20B_6.Checked = Not f.CheckBox20B_6.Checked
        Assert.Equal(0, V.fg_req_ED_rele2)
        Assert.True(f.PictureBox20B_9.Visible)
        ' The unfilled combo may have fewer than three items, so it gets the RF time table; the
        ' handler stores the chosen index as new_RF_Log_time.
        If f.ComboBox3B_1.Items.Count < 3 Then f.ComboBox3B_1.Items.AddRange(V.table_RFTime)
        f.ComboBox3B_1.SelectedIndex = 2
        Assert.Equal(2, V.new_RF_Log_time)
        Assert.Equal(0, V.fg_req_ED_rf_log_interval)
        Assert.True(f.Button_Apply.Enabled)
        Assert.True(V.fg_modifyvalue_ED)
        ' With the flag False, a windchill change marks no request even though the control
        ' changed.
        V.fg_load_setupED = False
        V.fg_req_ED_windchill = -1
        f.RadioButton8.Checked = Not f.RadioButton8.Checked
        Assert.Equal(-1, V.fg_req_ED_windchill)
    End Sub

    <Fact>
    Public Sub ImpostaED_OffsetCanale_SpeditoDalPassoDellaSequenza()
        Dim f = ApriED()
        ' Step 20 simulates an ED sequence in progress, so the offset click is refused with text
        ' 2713.
        V.SetED_state = 20
        Clicca(f.Button14)
        Assert.Equal(20, V.SetED_state)
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2713), dialoghi.Testi)
        V.SetED_state = -1
        ' From idle the click sets step 45 and marks the channel-0 offset request; one pass of
        ' SetED_ch0_set_offset queues CZ for channel 0 to address 005.
        Clicca(f.Button14)
        Assert.Equal(45, V.SetED_state)
        Assert.Equal(0, V.fg_req_ED_ch0_set_offset)
        Assert.False(f.Button14.Enabled)
        Passo("SetED_ch0_set_offset")
        Assert.Equal({"<005>CZ;0"}, Comandi())
    End Sub

    <Fact>
    Public Sub ImpostaED_CancellaMemoria_ChiedeConferma()
        Dim f = ApriED()
        ' The confirmation text is the button caption followed by " ?", and after it the sequence
        ' is at step 31 with the delete request marked.
        Clicca(f.Button3B_1)
        Assert.Contains(f.Button3B_1.Text & " ?", dialoghi.Testi)
        Assert.Equal(31, V.SetED_state)
        Assert.Equal(0, V.fg_req_ED_del_memory)
    End Sub

    <Fact>
    Public Sub ImpostaED_Calibrazione_PercorsoScelto_EFrecce()
        V.Info_NET(0, 5).InstrModel = "HD35EDW1NTV"   ' temperature and relative humidity: the probe's steps
        V.Info_NET(0, 5).ch_vect = {New V.Soglia With {.fgChPresent = True, .fgTipoMeas = "0"}, New V.Soglia With {.fgChPresent = True, .fgTipoMeas = "1"}}
        Dim f = ApriED()
        ' Altro handles dialogs other than message boxes: it fills and confirms the password
        ' dialog, and the early return leaves any other dialog alone.
        dialoghi.Altro = Sub(d)
                             Dim p = TryCast(d, Form_Request_Password)
                             If p Is Nothing Then Return
                             p.TextBox1.Text = "9876" : p.Button_Apply.PerformClick() : p.Button_Exit.PerformClick()
                         End Sub
        Clicca(f.Label5A)   ' the calibration page, behind its password: it opens on its first step
        Assert.True(f.Panel5B.Visible AndAlso f.Panel5B_1A.Visible AndAlso Not f.Panel5B_1B.Visible)
        ' Only that sub-panel shows, its step page and arrows inside the page.
        Assert.Equal({"Panel5B_1"}, f.Panel5B.Controls.OfType(Of Panel).Where(Function(p) p.Visible AndAlso p IsNot f.Panel8).Select(Function(p) p.Name))
        ' Screen rectangles compare the sub-panel and the arrows with the page regardless of their
        ' parents, so a control lying outside the page fails with its name.
        Dim pagina = f.Panel5B.RectangleToScreen(f.Panel5B.ClientRectangle)
        For Each c As Control In {f.Panel5B_1A, f.Button_Prev, f.Button_Next}
            Assert.True(pagina.Contains(c.RectangleToScreen(c.ClientRectangle)), c.Name)
        Next
        ' This choice builds the step list {1, 3, 4} and puts the position start_cal at 0, where
        ' Prev is disabled.
        f.RadioButton4.Checked = True
        Assert.Equal({1, 3, 4}, V.step_cal.ToArray())
        Assert.Equal(0, V.start_cal)
        Assert.False(f.Button_Prev.Enabled)
        ' Next moves start_cal to 1, shows the next step's panel and enables Prev.
        Clicca(f.Button_Next)
        Assert.Equal(1, V.start_cal)
        Assert.True(f.Panel5B_1C.Visible)
        Assert.True(f.Button_Prev.Enabled)
        ' Two more clicks stop at index 2, the last of three steps, where Next disables itself
        ' instead of going past the end.
        Clicca(f.Button_Next)
        Clicca(f.Button_Next)
        Assert.Equal(2, V.start_cal)
        Assert.False(f.Button_Next.Enabled)
        Clicca(f.Button_Prev)
        Assert.Equal(1, V.start_cal)
    End Sub

    <Fact>
    Public Sub ImpostaED_ChiusuraConModifiche_LeScarta()
        Dim f = ApriED()
        ' A user toggle marks the RF alarm request; closing with that pending change shows text
        ' 1559 and clears fg_modifyvalue_ED, dropping the edit.
        f.CheckBox4B_2.Checked = Not f.CheckBox4B_2.Checked
        Assert.Equal(0, V.fg_req_ED_rf_alarm)
        f.Close()
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(1559), dialoghi.Testi)
        Assert.False(V.fg_modifyvalue_ED)
    End Sub
#End Region

#Region "FormViewSQL"
    Private Function ApriViewSQL() As FormViewSQL
        ' On load the form reads these colour files and the saved scale;scroll pair, here scale
        ' index 3 and scroll index 0.
        File.WriteAllText(cartella & "ColorList.txt", "-65536,-16776961")
        File.WriteAllText(cartella & "ColorGraph.txt", "-1,-16777216")
        File.WriteAllText(cartella & "scale_scroll.txt", "3;0")
        ' ListColor gets 100 entries before the form reads it.
        V.ListColor = Enumerable.Repeat(Drawing.Color.Blue, 100).ToArray()
        Dim f As FormViewSQL = HD35AP_S.My.MyProject.Forms.FormViewSQL
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Campo(f As FormViewSQL, nome As String) As FieldInfo
        ' The lookup uses only the type and the name; f is used by the caller's GetValue or
        ' SetValue.
        Return GetType(FormViewSQL).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    <Fact>
    Public Sub ViewSQL_FinestraDelGrafico_ScalaEScorrimento_SalvatiAllaChiusura()
        Dim f = ApriViewSQL()
        Dim comboScala = CType(f.Controls.Find("ComboBox_Scale", True)(0), ComboBox)
        Dim comboScorri = CType(f.Controls.Find("ComboBox_Scroll", True)(0), ComboBox)
        Assert.Equal(3, comboScala.SelectedIndex)
        ' With scale index 3 the loaded period spans one day: the two bounds, kept as day counts,
        ' differ by 1.0.
        Dim da As Double = CDbl(Campo(f, "From_DateMySQL_double").GetValue(f))
        Dim a As Double = CDbl(Campo(f, "To_DateMySQL_double").GetValue(f))
        Assert.Equal(1.0, a - da, 3)
        Dim zg As ZedGraph.ZedGraphControl = CType(f.Controls.Find("zg1", True)(0), ZedGraph.ZedGraphControl)
        ' First shows the first hour: Min equals the start and Max is start plus 1/24 day.
        f.ToolStripFirst.PerformClick()
        Assert.Equal(da, zg.GraphPane.XAxis.Scale.Min, 6)
        Assert.Equal(da + 1 / 24, zg.GraphPane.XAxis.Scale.Max, 6)
        ' Scroll index 2 with Button1 moves the window forward 10 minutes, 10/1440 of a day.
        comboScorri.SelectedIndex = 2
        CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
        Assert.Equal(da + 10 / 1440.0, zg.GraphPane.XAxis.Scale.Min, 6)
        ' Last aligns the end of the window with the period's end.
        f.ToolStripLast.PerformClick()
        Assert.Equal(a, zg.GraphPane.XAxis.Scale.Max, 6)
        ' Closing writes the current scale and scroll indices back, "3;2".
        f.Close()
        Assert.Equal("3;2", File.ReadAllText(cartella & "scale_scroll.txt"))
    End Sub

    <Fact>
    Public Sub ViewSQL_DatiLetti_PagineEsportazioneCsv()
        Dim f = ApriViewSQL()
        ' One table of two records, handed to the completion handler as if the background read had
        ' finished.
        Dim ds As New DataSet("ap_1234")
        Dim t = ds.Tables.Add("ed_5678_measure")
        t.Columns.Add("date_time", GetType(DateTime)) : t.Columns.Add("meas_1", GetType(Double))
        t.Rows.Add(#2026-12-14 10:00:00#, 21.5) : t.Rows.Add(#2026-12-14 10:05:00#, 22.0)
        ' The event args carry the dataset as Result, with no error and no cancellation.
        GetType(FormViewSQL).GetMethod("BackgroundWorker4_RunWorkerCompleted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, New System.ComponentModel.RunWorkerCompletedEventArgs(ds, Nothing, False)})
        ' One grid per table, named after it, and MySQL_data shows the row count.
        Assert.Equal(1, f.DataGridView_ViewMySQL.Length)
        Assert.Equal("ed_5678_measure", f.DataGridView_ViewMySQL(0).Name)
        Assert.Equal("2", f.MySQL_data.Text)
        ' The export goes to the temp folder: a header of column names, then one line per record,
        ' joined by V.SeparatoreElenco, three lines for two records.
        Campo(f, "filenameExcel").SetValue(f, cartella & "dati.csv")
        f.ExportcsvToolStripMenuItem.PerformClick()
        Dim righe = File.ReadAllLines(cartella & "dati.csv")
        Assert.Equal(3, righe.Length)
        Assert.Equal("date_time" & V.SeparatoreElenco & "meas_1", righe(0))
        Assert.EndsWith(V.SeparatoreElenco & CStr(22.0), righe(2))
    End Sub
#End Region

End Class
