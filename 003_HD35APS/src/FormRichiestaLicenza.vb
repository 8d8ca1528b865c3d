''' <summary>
''' Help > Req_licPlus: prepares the text of a licence request (program, version, computer and the
''' connected access point) that the user completes and saves to a file to send to the supplier.
''' It only writes the request: no key or activation is made here; activation goes through
''' FormAttivazioneModuli and its checks.
''' </summary>
Public Class FormRichiestaLicenza

    Private Sub FormRichiestaLicenza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(638)
        Label1.Text = StringaTesto(5609)
        Button_Save.Text = StringaTesto(2468)
        Button_Exit.Text = StringaTesto(1007)
        Dim testo As New List(Of String) From {NOME_DELTALOG & " " & My.Application.Info.Version.ToString, "PC: " & Environment.MachineName}
        If Info_AP IsNot Nothing AndAlso Variabili.statoConnessione > 0 Then
            With Info_AP(matr)
                testo.Add("AP: " & .InstrModel & " SN " & .InstrSN & " MAC " & .MacAddress)
            End With
        End If
        testo.Add("")
        TextBox1.Text = String.Join(vbCrLf, testo)
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        Using dlg As New SaveFileDialog
            dlg.Filter = "Text (*.txt)|*.txt"
            dlg.FileName = "RichiestaLicenza_" & Environment.MachineName & ".txt"
            If dlg.ShowDialog() = DialogResult.OK Then
                IO.File.WriteAllText(dlg.FileName, TextBox1.Text)
                Me.Close()
            End If
        End Using
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
