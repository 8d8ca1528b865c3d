''' <summary>
''' Builds a list of email names in a list box and, when the form closes, writes them into the To,
''' Cc or Bcc field of Frm_emailsender as one semicolon-separated string. Add appends the typed
''' text, Delete removes the selected entries, and StringaTesto supplies the button captions at
''' load.
''' </summary>
Public Class Form_AddName_email
    Private Sub Form_AddName_email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Bt_DEL.Text = StringaTesto(4517)
        Bt_ADD.Text = StringaTesto(4518)
        Bt_Exit.Text = StringaTesto(4519)
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Function VerificaNomeEmail(ByVal nomeEmail As String) As Boolean
        Dim i As Integer
        ' Blank or whitespace-only text returns False; any other text returns True.
        If nomeEmail.Trim = "" Then
            Return False
        Else
            If Lb_AllName.Items.Count > 0 Then
                For i = 0 To Lb_AllName.Items.Count - 1 Step 1

                Next i
            End If
            Return True
        End If
    End Function

    Private Sub Bt_ADD_Click(sender As Object, e As EventArgs) Handles Bt_ADD.Click
        If VerificaNomeEmail(Tb_CurrentName.Text) Then
            ' The text is stored untrimmed; trimming happens only when the form closes.
            Lb_AllName.Items.Add(Tb_CurrentName.Text)
        End If
    End Sub

    Private Sub Bt_DEL_Click(sender As Object, e As EventArgs) Handles Bt_DEL.Click
        Dim i As Integer
        If Lb_AllName.Items.Count > 0 Then
            ' Walking from the last index down keeps RemoveAt from shifting items not yet checked.
            For i = Lb_AllName.Items.Count - 1 To 0 Step -1
                If Lb_AllName.GetSelected(i) = True Then
                    Lb_AllName.Items.RemoveAt(i)
                End If
            Next i
        End If
    End Sub

    Private Sub Form_AddName_email_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer
        Dim txt As String
        txt = ""
        If Lb_AllName.Items.Count > 0 Then
            ' Example: items "a " and "b" give "a;b", with no trailing semicolon.
            For i = 0 To Lb_AllName.Items.Count - 2
                txt = txt + Lb_AllName.Items(i).ToString.Trim + ";"
            Next i
            txt = txt + Lb_AllName.Items(Lb_AllName.Items.Count - 1).ToString.Trim
        End If

        ' An empty list still writes "" to the chosen field; values other than 0, 1 and 2 change
        ' nothing.
        Select Case fg_output_email
            Case 0
                Frm_emailsender.txtTo.Text = txt
            Case 1
                Frm_emailsender.txtCc.Text = txt
            Case 2
                Frm_emailsender.txtBcc.Text = txt
        End Select
    End Sub
End Class
