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
    End Sub

End Class
