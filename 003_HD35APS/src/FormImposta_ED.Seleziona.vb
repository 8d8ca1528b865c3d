Partial Class FormImposta_ED

    ''' <summary>
    ''' Shows setup page num, 1 to 12: pages 1 to 10 are PanelnA/LabelnA with PanelnB, 11 is
    ''' Panel11A, which shows the calibration page Panel5B, and 12 is Panel20A with Panel20B.
    ''' </summary>
    Private Sub Seleziona(ByVal num As Integer)
        ReinizializzaTimeoutScreenSaver()
        Dim voci(12, 2) As String
        For i As Integer = 1 To 12
            Dim n As String = If(i = 12, "20", i.ToString)
            voci(i, 0) = "Panel" & n & "A" : voci(i, 1) = "Label" & n & "A"
            voci(i, 2) = "Panel" & If(i = 11, "5", n) & "B"
        Next
        SelezionaVoce(Me, voci, num)
        If num = 5 OrElse num = 11 Then MostraSottopannelloCal()
    End Sub

    ''' <summary>
    ''' The calibration page shows, under its title (Panel8), the one sub-panel that serves the device
    ''' and hides the others: Panel3 for the models whose analogue inputs setED_ch0_meas..setED_ch3_meas
    ''' read from its Cb_anx_ and N_an_ controls; else the sub-panel of the first channel whose measure
    ''' has one: relative humidity (1) Panel5B_1, the probe's 75 %/33 % steps; solar radiation (9)
    ''' Panel5B_4, the pyranometer coefficient; CO (11) and CO2 (16) Panel5B_2; wind speed (26) and
    ''' direction (27) Panel5B_5, the wind parameters. Any other device shows none.
    ''' </summary>
    Private Sub MostraSottopannelloCal()
        Dim modelliAnx() As String = {"HD50GH", "HD35EDWHE", "HD35EDLWHE", "HD35EDLWH", "HD35EDLMT", "HD35EDMT", "HD35EDWH", "HD33MT",
                                      "HD33LMT", "HD33MT4b", "HD33LMT4b", "LR35WHE", "LR35LWHE", "LR35WH", "LR35LWH"}
        Dim perMisura As New Dictionary(Of String, Panel) From {{"1", Panel5B_1}, {"9", Panel5B_4}, {"11", Panel5B_2}, {"16", Panel5B_2}, {"26", Panel5B_5}, {"27", Panel5B_5}}
        Dim dispositivo As Struct_info_NET = Info_NET(matr, IndirizzoSetup)
        Dim scelto As Panel = If(modelliAnx.Contains(dispositivo.InstrModel), Panel3,
            If(dispositivo.ch_vect, New Soglia() {}).Where(Function(c) c.fgChPresent AndAlso perMisura.ContainsKey(If(c.fgTipoMeas, ""))).Select(Function(c) perMisura(c.fgTipoMeas)).FirstOrDefault())
        For Each p As Panel In {Panel3, Panel5B_1, Panel5B_2, Panel5B_3, Panel5B_4, Panel5B_5, Panel5B_6, Panel5B_7, Panel5B_8, Panel5B_9, Panel5B_10, Panel5B_11, Panel5B_12}
            p.Visible = (p Is scelto)
        Next
        If scelto IsNot Nothing Then scelto.Location = New Point(0, Panel8.Bottom)
    End Sub

End Class
