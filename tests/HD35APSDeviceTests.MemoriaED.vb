''' <summary>An end device's own memory downloaded from its setup window, over connection type 1.</summary>
Partial Public Class HD35APSDeviceTests

    ''' <summary>Connection type 1: the program listens on its port and an access point calls in, in place of the one of Avvia.</summary>
    Private Sub ConnettiTipo1()
        ap.Ferma()
        Dim porta As Integer = PortaLibera()
        V.TipoConnessione = "1" : V.TcpPort = porta.ToString
        ap = HD35APDevice.ApDevice.Carica("connect=127.0.0.1:" & porta & vbLf & IMPOSTAZIONI.Replace("{modello}", "HD35AP").Replace("{livello}", "0").Replace("{password}", ""))
        f.Strip_Connet.PerformClick()
        ap.Avvia()
        Gira(Function() V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0)
    End Sub

    <Fact>
    Public Sub Setup_EndDevice_MemoryDownloadOverType1_StoresTheRecordsOfTheRange()
        Avvia()
        ConnettiTipo1()
        V.SetED_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim c As FormImposta_ED = SetupED(1)
        Try
            Dim fine As Date = ap.Inizio.AddMinutes(30)
            c.DateTimePicker6B_1.Value = ap.Inizio : c.DateTimePicker6B_2.Value = ap.Inizio
            c.DateTimePicker6B_3.Value = fine : c.DateTimePicker6B_4.Value = fine
            Premi(c.Button6B_1)
            Gira(Function() V.fg_dump_fromED = -1 AndAlso c.Button6B_1.Enabled)
            Assert.Contains("<001>M;", c.RichTextBox6B_1.Text)   ' the device's data as they came
            ' Its 31 records of the range (one a minute), in its measure table of the access point's database.
            Dim tabella As String = " FROM ap_a1b2c3d4.ed_00aa0001 WHERE TYPE = 'M' AND DATE_TIME BETWEEN '" & ap.Inizio.ToString("yyyy-MM-dd HH:mm:ss") & "' AND '" & fine.ToString("yyyy-MM-dd HH:mm:ss") & "'"
            Gira(Function() Convert.ToInt64(Sql("SELECT COUNT(*)" & tabella)) = 31)
            Assert.Equal(ap.Misura(ap.Nodi(0), 1, fine), CDbl(Sql("SELECT MEAS_2" & tabella & " ORDER BY DATE_TIME DESC LIMIT 1")), 1)
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
