' Shows the devices window. On load it fills the toolbar buttons, the action buttons and the
' strumenti, serial, user_code and group captions with localized text looked up by numeric key in
' Dizionario. Every handler first calls ReinizializzaTimeoutScreenSaver, so any user activity
' restarts the screen saver countdown before another window opens.
Imports MySql.Data.MySqlClient
Public Class Form_devices

    ''' <summary>
    ''' Moving the form counts as activity too, since this handler is attached to both Resize and
    ''' Move.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move

        ReinizializzaTimeoutScreenSaver()

    End Sub


    Private Sub Form_devices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts with an empty status label.
        Me.ToolStripStatusLabel1.Text = ""
        'definisco i bottoni
        Me.ToolStripButton1.Text = Dizionario.StringaTesto(2006)
        Me.ToolStripButton1.ToolTipText = Dizionario.StringaTesto(2006)
        Me.ToolStripButton2.Text = Dizionario.StringaTesto(2007)
        Me.ToolStripButton2.ToolTipText = Dizionario.StringaTesto(2007)
        Me.HelpToolStripButton.Text = Dizionario.StringaTesto(15)
        Me.HelpToolStripButton.ToolTipText = Dizionario.StringaTesto(15)

        Me.Button1.Text = Dizionario.StringaTesto(73)
        Me.Button2.Text = Dizionario.StringaTesto(6)

        Me.strumenti.Text = Dizionario.StringaTesto(2008)
        Me.serial.Text = Dizionario.StringaTesto(2009)
        Me.user_code.Text = Dizionario.StringaTesto(2010)
        Me.group.Text = Dizionario.StringaTesto(2011)

    End Sub

    ''' <summary>
    ''' Bound to ToolStripButton1 despite its name; it opens the default FormImposta_NET instance
    ''' non-modally, so this window stays usable.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ReinizializzaTimeoutScreenSaver()

        FormImposta_NET.Show()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ReinizializzaTimeoutScreenSaver()


    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        ReinizializzaTimeoutScreenSaver()
        FormHelpView.Show()

    End Sub


    Private Sub NuovoNetworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoNetworkToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ' The shared fg_devices flag is set before FormAddDevices is created. The dialog then runs
        ' modally and is disposed by Using when it closes.
        fg_devices = 1


        Using f As New FormAddDevices

            f.ShowDialog()
        End Using
    End Sub

    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click
        ReinizializzaTimeoutScreenSaver()


    End Sub
End Class
