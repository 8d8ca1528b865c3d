''' <summary>
''' A device's address changed from its setup form (SN through the access point): the device
''' answers at the new address and the program moves it there. Each test's access point is new.
''' </summary>
Partial Public Class HD35APSDeviceTests

    <Fact>
    Public Sub Setup_Repeater_NewAddressApplied_AnswersThere_ShownThereAfterReconnect()
        Avvia()
        Connetti()
        ap.Nodi(1).Tipo = "RE"
        V.SetRE_state = -1
        SetupDallaGriglia(2)
        Gira(Function() Application.OpenForms.OfType(Of FormImposta_RE).Any AndAlso V.fg_load_setupRE)
        Dim c As FormImposta_RE = Application.OpenForms.OfType(Of FormImposta_RE).First
        Try
            c.comboBox2B_1.SelectedItem = "005"
            Premi(c.Button_Apply)
            Gira(Function() V.SetRE_state = -1 AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.Equal(5, ap.Nodi(1).Indirizzo)
            Assert.Equal("<005>D3;RIP5", ap.Rispondi("<005>D3;RIP5").Trim)
            Assert.True(V.Info_NET(0, 5).Present)
            Assert.Equal("00AA0002", V.Info_NET(0, 5).MacAddress)
            Assert.False(V.Info_NET(0, 2).Present)
        Finally
            c.Dispose()
        End Try
        f.Strip_Connet.PerformClick()
        Connetti()
        Assert.Equal({"1", "5"}, f.dataGridView_Principale.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("AddrID").Value)))
    End Sub

End Class
