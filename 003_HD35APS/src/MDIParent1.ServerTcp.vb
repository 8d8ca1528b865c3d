' Partial class code for the main MDI window that handles the instrument TCP server, the
' screen-saver idle timer, the CFR21 mode switch, the software version check and the
' single-measure monitor panels. Each chunk the TCP server receives is decoded as ASCII and passed
' to whichever dump is in progress, selected by shared state flags that other code sets and polls.
' Almost every click, move or resize handler first calls ReinizializzaTimeoutScreenSaver, so any
' user activity restarts the screen-saver countdown. The version check downloads a small text
' file, then VerificaVersione compares its contents with the running product version through
' GetVersion. The measure buttons copy one small gauge's labels, colours and value onto the shared
' large gauge before refreshing it.
Imports System.Security.Permissions
Imports System.Text
Imports DundasWinGauge
Imports AxAcroPDFLib
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Net
Imports MimeKit
Imports MailKit
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports AMS.HidSharp


Partial Public Class MDIParent1
    Inherits Form

    ''' <summary>
    ''' Rebuilds the row header text of the main grid for every Info_NET slot of view matrView (0 to
    ''' 255) that is flagged as shown in the grid. The row is found by matching its MacAddress cell,
    ''' and its header becomes InstrType &amp; "_" &amp; MacAddress, so an "ED" row with MAC "X"
    ''' reads "ED_X".
    ''' </summary>
    Private Sub Re_createHeaderCellText()

        For Riga As Integer = 0 To (255)
            If Info_NET(matrView, Riga).DataGridView = True Then

                For i As Integer = 0 To dataGridView_Principale.Rows.Count - 1
                    If dataGridView_Principale.Rows(i).Cells("MacAddress").Value.ToString = Info_NET(matrView, Riga).MacAddress Then
                        dataGridView_Principale.Rows(i).HeaderCell.Value = dataGridView_Principale.Rows(i).Cells("InstrType").Value.ToString & "_" & dataGridView_Principale.Rows(i).Cells("MacAddress").Value.ToString
                        ' ED/SD, RE/RW and AL rows get the same Setup text: dictionary string
                        ' 1655, a space and the MAC. The AP family and any other type keep
                        ' whatever Setup value they already have.
                        Select Case Convert.ToString(dataGridView_Principale.Rows(i).Cells("InstrType").Value)
                            Case "ED", "SD"
                                dataGridView_Principale.Rows(i).Cells("Setup").Value = Dizionario.StringaTesto(1655) & " " & dataGridView_Principale.Rows(i).Cells("MacAddress").Value.ToString
                            Case "RE", "RW"
                                dataGridView_Principale.Rows(i).Cells("Setup").Value = Dizionario.StringaTesto(1655) & " " & dataGridView_Principale.Rows(i).Cells("MacAddress").Value.ToString
                            Case "AL"
                                dataGridView_Principale.Rows(i).Cells("Setup").Value = Dizionario.StringaTesto(1655) & " " & dataGridView_Principale.Rows(i).Cells("MacAddress").Value.ToString
                            Case "AP", "APS", "APW", "APR", "APG", "APGS"


                            Case Else

                        End Select

                        ' Only the first row whose MAC matches is updated, and the search moves on
                        ' to the next Info_NET slot.
                        Exit For
                    End If
                Next

            End If
        Next

    End Sub
    Private Sub DataGridView1_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dataGridView_Principale.ColumnHeaderMouseClick

        ' The row headers are rebuilt after every column-header click.
        Re_createHeaderCellText()

    End Sub

    Private Sub Button28_Click(sender As Object, e As System.EventArgs) Handles Button28.Click
        ReinizializzaTimeoutScreenSaver()
        ' Toggles the statistics view by requesting the opposite of the current instrument's
        ' ViewStatistics state. The request state machine is restarted from 0 so the change is
        ' sent again.
        fg_enable_ViewStatistics = Not Info_AP(matr).ViewStatistics
        fg_req_ViewStatistics = 0

    End Sub

    Private Sub SetupAPWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupAPWToolStripMenuItem.Click, SetupAPWToolStripMenuItem1.Click
        ReinizializzaTimeoutScreenSaver()
        ' fg_setup_instruments stays True only while the modal setup dialog is open. ShowDialog
        ' blocks until the dialog closes, and only then is the flag cleared below.
        fg_setup_instruments = True
        ' Clearing the load flag and restarting the APW info state machine at 0 makes the dialog
        ' read the instrument setup again each time it opens.
        fg_load_setupAPW = False
        statoLeggiInfoAPW = 0

        FormImposta_APW.ShowDialog()
        fg_setup_instruments = False
    End Sub

    Private Sub TcpServer1_OnConnect(ByVal connection As tcpServer.TcpServerConnection) Handles tcpServer1.OnConnect


        ' Only records that a client has connected; data handling happens in
        ' TcpServer1_OnDataAvailable.
        fg_tcp_connect = 1
        fg_connect_tcpServer1 = True
    End Sub

    Private Sub TcpServer1_OnDataAvailable(ByVal connection As tcpServer.TcpServerConnection) Handles tcpServer1.OnDataAvailable

        ' ReadStream returns exactly the bytes read in this call, so one event can hold only part
        ' of a reply or several replies together.
        Dim data() As Byte = ReadStream(connection.Socket)
        If data.Length > 0 Then
            Dim dato As String = System.Text.Encoding.ASCII.GetString(data)
            ' Every received chunk is appended to the receive text box, whichever dump it belongs
            ' to.
            m_hexEditReceive.Text = m_hexEditReceive.Text + dato

            ' Only one branch handles each chunk, tried in this order: the ED dump in state 3, the
            ' AP register-map dump, the APW register-map dump, the Modbus list dump, and finally
            ' the AP data download.
            If fg_dump_fromED = 3 Then
                dato_ricevuto_tcpserver = dato   ' shown on the download page (ReceiveData)
                ' When the chunk contains ";E1;", the ED dump moves to state 4 and a new command
                ' is flagged.
                If dato.Contains(";E1;") Then fg_dump_fromED = 4 : fg_new_command = True
            ElseIf fg_req_AP_dump_ModRegistri = 1 Then
                ' Both markers are tested on the same chunk, so a chunk holding "GRM;?" and
                ' ";;MRL;" ends in state 2, because the second test runs last.
                If dato.Contains("GRM;?") Then fg_req_AP_dump_ModRegistri = 3
                If dato.Contains(";;MRL;") Then fg_req_AP_dump_ModRegistri = 2
            ElseIf fg_req_APW_dump_ModRegistri = 1 Then
                If dato.Contains("GRM;?") Then fg_req_APW_dump_ModRegistri = 3
                If dato.Contains(";;MRL;") Then fg_req_APW_dump_ModRegistri = 2
            ElseIf fg_dump_lista_Modbus = 1 Then
                If dato.Contains("GRM;?") Then fg_dump_lista_Modbus = 3
                If dato.Contains(";;MRL;") Then fg_dump_lista_Modbus = 2
            Else
                Dim fd As FormScaricoDati_AP = FormScaricoDati_AP
                ' In AP dump state 3 each raw chunk is written to the download stream as it
                ' arrives; a chunk containing ";E4;2" sets the sub-state to 2.
                If fg_dump_fromAP = 3 Then
                    StreamWrite_Download.Write(dato)
                    If dato.Contains(";E4;2") Then fg_SUB_dump_fromAP = 2
                    dato_ricevuto_tcpserver = dato
                    dato = ""
                Else
                    fd = Nothing
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads everything the socket reports as available at this moment. Example: if Available is 10
    ''' and Read returns 6, the 10-byte buffer is copied into a new 6-byte array. If nothing is
    ''' pending, the function returns Nothing.
    ''' </summary>
    Protected Function ReadStream(ByVal client As TcpClient) As Byte()
        Dim stream As NetworkStream = client.GetStream
        If stream.DataAvailable Then
            Dim data As Byte() = New Byte(client.Available - 1) {}
            ' The value stays 0 if Read throws an IOException, which is swallowed. The buffer is
            ' then cut to an empty array.
            Dim state As Integer = 0
            Try
                state = stream.Read(data, 0, data.Length)
            Catch ex As IOException
            End Try
            ' Trims the buffer when Read returned fewer bytes than were reported available, so
            ' callers can rely on data.Length as the real byte count.
            If (state < data.Length) Then
                Dim temp() As Byte = data
                ReDim data(state - 1)
                Array.ConstrainedCopy(temp, 0, data, 0, state)
            End If
            Return data
        End If
        Return Nothing
    End Function

    Private Sub TcpServer1_OnError(ByVal server As tcpServer.TcpServer, ByVal e As System.Exception) Handles tcpServer1.OnError
        ' Shows the full exception text, including the stack trace, in a blocking message box.
        MessageBox.Show("TCP SERVER ERROR: " + e.ToString)
    End Sub

    Private Sub TableLayoutPanel3_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel3.Paint

    End Sub

    Private Sub CambioPasswordPerCFR21()
        'per ora nulla
    End Sub
    Private Sub ToolStripMenuItem_CFR21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_CFR21.Click
        ReinizializzaTimeoutScreenSaver()
        ' -1 means "not verified". The password dialog sets this flag; when no startup password is
        ' configured it is forced to 0 so the switch can proceed.
        fg_verify_ConnectionPassword = -1
        If fg_req_password_start_program = True Then
            Form_Req_Connection_Password.ShowDialog()
        Else
            fg_verify_ConnectionPassword = 0
        End If
        If fg_verify_ConnectionPassword = 0 Then

            Dim testo As String = ""
            ' cfr21.txt holds an encrypted string made by Cripta_password: the machine name
            ' followed by a "0" or "1" marker.
            Dim contenuto As String = System.IO.File.ReadAllText(DirectoryIni & "cfr21.txt")
            If contenuto <> Nothing Then testo = Decripta(contenuto)
            ' A file written on another computer does not start with this machine's name, so the
            ' menu does nothing and its text is not refreshed.
            If testo.StartsWith(System.Environment.MachineName) Then
                ' Replace removes every occurrence of the machine name, and the marker is then
                ' read from what remains after trimming.
                testo = testo.Replace(System.Environment.MachineName, "")
                testo = testo.Trim
                ' Marker "0": after the user confirms, Form_Sok must set fg_kwkey_cfr before the
                ' marker is rewritten as "1". If it does not, an error is shown and the file is
                ' left unchanged.
                If testo.StartsWith("0") Then
                    Dim myr As DialogResult = MessageBox.Show(Dizionario.StringaTesto(3446), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                    If myr = DialogResult.Yes Then
                        fg_kwkey_cfr = False
                        Form_Sok.ShowDialog()
                        If Not fg_kwkey_cfr Then
                            MessageBox.Show(Dizionario.StringaTesto(3908), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            System.IO.File.WriteAllText(DirectoryIni & "cfr21.txt", Cripta_password("1"), System.Text.Encoding.ASCII)
                            CambioPasswordPerCFR21()
                            MessageBox.Show(Dizionario.StringaTesto(3447), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        ' Answering No or Cancel here flags the connection for a deliberate abort
                        ' instead of only closing the prompt.
                        fg_abort_connection = True
                        fg_disconnessione_volontaria = True
                    End If
                Else
                    ' Any marker other than "0": after confirmation the file is rewritten with
                    ' marker "0".
                    Dim myr As DialogResult = MessageBox.Show(Dizionario.StringaTesto(3448), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                    If myr = DialogResult.Yes Then
                        System.IO.File.WriteAllText(DirectoryIni & "cfr21.txt", Cripta_password("0"), System.Text.Encoding.ASCII)
                        MessageBox.Show(Dizionario.StringaTesto(3449), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
                ' The menu caption is rebuilt from fg_CFR21_part11, which this method does not
                ' change, so the caption shows the mode the running session is in, not the marker
                ' just written.
                ToolStripMenuItem_CFR21.Text = Dizionario.StringaTesto(3450)
                ToolStripMenuItem_CFR21.ToolTipText = Dizionario.StringaTesto(3450)
                If fg_CFR21_part11 = False Then
                    ToolStripMenuItem_CFR21.Text &= " [ " & Dizionario.StringaTesto(3452) & " ]"
                Else
                    ToolStripMenuItem_CFR21.Text &= " [ " & Dizionario.StringaTesto(3451) & " ]"
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Prefixing the machine name ties the encrypted file to this computer; the CFR21 menu handler
    ''' checks for the same prefix after decrypting.
    ''' </summary>
    Friend Shared Function Cripta_password(ByVal pass As String) As String
        Dim passx As String = System.Environment.MachineName & pass
        Return Cripta(passx)
    End Function


    Private Sub ToolStripButton3_Click_2(sender As Object, e As EventArgs)

        ReinizializzaTimeoutScreenSaver()
        ' Turns on alarm-list monitoring with the command state reset to 0, starting from index 0.
        ' The handler that follows is identical except that it starts from 1.
        fg_Monitor_AlarmList = True
        fg_CMD_RTA = 0
        startFrom_AlarmList = 0
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        fg_Monitor_AlarmList = True
        fg_CMD_RTA = 0
        startFrom_AlarmList = 1
    End Sub

    ''' <summary>
    ''' Clicks on layout containers, menus and the form itself restart the screen-saver countdown.
    ''' </summary>
    Private Sub MDIParent1_MouseClick(sender As Object, e As MouseEventArgs) Handles SplitContainer3.MouseClick, Panel5.MouseClick, TableLayoutPanel3.MouseClick, Panel_M1.MouseClick, SplitContainer2.MouseClick, MenuStrip.MouseClick, ToolStrip_L2_x.MouseClick, SplitContainer5.MouseClick, SplitContainer6.MouseClick, SplitContainer7.MouseClick, Me.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub GaugeContainer14_Click(sender As Object, e As EventArgs) Handles GaugeContainer_M1_x.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub


    ''' <summary>
    ''' The same reset for clicks on the monitor's labels, gauges, buttons, grids and status items.
    ''' </summary>
    Private Sub Panel3_MouseClick(sender As Object, e As MouseEventArgs) Handles dataGridView_Principale.MouseClick, Label_InfoAP.MouseClick, TableLayoutPanel2.MouseClick, PictureBox1.MouseClick, GaugeContainer_M1.MouseClick, Lb_M1.MouseClick, GaugeContainer_M2.MouseClick, GaugeContainer_M3.MouseClick, Lb_M3.MouseClick, GaugeContainer_M4.MouseClick, Lb_M4.MouseClick, GaugeContainer_M5.MouseClick, Lb_M5.MouseClick, Button2.MouseClick, GaugeContainer_M7.MouseClick, Lb_M7.MouseClick, GaugeContainer_M6.MouseClick, Lb_M6.MouseClick, ComboBox1.MouseClick, Lb_H1.MouseClick, Lb_L1.MouseClick, Lb_H7.MouseClick, Lb_L7.MouseClick, Lb_H3.MouseClick, Lb_L3.MouseClick, Lb_H5.MouseClick, Lb_L5.MouseClick, Lb_H6.MouseClick, Lb_L6.MouseClick, Lb_H2.MouseClick, Lb_L2.MouseClick, Lb_H4.MouseClick, Lb_L4.MouseClick, Lb_M2.MouseClick, PictureBox11.MouseClick, PictureBox2.MouseClick, PictureBox3.MouseClick, PictureBox4.MouseClick, PictureBox8.MouseClick, PictureBox7.MouseClick, TableLayoutPanel12.MouseClick, Label_GroupName.MouseClick, Label_UserCode.MouseClick, Label_InstrSN.MouseClick, Label_InstrModel.MouseClick, Label31.MouseClick, Label30.MouseClick, Label29.MouseClick, Label28.MouseClick, Label32.MouseClick, Label39.MouseClick, Label38.MouseClick, Label37.MouseClick, Label36.MouseClick, Label35.MouseClick, Label34.MouseClick, Label33.MouseClick, GaugeContainer_M12.MouseClick, Lb_H12.MouseClick, Lb_L12.MouseClick, Lb_M12.MouseClick, GaugeContainer_M11.MouseClick, Lb_H11.MouseClick, Lb_L11.MouseClick, Lb_M11.MouseClick, GaugeContainer_M10.MouseClick, Lb_H10.MouseClick, Lb_L10.MouseClick, Lb_M10.MouseClick, GaugeContainer_M9.MouseClick, Lb_H9.MouseClick, Lb_L9.MouseClick, Lb_M9.MouseClick, GaugeContainer_M8.MouseClick, Lb_H8.MouseClick, Lb_L8.MouseClick, Lb_M8.MouseClick, Label72.MouseClick, Label_TimeStamp.MouseClick, Button4.MouseClick, Panel_Monitor_TabPage1.MouseClick, GaugeContainer_M1_x.MouseClick, TableLayoutPanel18.MouseClick, Lb_H1_x.MouseClick, Lb_L1_x.MouseClick, Lb_M1_x.MouseClick, Button7.MouseClick, Button6.MouseClick, Button19.MouseClick, Button18.MouseClick, Button17.MouseClick, Button16.MouseClick, Button15.MouseClick, Button9.MouseClick, Button10.MouseClick, Button11.MouseClick, Button12.MouseClick, Button13.MouseClick, Button14.MouseClick, CheckBox1.MouseClick, CheckBox2.MouseClick, Label100.MouseClick, Label99.MouseClick, Label98.MouseClick, Label97.MouseClick, Label96.MouseClick, Label90.MouseClick, Label89.MouseClick, Label91.MouseClick, Label92.MouseClick, Label93.MouseClick, Label94.MouseClick, Label95.MouseClick, PictureBox9.MouseClick, Label101.MouseClick, zg_M1_x.MouseClick, ChkMarker_M1_x.MouseClick, Label103.MouseClick, Label102.MouseClick, Label15.MouseClick, ChkAuto_M1_x.MouseClick, ComboBox2.MouseClick, TextBoxMinY.MouseClick, TextBoxMaxY.MouseClick, DumpBackground.MouseClick, Lb_AP.MouseClick, m_comboDeviceList.MouseClick, MySQL_status.MouseClick, m_statusBar.MouseClick, St_backFTP.MouseClick, St_Error.MouseClick, Command.MouseClick, check_Monitor.MouseClick, Label104.MouseClick, Button28.MouseClick, St_GSM.MouseClick, PictureBox10.MouseClick, m_comboHD208List.MouseClick, SplitContainer5.MouseClick, DataGridView2.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub ScreensaverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScreensaverToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ScreenSaverSetup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Moving or resizing the window also counts as user activity.
    ''' </summary>
    Private Sub MDIParent1_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub CheckupdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckupdatesToolStripMenuItem.Click
        CheckForNewVersion_http()
    End Sub

    ''' <summary>
    ''' Downloads the published version file and hands it to VerificaVersione. A failed download
    ''' jumps back to Start while the shared numeroTentativi counter is below 5, so there are at
    ''' most six attempts in all. The counter is reset to 0 on success or when the method gives up.
    ''' </summary>
    Private Sub CheckForNewVersion_http()
Start:
        Dim Versione As String = "http://www.vendor.example/ver2008/software/agg_sw_fw/HD35AP_SUpgrade/HD35AP_S.txt"

        ' In CFR21 Part 11 mode a different version file is fetched, but it is saved under the
        ' same local name, so VerificaVersione reads HD35AP_S.txt in both modes.
        If fg_CFR21_part11 = True Then
            Versione = "http://www.vendor.example/ver2008/software/agg_sw_fw/HD35AP_SUpgrade/HD35AP_CFR21.txt"
        End If
        Dim nomeLocale As String = DirectoryIni & "HD35AP_S.txt"
        Try
            Using client As New WebClient
                client.DownloadFile(Versione, nomeLocale)
            End Using
        Catch ex As Exception
            If numeroTentativi < 5 Then
                numeroTentativi += 1
                GoTo Start
            Else
                ' After the last failed attempt the method returns silently: no message is shown
                ' and the update button keeps its previous state.
                Me.Cursor = Cursors.Default
                numeroTentativi = 0
                Exit Sub
            End If
        End Try

        numeroTentativi = 0
        VerificaVersione("HD35AP_S.txt")

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Returns True only when the downloaded version is greater than the running one, and shows the
    ''' update button only in that case. The label always shows both versions. A read or parse
    ''' exception is reported in a message box and returns False.
    ''' </summary>
    Private Function VerificaVersione(ByVal nome As String) As Boolean
        Try
            Dim Info As String = File.ReadAllText(DirectoryIni & nome)

            Info = Info.Trim

            Dim versione As String = Application.ProductVersion.Trim
            Lb_M6.Text = String.Format("{0} {1} ({2}: {3})", Dizionario.StringaTesto(3954), Info, Dizionario.StringaTesto(3955), versione)
            ' GetVersion returns strings of equal width, so comparing them as strings orders the
            ' versions the same way as comparing them part by part.
            If GetVersion(Info) > GetVersion(versione) Then
                TStrip_SW_NewVersion.Text = Dizionario.StringaTesto(4054)
                TStrip_SW_NewVersion.Visible = True
            Else
                TStrip_SW_NewVersion.Text = Dizionario.StringaTesto(4054)
                TStrip_SW_NewVersion.Visible = False
                Return False
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True
    End Function

    Private Function GetVersion(ByVal Version As String) As String
        Dim strVersions As String() = Split(Version, ".")
        Return String.Format("{0:00000}{1:00000}{2:00000}{3:00000}", Int(strVersions(0)), Int(strVersions(1)), Int(strVersions(2)), Int(strVersions(3)))
    End Function

    Private Sub TStrip_SW_NewVersion_Click(sender As System.Object, e As System.EventArgs) Handles TStrip_SW_NewVersion.Click
        ReinizializzaTimeoutScreenSaver()
        Dim myProcess As New Process
        Dim myProcessStartInfo As New ProcessStartInfo
        With myProcessStartInfo
            .FileName = "https://www.vendor.example/en/support/software/hd35ap-s/"
            .Arguments = ""
            .Verb = ""
            ' With UseShellExecute set, a URL as the FileName is opened by the shell's default
            ' handler, normally the web browser.
            .UseShellExecute = True

        End With
        myProcess.StartInfo = myProcessStartInfo
        myProcess.Start()

    End Sub

    ''' <summary>
    ''' The viewer opens only when fg_CFR21_IxteNix or fg_CFR21_part11 is set and MySQL is
    ''' connected.
    ''' </summary>
    Private Sub TStrip_ViewPDF_Click(sender As Object, e As EventArgs) Handles TStrip_ViewPDF.Click

        ' With fg_CFR21_IxteNix set the Part 11 check is skipped; otherwise the viewer needs Part
        ' 11 mode.
        If fg_CFR21_IxteNix = True Then

        Else
            If fg_CFR21_part11 = False Then Exit Sub
        End If

        If fg_MySQL_Connect = False Then Exit Sub


        Try

            Dim Comando As String = ""
            Dim dTable4 As New DataTable
            Comando = ""
            ' Finds every document where the logged-in user is the writer, the verifier or the
            ' approver. The login is passed as a parameter and not spliced into the SQL text.
            Comando += "select id,date_red,fg_red,login_red,date_ver,fg_ver,login_ver,date_app,fg_app,login_app,status FROM hd35ap_s.documents"
            Comando += " where "
            Comando += "login_red = @login"
            Comando += " or "
            Comando += "login_ver = @login"
            Comando += " or "
            Comando += "login_app = @login;"

            Dim adapter4 As New MySqlDataAdapter(Comando, MySQL_Connection)
            adapter4.SelectCommand.Parameters.AddWithValue("@login", Info_USER.login)
            Dim builder4 As MySqlCommandBuilder = New MySqlCommandBuilder(adapter4)
            ' A MySqlException from Fill is caught below and its message is shown. A failed query
            ' opens nothing.
            adapter4.Fill(dTable4)
            'Se l' utente è un redattore o un approvatore può modificare
            If dTable4.Rows.Count > 0 Then
                ' Users named in at least one document row get the viewer; all others get an
                ' information message instead.
                FormViewPDF.ShowDialog()
            Else
                MessageBox.Show(Dizionario.StringaTesto(4095), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show(myerror.Message, Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick

        ' Flips the blink phase shared with the alarm display on every tick.
        fg_blink = Not fg_blink
        ' Alarms stored, verified or archived since the last tick (and, in Part 11, the blink) set the bell.
        If fg_arrivati_nuovi_allarmi Or fg_CFR21_part11 Then
            ' The flag is cleared before the refresh, so alarms that arrive while
            ' AggiornaListaAllarmi runs set it again and are picked up on the next tick.
            fg_arrivati_nuovi_allarmi = False
            AggiornaListaAllarmi()
        End If

    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs)

        ' Opens the alarm editor modally; no other state is changed here.
        FormEditAlarm.ShowDialog()

    End Sub

    Private Sub SetupLORAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupLORAToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ' Same pattern as the APW setup: the flag marks the modal dialog as open, and the LORA
        ' info state machine is restarted so the dialog reloads its data.
        fg_setup_instruments = True
        fg_load_setupLORA = False
        statoLeggiInfoLORA = 0

        FormImposta_LORA.ShowDialog()
        fg_setup_instruments = False
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click

        ReinizializzaTimeoutScreenSaver()

        ' Switches to single-measure view of gauge M13. fg_ViewVar(1) gets 12, one less than the
        ' gauge suffix, and the M14 and M15 buttons below set 13 and 14 the same way.
        fg_panel_meteo = False

        fg_view_ALL_measure = False

        fg_ViewVar(1) = 12

        ' Copies the min, max and measure label texts of the small gauge onto the shared large
        ' gauge M2_x, so it shows the chosen measure right away, before the next data refresh.
        Lb_L2_x.Text = Lb_L13.Text
        Lb_H2_x.Text = Lb_H13.Text
        Lb_M2_x.Text = Lb_M13.Text

        ' Indicator visibility and decimals are copied before the value so the value is shown with
        ' the source gauge's precision.
        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Visible = GaugeContainer_M13.NumericIndicators.Item("Indicator6").Visible
        GaugeContainer_M2_x.Labels.Item("Label1").Visible = GaugeContainer_M13.Labels.Item("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Decimals = GaugeContainer_M13.NumericIndicators.Item("Indicator6").Decimals
        GaugeContainer_M2_x.Labels.Item("Label1").Text = GaugeContainer_M13.Labels.Item("Label1").Text

        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Value = GaugeContainer_M13.NumericIndicators.Item("Indicator6").Value

        ' Background colours carry over the source gauge's alarm colouring.
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M13.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M13.BackFrame.BackGradientEndColor


        Lb_L2_x.BackColor = Lb_L13.BackColor
        Lb_H2_x.BackColor = Lb_H13.BackColor
        Lb_L2_x.ForeColor = Lb_L13.ForeColor
        Lb_H2_x.ForeColor = Lb_H13.ForeColor

        ' Swaps the all-measures panel for the single-measure panel on page 2, sets the data-panel
        ' mode to 1 and redraws page 1 of the data monitor.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)

    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ReinizializzaTimeoutScreenSaver()
        ' Returns page 2 to the all-measures view; the measure picked with the buttons stays in
        ' fg_ViewVar(1).
        fg_view_ALL_measure = True

        Panel_Monitor_TabPage2.Visible = True
        TabControl_Monitor.Visible = True
        Panel_OneMeasure_TabPage2.Visible = False

    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        ReinizializzaTimeoutScreenSaver()
        ' Cycles the data-panel mode 0 → 1 → 2 → 0 and redraws it for panel index 1. The handler
        ' for the next page uses the same counter, so both pages share one mode.
        If fg_panel_data_monitor < 2 Then
            fg_panel_data_monitor += 1
        Else
            fg_panel_data_monitor = 0
        End If
        Aggiorno_panel_data_monitor(1)
        zg_M2_x.Visible = True
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        ReinizializzaTimeoutScreenSaver()
        ' Same as the page-2 return, for page 3.
        fg_view_ALL_measure = True

        Panel_Monitor_TabPage3.Visible = True
        TabControl_Monitor.Visible = True
        Panel_OneMeasure_TabPage3.Visible = False
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        ReinizializzaTimeoutScreenSaver()
        ' Same cycle as Button34, but it redraws panel index 2 and shows the page-3 graph.
        If fg_panel_data_monitor < 2 Then
            fg_panel_data_monitor += 1
        Else
            fg_panel_data_monitor = 0
        End If
        Aggiorno_panel_data_monitor(2)
        zg_M3_x.Visible = True

    End Sub

    Private Sub ChkAuto_M2_x_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAuto_M2_x.CheckedChanged
        ' Auto-scale disables the manual Y-axis limits; unchecking it lets the user type min and
        ' max again.
        If ChkAuto_M2_x.Checked = True Then
            TextBoxMinY2.Enabled = False
            TextBoxMaxY2.Enabled = False
        Else
            TextBoxMinY2.Enabled = True
            TextBoxMaxY2.Enabled = True
        End If

    End Sub

    Private Sub TextBoxMinY2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMinY2.TextChanged
        ' Text that does not parse is replaced with the default minimum 0. Setting Text raises
        ' this event again, and the default then parses and is kept.
        If TryToParse(TextBoxMinY2.Text) = False Then
            TextBoxMinY2.Text = "0"
            Exit Sub
        End If

    End Sub

    Private Sub TextBoxMaxY2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMaxY2.TextChanged
        ' Text that does not parse is replaced with the default maximum 100, the same way.
        If TryToParse(TextBoxMaxY2.Text) = False Then
            TextBoxMaxY2.Text = "100"
            Exit Sub
        End If
    End Sub

    Private Sub ChkAuto_M3_x_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAuto_M3_x.CheckedChanged
        ' Same auto-scale rule for the page-3 graph limits.
        If ChkAuto_M3_x.Checked = True Then
            TextBoxMinY3.Enabled = False
            TextBoxMaxY3.Enabled = False
        Else
            TextBoxMinY3.Enabled = True
            TextBoxMaxY3.Enabled = True
        End If
    End Sub

    Private Sub TextBoxMinY3_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMinY3.TextChanged
        ' Same reset to 0 for the page-3 minimum.
        If TryToParse(TextBoxMinY3.Text) = False Then
            TextBoxMinY3.Text = "0"
            Exit Sub
        End If
    End Sub

    Private Sub TextBoxMaxY3_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMaxY3.TextChanged
        ' Same reset to 100 for the page-3 maximum.
        If TryToParse(TextBoxMaxY3.Text) = False Then
            TextBoxMaxY3.Text = "100"
            Exit Sub
        End If
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click

        ReinizializzaTimeoutScreenSaver()

        ' Same as Button26, but for gauge M14, and sets fg_ViewVar(1) to 13.
        fg_panel_meteo = False

        fg_view_ALL_measure = False

        fg_ViewVar(1) = 13

        Lb_L2_x.Text = Lb_L14.Text
        Lb_H2_x.Text = Lb_H14.Text
        Lb_M2_x.Text = Lb_M14.Text

        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Visible = GaugeContainer_M14.NumericIndicators.Item("Indicator6").Visible
        GaugeContainer_M2_x.Labels.Item("Label1").Visible = GaugeContainer_M14.Labels.Item("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Decimals = GaugeContainer_M14.NumericIndicators.Item("Indicator6").Decimals
        GaugeContainer_M2_x.Labels.Item("Label1").Text = GaugeContainer_M14.Labels.Item("Label1").Text

        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Value = GaugeContainer_M14.NumericIndicators.Item("Indicator6").Value

        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M14.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M14.BackFrame.BackGradientEndColor


        Lb_L2_x.BackColor = Lb_L14.BackColor
        Lb_H2_x.BackColor = Lb_H14.BackColor
        Lb_L2_x.ForeColor = Lb_L14.ForeColor
        Lb_H2_x.ForeColor = Lb_H14.ForeColor

        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)

    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        ReinizializzaTimeoutScreenSaver()

        ' Same as Button26, but for gauge M15, and sets fg_ViewVar(1) to 14.
        fg_panel_meteo = False

        fg_view_ALL_measure = False

        fg_ViewVar(1) = 14

        Lb_L2_x.Text = Lb_L15.Text
        Lb_H2_x.Text = Lb_H15.Text
        Lb_M2_x.Text = Lb_M15.Text

        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Visible = GaugeContainer_M15.NumericIndicators.Item("Indicator6").Visible
        GaugeContainer_M2_x.Labels.Item("Label1").Visible = GaugeContainer_M15.Labels.Item("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Decimals = GaugeContainer_M15.NumericIndicators.Item("Indicator6").Decimals
        GaugeContainer_M2_x.Labels.Item("Label1").Text = GaugeContainer_M15.Labels.Item("Label1").Text

        GaugeContainer_M2_x.NumericIndicators.Item("Indicator6").Value = GaugeContainer_M15.NumericIndicators.Item("Indicator6").Value

        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M15.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M15.BackFrame.BackGradientEndColor


        Lb_L2_x.BackColor = Lb_L15.BackColor
        Lb_H2_x.BackColor = Lb_H15.BackColor
        Lb_L2_x.ForeColor = Lb_L15.ForeColor
        Lb_H2_x.ForeColor = Lb_H15.ForeColor

        ' Like the other two measure buttons, it ends with mode 1 and a redraw of page 1.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)

    End Sub


End Class
