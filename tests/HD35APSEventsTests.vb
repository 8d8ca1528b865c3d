Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' The handlers of 003's setup forms FormImposta_AP, FormSetup_Alarm and FormImpostaReport, on the
''' default instances the program uses: a change marks its request, a click sets the step, and
''' MDIParent1's own step (ImpostazioniAP, ImpostazioniAL_In_Out) turns it into the command queued in
''' ListBox_SerCmd. Message boxes are answered by Dialoghi, as in the other tests.
''' </summary>
Public Class HD35APSEventsTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh GUID folder per test instance; the trailing slash lets file names be appended
    ''' directly.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35e_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1

    ''' <summary>
    ''' Resets the global Variabili each test: temp paths, audit and database flags off, an empty
    ''' user profile, and an empty network.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.Info_USER = New V.InfoUser   ' no profile: the rights tables are not read
        V.fg_MySQL_Connect = False
        V.matr = 0
        V.addr_AP = "<000>"
        ' The AP form fills its combos and unit choices from these arrays.
        V.baud_MODBUS = {"9600", "19200"} : V.interfaccia_MODBUS = {"RS485"}
        V.strUmTemperature = {"°C", "°F"} : V.strUmPressure = {"hPa", "mbar"} : V.strUmAirSpeed = {"m/s", "km/h"} : V.strUmRain = {"mm", "inch"}
        V.Info_AP(0).InstrType = "AP" : V.Info_AP(0).MacAddress = "1234" : V.Info_AP(0).Number_RfLogicalChan = "8" : V.Info_AP(0).Modbus_Addr = 7
        For i As Integer = 0 To 255
            V.Info_NET(0, i).Present = False
        Next
        ' Reset_AP is called on the shared parent before its command queue is emptied.
        mdi.Reset_AP()
        mdi.ListBox_SerCmd.Items.Clear()
    End Sub

    ''' <summary>
    ''' Every open form but the shared parent is disposed, so each test gets fresh default
    ''' instances; the temp folder goes with its files.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>Runs a private step of MDIParent1 n times, as its timer does.</summary>
    Private Sub Passo(nome As String, Optional n As Integer = 1)
        For i As Integer = 1 To n
            ' Advances the named private step of the shared parent, one call per pass.
            GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, Nothing)
        Next
    End Sub

    Private Function Comandi() As String()
        Return mdi.ListBox_SerCmd.Items.Cast(Of Object).Select(Function(c) c.ToString).ToArray()
    End Function

    Private Shared Sub Clicca(c As Control)
        ' OnClick raises Click on any control, including labels and picture boxes.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Opens the AP setup on page n, chosen from its menu as a user does.</summary>
    Private Function ApriAP(pagina As Integer) As FormImposta_AP
        Dim f As FormImposta_AP = HD35AP_S.My.MyProject.Forms.FormImposta_AP
        f.Show()
        ' The menu label is found by name, so page 7 uses "Label7A"; a missing label makes Find
        ' return an empty array and (0) throw.
        Clicca(f.Controls.Find("Label" & pagina & "A", True)(0))
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ImpostaAP_ValoriScrittiDalProgramma_NonSonoModifiche()
        Dim f = ApriAP(7)
        ' With fg_load_setupAP False the change is treated as written by the program, so nothing
        ' is marked and Apply stays off.
        V.fg_load_setupAP = False
        f.ComboBox7B_4.SelectedIndex = 1
        Assert.Equal(-1, V.fg_req_AP_cambio_ModTempoAttesa)
        Assert.False(f.Button_Apply.Enabled)
        V.fg_load_setupAP = True
        f.ComboBox7B_4.SelectedIndex = 0
        Assert.Equal(0, V.fg_req_AP_cambio_ModTempoAttesa)
        Assert.True(f.PictureBox7B_5.Visible)
        Assert.True(f.Button_Apply.Enabled)
        ' The unit's check box sends the change to every device.
        Clicca(f.Label3A)
        ' The temperature unit's check box marks the unit request like any other user change.
        f.CheckBox3B_1.Checked = True
        Assert.Equal(0, V.fg_req_AP_cambio_umT)
        Assert.True(f.PictureBox3B_1.Visible)
    End Sub

    <Fact>
    Public Sub ImpostaAP_RichiestaInCorso_NonParte()
        Dim f = ApriAP(4)
        ' Step 19 simulates an AP sequence in progress: the channel change is refused, its request
        ' stays -1 and the button stays enabled.
        V.SetAP_state = 19
        f.Button4B_2.PerformClick()
        Assert.Equal(19, V.SetAP_state)
        Assert.Equal(-1, V.fg_esegui_cambio_chRF)
        Assert.True(f.Button4B_2.Enabled)
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2713), dialoghi.Testi)
    End Sub

    <Fact>
    Public Sub ImpostaAP_ScaricoRegistriModbus_DellIndirizzoScelto()
        Dim f = ApriAP(7)
        ' The item is added so the combo's text is a listed address; "012" then names both the
        ' list and the GRM request.
        f.comboBox7B_6.Items.Add("012")
        f.comboBox7B_6.Text = "012"
        f.Button7B_1.PerformClick()
        Assert.Equal("Modbus_registers_012", V.nameDevice_ListaModbus)
        Assert.Equal(14, V.SetAP_state)
        Assert.False(f.Button7B_1.Enabled)
        Passo("ImpostazioniAP")
        Assert.Equal("<000>GRM;012", Comandi()(0))
    End Sub

    <Fact>
    Public Sub ImpostaAP_CanaleRadio_SpedisceLIndiceScelto()
        Dim f = ApriAP(4)
        ' The chosen index itself is sent: index 3 becomes SC;3 once step 20 runs.
        f.ComboBox4B_1.SelectedIndex = 3
        f.Button4B_2.PerformClick()
        Assert.Equal(20, V.SetAP_state)
        Passo("ImpostazioniAP")
        Assert.Equal("<000>SC;3", Comandi()(0))
    End Sub

    <Fact>
    Public Sub ImpostaAP_Password_SoloNumericaAbilitaIlTasto()
        Dim f = ApriAP(6)
        ' A letter keeps the button disabled; an all-digit text enables it.
        f.TextBox6B_1.Text = "12a"
        Assert.False(f.Button6B_1.Enabled)
        f.TextBox6B_1.Text = "4321"
        Assert.True(f.Button6B_1.Enabled)
        ' The text is stored as the integer loginPassword, step 23 starts, and one pass queues the
        ' PW command.
        f.Button6B_1.PerformClick()
        Assert.Equal(4321, V.loginPassword)
        Assert.Equal(23, V.SetAP_state)
        Passo("ImpostazioniAP")
        Assert.Contains("<000>PW;4321", Comandi())
    End Sub

    <Fact>
    Public Sub ImpostaAP_CodiceUtente_RifiutaIlSeparatore_EPaginaDalMenu()
        Dim f = ApriAP(1)
        ' Raises KeyPress on the user code box and returns Handled, where True means the key was
        ' rejected: ";" is refused, a letter and Backspace pass.
        Dim tasto = Function(c As Char)
                        Dim ev As New KeyPressEventArgs(c)
                        GetType(TextBox).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TextBox2B_1, {ev})
                        Return ev.Handled
                    End Function
        Assert.True(tasto(";"c))
        Assert.False(tasto("A"c))
        Assert.False(tasto(ControlChars.Back))
        Assert.True(f.Panel1B.Visible)
        ' The menu picture opens page 7 like its label and hides page 1.
        Clicca(f.PictureBox7A)
        Assert.True(f.Panel7B.Visible)
        Assert.False(f.Panel1B.Visible)
    End Sub

    <Fact>
    Public Sub ImpostaAP_ReportDelleImpostazioniMostrate()
        V.fg_CFR21_part11 = True
        Dim f = ApriAP(1)
        f.Button_reportAP.Enabled = True ' as the end of the reading enables it
        f.Label1B_1A.Text = "SALA1"
        Dim righe As DataTable = Nothing
        ' The click returns only once the report closes, so a 100 ms timer ticks inside its
        ' message loop, reads the DataTable bound to the grid in the private viewer, and closes
        ' the report.
        Using t As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, Sub(s, e)
                                   For Each r As FormReport_AP In Application.OpenForms.OfType(Of FormReport_AP)().Where(Function(x) x.Visible).ToList()
                                       Dim visore As Control = CType(GetType(FormReport_AP).GetField("_ReportViewer1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(r), Control)
                                       righe = CType(visore.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
                                       r.Close()
                                   Next
                               End Sub
            f.Button_reportAP.PerformClick()
        End Using
        V.fg_CFR21_part11 = False
        ' DataColumn3 of the first row carries the page-1 label text.
        Assert.Equal("SALA1", righe.Rows(0)("DataColumn3").ToString)
    End Sub

    Private Function ApriAllarmi() As FormSetup_Alarm
        ' An ED at 5 with two measures and an AL at 6; their tree nodes are named from type and
        ' MacAddress, as "ed_5678" and "al_9999".
        V.Info_NET(0, 5).Present = True : V.Info_NET(0, 5).InstrType = "ED" : V.Info_NET(0, 5).MacAddress = "5678" : V.Info_NET(0, 5).nMeasure = 2
        V.Info_NET(0, 6).Present = True : V.Info_NET(0, 6).InstrType = "AL" : V.Info_NET(0, 6).MacAddress = "9999" : V.Info_NET(0, 6).nMeasure = 0
        V.SetAL_In_Out_state = -1
        Dim f As FormSetup_Alarm = HD35AP_S.My.MyProject.Forms.FormSetup_Alarm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub SetupAllarmi_IngressoCopiatoDallaRete_ApplyCostruisceIComandi()
        Dim f = ApriAllarmi()
        Assert.Equal(0, V.fg_leggiInfo_SetupAlarm)
        Dim misura = f.TreeView_IN_Net.Nodes(0).Nodes("ed_5678").Nodes("meas_2")
        Assert.Equal(2, misura.Nodes.Count)
        Assert.True(f.TreeView_OUT_Net.Nodes(0).Nodes("al_9999").Nodes.ContainsKey("rl_1"))
        f.TreeView_IN_Net.SelectedNode = misura
        ' Button3 copies the selected measure into alarm input 1: its icon becomes image 19 and
        ' the measure appears under the same ED node.
        f.Button3.PerformClick()
        Assert.Equal(19, f.AL_IN_1.ImageIndex)
        Assert.True(f.TreeViewAL_IN_1.Nodes(0).Nodes("ed_5678").Nodes.ContainsKey("meas_2"))
        ' Apply starts step 0 and fills Lista_set_input_output_alarm with three commands; one pass
        ' queues only the last of them.
        f.Button_Apply.PerformClick()
        Assert.Equal(0, V.SetAL_In_Out_state)
        Assert.Equal({"<000>DAB;0;5;1;3", "<000>DAF;0;5;0;0", "<000>DAC;0"}, V.Lista_set_input_output_alarm.ToArray())
        Passo("ImpostazioniAL_In_Out")
        Assert.Equal({"<000>DAC;0"}, Comandi())
    End Sub

    <Fact>
    Public Sub SetupAllarmi_RimozioneDiUnNodo_SegnaLAllarme()
        Dim f = ApriAllarmi()
        ' Button1 adds relay 2 to output 1 and Button2 removes it; the removal still marks the
        ' alarm changed, so Apply sends a single DAO for output 0.
        f.TabControl1.SelectedTab = f.Output
        f.TreeView_OUT_Net.SelectedNode = f.TreeView_OUT_Net.Nodes(0).Nodes("al_9999").Nodes("rl_2")
        f.Button1.PerformClick()
        Dim rele = f.TreeViewAL_OUT_1.Nodes(0).Nodes("al_9999").Nodes("rl_2")
        f.TreeViewAL_OUT_1.SelectedNode = rele
        f.Button2.PerformClick()
        Assert.False(f.TreeViewAL_OUT_1.Nodes(0).Nodes("al_9999").Nodes.ContainsKey("rl_2"))
        Assert.True(f.Button_Apply.Enabled)
        f.Button_Apply.PerformClick()
        Assert.Equal({"<000>DAO;0"}, V.Lista_set_input_output_alarm.ToArray())
    End Sub

    Private Function ApriReport() As FormImpostaReport
        File.WriteAllText(cartella & "ColorList.txt", "-65536,-16776961")
        File.WriteAllText(cartella & "ColorGraph.txt", "-65536")
        ' A new instance, not the default one, so the reopened form below loads the saved list
        ' again.
        Dim f As New FormImpostaReport()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ImpostaReport_ElencoAziende_SalvaModificaCancellaERilegge()
        Dim f = ApriReport()
        f.txtAzienda.Text = "Alfa" : f.txtCitta.Text = "Padova"
        f.cmdSalva.PerformClick()
        f.txtAzienda.Text = "Beta" : f.txtCitta.Text = "Roma"
        f.cmdSalva.PerformClick()
        f.txtCitta.Text = "Milano"
        ' Modifica rewrites the entry just saved, so Beta now has Milano and the list still holds
        ' two names.
        f.cmdModifica.PerformClick()
        Assert.Equal({"Alfa", "Beta"}, f.cmbSeleziona.Items.Cast(Of String).ToArray())
        f.Dispose()
        f = ApriReport()
        f.cmbSeleziona.SelectedIndex = 1
        Assert.Equal("Milano", f.txtCitta.Text)
        f.cmbSeleziona.SelectedIndex = 0
        Assert.Equal("Padova", f.txtCitta.Text)
        ' Cancella removes the selected entry, Alfa, leaving only Beta.
        f.cmdCancella.PerformClick()
        Assert.Equal({"Beta"}, f.cmbSeleziona.Items.Cast(Of String).ToArray())
    End Sub

    <Fact>
    Public Sub ImpostaReport_TestiDellaCopertina_SalvatiERipristinati()
        Dim f = ApriReport()
        f.TextBox29.Text = "Titolo"
        ' Button14 saves the text and Button15 restores it to both the box and Label308.
        f.Button14.PerformClick()
        f.TextBox29.Text = "Altro"
        f.Button15.PerformClick()
        Assert.Equal("Titolo", f.TextBox29.Text)
        Assert.Equal("Titolo", f.Label308.Text)
        ' Each group keeps its own pair: the first group's restore leaves the third's texts alone.
        f.TextBox24.Text = "Primo"
        ' Button3 and Button7 save and restore the first group only.
        f.Button3.PerformClick()
        f.TextBox24.Text = "" : f.TextBox29.Text = "Altro"
        f.Button7.PerformClick()
        Assert.Equal({"Primo", "Altro"}, {f.TextBox24.Text, f.TextBox29.Text})
        Assert.Equal("Primo", f.Label228.Text)
    End Sub

End Class
