Imports System.IO

''' <summary>
''' Tools > Cartella di lavoro: the data folder (DirectoryDati) where downloads, FTP files and
''' exports go. Apply creates the folder, sets DirectoryDati (always ending with "\") and keeps
''' the choice in DirectoryIni\CartellaDiLavoro.txt.
''' </summary>
Public Class FormCartellaDiLavoro

    ''' <summary>
    ''' Load fills the box with the current DirectoryDati, so pressing Apply without editing it
    ''' rewrites the same folder and the same CartellaDiLavoro.txt.
    ''' </summary>
    Private Sub FormCartellaDiLavoro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(674)
        Label1.Text = StringaTesto(674)
        Button_Sfoglia.Text = StringaTesto(5603)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        TextBox1.Text = DirectoryDati
    End Sub

    Private Sub Button_Sfoglia_Click(sender As Object, e As EventArgs) Handles Button_Sfoglia.Click
        ReinizializzaTimeoutScreenSaver()
        Using dlg As New FolderBrowserDialog
            dlg.SelectedPath = TextBox1.Text
            If dlg.ShowDialog() = DialogResult.OK Then TextBox1.Text = dlg.SelectedPath
        End Using
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        ' A blank or spaces-only box does nothing on Apply, and the form stays open.
        Dim cartella As String = TextBox1.Text.Trim
        If cartella = "" Then Exit Sub
        ' Other code joins DirectoryDati directly with names, as in DirectoryDati & "FTP\", so
        ' "D:\Dati" is stored as "D:\Dati\".
        If Not cartella.EndsWith("\") Then cartella &= "\"
        ' The folder is created first, so a bad path or a denied folder leaves DirectoryDati
        ' unchanged. If the file write fails, DirectoryDati has already changed but the saved
        ' choice has not.
        Try
            Directory.CreateDirectory(cartella)
            DirectoryDati = cartella
            File.WriteAllText(DirectoryIni & "CartellaDiLavoro.txt", cartella)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
