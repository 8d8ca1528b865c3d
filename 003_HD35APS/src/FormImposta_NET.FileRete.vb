' Event handlers of the network settings form that turn clicks and edits into pending requests
' instead of doing the network work themselves. Most action buttons follow one sequence: reset the
' screen-saver timeout, run up to two password dialogs depending on fg_CFR21_IxteNix and
' fg_CFR21_part11, refuse to go on unless SetNET_state is -1, ask for confirmation, then reset a
' per-operation fg_ flag to 0 and store a new SetNET_state value. File operations first collect a
' path through an open or save dialog and leave it in shared fields (strFileName, soloNome,
' path_netfile) for the code that acts on that state. Parameter editors only mark a setting as
' changed and enable Button_Apply, which then posts state 0.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System
Imports System.Runtime.InteropServices

Partial Public Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new device search: after the usual checks and a Yes/No confirmation (No is the
    ''' default button), it removes the previous result controls, disables itself and posts state 0
    ''' with fg_req_NET_SearchDevices reset to 0.
    ''' </summary>
    Private Sub Button1B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1B_1.Click
        Dim dresult As DialogResult
        ReinizializzaTimeoutScreenSaver()

        ' Resetting fg_verify_Password to -2 before the dialog means only a 0 written during this
        ' dialog counts as success, so a 0 left from an earlier check cannot let the click
        ' through. When both compliance flags are set, both dialogs must be passed in turn.
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        ' SetNET_state -1 is the idle value; any other value means a request is still pending, so
        ' a second operation is refused with message 2713 instead of overwriting it. None of the
        ' handlers in this file set it back to -1.
        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        dresult = MessageBox.Show(StringaTesto(2373), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If dresult = DialogResult.No Then
            Exit Sub
        End If
        ' Takes the controls built for the previous search off the form before a new search is
        ' posted.
        For i As Integer = 0 To ChkBox.Length - 1
            ChkBox(i).Dispose()
        Next
        For i As Integer = 0 To TxtBox.Length - 1
            TxtBox(i).Dispose()
        Next
        Button1B_1.Enabled = False
        fg_req_NET_SearchDevices = 0
        SetNET_state = 0



    End Sub

    ''' <summary>
    ''' Requests that the checked devices be added. ChkBox and TxtBox are parallel arrays: TxtBox(i)
    ''' holds the serial number typed for the device shown by ChkBox(i).
    ''' </summary>
    Private Sub Button1B_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1B_2.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        ' With no listed devices there is nothing to add, so message 2393 is shown.
        If ChkBox.Length = 0 Then
            MessageBox.Show(StringaTesto(2393), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Every checked row is validated before anything is posted, so one wrong serial number
        ' aborts the whole request; unchecked rows are never validated.
        For i As Integer = 0 To ChkBox.Length - 1
            If ChkBox(i).Checked = True Then
                If MatchSN(i) = False Then
                    MessageBox.Show(StringaTesto(2394), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        Next

        ' Reached only when all checked rows passed; the first checked row found posts add state 1
        ' and leaves. If no row is checked the loop falls through to message 2406.
        For i As Integer = 0 To ChkBox.Length - 1
            If ChkBox(i).Checked = True Then
                Button1B_2.Enabled = False
                fg_req_NET_AddDevices = 0
                SetNET_state = 1
                Exit Sub
            End If
        Next

        MessageBox.Show(StringaTesto(2406), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub


    ''' <summary>
    ''' Returns True only when the serial typed in TxtBox(k) matches the one stored for the device
    ''' named by ChkBox(k). The trimmed text must be exactly 8 characters long; anything else fails
    ''' before the table is searched.
    ''' </summary>
    Private Function MatchSN(ByVal k As Integer) As Boolean
        Dim ts As String = TxtBox(k).Text.Trim
        Dim ca() As Char = ts.ToCharArray
        If ca.Length <> 8 Then
            Return False
        End If
        ' The checkbox caption must contain an underscore: the piece between the first and second
        ' underscore, trimmed, is used as the MAC address key. For a caption "Dev_ X1 _extra" the
        ' key is "X1".
        Dim ss() As String = ChkBox(k).Text.Split(CType("_", Char))
        Dim s0 As String = ss(1).Trim

        ' Scans the 256 slots of Info_NET for row matr; the first slot whose MacAddress equals the
        ' key decides the result, so a later slot with the same MAC is never examined. If no slot
        ' matches, the function returns False.
        For j As Integer = 0 To 255
            If s0 = Info_NET(matr, j).MacAddress Then
                If Info_NET(matr, j).InstrSN = TxtBox(k).Text.Trim Then
                    Return True
                Else
                    Return False
                End If

            End If
        Next

        Return False

    End Function


    ''' <summary>
    ''' Each panel, its label and its picture share one handler, so a click anywhere on the tile
    ''' selects it. Panel4A passes 3 and Panel3A passes 4, so the number is not taken from the
    ''' control name.
    ''' </summary>
    Private Sub Panel1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1A.Click, Label1A.Click, PictureBox1A.Click
        Seleziona(1)
    End Sub


    Private Sub Panel2A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2A.Click, Label2A.Click, PictureBox2A.Click
        Seleziona(2)
    End Sub

    Private Sub Panel4A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4A.Click, Label4A.Click, PictureBox4A.Click
        Seleziona(3)
    End Sub
    Private Sub Panel3A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3A.Click, Label3A.Click, PictureBox3A.Click
        Seleziona(4)
    End Sub

    Private Sub Panel5A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5A.Click, Label5A.Click, PictureBox5A.Click
        Seleziona(5)
    End Sub

    Private Sub Panel6A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel6A.Click, Label6A.Click, PictureBox6A.Click
        Seleziona(6)
    End Sub

    ''' <summary>
    ''' Requests deletion of devices listed in ChkBox1. Only the first checked box is examined: it
    ''' triggers a single confirmation, and the handler exits whether the answer is Yes or No. An
    ''' empty list shows 2404; a list with nothing checked falls through to 2403.
    ''' </summary>
    Private Sub Button2B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2B_1.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        If ChkBox1.Length > 0 Then
            For i As Integer = 0 To ChkBox1.Length - 1
                If ChkBox1(i).Checked = True Then
                    Dim dresult = MessageBox.Show(StringaTesto(2405), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    If dresult = DialogResult.Yes Then
                        fg_req_NET_DeleteDevices = 0
                        SetNET_state = 2
                    End If
                    Exit Sub
                End If
            Next
        Else
            MessageBox.Show(StringaTesto(2404), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub
        End If

        MessageBox.Show(StringaTesto(2403), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Starts the optimal channel search: ListView4B_1 and received_optimal_channel are cleared
    ''' before state 2 is posted, so earlier results do not remain next to the new request.
    ''' </summary>
    Private Sub Button4B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4B_1.Click
        Dim dresult As DialogResult
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        dresult = MessageBox.Show(StringaTesto(2137), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If dresult = DialogResult.No Then
            Exit Sub
        End If
        Button4B_1.Enabled = False
        ListView4B_1.Items.Clear()
        fg_req_NET_SearchOptimalChannel = 0
        received_optimal_channel = ""
        SetNET_state = 2

    End Sub
    ''' <summary>
    ''' Requests the RF channel change after confirmation; the status label is cleared and the
    ''' button disabled before state 3 is posted.
    ''' </summary>
    Private Sub Button4B_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4B_2.Click
        Dim dresult As DialogResult
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        dresult = MessageBox.Show(StringaTesto(2143), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If dresult = DialogResult.No Then
            Exit Sub
        End If
        ToolStripStatusLabel1.Text = ""
        Button4B_2.Enabled = False

        fg_req_NET_changechRF = 0
        SetNET_state = 3

    End Sub
    ''' <summary>
    ''' Reaches ScriviFileRete_AP only after TextBox5B_2 holds a numeric value and a further
    ''' password dialog succeeds.
    ''' </summary>
    Private Sub Button5B_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5B_2.Click
        Dim isNumber As Boolean
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        ' The button is disabled from here on, so every later exit path re-enables it; the earlier
        ' exits happen before this point and leave it untouched.
        Button5B_2.Enabled = False

        ' KeyPress filtering does not see pasted text, so the content is checked again here; an
        ' empty box also fails IsNumeric.
        isNumber = IsNumeric(TextBox5B_2.Text)
        If Not isNumber Then
            MessageBox.Show(StringaTesto(2744), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Button5B_2.Enabled = True
            Exit Sub
        End If
        ' This dialog starts from -1 rather than -2 and, unlike the compliance checks, shows no
        ' message on failure; any value other than 0 just re-enables the button.
        fg_verify_Password = -1
        Form_Request_Password.ShowDialog()
        If fg_verify_Password <> 0 Then
            Button5B_2.Enabled = True
            Exit Sub
        End If
        ' ScriviFileRete_AP only records the chosen file and posts state 6, so the button is
        ' enabled again right after the request is stored.
        ScriviFileRete_AP()
        Button5B_2.Enabled = True


    End Sub
    ''' <summary>
    ''' Asks for a two-part confirmation, then lets the user pick a .bin network file starting in
    ''' DirectoryDati. On OK it shows the wait cursor, resets the progress bar to 0 of 100 in steps
    ''' of 1, stores the bare file name in soloNome and the full path in strFileName, and posts
    ''' state 6 with fg_scriviNetFileAP reset; No or Cancel posts nothing.
    ''' </summary>
    Private Sub ScriviFileRete_AP()
        Dim dresult As DialogResult
        Dim ss1 As String = StringaTesto(2737) & vbCrLf & vbCrLf & StringaTesto(2738)
        dresult = MessageBox.Show(ss1, NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If dresult = DialogResult.No Then
            Exit Sub
        End If


        With Me.OpenFileDialog1
            .InitialDirectory = DirectoryDati
            .DefaultExt = "bin"
            .Filter = "Network files (*.bin)|*.bin"
            .FileName = ""
        End With

        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.Title = ""

        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 1
        ' Refresh repaints the form at once, so the wait cursor and emptied progress bar are
        ' visible before the handler returns.
        Me.Refresh()

        soloNome = OpenFileDialog1.SafeFileName
        strFileName = OpenFileDialog1.FileName
        fg_scriviNetFileAP = 0
        SetNET_state = 6
    End Sub

    ''' <summary>
    ''' Calls LeggiFileRete_AP with the confirmation question enabled; since that call only posts
    ''' state 5, the button is re-enabled immediately afterwards.
    ''' </summary>
    Private Sub Button3B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3B_1.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        Button3B_1.Enabled = False

        LeggiFileRete_AP(True)

        Button3B_1.Enabled = True


    End Sub
    ''' <summary>
    ''' Asks where to save, proposing "netfile_ap_" plus the MAC address of Info_AP(matr) plus
    ''' ".bin"; for a MAC of "M1" the suggestion is netfile_ap_M1.bin. Returns the full path, or an
    ''' empty string on Cancel or failure, which callers treat as nothing to do.
    ''' </summary>
    Private Function DestinationFile() As String
        With Me.SaveFileDialog1
            .FileName = "netfile_ap_" & Info_AP(matr).MacAddress & ".bin"
            .InitialDirectory = DirectoryDati
            .DefaultExt = "bin"
            .Filter = "Network files (*.bin)|*.bin"
            .OverwritePrompt = True
            .Title = StringaTesto(2735)
        End With

        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Return ""
        End If

        Try
            Dim fi As New FileInfo(Me.SaveFileDialog1.FileName)
            Dim fileReader As String
            fileReader = ""
            ' Writing empty text creates the file, or truncates an existing one to zero length,
            ' before the path is handed on; an exception here, such as a lack of write access, is
            ' shown to the user and turns into an empty return.
            System.IO.File.WriteAllText(fi.FullName, fileReader)

            Return fi.FullName
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' With _message True the user first confirms message 2736; both branches then do the same
    ''' thing: a non-empty path from DestinationFile goes to path_netfile and state 5 is posted with
    ''' fg_leggiNetFileAP reset.
    ''' </summary>
    Private Sub LeggiFileRete_AP(ByVal _message As Boolean)
        If _message Then
            Dim ss1 As String = StringaTesto(2736)
            Dim dresult As DialogResult
            dresult = MessageBox.Show(ss1, NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dresult = DialogResult.No Then
                Exit Sub
            End If
            Dim filename As String = DestinationFile()
            If filename <> "" Then
                path_netfile = filename
                fg_leggiNetFileAP = 0
                SetNET_state = 5
            End If
        Else
            Dim filename As String = DestinationFile()
            If filename <> "" Then
                path_netfile = filename
                fg_leggiNetFileAP = 0
                SetNET_state = 5
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets only digits and Backspace into TextBox5B_2: a digit returns early with Handled left
    ''' False, Backspace (character code 8, the value of Keys.Back) sets it False, and any other key
    ''' sets Handled True so the character is dropped.
    ''' </summary>
    Private Sub TextBox5B_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5B_2.KeyPress
        ReinizializzaTimeoutScreenSaver()
        Dim state As Boolean
        If IsNumeric(e.KeyChar) Then
            Return
        End If
        Select Case Asc(e.KeyChar)
            Case Keys.Back
                state = False
            Case Else
                state = True
        End Select
        e.Handled = state
    End Sub

    ''' <summary>
    ''' fg_load is True while values are being filled in by code, so those changes are ignored; a
    ''' user change sets fg_set_net_jointoken to 0, enables Apply and shows the change marker
    ''' PictureBox6B_1.
    ''' </summary>
    Private Sub NumericUpDown6B_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown6B_1.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then
            Exit Sub
        End If
        fg_set_net_jointoken = 0
        Button_Apply.Enabled = True
        PictureBox6B_1.Visible = True
    End Sub

    ''' <summary>
    ''' Same pattern for NumericUpDown6B_2, resetting fg_set_net_maxhop and showing PictureBox6B_2.
    ''' </summary>
    Private Sub NumericUpDown6B_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown6B_2.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then
            Exit Sub
        End If
        fg_set_net_maxhop = 0
        Button_Apply.Enabled = True
        PictureBox6B_2.Visible = True
    End Sub


    ''' <summary>
    ''' The selection change is ignored while either fg_load or fg_load_setupNet is True; otherwise
    ''' fg_set_net_latenza is reset and the change is marked with PictureBox6B_3.
    ''' </summary>
    Private Sub ComboBox6B_1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6B_1.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then
            Exit Sub
        End If
        If fg_load_setupNet = True Then
            Exit Sub
        End If
        fg_set_net_latenza = 0
        Button_Apply.Enabled = True
        PictureBox6B_3.Visible = True
    End Sub
    ''' <summary>
    ''' Starts a reload by raising fg_leggiInfoNET and fg_leggiInfoAP. Apply, Reload, Exit and
    ''' Panel9 are disabled and the wait cursor is shown so nothing else can be started meanwhile;
    ''' none of them are re-enabled here, and SetNET_state is neither checked nor changed.
    ''' </summary>
    Private Sub LeggiInfoNET()
        Button_Apply.Enabled = False
        Button_Reload.Enabled = False
        Button_Exit.Enabled = False
        Panel9.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        fg_leggiInfoNET = True
        fg_leggiInfoAP = True


    End Sub
    ''' <summary>
    ''' Reload runs the compliance password checks but, unlike the action buttons, does not require
    ''' SetNET_state to be -1.
    ''' </summary>
    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        LeggiInfoNET()


    End Sub
    ''' <summary>
    ''' Sends the pending parameter edits: after the checks and a two-part warning, Apply is
    ''' disabled and state 0 is posted.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        Dim dresult As DialogResult
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If


        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        dresult = MessageBox.Show(StringaTesto(3243) & vbCrLf & StringaTesto(3244), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        If dresult = DialogResult.No Then
            Exit Sub
        End If

        Button_Apply.Enabled = False
        SetNET_state = 0

    End Sub
    ''' <summary>
    ''' Each help button stores an anchor in arg_help_view before a FormHelpView is created; Show is
    ''' non-modal, so each click opens another help window.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Add_device"
        Dim f As New FormHelpView
        f.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Remove_device"
        Dim f As New FormHelpView
        f.Show()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Ricerca_canale"
        Dim f As New FormHelpView
        f.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Save_network"
        Dim f As New FormHelpView
        f.Show()
    End Sub
    Private Sub Button5B_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5B_help.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Sostituzione_AP"
        Dim f As New FormHelpView
        f.Show()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Codice_rete"
        Dim f As New FormHelpView
        f.Show()
    End Sub
    ''' <summary>
    ''' Clears the previous result in TextBoxNET_Sinc, Label99 and PictureBox55, disables the button
    ''' and posts state 9 with fg_sincronizzaNetAP reset.
    ''' </summary>
    Private Sub Btntest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntest.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If SetNET_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        TextBoxNET_Sinc.Text = ""
        Label99.Text = ""
        PictureBox55.Visible = False
        btntest.Enabled = False
        fg_sincronizzaNetAP = 0
        SetNET_state = 9
    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons and NumericUpDown1. Switching radio buttons raises
    ''' CheckedChanged for both the one turned off and the one turned on; since the handler only
    ''' sets flags, the second run has the same effect as the first.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged, NumericUpDown1.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then
            Exit Sub
        End If
        fg_lowpowerParametri = 0
        Button_Apply.Enabled = True
        PictureBox2.Visible = True
    End Sub
End Class
