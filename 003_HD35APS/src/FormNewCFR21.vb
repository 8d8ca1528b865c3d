''' <summary>
''' Asked during the connection handshake (GetCMD_PC) when the access point answers that it is
''' not registered for 21 CFR Part 11 and the user has profile 2. Only OK leaves fg_resul_cfr at
''' 0, which makes the caller register the instrument and open FormInstrumentsManagement; Cancel
''' or closing the window leaves another value and the connection is aborted.
''' </summary>
Public Class FormNewCFR21

    Private Sub FormNewCFR21_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = caption_cfr21
        Label1.Text = StringaTesto(5606)
        With Info_AP(matr)
            Label2.Text = .InstrModel & vbCrLf & "SN: " & .InstrSN & vbCrLf & "MAC: " & .MacAddress
        End With
        Button_OK.Text = StringaTesto(1176)
        Button_Cancel.Text = StringaTesto(6)
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ReinizializzaTimeoutScreenSaver()
        fg_resul_cfr = 0
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        ReinizializzaTimeoutScreenSaver()
        fg_resul_cfr = -1
        Me.Close()
    End Sub

End Class
