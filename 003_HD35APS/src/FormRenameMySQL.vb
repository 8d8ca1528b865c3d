''' <summary>
''' Rename dialog: the name of a MySQL session (Save as, Rename). fg_change marks unsaved edits,
''' and closing the form asks about them.
''' </summary>
Public Class FormRenameMySQL
    ''' <summary>
    ''' Set only by TextBox1_TextChanged after loading has finished, and cleared by SalvaNuovoNome.
    ''' </summary>
    Dim fg_change As Boolean = False
    ''' <summary>
    ''' Starts True so that any TextChanged raised before Load completes is ignored and does not
    ''' mark the name as edited; Load clears it as its last step.
    ''' </summary>
    Dim fg_load As Boolean = True
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Runs on every close path, including Button3 and the title-bar close button. Yes saves and
    ''' lets the close proceed, No closes without saving, and Cancel keeps the form open.
    ''' </summary>
    Private Sub FormRenameMySQL_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim r As DialogResult

        If fg_change = True Then
            ' The default button is Button3 of the box, which is Cancel, so pressing Enter keeps
            ' the form open.
            r = MessageBox.Show(StringaTesto(2469), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
            If r = Windows.Forms.DialogResult.Yes Then
                Call SalvaNuovoNome()
            End If
            If r = Windows.Forms.DialogResult.No Then

            End If
            If r = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub FormRenameMySQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True
        Me.Text = StringaTesto(2470)
        Me.Label1.Text = StringaTesto(2471)
        Me.Button2.Text = StringaTesto(73)
        Me.Button3.Text = StringaTesto(1007)

        ' Saving is disabled until the text actually changes, while the close button is always
        ' available.
        Me.Button2.Enabled = False
        Me.Button3.Enabled = True

        fg_load = False
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call ReinizializzaTimeoutScreenSaver()
        Call SalvaNuovoNome()
    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then
            Exit Sub
        End If
        Me.Button2.Enabled = True
        fg_change = True
    End Sub


    ''' <summary>
    ''' fg_change is cleared before DialogResult is set. When the form is shown modally, setting
    ''' DialogResult closes it, and FormClosing then finds no pending edit and does not ask again.
    ''' </summary>
    Private Sub SalvaNuovoNome()
        Me.Button2.Enabled = False
        fg_change = False
        ' FormImposta_MySQL reads the new name from TextBox1.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' A single handler covers clicks on the text box, the label and both buttons, and each click
    ''' resets the screen-saver timeout.
    ''' </summary>
    Private Sub TextBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseClick, Button2.MouseClick, Label1.MouseClick, Button3.MouseClick
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
