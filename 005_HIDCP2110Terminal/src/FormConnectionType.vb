Imports System.IO
Imports System.Text

''' <summary>
''' The link of the terminal: 0 CP2110 (HID), 1 TCP server, 2 TCP client, 3 HD208 (HID), with the
''' TCP port and address. OK saves them in Connection.txt ("CONN_MODE=0;1470;127.0.0.1") and in
''' Variabili; the terminal then sets itself up for the new link.
''' </summary>
Public Class FormConnectionType
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The position of an entry in this list is the connection code stored in
    ''' Variabili.TipoConnessione, from 0 to 3.
    ''' </summary>
    Friend WithEvents ComboType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 160}
    Friend WithEvents TextPort As New TextBox
    Friend WithEvents TextAddress As New TextBox With {.Width = 160}
    Friend WithEvents ButtonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Friend WithEvents ButtonCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Connection type"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(290, 140)
        ComboType.Items.AddRange(New Object() {"serial (HID)", "TCP server", "TCP client", "HD208 (HID)"})
        Dim names() As String = {"Connection", "TCP port", "TCP address"}
        Dim boxes() As Control = {ComboType, TextPort, TextAddress}
        For i As Integer = 0 To boxes.Length - 1
            Controls.Add(New System.Windows.Forms.Label With {.Text = names(i), .Location = New Point(12, 15 + i * 30), .AutoSize = True})
            boxes(i).Location = New Point(110, 12 + i * 30)
            Controls.Add(boxes(i))
        Next
        ButtonOK.Location = New Point(120, 105)
        ButtonCancel.Location = New Point(205, 105)
        Controls.AddRange(New Control() {ButtonOK, ButtonCancel})
        AcceptButton = ButtonOK
        CancelButton = ButtonCancel
    End Sub

    Private Sub FormConnectionType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Val turns the stored code text into a number, so "2" selects "TCP client" and text with
        ' no leading digits gives 0, the serial entry.
        ComboType.SelectedIndex = CInt(Val(Variabili.TipoConnessione))
        TextPort.Text = Variabili.TcpPort
        TextAddress.Text = Variabili.TcpAddress
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim port As Integer
        Dim address As System.Net.IPAddress = Nothing
        ' The port and address are checked whatever link is chosen, so even the HID modes need a
        ' port from 1 to 65535 and a valid IP address. OrElse skips the address parse once the
        ' port has already failed.
        If Not Integer.TryParse(TextPort.Text.Trim, port) OrElse port < 1 OrElse port > 65535 OrElse
           Not System.Net.IPAddress.TryParse(TextAddress.Text.Trim, address) Then
            MessageBox.Show("TCP port or address?", Variabili.NomeProgramma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DialogResult = DialogResult.None
            Return
        End If
        Variabili.TipoConnessione = ComboType.SelectedIndex.ToString
        Variabili.TcpPort = port.ToString
        Variabili.TcpAddress = address.ToString
        File.WriteAllText(My.Application.Info.DirectoryPath + "\Connection.txt",
                          "CONN_MODE=" & Variabili.TipoConnessione & ";" & Variabili.TcpPort & ";" & Variabili.TcpAddress & vbCrLf, Encoding.ASCII)
    End Sub
End Class
