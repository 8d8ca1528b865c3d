''' <summary>
''' Progress of the connection sequence. MDIParent1 moves ProgressBar2 to the step of
''' LetturaInizialeNetwork it has reached (GetIni_NET) and writes the step in Label1; the
''' sequence closes the form at its last step (P0) or when the connection is aborted.
''' </summary>
Public Class FormInConnessione

    Private Sub FormInConnessione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = NOME_DELTALOG
        Label1.Text = StringaTesto(2497)
        ProgressBar2.Value = 0
    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move, Me.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
