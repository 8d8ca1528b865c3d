''' <summary>A device's Modbus register list read through the access point stand-in (GRM) from its setup window.</summary>
Partial Public Class HD35APSDeviceTests

    <Fact>
    Public Sub Setup_EndDevice_ModbusRegisterList_SavedWhereChosen_UnknownAddressEndsWithItsError()
        Avvia()
        Connetti()
        V.SetED_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim c As FormImposta_ED = SetupED(2)
        Dim file As String = cartella & "registri_002.txt"
        dialoghi.NomeFile = file
        Try
            Premi(c.Button7B_1)
            Gira(Function() IO.File.Exists(file) AndAlso c.Button7B_1.Enabled)
            Assert.Equal({"0;2;1;0;0;1"}, IO.File.ReadAllLines(file))
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2335), c.Label5.Text)
            ap.Nodi.RemoveAt(1)   ' the device has left the access point's network
            Premi(c.Button7B_1)
            Gira(Function() c.Button7B_1.Enabled)
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2336), c.Label5.Text)
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
