''' <summary>
''' The network window's device jobs (toolbar Network, FormImposta_NET): adding the devices a search
''' finds outside the network, removing one, the search for the best radio channel.
''' </summary>
Partial Public Class HD35APSDeviceTests

    ''' <summary>Connected, the network window open from the toolbar, its read done.</summary>
    Private Function FinestraRete() As FormImposta_NET
        ' Connects, then clears the network setup step and both CFR21 flags, so the window opens
        ' with no job running.
        Connetti()
        V.SetNET_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        ' The menu item is enabled only once the connected state shows.
        Gira(Function() f.ReteToolStripMenuItem.Enabled)
        f.ReteToolStripMenuItem.PerformClick()
        Dim c As FormImposta_NET = HD35AP_S.My.MyProject.Forms.FormImposta_NET
        Gira(Function() c.Button_Reload.Enabled)   ' opening reads the network
        Return c
    End Function

    Private Function Griglia() As IEnumerable(Of String)
        ' AddrID values as strings, in grid row order, so a test can compare them with {"1", "2"}.
        Return f.dataGridView_Principale.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("AddrID").Value))
    End Function

    <Fact>
    Public Sub Network_AddDevices_SearchFindsADeviceOutsideTheNetwork_AddedWithItsSerial_ListedInTheGrid()
        Avvia()
        ' Moving node 2 from the network to the neighbours makes the search find it outside the
        ' network.
        ap.Vicini.Add(ap.Nodi(1)) : ap.Nodi.RemoveAt(1)   ' device 2 in range, outside the network
        Dim c As FormImposta_NET = FinestraRete()
        Try
            Premi(c.Panel1A)
            Premi(c.Button1B_1)
            ' The search is done when the step is back at -1 with exactly one checkbox, one per
            ' device found.
            Gira(Function() V.SetNET_state = -1 AndAlso c.ChkBox.Length = 1)
            Premi(c.ChkBox(0))
            c.TxtBox(0).Text = "20000001"   ' another device's serial number: refused
            Premi(c.Button1B_2)
            ' A wrong serial starts no add request, so the flag stays at -1.
            Assert.Equal(-1, V.fg_req_NET_AddDevices)
            c.TxtBox(0).Text = "20000002"
            Premi(c.Button1B_2)
            Gira(Function() V.SetNET_state = -1 AndAlso V.fg_req_NET_AddDevices = -1)
            Assert.Contains(ap.Nodi, Function(n) n.Indirizzo = 2)
        Finally
            c.Dispose()
        End Try
        ' After the window closes, the main grid lists both addresses.
        Assert.Equal({"1", "2"}, Griglia())
    End Sub

    <Fact>
    Public Sub Network_RemoveDevices_TickedDeviceLeavesTheNetworkAndTheGrid()
        Avvia()
        Dim c As FormImposta_NET = FinestraRete()
        Try
            Premi(c.Panel2A)
            ' The checkbox's Name is the device address, so this ticks device 2.
            Premi(c.ChkBox1.First(Function(b) b.Name = "2"))
            Premi(c.Button2B_1)
            Gira(Function() V.SetNET_state = -1 AndAlso V.fg_req_NET_DeleteDevices = -1)
            Assert.DoesNotContain(ap.Nodi, Function(n) n.Indirizzo = 2)
        Finally
            c.Dispose()
        End Try
        Assert.Equal({"1"}, Griglia())
    End Sub

    <Fact>
    Public Sub Network_OptimalChannel_EachChannelListed_BestChannelShown()
        Avvia()
        Dim c As FormImposta_NET = FinestraRete()
        Try
            Premi(c.Panel4A)
            Premi(c.Button4B_1)
            Gira(Function() V.SetNET_state = -1 AndAlso V.fg_req_NET_SearchOptimalChannel = -1)
            ' SF replies one line per channel and then a final line with the best channel.
            Dim righe() As String = ap.Rispondi("<000>SF").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(righe.Length - 1, c.ListView4B_1.Items.Count)
            ' "<000>SF;" is 8 characters, so Substring(8) leaves only the text that the status
            ' label shows.
            Assert.Equal(righe.Last.Substring(8), c.ToolStripStatusLabel1.Text)
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
