Imports System.IO

''' <summary>
''' The UART settings of the CP2110 link (baud rate, data bits, parity, stop bits, flow control):
''' OK saves them in UartConfig.txt ("115200;8;N;1;No") and in Variabili, where the next connect
''' reads them.
''' </summary>
Public Class FormConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The baud rate box keeps the default editable style, unlike the other four, so a rate that is
    ''' not in the list can be typed in; ButtonOK_Click checks whatever text ends up here.
    ''' </summary>
    Friend WithEvents ComboBaudRate As New ComboBox
    Friend WithEvents ComboDataBits As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents ComboParity As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents ComboStopBits As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents ComboFlowControl As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' Because the button carries DialogResult.OK, the dialog closes after the Click handler runs
    ''' unless the handler sets the form's DialogResult back to None.
    ''' </summary>
    Friend WithEvents ButtonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Friend WithEvents ButtonCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "UART configuration"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(260, 200)
        ComboBaudRate.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200", "230400"})
        ComboDataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
        ComboParity.Items.AddRange(New Object() {"N", "O", "E", "M", "S"})
        ComboStopBits.Items.AddRange(New Object() {"1", "2"})
        ComboFlowControl.Items.AddRange(New Object() {"No", "RTS/CTS"})
        Dim names() As String = {"Baud rate", "Data bits", "Parity", "Stop bits", "Flow control"}
        Dim combos() As ComboBox = {ComboBaudRate, ComboDataBits, ComboParity, ComboStopBits, ComboFlowControl}
        ' Each row sits 30 pixels below the previous one, and the label is 3 pixels lower than its
        ' box so the texts line up; for example, row 2 (Parity) puts its label at y 75 and its
        ' combo at y 72.
        For i As Integer = 0 To combos.Length - 1
            Controls.Add(New System.Windows.Forms.Label With {.Text = names(i), .Location = New Point(12, 15 + i * 30), .AutoSize = True})
            combos(i).Location = New Point(110, 12 + i * 30)
            Controls.Add(combos(i))
        Next
        ButtonOK.Location = New Point(90, 165)
        ButtonCancel.Location = New Point(175, 165)
        Controls.AddRange(New Control() {ButtonOK, ButtonCancel})
        AcceptButton = ButtonOK
        CancelButton = ButtonCancel
    End Sub

    Private Sub FormConfiguration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The baud rate is set through Text so that a stored rate not in the list still shows. The
        ' other boxes use SelectedItem, so a stored value that is not one of their items leaves
        ' that box with no selection.
        ComboBaudRate.Text = Variabili.m_edit_baudrate
        ComboDataBits.SelectedItem = Variabili.m_comboDataBits
        ComboParity.SelectedItem = Variabili.m_comboParity
        ComboStopBits.SelectedItem = Variabili.m_comboStopBits
        ComboFlowControl.SelectedItem = Variabili.m_comboFlowControl
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim baud As UInteger
        ' TryParse leaves baud at 0 when it fails, so the zero test also covers text that is not a
        ' number; "0" and "-9600" are both refused. The dialog stays open and nothing is stored.
        If Not UInteger.TryParse(ComboBaudRate.Text.Trim, baud) Or baud = 0 Then
            MessageBox.Show("Baud rate?", Variabili.NomeProgramma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DialogResult = DialogResult.None
            Return
        End If
        Variabili.m_baudRate = baud
        ' The text is rebuilt from the parsed number, so " 115200 " is stored and saved as
        ' "115200".
        Variabili.m_edit_baudrate = baud.ToString
        Variabili.m_comboDataBits = ComboDataBits.Text
        Variabili.m_comboParity = ComboParity.Text
        Variabili.m_comboStopBits = ComboStopBits.Text
        Variabili.m_comboFlowControl = ComboFlowControl.Text
        ' The file in the application folder is overwritten with the five values in a fixed order:
        ' baud, data bits, parity, stop bits, flow. Variabili already holds the new values before
        ' this write runs.
        File.WriteAllText(My.Application.Info.DirectoryPath + "\UartConfig.txt", String.Join(";", Variabili.m_edit_baudrate, Variabili.m_comboDataBits,
                          Variabili.m_comboParity, Variabili.m_comboStopBits, Variabili.m_comboFlowControl))
    End Sub
End Class
