''' <summary>
''' Lists the log sessions held by the connected HD208, as its GI reply left them in
''' listaSessioniLog (MDIParent1.LeggiSessioniLogHD208 opens this window once the reply is in).
''' </summary>
Public Class FormScaricoDati_HD208

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormScaricoDati_HD208_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(4708)
        Button_Exit.Text = StringaTesto(1007)
        ListBox1.Items.Clear()
        If listaSessioniLog IsNot Nothing Then
            For Each sessione As String In listaSessioniLog.Split({";"c, "#"c, ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
                ListBox1.Items.Add(sessione.Trim)
            Next
        End If
        Label1.Text = StringaTesto(4708) & ": " & ListBox1.Items.Count
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
