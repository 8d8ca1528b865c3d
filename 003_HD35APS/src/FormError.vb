''' <summary>
''' Shows a warning dialog whose content is chosen by an error bit number. The constructor loads the
''' warning icon and the localized button captions, then fills the panel for bit 2. The user must
''' pick one of two radio options before OK is enabled, and OK and Cancel both simply close the
''' form. Every handler here, including clicks on the labels, panel and picture, calls
''' ReinizializzaTimeoutScreenSaver.
''' </summary>
Public Class FormError

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        PictureBox1.Image = My.Resources.warning3
        btnOK.Text = StringaTesto(1015)
        btnCancel.Text = StringaTesto(1007)
        ' Places the panel at a fixed client position below the header before ViewError makes it
        ' visible.
        Panel_bit2.Location = New System.Drawing.Point(0, 80)
        ' The bit is fixed at 2, so the form always opens with the bit 2 title, labels and
        ' options.
        ViewError(2)
    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Selects the panel and texts for the given bit; with any value other than 2 the form is left
    ''' unchanged.
    ''' </summary>
    Private Sub ViewError(ByVal bit As Integer)

        Select Case bit

            Case 0


            Case 1




            Case 2
                Panel_bit2.Visible = True
                Me.Text = "Bit Err 2"
                Me.Label3.Text = StringaTesto(1806)
                lblMessage1.Text = StringaTesto(2024)
                lblMessage2.Text = StringaTesto(2025)
                RadioButton1.Text = StringaTesto(2026)
                RadioButton2.Text = StringaTesto(2027)

                ' Both options start unchecked and OK starts disabled, so the user has to make an
                ' explicit choice; either CheckedChanged handler enables OK.
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                btnOK.Enabled = False

            Case 3


            Case 4


            Case 5


            Case 6

            Case 7


            Case 8


            Case 9


            Case 10

            Case 11


            Case 12


        End Select

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ReinizializzaTimeoutScreenSaver()
        Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ReinizializzaTimeoutScreenSaver()
        Close()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        btnOK.Enabled = True
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        btnOK.Enabled = True
    End Sub

    Private Sub FormError_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' One handler covers clicks on all these controls, so a click anywhere on the dialog counts as
    ''' user activity.
    ''' </summary>
    Private Sub PictureBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseClick, btnOK.MouseClick, btnCancel.MouseClick, RadioButton1.MouseClick, RadioButton2.MouseClick, Panel_bit2.MouseClick, Label1.MouseClick, lblMessage1.MouseClick, lblMessage2.MouseClick, Label3.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
