''' <summary>
''' Shown (modeless) by MDIParent1 while it creates or alters the database tables, and closed by
''' it when they are done.
''' </summary>
Public Class FormWaitAggiornamentoDataBase

    Private Sub FormWaitAggiornamentoDataBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = NOME_DELTALOG
        Label1.Text = StringaTesto(5600)
    End Sub

End Class
