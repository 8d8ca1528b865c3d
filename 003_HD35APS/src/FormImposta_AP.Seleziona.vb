Partial Class FormImposta_AP

    ''' <summary>Shows setup page num, 1 to 9 (PanelnA/LabelnA with PanelnB; there is no page 5).</summary>
    Private Sub Seleziona(ByVal num As Integer)
        ReinizializzaTimeoutScreenSaver()
        Dim voci(9, 2) As String
        For i As Integer = 1 To 9
            If i = 5 Then Continue For
            voci(i, 0) = "Panel" & i & "A" : voci(i, 1) = "Label" & i & "A" : voci(i, 2) = "Panel" & i & "B"
        Next
        SelezionaVoce(Me, voci, num)
    End Sub

End Class
