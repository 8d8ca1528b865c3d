' Lets the user load an activation file (.act) and apply it to the instrument selected by
' Info_AP(matr). Bt_1_Click reads the file as an XML DataTable. It checks the stored checksum
' against InserisciCodice and the serial against the instrument. On success it sets
' FlagTerminatoAggiornamento to 0 and sets fg_save_cfr21 by product name. While that flag is 0, no
' second file can be loaded and closing asks for confirmation. Clicks, moves and resizes reset the
' screen saver timeout.
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Security.Cryptography

Public Class FormAttivazioneModuli
    Dim FileDirOrigine As String
    ''' <summary>
    ''' Pre-fills the file name in the open dialog.
    ''' </summary>
    Dim FileNameStr As String

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormAttivazioneModuli_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' -1 is the idle state. Any other value means an activation was accepted, so the user is
        ' asked before leaving, and answering Yes keeps the form open.
        If FlagTerminatoAggiornamento <> -1 Then
            Dim Messaggio As MsgBoxStyle = MessageBox.Show(StringaTesto(632), StringaTesto(623), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Messaggio = vbNo Then
                e.Cancel = False
            End If
            If Messaggio = vbYes Then
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub FormAttivazioneModuli_Invalidated(sender As Object, e As System.Windows.Forms.InvalidateEventArgs) Handles Me.Invalidated
    End Sub

    Private Sub FormAttivazioneModuli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(623)
        Label1.Text = StringaTesto(625)
        TextBox1.Text = ""
        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""
        bt_1.Text = StringaTesto(1138)
        bt_2.Text = StringaTesto(6)
        Label2.Text = ""
        ' Level "1" shows the green component icon and text 2864; any other level shows the
        ' warning icon and text 2865.
        If Info_AP(matr).Level = "1" Then
            PictureBox1.Image = My.Resources.component_green1
            Label2.Text = StringaTesto(2864)
        Else
            PictureBox1.Image = My.Resources.warning5
            Label2.Text = StringaTesto(2865)
        End If
    End Sub

    Private Sub Bt_2_Click(sender As Object, e As EventArgs) Handles bt_2.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub Bt_1_Click(sender As Object, e As EventArgs) Handles bt_1.Click
        ReinizializzaTimeoutScreenSaver()
        ' Once a file has been accepted the flag is 0, so further clicks do nothing.
        If FlagTerminatoAggiornamento <> -1 Then Exit Sub
        With OpenFileDialog1
            .InitialDirectory = DirectoryDati
            .Filter = "act files (*.act)|*.act"
            .FilterIndex = 1
            .DefaultExt = "act"
            .FileName = FileNameStr
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
            Dim FILEINFO As FileInfo = New FileInfo(TextBox1.Text)
            ' The comparison is case-sensitive, so ".ACT" is ignored; any other extension only
            ' leaves the path in TextBox1.
            If FILEINFO.Extension = ".act" Then
                Dim MyDtSet As New DataTable
                Dim Checksum As String
                MyDtSet.ReadXml(TextBox1.Text)
                ' Only the first row is read: column 13 holds the checksum, column 0 the serial
                ' and column 12 the product name.
                Checksum = MyDtSet.Rows(0).Item(13).ToString
                Dim Codice As String = InserisciCodice(MyDtSet)
                If Codice = Checksum Then
                    If Info_AP(matr).InstrSN = MyDtSet.Rows(0).Item(0).ToString Then
                        FlagTerminatoAggiornamento = 0
                        fg_save_cfr21 = -1
                        ' fg_save_cfr21 becomes 0 only for "HD35AP CFR21", compared after
                        ' trimming; otherwise it stays -1.
                        If MyDtSet.Rows(0).Item(12).ToString.Trim = "HD35AP CFR21" Then fg_save_cfr21 = 0
                    Else
                        MessageBox.Show(StringaTesto(3572) & vbCrLf & _
                                        StringaTesto(3573), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Either failure resets the flag to -1, so the form stays idle and another
                        ' file can be chosen.
                        FlagTerminatoAggiornamento = -1
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(StringaTesto(3574), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FlagTerminatoAggiornamento = -1
                    Exit Sub
                End If

            End If
        End If
    End Sub

    Private Sub Bt_1_MouseClick(sender As Object, e As MouseEventArgs) Handles StatusStrip2.MouseClick, bt_2.MouseClick, bt_1.MouseClick, TextBox1.MouseClick, Label1.MouseClick, Panel1.MouseClick, PictureBox1.MouseClick, Label2.MouseClick
        ReinizializzaTimeoutScreenSaver()

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click, Label4.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
