Partial Public Class FormImposta_APW

    ''' <summary>
    ''' Shows setup page num, 0 to 17, in the order of the click handlers: each row is the menu
    ''' panel, its label and the page panel whose title repeats the label's text.
    ''' </summary>
    Private Sub Seleziona(ByVal num As Integer)
        ReinizializzaTimeoutScreenSaver()
        Dim elenco() As String = {
            "Panel1A Label1A Panel1B", "Panel2 Label6A Panel3", "Panel4 Label10A Panel5",
            "Panel6 Label7A Panel9", "Panel10 Label2A Panel7", "Panel8 Label11A Panel11",
            "Panel12 Label4A Panel13", "Panel16 Label3A Panel19", "Panel22 Label5A Panel23",
            "Panel17 Label9A Panel20", "Panel18 Label12A Panel21", "Panel15 Label8A Panel14",
            "Panel39 Label13A Panel33", "Panel38 Label14A Panel35", "Panel37 Label15A Panel36",
            "Panel42 Label16A Panel43", "Panel41 Label17A Panel45", "Panel40 Label18A Panel44"}
        Dim voci(elenco.Length - 1, 2) As String
        For i As Integer = 0 To elenco.Length - 1
            Dim nomi() As String = elenco(i).Split(" "c)
            For j As Integer = 0 To 2
                voci(i, j) = nomi(j)
            Next
        Next
        SelezionaVoce(Me, voci, num)
    End Sub

End Class
