''' <summary>
''' Writes the user code of one node: the node is chosen by its network address, the code typed in
''' TextBox2B_1. Apply hands the request to MDIParent1 (ImpostazioniAllUserCode, setAll_UserCode),
''' which queues "&lt;NNN&gt;D3;code" and writes the outcome in Label5.
''' </summary>
Public Class FormUsercode

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormUsercode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(2010)
        Label1.Text = StringaTesto(2008)
        Label2.Text = StringaTesto(2010)
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        ComboBox1.Items.Clear()
        For i As Integer = 1 To 254
            If Info_NET(matr, i).Present Then
                ComboBox1.Items.Add(String.Format("{0:000}", i) & " " & Info_NET(matr, i).InstrType & "_" & Info_NET(matr, i).MacAddress)
            End If
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>Shows the chosen node's present code, so the user edits it rather than retyping it.</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        TextBox2B_1.Text = Info_NET(matr, CInt(ComboBox1.Text.Substring(0, 3))).UserCode
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        If fg_req_All_user_code = 1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        IndirizzoSetup = ComboBox1.Text.Substring(0, 3)
        fg_req_All_user_code = 0
        set_All_userCode = 0
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
