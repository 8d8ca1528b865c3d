''' <summary>
''' Tools > connectionType: how the program reaches the access point (TipoConnessione "0" CP2110
''' USB, "1" TCP server on TcpPort, "2" TCP client to TcpAddress:TcpPort, "3" HD208 USB, "4" TCP
''' multi-client to elencoTcpMultiAddress, "ip:port#ip:port"). Apply sets the globals and keeps them
''' in DirectoryIni\ConnectionType.txt, one a line in that order; the multi-client list is shown
''' in the main window at the next start.
''' </summary>
Public Class ConnectionType

    Private Function Radio() As RadioButton()
        Return New RadioButton() {RadioButton0, RadioButton1, RadioButton2, RadioButton3, RadioButton4}
    End Function

    Private Sub ConnectionType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(1913)
        Label1.Text = StringaTesto(1919)
        Label2.Text = StringaTesto(3179)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        Dim tipo As Integer
        If Not Integer.TryParse(TipoConnessione, tipo) OrElse tipo < 0 OrElse tipo > 4 Then tipo = 0
        Radio()(tipo).Checked = True
        TextBox_Indirizzo.Text = TcpAddress
        TextBox_Porta.Text = TcpPort
        TextBox_Elenco.Text = If(elencoTcpMultiAddress, "").Replace("#", vbCrLf)
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        Dim tipo As Integer = Array.FindIndex(Radio(), Function(r) r.Checked)
        Dim porta As Integer
        If (tipo = 1 OrElse tipo = 2) AndAlso Not Integer.TryParse(TextBox_Porta.Text.Trim, porta) Then
            MessageBox.Show(StringaTesto(3179), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim voci As New List(Of String)
        For Each riga As String In TextBox_Elenco.Lines
            If riga.Trim <> "" Then voci.Add(riga.Trim)
        Next
        If tipo = 4 AndAlso (voci.Count = 0 OrElse voci.Exists(Function(v) Not v.Contains(":"))) Then
            MessageBox.Show(StringaTesto(1919) & ": ip:port", NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        TipoConnessione = tipo.ToString
        TcpAddress = TextBox_Indirizzo.Text.Trim
        TcpPort = TextBox_Porta.Text.Trim
        elencoTcpMultiAddress = String.Join("#", voci)
        IO.File.WriteAllLines(DirectoryIni & "ConnectionType.txt", {TipoConnessione, TcpAddress, TcpPort, elencoTcpMultiAddress})
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
