''' <summary>
''' A settings form for automatic startup and data download. Load reads key=value pairs from
''' startSetup.txt into shared globals, creating the file with defaults if it is missing, and checks
''' whether a startup shortcut exists; it then copies those values into the controls. While fg_load
''' is True, the change handlers ignore control events. After that, any edit sets fg_change, enables
''' button_1 and disables the download menu item. Saving runs optional password dialogs, then writes
''' the shortcut and the text file and clears the dirty state. Closing with unsaved edits asks
''' whether to save first, and the download item starts or stops a memory dump through MDIParent1.
''' </summary>
Public Class FormSetupScaricoDati
    ''' <summary>
    ''' Stays True until FormSetupScaricoDati_Load has filled the controls, so the values LoadSetup
    ''' assigns do not mark the form as changed.
    ''' </summary>
    Dim fg_load As Boolean = True
    ''' <summary>
    ''' Set by every change handler and cleared only when SalvaConfigurazione completes its write;
    ''' FormClosing reads it to decide whether to prompt.
    ''' </summary>
    Dim fg_change As Boolean = False


    Private Sub FormSetupScaricoDati_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim risp As DialogResult
        If fg_change Then
            ' Cancel is the default button (Button3), so pressing Enter keeps the form open rather
            ' than saving or discarding.
            risp = MessageBox.Show(Dizionario.StringaTesto(1559), NOME_EVTAVIA, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            If risp = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf risp = Windows.Forms.DialogResult.Yes Then
                ' Yes runs the same path as the save button, including its password checks, which
                ' may refuse and exit early.
                Button_1_Click(button_1, EventArgs.Empty)
                ' If the password was refused or the file write failed, fg_change is still True,
                ' so the close is cancelled and the edits are kept; answering No closes and
                ' discards them.
                If fg_change Then e.Cancel = True
            ElseIf risp = Windows.Forms.DialogResult.No Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moving or resizing the window counts as user activity for the screen saver timeout.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
    ''' <summary>
    ''' Makes the Startup folder match winStart: it creates or overwrites the shortcut to the
    ''' executable when winStart is True and deletes it when False. Errors are swallowed, so on the
    ''' next load LoadSetup derives the checkbox from whether the file actually exists.
    ''' </summary>
    Private Sub CreateShortCut()
        Dim di As IO.FileInfo = New IO.FileInfo(Application.StartupPath)
        Dim cartella As String = My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\"
        If winStart Then
            Try
                ' Late-bound COM object (Windows only), so the member calls below resolve only at
                ' run time.
                Dim WshShell = CreateObject("WScript.Shell")
                Dim MyShortcut
                MyShortcut = WshShell.CreateShortcut(cartella & "\HD35AP-S.lnk")
                MyShortcut.Arguments = ""
                MyShortcut.Description = "Shortcut to HD35AP-S.exe"
                MyShortcut.TargetPath = Application.StartupPath & "\HD35AP-S.exe"
                ' For a WScript shortcut, WindowStyle 1 opens the target in a normal window.
                MyShortcut.WindowStyle = 1
                MyShortcut.Save()
            Catch ex As Exception
            End Try
        Else
            Try
                ' File.Delete does not throw when the file is already absent, so unticking the
                ' option twice is harmless.
                IO.File.Delete(cartella & "\HD35AP-S.lnk")
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Copies the controls into the shared globals, updates the shortcut, then writes the file. The
    ''' shortcut is changed before the write, so a failed write still leaves the new shortcut state
    ''' in place.
    ''' </summary>
    Private Sub SalvaConfigurazione()

        winStart = CheckBox_start_program_pc_on.Checked
        CreateShortCut()

        startMinimized = CheckBox3.Checked
        startWithProg = CheckBox2.Checked
        speedRN = TrackBar1.Value
        ' If no radio button is checked, startRNFrom keeps its previous value.
        If RadioButton1.Checked Then startRNFrom = "1"
        If RadioButton2.Checked Then startRNFrom = "2"
        If RadioButton3.Checked Then startRNFrom = "3"

        Dim dataRif As Date = DateTimePicker1.Value
        Dim oraRif As Date = DateTimePicker2.Value
        ' Builds a twelve-character stamp from the date of DateTimePicker1 and the time of
        ' DateTimePicker2. The year is padded to four digits and its first two are dropped (year 7
        ' becomes "0007" and then "07"), followed by two digits each for month, day, hour, minute
        ' and second.
        startRN_FromDate = String.Format("{0:0000}", dataRif.Year).Substring(2) & String.Format("{0:00}", dataRif.Month) & String.Format("{0:00}", dataRif.Day) & String.Format("{0:00}", oraRif.Hour) & String.Format("{0:00}", oraRif.Minute) _
            & String.Format("{0:00}", oraRif.Second)
        ' When the write fails, the method stops before resetting button_1 and fg_change, so the
        ' form stays dirty and closing will prompt again.
        If Not SaveKeyRegister(startMinimized, startWithProg, speedRN, startRNFrom, startRN_FromDate, MDIParent1.m_comboDeviceList.Text) Then Exit Sub
        If statoConnessione = 2 Then
            ' The change handlers disabled this item; it is re-enabled only when statoConnessione
            ' equals 2.
            ScaricodatiToolStripMenuItem.Enabled = True

        Else
            ScaricodatiToolStripMenuItem.Enabled = False
        End If
        button_1.Enabled = False
        fg_change = False

    End Sub
    ''' <summary>
    ''' Serialises the settings as CRLF-separated key=value lines and overwrites startSetup.txt as
    ''' UTF-8. Any exception returns False instead of propagating. The last line has no trailing
    ''' CRLF, which LoadSetup tolerates, and key order is irrelevant because LoadSetup matches by
    ''' name.
    ''' </summary>
    Private Function SaveKeyRegister(ByVal _startMinimized As Boolean, ByVal _startWithProg As Boolean, ByVal _speedRN As Integer, ByVal _startRNFrom As String, ByVal _startRN_FromDate As String, ByVal _serial As String) As Boolean
        Try
            Dim appoggio As String = ""
            If _startWithProg = False Then
                appoggio &= "startWithProg=False" & vbCrLf
            Else
                appoggio &= "startWithProg=True" & vbCrLf
            End If
            appoggio &= "startRNFrom=" & _startRNFrom & vbCrLf
            appoggio &= "startRN_FromDate=" & startRN_FromDate & vbCrLf
            If _startMinimized = False Then
                appoggio &= "startMinimized=False" & vbCrLf
            Else
                appoggio &= "startMinimized=True" & vbCrLf
            End If
            appoggio &= "speedRN=" & _speedRN

            ' DirectoryIni is joined without a separator, so it must already end with one.
            IO.File.WriteAllText(DirectoryIni & "startSetup.txt", appoggio, System.Text.Encoding.UTF8)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Private Sub LoadSetup()

        winStart = False
        ' winStart is read from the presence of the shortcut, not from the settings file.
        If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\HD35AP-S.lnk") Then
            winStart = True
        End If


        Dim txt As String
        Dim x() As String

        Try
            ' On first run the defaults are written: start option 3, the current time as a
            ' twelve-digit stamp in the same format as SalvaConfigurazione, and speed 1.
            If Not IO.File.Exists(DirectoryIni & "startSetup.txt") Then
                'creare il file di default
                Dim appoggio As String = ""
                Dim dataDefault As Date = Now
                Dim counterDefault As String = String.Format("{0:0000}", dataDefault.Year).Substring(2) & String.Format("{0:00}", dataDefault.Month) & String.Format("{0:00}", dataDefault.Day) & String.Format("{0:00}", dataDefault.Hour) & String.Format("{0:00}", dataDefault.Minute) _
                             & String.Format("{0:00}", dataDefault.Second)
                appoggio &= "startWithProg=False" & vbCrLf
                appoggio &= "startRNFrom=3" & vbCrLf
                appoggio &= "startRN_FromDate=" & counterDefault & vbCrLf
                appoggio &= "startMinimized=False" & vbCrLf
                appoggio &= "speedRN=1" & vbCrLf

                IO.File.WriteAllText(DirectoryIni & "startSetup.txt", appoggio, System.Text.Encoding.UTF8)

            End If

            txt = IO.File.ReadAllText(DirectoryIni & "startSetup.txt")
            ' Splits on CR only; the LF left at the start of each following piece is removed by
            ' Trim. For example "a=1" CR LF "b=2" CR LF gives "a=1", LF "b=2" and LF, which become
            ' "a=1", "b=2" and an empty piece that is skipped.
            x = txt.Split(vbCr)
            For i As Integer = 0 To x.Length - 1
                x(i) = x(i).Trim
                If x(i).Length = 0 Then Continue For
                Dim parolachiave() As String
                ' A line without "=" yields a one-element array, so reading index 1 throws and the
                ' Catch replaces every setting with its default. With more than one "=", the value
                ' is cut at the second one.
                parolachiave = x(i).Split("=")
                parolachiave(0) = parolachiave(0).Trim
                parolachiave(1) = parolachiave(1).Trim
                If parolachiave(0) = "startWithProg" Then
                    ' Any value other than exactly "False" is read as True; the same holds for
                    ' startMinimized.
                    If parolachiave(1) = "False" Then
                        startWithProg = False
                    Else
                        startWithProg = True
                    End If
                End If
                If parolachiave(0) = "startRNFrom" Then
                    startRNFrom = parolachiave(1)
                End If
                If parolachiave(0) = "startRN_FromDate" Then
                    ' Stored as read, without checking that it has twelve digits.
                    startRN_FromDate = parolachiave(1)
                End If
                If parolachiave(0) = "startMinimized" Then
                    If parolachiave(1) = "False" Then
                        startMinimized = False
                    Else
                        startMinimized = True
                    End If
                End If
                If parolachiave(0) = "speedRN" Then
                    speedRN = parolachiave(1)
                End If
            Next
        Catch ex As Exception
            ' Reached on any read or parse failure. It overwrites even the values already parsed,
            ' but does not rewrite the file, so the same failure recurs on the next load.
            startWithProg = False
            startRNFrom = "3"
            Dim dataDefault As Date = Now
            startRN_FromDate = String.Format("{0:0000}", dataDefault.Year).Substring(2) & String.Format("{0:00}", dataDefault.Month) & String.Format("{0:00}", dataDefault.Day) & String.Format("{0:00}", dataDefault.Hour) & String.Format("{0:00}", dataDefault.Minute) _
                          & String.Format("{0:00}", dataDefault.Second)
            startMinimized = False
            speedRN = 1
        End Try
        CheckBox_start_program_pc_on.Checked = winStart
        CheckBox3.Checked = startMinimized
        CheckBox2.Checked = startWithProg

        ' startRNFrom is a string compared against numeric cases. A value other than 1, 2 or 3
        ' leaves all three radio buttons in their current state.
        Select Case startRNFrom
            Case 1
                RadioButton3.Checked = False
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            Case 2
                RadioButton3.Checked = False
                RadioButton1.Checked = False
                RadioButton2.Checked = True
            Case 3
                RadioButton3.Checked = True
                RadioButton1.Checked = False
                RadioButton2.Checked = False
        End Select
        ' Without a database connection, option 1 cannot be chosen, so a saved 1 falls back to
        ' option 3. fg_load is still True here, so these changes do not mark the form dirty.
        If fg_MySQL_Connect = False Then
            If RadioButton1.Checked = True Then RadioButton3.Checked = True
            RadioButton1.Enabled = False
        Else
            RadioButton1.Enabled = True
        End If
        ' The date pickers are editable only for option 2, matching what
        ' RadioButton2_CheckedChanged does later.
        DateTimePicker1.Enabled = RadioButton2.Checked
        DateTimePicker2.Enabled = RadioButton2.Checked

        ' TrackBar.Value throws if speedRN lies outside Minimum..Maximum, and this line is outside
        ' the Try.
        TrackBar1.Value = speedRN


    End Sub
    ''' <summary>
    ''' CaricaStringhe runs first, LoadSetup runs while fg_load is True, and fg_load is cleared
    ''' last, so only user edits after loading mark the form dirty.
    ''' </summary>
    Private Sub FormSetupScaricoDati_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        fg_load = True
        fg_change = False
        CaricaStringhe()

        LoadSetup()

        button_1.Enabled = False
        button_2.Focus()
        ' Enabled unconditionally here, whereas after a save SalvaConfigurazione enables it only
        ' when statoConnessione is 2.
        ScaricodatiToolStripMenuItem.Enabled = True
        fg_load = False

    End Sub
    ''' <summary>
    ''' Sets captions from StringaTesto by index. While fg_dumpMemory is True, the menu item shows
    ''' the stop image and caption and all three group boxes are locked.
    ''' </summary>
    Private Sub CaricaStringhe()

        Me.Text = StringaTesto(1926)

        CheckBox_start_program_pc_on.Text = StringaTesto(1922)
        CheckBox3.Text = StringaTesto(2506)
        CheckBox2.Text = StringaTesto(1923)
        RadioButton1.Text = StringaTesto(1924)
        RadioButton2.Text = StringaTesto(1925)
        RadioButton3.Text = StringaTesto(2504)
        GroupBox1.Text = StringaTesto(1928)
        GroupBox2.Text = StringaTesto(2523)

        button_1.Text = StringaTesto(73)
        button_2.Text = StringaTesto(6)
        If fg_dumpMemory = True Then
            ScaricodatiToolStripMenuItem.Image = My.Resources.stop2
            ScaricodatiToolStripMenuItem.Text = StringaTesto(90)
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
        Else
            ScaricodatiToolStripMenuItem.Image = My.Resources.media_play_green2
            ScaricodatiToolStripMenuItem.Text = StringaTesto(89)
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            GroupBox3.Enabled = True
        End If
    End Sub

    Private Sub Button_2_Click(sender As System.Object, e As System.EventArgs) Handles button_2.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each enabled password gate first resets fg_verify_Password to -2 and then shows a modal
    ''' dialog; only 0 afterwards passes. A dialog closed without setting the value is refused, and
    ''' when both flags are on both gates must pass.
    ''' </summary>
    Private Sub Button_1_Click(sender As System.Object, e As System.EventArgs) Handles button_1.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If
        SalvaConfigurazione()
    End Sub

    ''' <summary>
    ''' One handler covers the checkboxes, the date pickers and the track bar's Scroll event. Any
    ''' such edit enables saving and blocks the download until the edit is saved.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged, CheckBox2.CheckedChanged, TrackBar1.Scroll, DateTimePicker2.ValueChanged, DateTimePicker1.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub

        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_start_program_pc_on.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub
        ' Ticking the startup option also shows an informational message; unticking does not.
        If CheckBox_start_program_pc_on.Checked = True Then
            MessageBox.Show(StringaTesto(2505), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub

        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub

        ' Applies the same picker rule as LoadSetup, so the reference date and time can be edited
        ' only for option 2.
        DateTimePicker1.Enabled = RadioButton2.Checked
        DateTimePicker2.Enabled = RadioButton2.Checked
        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub

        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub

    ''' <summary>
    ''' Raises the speed by one, stopping at Maximum. Setting Value in code does not raise Scroll,
    ''' so this handler marks the form dirty itself.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub

        If TrackBar1.Value < TrackBar1.Maximum Then
            TrackBar1.Value += 1
        End If
        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub

    ''' <summary>
    ''' Lowers the speed by one, stopping at Minimum, and marks the form dirty for the same reason
    ''' as Button2_Click.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load = True Then Exit Sub

        If TrackBar1.Value > TrackBar1.Minimum Then
            TrackBar1.Value -= 1
        End If
        ScaricodatiToolStripMenuItem.Enabled = False
        button_1.Enabled = True
        fg_change = True
    End Sub

    ''' <summary>
    ''' Uses the same password gates as saving, then asks MDIParent1 to start or stop the dump.
    ''' Afterwards the group boxes are enabled or disabled according to fg_dumpMemory as it reads
    ''' after that call.
    ''' </summary>
    Private Sub ScaricodatiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScaricodatiToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0 'ok
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        MDIParent1.StartStop_DumpMemory(True)
        If fg_dumpMemory = False Then
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
        Else
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            GroupBox3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A click anywhere on the form or on these controls counts as activity for the screen saver
    ''' timeout.
    ''' </summary>
    Private Sub FormSetupScaricoDati_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick, button_2.MouseClick, button_1.MouseClick, CheckBox3.MouseClick, CheckBox2.MouseClick,
        CheckBox_start_program_pc_on.MouseClick, RadioButton1.MouseClick, RadioButton2.MouseClick, RadioButton3.MouseClick, Button2.MouseClick, Button1.MouseClick, ScaricodatiToolStripMenuItem.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
