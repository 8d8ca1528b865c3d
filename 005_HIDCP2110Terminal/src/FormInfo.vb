''' <summary>
''' Info HID: the device information of the terminal's open CP2110 (VID, PID, serial, path, part
''' number, version, manufacturer, product), as the terminal read it at connect.
''' </summary>
Public Class FormInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListInfo As New ListView With {.View = View.Details, .Dock = DockStyle.Fill, .FullRowSelect = True}
    Friend WithEvents ButtonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Info HID"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(420, 230)
        ' The two headerless columns hold the field name and its value.
        ListInfo.Columns.Add("", 100)
        ListInfo.Columns.Add("", 300)
        Controls.Add(ListInfo)
        Controls.Add(ButtonOK)
        AcceptButton = ButtonOK
    End Sub

    Private Sub FormInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The terminal form is looked up among the open forms instead of being passed in, and the
        ' first Form1 found is used. The list is cleared before the check, so with no terminal
        ' open it opens empty.
        Dim terminal As Form1 = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
        ListInfo.Items.Clear()
        If terminal Is Nothing Then Return
        Dim names() As String = {"VID", "PID", "Serial", "Path", "Part number", "Version", "Manufacturer", "Product"}
        ' The values are paired with the names by index, so both arrays must keep the same order
        ' and length of eight.
        Dim values() As TextBox = {terminal.m_vid, terminal.m_pid, terminal.m_serial, terminal.m_path, terminal.m_partNumber,
                                   terminal.m_version, terminal.m_manufacturer, terminal.m_product}
        For i As Integer = 0 To names.Length - 1
            ListInfo.Items.Add(New ListViewItem(New String() {names(i), values(i).Text}))
        Next
    End Sub
End Class
