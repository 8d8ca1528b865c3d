' Builds the monitor chart from a DataTable and runs a hand-written FTP client that pulls
' access-point log files in the background, alongside menu handlers that open setup and licence
' forms. DowloadFTP runs on BackgroundWorker1: FtpLogin opens the control socket, GetListFiles
' reads an MLSD listing, DownloadFile fetches each file, FormFTP_Server.Parsing_DumpMemory parses
' it, and RenameFile moves parsed files into a backup folder. Every command goes through
' SendCommand, which blocks until ReadResponse fills the shared StatusCode, StatusMessage and
' Result fields, so each step reads the reply of the command just before it. Each data transfer
' must first call OpenSocketForTransfer (PASV), and nothing works until FtpLogin has set Logged.
Imports System.ComponentModel
Imports System.IO
Imports ZedGraph
Imports System.IO.Ports
Imports System.Threading
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net.Mail
Imports System.Net
Imports System.Net.Sockets


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    'FTP---------------------------------------------------------------------------------------------------------

    Private Sub Chart_Monitor_new(ByVal index As Integer, dt As DataTable, ByVal nuovoGrafico As Boolean)

        ' Any error while building the chart is swallowed, so a bad table or a non-numeric Y limit
        ' leaves the chart as it was. Column 1 holds the X (date) values and columns from index
        ' numObis (2) on are each drawn as a separate curve.
        Try
            Dim fm As FormMonitor = FormStartStopMonitor.formMonitor(index)

            Dim myPane As GraphPane = fm.zg1.GraphPane
            '#************************************************************* SET TITLE FOR GRAPH

            myPane.Title.Text = ""
            myPane.Title.IsVisible = False
            myPane.Legend.IsVisible = False

            '##********************************* SET NOT RESCALE HEIGHT AND WIDTH BETWEEN GRAPH
            myPane.IsFontsScaled = False

            '#************************************************************* ASSE ORIZZONTALE (x)
            myPane.XAxis.Scale.FontSpec.Size = 10
            myPane.XAxis.Title.Text = ""
            myPane.XAxis.Title.IsVisible = False
            Dim g As Graphics = Me.CreateGraphics()
            g.Dispose()
            myPane.XAxis.Type = AxisType.Date
            ' The date labels use the application's configured date and time separators, with the
            ' date and time split over two lines.
            myPane.XAxis.Scale.Format = "yyyy" & Variabili.SeparatoreData & "MM" & Variabili.SeparatoreData & "dd" + vbCrLf + "HH" & Variabili.SeparatoreOre & "mm" & Variabili.SeparatoreOre & "ss"
            myPane.XAxis.Scale.MajorStepAuto = True
            myPane.XAxis.Scale.MinorStepAuto = True
            myPane.XAxis.Scale.Min = Variabili.From_MonitorDateMySQL_double ' minDate in formato double
            myPane.XAxis.Scale.Max = Variabili.To_MonitorDateMySQL_double ' maxDate in formato double
            myPane.XAxis.MinorTic.Size = 1
            myPane.XAxis.MajorGrid.IsVisible = True
            myPane.XAxis.MinorGrid.IsVisible = False
            myPane.XAxis.Scale.IsPreventLabelOverlap = True
            myPane.XAxis.IsVisible = True

            ' rimuovi qualsiasi GraphObj precedente
            myPane.GraphObjList.Clear()

            ' rimuovi qualsiasi CurvaItem precedente seza cancellare il resto
            myPane.CurveList.Clear()


            ' Every Y column gets its own axis, so old axes are cleared to keep axis indexes
            ' aligned with curve indexes.
            If fm.zg1.GraphPane.YAxisList.Count > 0 Then fm.zg1.GraphPane.YAxisList.Clear()

            Dim numObis As Integer
            numObis = 2

            ' numero di Y totali che verranno visualizzate, potrebbero essere MINORI rispetto a dt.Columns.Count - numObis - 1
            ReDim myCurve_M1(dt.Columns.Count - numObis - 1)

            ' non visualizzare grafici, nel caso sia in corso uno salvataggio temp
            If dt.Columns.Count > numObis Then


                ' cont counts curves actually added; with no rows no curve is created and the
                ' array slots stay empty.
                Dim cont As Integer = 0

                For i = numObis To dt.Columns.Count - 1

                    If (dt.Rows.Count > 0) Then
                        Dim list1 = New DataSourcePointList() With {
                            .DataSource = dt,
                              .XDataMember = dt.Columns(1).ToString(),
                              .YDataMember = dt.Columns(i).ToString(),
                              .TagDataMember = Nothing,
                              .ZDataMember = Nothing
                        }
                        Dim yAxis1 As New YAxis() With {
                            .IsVisible = True
                        }
                        yAxis1.Title.IsVisible = False
                        yAxis1.Title.Text = ""
                        yAxis1.Title.FontSpec.Size = 10
                        yAxis1.Title.FontSpec.FontColor = Drawing.Color.Black
                        yAxis1.MajorGrid.IsVisible = True

                        yAxis1.Scale.FontSpec.Size = 10
                        ' Manual limits rely on the TextChanged handlers below, which keep both
                        ' boxes parseable as integers.
                        If ChkAuto_M1_x.Checked = True Then
                            yAxis1.Scale.MinAuto = True
                            yAxis1.Scale.MaxAuto = True
                        Else
                            yAxis1.Scale.Min = CInt(TextBoxMinY.Text)
                            yAxis1.Scale.Max = CInt(TextBoxMaxY.Text)
                        End If


                        myPane.YAxisList.Add(yAxis1)
                        If FormStartStopMonitor.MarkerToolStripMenuItem.Checked Then
                            myCurve_M1(cont) = myPane.AddCurve("", list1, Drawing.Color.Red, SymbolType.Circle)
                        Else
                            myCurve_M1(cont) = myPane.AddCurve("", list1, Drawing.Color.Red, SymbolType.None)

                        End If

                        myCurve_M1(cont).Line.IsVisible = True
                        ' Each curve is tied to the axis added for it in the same pass, since cont
                        ' matches the position in YAxisList.
                        myCurve_M1(cont).YAxisIndex = cont

                        cont = cont + 1
                    End If

                Next

            End If

            fm.zg1.Font = New Drawing.Font("Courier New", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

            fm.zg1.IsShowPointValues = True
            fm.zg1.AutoSize = True

            fm.zg1.AxisChange()
            fm.zg1.Refresh()

            fm.zg1.Visible = True

            fm = Nothing

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' The manual Y-limit boxes are editable only while automatic scaling is off.
    ''' </summary>
    Private Sub ChkAuto_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAuto_M1_x.CheckedChanged

        If ChkAuto_M1_x.Checked = True Then

            TextBoxMinY.Enabled = False
            TextBoxMaxY.Enabled = False

        Else

            TextBoxMinY.Enabled = True
            TextBoxMaxY.Enabled = True

        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMinY.TextChanged
        ' Any text that is not a whole integer, including an empty box, is replaced at once by
        ' "0"; setting Text raises this event again, but "0" parses and the handler stops.
        If Not TryToParse(TextBoxMinY.Text) Then

            TextBoxMinY.Text = "0"

        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMaxY.TextChanged
        If Not TryToParse(TextBoxMaxY.Text) Then

            ' Same rule as the minimum box, with "100" as the reset value.
            TextBoxMaxY.Text = "100"

        End If
    End Sub

    Private Function TryToParse(ByVal value As String) As Boolean
        Dim number As Integer
        Dim result = Integer.TryParse(value, number)

        Return result

    End Function

    Private Sub SetupGSMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupGSMToolStripMenuItem1.Click, SetupGSMToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ' The flag stays true only while the modal GSM dialog is open, because ShowDialog blocks
        ' until it closes.
        fg_setup_instruments = True '(fose true)indica che ci troviamo nella form di setup strumenti 
        fg_load_setupGSM = False
        statoLeggiInfoGSM = 0
        FormImposta_GSM.ShowDialog()
        fg_setup_instruments = False 'finita operazione riporta a false
    End Sub

    Private Sub ClientftpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FtpserverToolStripMenuItem.Click, FtpserverToolStripMenuItem1.Click
        ReinizializzaTimeoutScreenSaver()

        ' The password form reports its outcome through fg_verify_ReqPassword; -1 before showing
        ' it means a closed dialog that sets nothing counts as refused.
        fg_verify_ReqPassword = -1
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
        End If

        Form_Req_Password.ShowDialog()
        ' Access is given when the result equals False or 1; anything else shows the warning text
        ' instead.
        If fg_verify_ReqPassword = False Or fg_verify_ReqPassword = 1 Then 'richiesta gerarchia

            Try
                ' An already created window is brought forward instead of being shown a second
                ' time; errors while showing are ignored.
                If FormFTP_Server.IsHandleCreated Then
                    FormFTP_Server.BringToFront()
                Else
                    FormFTP_Server.Show()
                End If
            Catch ex As Exception

            End Try
        Else
            MessageBox.Show(StringaTesto(3333), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub FtpsetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FtpsetupToolStripMenuItem.Click, FtpsetupToolStripMenuItem1.Click
        ReinizializzaTimeoutScreenSaver()

        fg_verify_ReqPassword = -1

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            fg_verify_ReqPassword = -1
        End If

        Form_Req_Password.ShowDialog()
        ' Same password gate as the FTP server menu item, here opening the FTP setup form.
        If fg_verify_ReqPassword = False Or fg_verify_ReqPassword = 1 Then 'richiesta gerarchia

            Try
                If FormFTP_setup.IsHandleCreated Then
                    FormFTP_setup.BringToFront()
                Else
                    FormFTP_setup.Show()
                End If
            Catch ex As Exception

            End Try
        Else
            MessageBox.Show(StringaTesto(3333), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    '************************************************************************************************************************************************
    Private Sub FtpLogin()
        ' An existing session is closed first so FTPSocket always holds a single fresh connection.
        If Logged Then
            CloseConnection()
        End If

        Dim ip As System.Net.IPAddress = Nothing
        Dim ep As System.Net.IPEndPoint
        Try
            FTPSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)

            ' The first DNS address is tried; if resolving or connecting fails, the catch retries
            ' by host name and lets Connect pick the address.
            ip = System.Net.Dns.GetHostEntry(Server).AddressList(0)
            ep = New System.Net.IPEndPoint(ip, Port)

            FTPSocket.Connect(ep)
        Catch
            FTPSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            FTPSocket.Connect(Server, Port)
        End Try

        ReadResponse()
        ' 220 is the server greeting; any other first reply closes the connection without logging
        ' in.
        If StatusCode <> 220 Then
            CloseConnection()
        Else
            SendCommand("USER " + UserName)
            ' After USER, 331 means a password is needed and 230 means logged in already; other
            ' codes end the session.
            If (StatusCode <> 331) And (StatusCode <> 230) Then
                LogOut()
            ElseIf (StatusCode = 530) Then
                LogOut()
            Else
                If StatusCode <> 230 Then
                    SendCommand("PASS " + Password)
                    ' After PASS, 230 or 202 is accepted as logged in.
                    If (StatusCode <> 230) And (StatusCode <> 202) Then
                        LogOut()
                        Exit Sub
                    End If
                End If

                Logged = True
                ' The working directory is set right after login so the later listing and relative
                ' paths refer to the configured folder.
                ChangeWorkingDirectory(Directory_FTP_Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changed reports the outcome: false for an empty path, no session, or a CWD reply other than
    ''' 250, or a PWD reply other than 257.
    ''' </summary>
    Private Sub ChangeWorkingDirectory(ByVal Path As String)
        If (Path Is Nothing) OrElse (Path.Length = 0) Then
            Changed = False
            Exit Sub
        End If
        If Not Logged Then
            Changed = False
            Exit Sub
        End If

        SendCommand("CWD " + Path)
        If (StatusCode <> 250) Then
            Changed = False
            Exit Sub
        Else
            SendCommand("PWD")
            If StatusCode <> 257 Then
                Changed = False
                Exit Sub
            End If

            ' PWD replies quote the directory, so the text between the first pair of quotes is
            ' taken, e.g. 257 "/logs" is current gives /logs.
            Path = StatusMessage.Split(""""c)(1)
            Changed = True
        End If
    End Sub

    Private Sub CloseConnection()
        If (FTPSocket IsNot Nothing) Then
            Try
                ' QUIT is best-effort; a send or read failure still falls through to LogOut.
                SendCommand("QUIT")
            Catch
            End Try
        End If
        LogOut()
    End Sub

    Private Sub LogOut()
        If FTPSocket IsNot Nothing Then
            FTPSocket.Close()
            FTPSocket = Nothing
        End If
        ' Cancellation is requested on the worker too, so a logout during a background run asks
        ' DowloadFTP's worker to stop.
        BackgroundWorker1.CancelAsync()
        Logged = False
    End Sub

    Private Sub SendCommand(ByVal msg As String)
        ' FTP commands end with CR LF; the reply is read before returning, so callers check
        ' StatusCode right after the call.
        Dim Bytes() As [Byte] = System.Text.Encoding.UTF8.GetBytes((msg + vbCr + vbLf).ToCharArray())

        FTPSocket.Send(Bytes, Bytes.Length, SocketFlags.None)
        ReadResponse()
    End Sub

    Private Sub ReadResponse()
        ' SplitResponse appends to StatusMessage, so it is emptied first to drop the previous
        ' reply.
        StatusMessage = ""
        Result = SplitResponse()

        ' The reply code is the first three characters of the chosen line, e.g. 226 Transfer
        ' complete gives 226.
        StatusCode = Integer.Parse(Result.Substring(0, 3))
    End Sub

    Private Function SplitResponse() As String
        Dim NewLines As String()
        Try
            Do
                ' A read that fills the whole buffer may mean more data is waiting, so reading
                ' goes on until a shorter read.
                Bytes = FTPSocket.Receive(Buffer, Buffer.Length, SocketFlags.None)
                StatusMessage += System.Text.Encoding.UTF8.GetString(Buffer, 0, Bytes)
            Loop While Bytes >= Buffer.Length

            ' Replies end with CR LF, so splitting on LF leaves an empty last element and the last
            ' full line sits at Length - 2; for 150 Opening and 226 Done read together, the 226
            ' line is kept.
            NewLines = StatusMessage.Split(vbLf)
            If StatusMessage.Length > 2 Then
                StatusMessage = NewLines(NewLines.Length - 2)
            Else
                StatusMessage = NewLines(0)
            End If

            ' A space after the code marks the final line of a reply, while a hyphen marks a
            ' multi-line reply, so the method reads again until the final line arrives.
            If (Not StatusMessage.Substring(3, 1).Equals(" ")) Then
                Return SplitResponse()
            Else
                Return StatusMessage
            End If
        Catch
            ' On a socket error the control socket is closed and an empty string is returned.
            FTPSocket.Close()
            Return ""
        End Try
    End Function

    Private Sub DowloadFTP()
        If fg_start_background_ftp = True Then
            ' Settings are loaded from the FTP setup form only when no server has been set yet.
            If Server_FTP_Text Is Nothing Then FormFTP_setup.CaricaImpostazioniFTP()   ' the session FTP setup saved
            Server = Server_FTP_Text
            UserName = Username_FTP_Text
            Password = Password_FTP_Text
            Port = Integer.Parse(Port_FTP_Text)

            FtpLogin()
            If Logged = True Then
                Directory.CreateDirectory(DirectoryDati & "FTP\")
                Dim lista As String() = GetListFiles()

                Dim lista_path_file_ftp As New List(Of String)
                Dim lista_file_ftp As New List(Of String)
                Dim lista_path_file_DirectoryDati_ftp As New List(Of String)

                Dim Length As Integer = lista.Length

                Dim i As Integer
                If Length > 0 Then
                    ' While statoConnessione is not zero, only the first 10 listing lines are
                    ' looked at in this run.
                    If statoConnessione <> 0 Then
                        If Length > 10 Then
                            Length = 10
                        End If
                    End If
                    For i = 0 To Length - 1
                        Dim svoltine As String()
                        ' MLSD lines are semicolon-separated facts followed by the name, e.g.
                        ' type=file;size=120; x.log, so the last piece, trimmed, is the file name
                        ' and a fact containing "file" marks a plain file.
                        svoltine = lista.ElementAt(i).Split(";")
                        For a = 0 To svoltine.Length - 1
                            If svoltine(a).Contains("file") Then
                                ' Only .log, .lg and .inf names that contain no path or invalid
                                ' characters are kept, so every local path stays inside the FTP
                                ' folder.
                                If (svoltine(svoltine.Length - 1).EndsWith(".log") Or _
                                     svoltine(svoltine.Length - 1).EndsWith(".lg") Or _
                                    svoltine(svoltine.Length - 1).EndsWith(".inf")) AndAlso _
                                    IsPlainFileName(svoltine(svoltine.Length - 1).Trim) Then

                                    lista_file_ftp.Add(svoltine(svoltine.Length - 1).Trim)
                                    lista_path_file_ftp.Add(Directory_FTP_Text.Trim + "/" + svoltine(svoltine.Length - 1).Trim)
                                    lista_path_file_DirectoryDati_ftp.Add(DirectoryDati + "FTP\" + svoltine(svoltine.Length - 1).Trim)

                                End If
                                ' The search stops at the first fact containing "file" so a file
                                ' is not added twice.
                                Exit For
                            End If
                        Next
                    Next
                    If lista_path_file_ftp.Count > 0 Then
                        ' The worker runs off the UI thread, so the status label is recoloured
                        ' through Invoke; RunWorkerCompleted restores it.
                        Me.Invoke(Sub()
                                      St_backFTP.BackColor = Color.Red
                                      St_backFTP.ForeColor = Color.White
                                  End Sub)

                        Dim lista_file_semaphore As New List(Of String)

                        For i = 0 To lista_path_file_ftp.Count - 1
                            Dim info As New FileInfo(lista_path_file_DirectoryDati_ftp(i))

                            ' Semaphore files (names starting HD35APW or HD35AP3G and containing
                            ' SEMAPHORE) are fetched first; each one's text names a log file that
                            ' must be skipped in this run.
                            If (info.Name.StartsWith("HD35APW") Or info.Name.StartsWith("HD35AP3G")) _
                                  And info.Name.Contains("SEMAPHORE") Then

                                ' DownloadFile returns -2 when the data connection could not be
                                ' opened, so the download is tried up to five times; the fifth
                                ' result is not checked.
                                If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                    If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                        If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                            If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                                DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i))
                                            End If
                                        End If
                                    End If
                                End If
                                Dim contenuto As String = File.ReadAllText(DirectoryDati + "FTP\" + lista_file_ftp(i))
                                lista_file_semaphore.Add(contenuto)
                                ' Only the semaphore's text is kept; the local copy is deleted
                                ' right away.
                                File.Delete(DirectoryDati + "FTP\" + lista_file_ftp(i))
                            End If

                        Next

                        ' vado a scaricare i file

                        For i = 0 To lista_path_file_ftp.Count - 1

                            Dim semaphore_found As Boolean = False

                            If lista_path_file_ftp(i).EndsWith(".log") Or lista_path_file_ftp(i).EndsWith(".lg") Then

                                If lista_file_semaphore.Count > 0 Then
                                    For j = 0 To lista_file_semaphore.Count - 1

                                        Dim info As New FileInfo(lista_path_file_ftp(i))

                                        ' A log is skipped when its name equals the full text of
                                        ' any semaphore file exactly.
                                        If info.Name = lista_file_semaphore(j) Then
                                            semaphore_found = True
                                            Exit For
                                        End If
                                    Next

                                End If

                            End If

                            If Not semaphore_found Then

                                If lista_path_file_ftp(i).EndsWith(".log") Or lista_path_file_ftp(i).EndsWith(".lg") Then ' scarico solo i log o lg

                                    If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                        If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                            If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                                If DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i)) = -2 Then
                                                    DownloadFile(lista_path_file_ftp(i), DirectoryDati + "FTP\" + lista_file_ftp(i))
                                                End If
                                            End If
                                        End If
                                    End If
                                    Dim info_file As New FileInfo(lista_path_file_DirectoryDati_ftp(i))
                                    ' The access point's MAC is the second underscore-separated piece
                                    ' of the file name: HD35APW_A1B2C3D4_001.log gives its database "AP_A1B2C3D4".
                                    Dim split() As String = lista_file_ftp(i).Trim.Split("_")
                                    Dim matricola = "AP_" + split(1).Trim
                                    Dim contenuto As String = File.ReadAllText(info_file.FullName)
                                    ' The remote file is moved to the backup folder only when
                                    ' parsing succeeds, so a failed file is fetched again on the
                                    ' next run; the local copy is deleted either way.
                                    If FormFTP_Server.Parsing_DumpMemory(contenuto, True, False, matricola) = True Then
                                        RenameFile(lista_path_file_ftp(i), Directory_FTP_Text.Trim + "/backup/" + lista_file_ftp(i))
                                    End If

                                    File.Delete(lista_path_file_DirectoryDati_ftp(i))

                                End If

                            End If

                        Next

                    End If

                End If

            End If

        End If

        ' The session is ended at the end of every run, including runs where login failed partway.
        If Logged Then
            LogOut()
        End If
    End Sub


    Private Function IsPlainFileName(ByVal name As String) As Boolean
        ' Path.GetInvalidFileNameChars includes directory separators, so names with a folder part
        ' are refused, as are empty, "." and "..".
        Return name.Length > 0 AndAlso _
            name.IndexOfAny(Global.System.IO.Path.GetInvalidFileNameChars()) < 0 AndAlso _
            name <> "." AndAlso name <> ".."
    End Function

    Private Sub RenameFile(ByVal oldName As String, ByVal newName As String)


        If Not Logged Then
            Return
        End If

        ' The backup folder is created on every call and the MKD reply is not checked, so an
        ' already existing folder does not stop the rename.
        SendCommand("MKD " + Directory_FTP_Text.Trim + "/backup")

        ' A rename needs RNFR answered with 350 before RNTO; a failure at either step returns
        ' silently.
        SendCommand("RNFR " + oldName)
        If StatusCode <> 350 Then
            Return
        End If

        SendCommand("RNTO " + newName)
        If StatusCode <> 250 Then
            Return
        End If

    End Sub


    Private Function DownloadFile(ByVal FtpPath As String, ByVal LocalPath As String) As Integer
        '  0 Nessun problema
        ' -1 Login to server failed
        ' -2 Unable to connect to data port
        If Not Logged Then
            Return -1
        End If

        ' OpenSocketForTransfer sends PASV and reports connection failure through
        ' fg_OpenSocketForTransfer, which is checked instead of the returned socket.
        Dim DataSock As Socket = OpenSocketForTransfer()
        If Not fg_OpenSocketForTransfer Then
            Return -2
        End If


        Dim LocalFile As FileStream
        ' An empty local path falls back to the FTP folder path itself.
        If LocalPath.Equals("") Then
            LocalPath = DirectoryDati + "FTP"
        End If

        If Not File.Exists(LocalPath) Then
            LocalFile = File.Create(LocalPath)
        Else
            LocalFile = New FileStream(LocalPath, FileMode.Open)
        End If

        SendCommand("RETR " + FtpPath)
        ' 150 and 125 are the replies that announce the start of the transfer on the data
        ' connection. A small file's 150 and 226 can arrive in one read, whose last line (226) is
        ' kept: the data still wait on the data connection and the completion reply is already in.
        Dim completo As Boolean = (StatusCode = 226)
        If StatusCode <> 150 Then
            If StatusCode <> 125 Then
                ' Any reply other than 150, 125 or 226 returns 0 without reading the data
                ' connection.
                If Not completo Then Return 0
            End If
        End If

        ' The 30-second deadline is pushed forward after each chunk, so it limits time between
        ' chunks, not the whole download.
        Dim Dt As DateTime = DateTime.Now.AddSeconds(30)

        While Dt > DateTime.Now
            Bytes = DataSock.Receive(Buffer, Buffer.Length, SocketFlags.None)

            LocalFile.Write(Buffer, 0, Bytes)

            ' Receive returns 0 when the server closes the data connection, which marks the end of
            ' the file.
            If Bytes <= 0 Then
                Exit While
            End If

            Dt = DateTime.Now.AddSeconds(30)
        End While

        LocalFile.Close()
        If DataSock.Connected Then
            DataSock.Close()
        End If

        ' The completion reply is read from the control connection only if it was not already in
        ' the RETR read; this keeps later replies in step with their commands.
        If Not completo Then ReadResponse()
        If StatusCode <> 226 Then
            If StatusCode <> 250 Then
                Return 0
            End If
        End If

        ' Apart from -1 and -2 above, the result is 0 whatever the final reply code was.
        Return 0

    End Function

    Public Property IsBinary() As Boolean
        Get
            Return Binary
        End Get
        Set(ByVal Value As Boolean)
            ' TYPE I (binary) or TYPE A (ASCII) is sent only when the requested value differs from
            ' Binary; the reply is checked against 200.
            If Binary = Value Then
                Exit Property
            End If
            If Value Then
                SendCommand("TYPE I")
            Else
                SendCommand("TYPE A")
            End If
            If StatusCode <> 200 Then
                Exit Property
            End If
        End Set
    End Property

    Public Function GetListFiles() As String()

        DataSock = OpenSocketForTransfer()

        ' If no data socket came back, whatever Msg currently holds is returned.
        If DataSock Is Nothing Then
            Return Msg
        End If

        SendCommand("MLSD")

        If StatusCode <> 150 Then
            If StatusCode <> 125 Then
                Return Msg
            End If
        End If

        StatusMessage = ""

        Dim Dt As DateTime = DateTime.Now.AddSeconds(30)

        ' Data is read until the server closes the data connection (Receive returns 0).
        While Dt > DateTime.Now
            Bytes = DataSock.Receive(Buffer, Buffer.Length, SocketFlags.None)

            StatusMessage += System.Text.Encoding.UTF8.GetString(Buffer, 0, Bytes)
            If Bytes <= 0 Then
                Exit While
            End If
        End While

        ' CR is stripped and lines split on LF; the empty last line left by the final line break
        ' has no "file" fact and is ignored by DowloadFTP.
        Msg = StatusMessage.Replace(vbCr, "").Split(vbLf)
        DataSock.Close()

        If StatusMessage.Contains("No files found") Then
            Msg = New String() {}
        End If

        ' The completion reply must be read from the control connection after the data closes; any
        ' code other than 226 discards the listing.
        ReadResponse()
        If StatusCode <> 226 Then
            Msg = New String() {}
        End If

        Return Msg

    End Function

    Private Function OpenSocketForTransfer() As Socket
        'PASSIVE
        fg_OpenSocketForTransfer = True
        SendCommand("PASV")
        'GET SOCKET
        Dim Rep_Socket As Socket = Nothing
        Dim ep As System.Net.IPEndPoint = Nothing
        Dim BIndex As Integer = Result.IndexOf("(")
        Dim EIndex As Integer = Result.IndexOf(")")
        Dim IpData As String = Result.Substring(BIndex + 1, EIndex - BIndex - 1)
        Dim IpPort As Integer() = New Integer(5) {}
        Dim Count As Integer = 0
        Dim Temp As String = ""

        Dim i As Integer = 0
        ' Digits build the current number and each comma stores it, while any other character
        ' makes the reply unusable and returns Nothing.
        Do While i < IpData.Length AndAlso Count <= 6
            Dim CurByte As Char = Char.Parse(IpData.Substring(i, 1))
            If Char.IsDigit(CurByte) Then
                Temp = Temp & CurByte
            Else
                If CurByte <> "," Then
                    Return Nothing
                End If
                If CurByte = "," OrElse (i + 1 = IpData.Length) Then
                    Try
                        IpPort(Count) = Integer.Parse(Temp)
                        Count += 1
                        Temp = ""
                    Catch
                        Return Nothing
                    End Try
                End If
            End If
            i += 1
        Loop
        ' The last number has no comma after it, so it is stored after the loop.
        IpPort(Count) = Integer.Parse(Temp)

        Dim IpAddress As String = (((IpPort(0).ToString() + "." + IpPort(1).ToString()) & ".") + IpPort(2).ToString() + "." + IpPort(3).ToString())

        Dim Port As Integer = (IpPort(4) * 256 + IpPort(5))
        Try
            Rep_Socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            ep = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(IpAddress), Port)

            Rep_Socket.Connect(ep)
        Catch
            ' On connect failure the flag is cleared, but the unconnected socket is still
            ' returned, so callers must check the flag.
            fg_OpenSocketForTransfer = False

        End Try
        Return Rep_Socket

    End Function

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' DowloadFTP runs on the worker thread, so any UI change inside it has to go through
        ' Invoke.
        DowloadFTP()
    End Sub

    Private Sub FtpstartstopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FtpstartstopToolStripMenuItem.Click, FtpdumpbackgroundToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()

        ' When the current access point's Environment is "2" or "3" the password prompt is
        ' skipped; otherwise it uses the same password gate as the other FTP menu items.
        If CType(Info_AP(matr).Environment, String) = "2" Or CType(Info_AP(matr).Environment, String) = "3" Then
            ' When fg_start_background_ftp is false Stop_backgrounf_ftp is called, and when it is
            ' true Start_backgrounf_ftp is called.
            If Not fg_start_background_ftp Then
                Stop_backgrounf_ftp()
            Else
                Start_backgrounf_ftp()

            End If
        Else
            fg_verify_ReqPassword = -1

            If fg_CFR21_part11 = True Then
                fg_verify_Password = -2
            End If

            Form_Req_Password.ShowDialog()
            If fg_verify_ReqPassword = False Or fg_verify_ReqPassword = 1 Then 'richiesta gerarchia

                If Not fg_start_background_ftp Then

                    Stop_backgrounf_ftp()

                Else
                    Start_backgrounf_ftp()

                End If

            Else
                MessageBox.Show(StringaTesto(3333), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread and resets the status label that turned red while files were
        ' downloading.
        St_backFTP.BackColor = SystemColors.Control
        St_backFTP.ForeColor = SystemColors.ControlText

    End Sub

    Private Sub SetupAlarmToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupAlarmToolStripMenuItem1.Click, SetupAlarmToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        FormSetup_Alarm.ShowDialog()
    End Sub

    Private Sub Check_Monitor_CheckedChanged(sender As Object, e As EventArgs) Handles check_Monitor.CheckedChanged
        ' Changes made while fg_load is set are ignored.
        If fg_load = True Then Exit Sub
        fg_view_YM = check_Monitor.Checked
        If fg_view_YM = True Then
            ' ricerca l'indice dallo stringa
            Dim i As Integer
            ' The 256 network entries of the current access point are searched for the MAC shown
            ' in ComboBox1; if none matches, AddrSelect keeps its previous value.
            For i = 0 To 255
                If Info_NET(matr, i).MacAddress = ComboBox1.Text Then
                    AddrSelect = CStr(i)
                    Exit For
                End If
            Next

            SelezionaGrid(AddrSelect)
            FlagDevice()

        End If

    End Sub

    Private Sub ReqlicPlusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReqlicPlusToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        FormRichiestaLicenza.ShowDialog()
    End Sub

    Private Sub AttivazioneprodottiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttivazioneprodottiToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        FormAttivazioneModuli.Show()
    End Sub


End Class
