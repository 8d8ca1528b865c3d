' Calls ReinizializzaTimeoutScreenSaver whenever the user clicks labels, buttons, panels,
' pictures, lists, pickers or status strips on this form, so those clicks count as activity. The
' handlers are grouped by the form's control sets, and most of them do nothing else. The handler
' for RadioButton3 and RadioButton4 also clears fg_lowpowerParametri, enables Button_Apply and
' shows PictureBox3, unless fg_load is True.
Partial Public Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One routine serves both radio buttons, so either choice has the same effect. CheckedChanged
    ''' fires for the button being cleared as well as the one being set, so one click runs this
    ''' twice; every step gives the same result on repeat.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged, RadioButton3.CheckedChanged
        ' The reset comes before the fg_load check, so a change counts as activity even while
        ' fg_load is True.
        ReinizializzaTimeoutScreenSaver()

        If fg_load = True Then Exit Sub

        ' The change is only marked here; it stays pending until Button_Apply is used, and nothing
        ' else is sent from this handler.
        fg_lowpowerParametri = 0

        Button_Apply.Enabled = True

        PictureBox3.Visible = True

    End Sub

    ''' <summary>
    ''' Adding a control to this Handles list is all it takes to make its clicks reset the timeout.
    ''' </summary>
    Private Sub Label3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseClick, Label1B.MouseClick, Button1.MouseClick, Label2.MouseClick, PictureBox24.MouseClick, Label1B_1.MouseClick, Label1B_2.MouseClick, Label1B_3.MouseClick, Label1B_4.MouseClick, Button1B_1.MouseClick, Button1B_2.MouseClick, Panel6A.MouseClick, Panel1.MouseClick, Panel9.MouseClick, Panel1A.MouseClick, Panel2A.MouseClick, Panel3A.MouseClick, Panel4A.MouseClick, Panel5A.MouseClick, StatusStrip1.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Label2B_5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label58.MouseClick, Label2B.MouseClick, Label2B_1.MouseClick, Label2B_2.MouseClick, Label2B_3.MouseClick, Label2B_4.MouseClick, Label2B_5.MouseClick, Button2B_1.MouseClick, Label6.MouseClick, Label7.MouseClick, Panel2.MouseClick, Button4.MouseClick
        ReinizializzaTimeoutScreenSaver()

    End Sub

    Private Sub Button30_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button30.MouseClick, StatusStrip2.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' These labels are hooked through Click, with plain EventArgs, rather than MouseClick.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click, Label5.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub PictureBox4B_1W_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4B_1W.MouseClick, Label4B.MouseClick, Label4B_1.MouseClick, Label4B_2.MouseClick, Label4B_3.MouseClick, ComboBox4B_1.MouseClick, ListView4B_1.MouseClick, Button4B_1.MouseClick, PictureBox26.MouseClick, Button2.MouseClick, StatusStrip3.MouseClick, Label8.MouseClick, Button4B_2.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' ToolStripStatusLabel is a ToolStripItem rather than a Control, so it is hooked through
    ''' Click.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Panel3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseClick, Label5B.MouseClick, Label5B_4.MouseClick, Label5B_5.MouseClick, Label5B_6.MouseClick, PictureBox1.MouseClick, TextBox5B_2.MouseClick, PictureBox27.MouseClick, Button5B_2.MouseClick, Button5B_help.MouseClick, Label9.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Button3B_1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3B_1.MouseClick, Label3B.MouseClick, PictureBox32.MouseClick, Button3.MouseClick, Label3B_1.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' RadioButton3 and RadioButton4 also reach the CheckedChanged handler above, so a click on
    ''' them resets the timeout more than once.
    ''' </summary>
    Private Sub ComboBox6B_1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox6B_1.MouseClick, Label6B.MouseClick, PictureBox6B.MouseClick, Label6B_2.MouseClick, Button6.MouseClick, Panel6.MouseClick, PictureBox6B_1.MouseClick, NumericUpDown6B_1.MouseClick, Label6B_1.MouseClick, PictureBox6B_2.MouseClick, PictureBox6B_3.MouseClick, NumericUpDown6B_2.MouseClick, RadioButton1.MouseClick, RadioButton2.MouseClick, PictureBox2.MouseClick, NumericUpDown1.MouseClick, RadioButton3.MouseClick, RadioButton4.MouseClick, PictureBox3.MouseClick, Button_Reload.MouseClick, Button_Apply.MouseClick, TextBoxNET_Sinc.MouseClick, btntest.MouseClick, Label99.MouseClick, Label10.MouseClick, Label6B_3.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
