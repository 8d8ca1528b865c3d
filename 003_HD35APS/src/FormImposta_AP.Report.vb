Partial Public Class FormImposta_AP

    ''' <summary>
    ''' The report of the settings shown (21 CFR Part 11 only, where the button is visible), as the
    ''' end device's and the alarm unit's setup windows print theirs.
    ''' </summary>
    Private Sub Button_reportAP_Click(sender As Object, e As EventArgs) Handles Button_reportAP.Click
        ReinizializzaTimeoutScreenSaver()
        FormReport_AP.ShowDialog()
    End Sub

End Class
