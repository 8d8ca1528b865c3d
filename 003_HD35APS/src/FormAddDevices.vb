''' <summary>
''' New network of Form_devices: the name typed in is added to the network list
''' (ToolStripComboBox1) and selected. fg_devices, set to 1 by the caller while this dialog is open,
''' goes back to 0 when it closes.
''' </summary>
Public Class FormAddDevices

    Private Sub FormAddDevices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(4706)
        Label1.Text = StringaTesto(4707)
        Button_Exit.Text = StringaTesto(1007)
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ReinizializzaTimeoutScreenSaver()
        Dim nome As String = TextBox1.Text.Trim
        If nome = "" Then Exit Sub
        With Form_devices.ToolStripComboBox1
            If Not .Items.Contains(nome) Then .Items.Add(nome)
            .SelectedItem = nome
        End With
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FormAddDevices_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        fg_devices = 0
    End Sub

End Class
