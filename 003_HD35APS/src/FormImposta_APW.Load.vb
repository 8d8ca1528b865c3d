' Prepares the options form when it loads: it fixes the window size, starts with Apply disabled,
' fills labels, clears every input and test-result field, selects the first page and then applies
' permission gating. Abilitazioni_cfr runs last in the load sequence and is public, so it can be
' called again later. Reset_BackColor hides a fixed set of picture boxes.
Imports System.Security.Cryptography
Imports itextsharp.text.pdf
Imports System.Drawing.Drawing2D
Imports MySql.Data.MySqlClient
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Despite its name, this changes only Visible on each picture box and touches no colour.
    ''' </summary>
    Public Sub Reset_BackColor()
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
        PictureBox30.Visible = False
        PictureBox31.Visible = False
        PictureBox32.Visible = False
        PictureBox3B_1.Visible = False
        PictureBox7.Visible = False
        PictureBox11.Visible = False
        PictureBox12.Visible = False
        PictureBox13.Visible = False
        PictureBox14.Visible = False
        PictureBox15.Visible = False
        PictureBox16.Visible = False
        PictureBox17.Visible = False
        PictureBox40.Visible = False
        PictureBox38.Visible = False
        PictureBox47.Visible = False
        PictureBox48.Visible = False
        PictureBox49.Visible = False
        PictureBox39.Visible = False
        PictureBox41.Visible = False
        PictureBox4.Visible = False
        PictureBox22.Visible = False
        PictureBox7B_1.Visible = False
        PictureBox7B_5.Visible = False
        PictureBox23.Visible = False
        PictureBox7B_7.Visible = False
        PictureBox24.Visible = False
        PictureBox26.Visible = False
        PictureBox37.Visible = False
        PictureBox20.Visible = False
        PictureBox43.Visible = False
        PictureBox_ping_url.Visible = False
        PictureBox58.Visible = False
        PictureBox57.Visible = False
        PictureBox56.Visible = False
        PictureBox55.Visible = False
        PictureBox71.Visible = False
        PictureBox68.Visible = False
        PictureBox67.Visible = False

    End Sub

    Private Sub OptionAPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The screen-saver timeout is restarted first, so opening this form counts as user
        ' activity.
        ReinizializzaTimeoutScreenSaver()

        ' On every load, Apply starts disabled and fg_req_reset starts False.
        Button_Apply.Enabled = False
        fg_req_reset = False

        Button26.Image = My.Resources.check22
        Button26.BackColor = SystemColors.Control

        Me.Cursor = Cursors.WaitCursor
        ' Setting MaximumSize and MinimumSize to the same value as Size pins the form at 600 by
        ' 478, so the user cannot resize it.
        Me.Size = New Size(600, 478)
        Me.MaximumSize = New Size(600, 478)
        Me.MinimumSize = New Size(600, 478)

        ' Timer1 gets a one-second tick but stays stopped here; other code must enable it.
        Timer1.Interval = 1000
        Timer1.Enabled = False

        ' Panel1 becomes 189 by 363 pixels (3×63 by 3×121).
        Panel1.Size = New Size(3 * 63, 3 * 121)

        CaricaLabel()
        InizilizzaTextBox()
        Seleziona(0)
        ' Permissions are applied after Seleziona(0), so the first page is chosen before any
        ' panels are disabled.
        Abilitazioni_cfr()
    End Sub

    Public Sub Abilitazioni_cfr()
        'CFR 
        Dim fg As Boolean = True
        ' When fg_CFR21_part11 is False, the method returns at once and the panels keep their
        ' current state.
        If Not fg_CFR21_part11 Then Exit Sub
        ' The profile picks which table's n08 value to read, and Rows(0) needs that table to hold
        ' at least one row. For example, profile "1" with n08 = "0" in dt_superuser disables all
        ' eleven panels. Any other profile value leaves fg True, so the panels are enabled.
        Select Case Info_USER.profile
            Case "0"
                If dt_user.Rows(0)("n08").ToString = "0" Then fg = False
            Case "1"
                If dt_superuser.Rows(0)("n08").ToString = "0" Then fg = False
            Case "2"
                If dt_admin.Rows(0)("n08").ToString = "0" Then fg = False
        End Select
        Panel7.Enabled = fg
        Panel19.Enabled = fg
        Panel13.Enabled = fg
        Panel23.Enabled = fg
        Panel3.Enabled = fg
        Panel9.Enabled = fg
        Panel14.Enabled = fg
        Panel20.Enabled = fg
        Panel5.Enabled = fg
        Panel11.Enabled = fg
        Panel21.Enabled = fg
    End Sub

    ''' <summary>
    ''' Each status icon is reset to check1 and hidden, so a previous test result is not shown on a
    ''' fresh load.
    ''' </summary>
    Private Sub InizilizzaTextBox()

        TextBox7.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = ""
        Label82.Text = ""
        Label83.Text = ""
        Label84.Text = ""
        Label85.Text = ""
        TextBoxEMAILTEST.Text = ""

        Label95.Text = ""
        PictureBox53.Image = My.Resources.check1
        PictureBox53.Visible = False
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBoxFTPTEST.Text = ""

        Label98.Text = ""
        PictureBox54.Image = My.Resources.check1
        PictureBox54.Visible = False
        TextBoxHTTPTEST.Text = ""

        Label77.Text = ""
        PictureBox60.Image = My.Resources.check1
        PictureBox60.Visible = False
        TextBoxSERVERTEST.Text = ""

        Label107.Text = ""
        PictureBox69.Image = My.Resources.check1
        PictureBox69.Visible = False

    End Sub

End Class
