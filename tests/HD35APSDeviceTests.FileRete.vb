''' <summary>
''' The network window's network file (connection type 0: the access point behind the CP2110 stand-in):
''' Save network reads it from the access point, AP replacement writes it into another one.
''' </summary>
Partial Public Class HD35APSDeviceTests

    ''' <summary>The program started with type 0 on the access point of these settings, connected, its network window open.</summary>
    Private Function FinestraReteTipo0(impostazioni As String) As HD35APDevice.ApDevice
        Dim porta As Integer = PortaLibera()
        Dim dietro = HD35APDevice.ApDevice.Carica("listen=127.0.0.1:" & porta & vbLf & impostazioni)
        dietro.Avvia()
        Environment.SetEnvironmentVariable("CP2110_UART_PORT", porta.ToString)
        NuovoAvvio()
        Avvia(connessione:={"0", "", "", ""})
        V.TipoConnessione = "0"
        f.Timer1.Interval = 100
        Connetti()
        V.SetNET_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Gira(Function() f.Strip_Net.Enabled)
        f.Strip_Net.PerformClick()
        Return dietro
    End Function

    Private Shared Sub FineReteTipo0(c As Form, dietro As HD35APDevice.ApDevice)
        c.Dispose()
        FineNuovoAvvio()
        Environment.SetEnvironmentVariable("CP2110_UART_PORT", Nothing)
        dietro.Ferma()
    End Sub

    <Fact>
    Public Sub Network_SaveNetwork_TheAccessPointsNetworkFileOnThePC()
        Dim dietro = FinestraReteTipo0(IMPOSTAZIONI.Replace("{modello}", "HD35AP").Replace("{livello}", "0").Replace("{password}", ""))
        Dim c As FormImposta_NET = HD35AP_S.My.MyProject.Forms.FormImposta_NET
        dialoghi.NomeFile = cartella & "rete.bin"
        Try
            Premi(c.Label3A)
            Premi(c.Button3B_1)
            Gira(Function() V.SetNET_state = -1 AndAlso V.fg_leggiNetFileAP = -1, 60)
            Dim testo As String = IO.File.ReadAllText(dialoghi.NomeFile)
            Assert.StartsWith("ed=1;ED;HD35EDW1NTV;20000001;00AA0001;1.50;2019/06/01;LAB;FRIDGE;60;0/0/1/4.5/1.5/5.5,1/2/1/55/10/99" & vbCrLf &
                              "ed=2;ED;HD35EDW1NB;20000002;00AA0002;", testo)
        Finally
            FineReteTipo0(c, dietro)
        End Try
    End Sub

    <Fact>
    Public Sub Network_APReplacement_AnotherAccessPointTakesTheSavedNetwork()
        Dim dietro = FinestraReteTipo0("ap=B1B2C3D4;HD35AP;87654321;2.10;2020/01/15;AP_NEW;LAB;0;")
        Dim c As FormImposta_NET = HD35AP_S.My.MyProject.Forms.FormImposta_NET
        dialoghi.NomeFile = cartella & "salvata.bin"
        IO.File.WriteAllText(dialoghi.NomeFile, "ed=2;ED;HD35EDW1NB;20000002;00AA0002;1.50;2019/06/01;LAB;ROOM;60;0/0/1/21/2/30" & vbCrLf & New String(ChrW(&H1A), 60))
        dialoghi.Altro = Sub(d)
                             Dim p = TryCast(d, Form_Request_Password)
                             If p Is Nothing Then Return
                             p.TextBox1.Text = "9876" : p.Button_Apply.PerformClick() : p.Button_Exit.PerformClick()
                         End Sub
        Try
            Assert.Equal(0, V.dataTable_Info(0).Rows.Count)
            Premi(c.Label5A)
            c.TextBox5B_2.Text = "1"
            Premi(c.Button5B_2)
            Gira(Function() V.fg_scriviNetFileAP = -1 AndAlso V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0, 60)
            Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2940), c.RichTextBox5B_1.Text)
            Assert.Equal("B1B2C3D4", V.Info_AP(0).MacAddress)
            Assert.Equal({"00AA0002"}, V.dataTable_Info(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("MacAddress"))))
        Finally
            dialoghi.Altro = Nothing
            FineReteTipo0(c, dietro)
        End Try
    End Sub

    ''' <summary>
    ''' Over the TCP link the XMODEM replies are not read (they come through the CP2110 alone): the
    ''' transfer ends as a failure, with only the three CANs sent after the access point's last command.
    ''' </summary>
    <Fact>
    Public Sub Network_APReplacement_OverTcpEndsAsAFailure()
        Avvia()
        Dim c As FormImposta_NET = FinestraRete()
        dialoghi.NomeFile = cartella & "salvata_tcp.bin"
        IO.File.WriteAllText(dialoghi.NomeFile, "ed=2;ED;HD35EDW1NB;20000002;00AA0002;1.50;2019/06/01;LAB;ROOM;60;0/0/1/21/2/30" & vbCrLf)
        dialoghi.Altro = Sub(d)
                             Dim p = TryCast(d, Form_Request_Password)
                             If p Is Nothing Then Return
                             p.TextBox1.Text = "9876" : p.Button_Apply.PerformClick() : p.Button_Exit.PerformClick()
                         End Sub
        Dim righe As New Concurrent.ConcurrentQueue(Of String)
        ap.Risponditore = Function(r)
                              righe.Enqueue(r)
                              Return ap.Rispondi(r)
                          End Function
        Try
            Premi(c.Label5A)
            c.TextBox5B_2.Text = "1"
            Premi(c.Button5B_2)
            Gira(Function() V.fg_scriviNetFileAP = -1 AndAlso c.RichTextBox5B_1.Text.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2747)), 60)
            ' The line after DNT: the CANs, then the next command (each command ends with CR and a zero byte).
            Gira(Function() righe.SkipWhile(Function(r) Not r.Contains(">DNT;")).Count() > 1)
            Assert.Matches("^\x18{0,3}\x00?<", righe.SkipWhile(Function(r) Not r.Contains(">DNT;")).ElementAt(1))
            Assert.Equal(2, ap.Nodi.Count)
        Finally
            dialoghi.Altro = Nothing
            ap.Risponditore = Nothing
            c.Dispose()
        End Try
    End Sub

End Class
