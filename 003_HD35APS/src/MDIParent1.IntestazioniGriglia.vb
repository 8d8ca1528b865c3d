' Puts the main window's visible text into the current language and keeps the background FTP
' controls in step with a shared flag. Load_stringhe_datagridview1 sets every column caption of
' dataGridView_Principale by column name from Dizionario.StringaTesto, then builds the MySQL
' status label and the window title. When statoConnessione is 2 it calls CreateHeaderCellText,
' which labels each visible row and fills its Setup cell. Start_backgrounf_ftp and
' Stop_backgrounf_ftp are mirror images: each sets Variabili.fg_start_background_ftp and swaps the
' text, icon and tooltip on both FTP menu items and the St_backFTP label.
Option Strict Off
Option Explicit On
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.ComponentModel

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each column is found by name, and the WinForms column collection returns Nothing for an
    ''' unknown name, so renaming or removing any listed column makes the HeaderText assignment
    ''' throw NullReferenceException. The method also rewrites Me.Text from scratch, so it can be
    ''' called again after a language or login change without doubling the title.
    ''' </summary>
    Public Sub Load_stringhe_datagridview1()

        ' Running text index for the chD_/chU_ pairs 12 to 35, whose keys form one continuous
        ' block apart from the fixed keys above.
        Dim k As Integer

        ' Columns up to chU_11 each get a fixed text key. Keys are not always consecutive, for
        ' example MacAddress and chD_7 to chU_11 sit outside the main run.
        Me.dataGridView_Principale.Columns("AddrID").HeaderText = Dizionario.StringaTesto(1836)
        Me.dataGridView_Principale.Columns("InstrType").HeaderText = Dizionario.StringaTesto(1837)
        Me.dataGridView_Principale.Columns("ImgType").HeaderText = Dizionario.StringaTesto(1838)
        Me.dataGridView_Principale.Columns("InstrModel").HeaderText = Dizionario.StringaTesto(1839)
        Me.dataGridView_Principale.Columns("InstrSN").HeaderText = Dizionario.StringaTesto(1840)
        Me.dataGridView_Principale.Columns("MacAddress").HeaderText = Dizionario.StringaTesto(2036)
        Me.dataGridView_Principale.Columns("GroupName").HeaderText = Dizionario.StringaTesto(1841)
        Me.dataGridView_Principale.Columns("UserCode").HeaderText = Dizionario.StringaTesto(1842)
        Me.dataGridView_Principale.Columns("ConnStatus").HeaderText = Dizionario.StringaTesto(1843)
        Me.dataGridView_Principale.Columns("ImgStat").HeaderText = Dizionario.StringaTesto(1844)
        Me.dataGridView_Principale.Columns("Battery_Lev").HeaderText = Dizionario.StringaTesto(1845)
        Me.dataGridView_Principale.Columns("ImgBatt").HeaderText = Dizionario.StringaTesto(1846)
        Me.dataGridView_Principale.Columns("Rx_PWR").HeaderText = Dizionario.StringaTesto(1847)
        Me.dataGridView_Principale.Columns("Multi_Hop").HeaderText = Dizionario.StringaTesto(1848)
        Me.dataGridView_Principale.Columns("ImgSgn").HeaderText = Dizionario.StringaTesto(1849)
        Me.dataGridView_Principale.Columns("RFTime").HeaderText = Dizionario.StringaTesto(1850)
        Me.dataGridView_Principale.Columns("Time_Elapsed").HeaderText = Dizionario.StringaTesto(1851)
        Me.dataGridView_Principale.Columns("ConnMode").HeaderText = Dizionario.StringaTesto(1852)

        Me.dataGridView_Principale.Columns("InstrFirmVer").HeaderText = Dizionario.StringaTesto(1853)
        Me.dataGridView_Principale.Columns("InstrFirmDate").HeaderText = Dizionario.StringaTesto(1854)
        Me.dataGridView_Principale.Columns("LogicalChannel").HeaderText = Dizionario.StringaTesto(1855)
        Me.dataGridView_Principale.Columns("RecStruct").HeaderText = Dizionario.StringaTesto(1856)
        Me.dataGridView_Principale.Columns("LogTime").HeaderText = Dizionario.StringaTesto(1857)
        Me.dataGridView_Principale.Columns("LogMode").HeaderText = Dizionario.StringaTesto(1858)
        Me.dataGridView_Principale.Columns("LogStatus").HeaderText = Dizionario.StringaTesto(1859)
        Me.dataGridView_Principale.Columns("ImgLog").HeaderText = Dizionario.StringaTesto(1860)
        Me.dataGridView_Principale.Columns("Last_RF_Packet").HeaderText = Dizionario.StringaTesto(1861)
        Me.dataGridView_Principale.Columns("per_MAC").HeaderText = Dizionario.StringaTesto(1862)
        Me.dataGridView_Principale.Columns("RFTimeProblem").HeaderText = Dizionario.StringaTesto(1863)
        Me.dataGridView_Principale.Columns("RE_Interference").HeaderText = Dizionario.StringaTesto(1864)
        Me.dataGridView_Principale.Columns("Sign_Level").HeaderText = Dizionario.StringaTesto(1865)
        Me.dataGridView_Principale.Columns("Device_Off").HeaderText = Dizionario.StringaTesto(1866)
        Me.dataGridView_Principale.Columns("RF_Alarm").HeaderText = Dizionario.StringaTesto(1867)
        Me.dataGridView_Principale.Columns("ImgRfAlarm").HeaderText = Dizionario.StringaTesto(1868)
        Me.dataGridView_Principale.Columns("Meas_Alarm").HeaderText = Dizionario.StringaTesto(1869)
        Me.dataGridView_Principale.Columns("ImgMeasAlarm").HeaderText = Dizionario.StringaTesto(1870)
        Me.dataGridView_Principale.Columns("chD_0").HeaderText = Dizionario.StringaTesto(1871)
        Me.dataGridView_Principale.Columns("chU_0").HeaderText = Dizionario.StringaTesto(1872)
        Me.dataGridView_Principale.Columns("chD_1").HeaderText = Dizionario.StringaTesto(1873)
        Me.dataGridView_Principale.Columns("chU_1").HeaderText = Dizionario.StringaTesto(1874)
        Me.dataGridView_Principale.Columns("chD_2").HeaderText = Dizionario.StringaTesto(1875)
        Me.dataGridView_Principale.Columns("chU_2").HeaderText = Dizionario.StringaTesto(1876)
        Me.dataGridView_Principale.Columns("chD_3").HeaderText = Dizionario.StringaTesto(1877)
        Me.dataGridView_Principale.Columns("chU_3").HeaderText = Dizionario.StringaTesto(1878)
        Me.dataGridView_Principale.Columns("chD_4").HeaderText = Dizionario.StringaTesto(1879)
        Me.dataGridView_Principale.Columns("chU_4").HeaderText = Dizionario.StringaTesto(1880)
        Me.dataGridView_Principale.Columns("chD_5").HeaderText = Dizionario.StringaTesto(1881)
        Me.dataGridView_Principale.Columns("chU_5").HeaderText = Dizionario.StringaTesto(1882)
        Me.dataGridView_Principale.Columns("chD_6").HeaderText = Dizionario.StringaTesto(1883)
        Me.dataGridView_Principale.Columns("chU_6").HeaderText = Dizionario.StringaTesto(1884)
        Me.dataGridView_Principale.Columns("chD_7").HeaderText = Dizionario.StringaTesto(2102)
        Me.dataGridView_Principale.Columns("chU_7").HeaderText = Dizionario.StringaTesto(2103)
        Me.dataGridView_Principale.Columns("chD_8").HeaderText = Dizionario.StringaTesto(2104)
        Me.dataGridView_Principale.Columns("chU_8").HeaderText = Dizionario.StringaTesto(2105)
        Me.dataGridView_Principale.Columns("chD_9").HeaderText = Dizionario.StringaTesto(2106)
        Me.dataGridView_Principale.Columns("chU_9").HeaderText = Dizionario.StringaTesto(2107)
        Me.dataGridView_Principale.Columns("chD_10").HeaderText = Dizionario.StringaTesto(2108)
        Me.dataGridView_Principale.Columns("chU_10").HeaderText = Dizionario.StringaTesto(2109)
        Me.dataGridView_Principale.Columns("chD_11").HeaderText = Dizionario.StringaTesto(2110)
        Me.dataGridView_Principale.Columns("chU_11").HeaderText = Dizionario.StringaTesto(2111)
        ' Each pass uses two keys, down channel first and then up channel. For j = 12, chD_12 gets
        ' 4384 and chU_12 gets 4385. For j = 13 they get 4386 and 4387. The last pass, j = 35,
        ' ends with chU_35 at 4431, so the 24 pairs use 48 keys, 4384 to 4431.
        k = 4384
        For j As Integer = 12 To 35
            Me.dataGridView_Principale.Columns("chD_" & j.ToString).HeaderText = Dizionario.StringaTesto(k)
            k = k + 1
            Me.dataGridView_Principale.Columns("chU_" & j.ToString).HeaderText = Dizionario.StringaTesto(k)
            k = k + 1
        Next
        Me.dataGridView_Principale.Columns("ActiveBuzzer").HeaderText = Dizionario.StringaTesto(1885)
        Me.dataGridView_Principale.Columns("ImgBuzz").HeaderText = Dizionario.StringaTesto(1886)
        Me.dataGridView_Principale.Columns("Setup").HeaderText = Dizionario.StringaTesto(1887)
        Me.dataGridView_Principale.Columns("memberModbus").HeaderText = Dizionario.StringaTesto(2168)
        '
        If Variabili.fg_MySQL_Connect = True Then
            'mod. 31/10/2023 aggiunto messaggio stringa PORTA  
            MySQL_status.Text = Dizionario.StringaTesto(2481) + " " + Variabili.Server_MySQL_Text + ":" + Variabili.Port_MySQL_Text
        Else
            ' When there is no connection, the label shows only the fixed text, without server or
            ' port.
            MySQL_status.Text = Dizionario.StringaTesto(2482)
        End If
        'TEXT
        Me.Text = Variabili.NOME_DELTALOG
        ' The title is built as program name, two spaces, a label, a space, then the role name,
        ' for example NOME_DELTALOG & "  " & label & " " & "Administrator" text.
        Me.Text = Me.Text & "  " & Dizionario.StringaTesto(2305) & " "
        ' In CFR21 part 11 mode the role comes from the user level code. Only "SV", "A" and "S"
        ' are matched, so any other code, empty included, shows the plain user text.
        If Variabili.fg_CFR21_part11 = True Then
            Select Case Variabili.fg_user_level
                Case "SV"
                    Me.Text = Me.Text & Dizionario.StringaTesto(3492)
                    '"Super Administrator"
                Case "A"
                    Me.Text = Me.Text & Dizionario.StringaTesto(3402)
                    '"Administrator"
                Case "S"
                    Me.Text = Me.Text & Dizionario.StringaTesto(3403)
                    '  "Special User"
                Case Else
                    Me.Text = Me.Text & Dizionario.StringaTesto(3404)
                    ' "User"
            End Select
        Else
            ' Outside CFR21 mode the role label is chosen by comparing the login password with two
            ' fixed values. Any other password, empty included, shows the plain user text.
            Select Case Variabili.loginPassword
                Case Is = "9876"
                    Me.Text = Me.Text & Dizionario.StringaTesto(2307)
                    ' "Administrator"
                Case Is = "9999"
                    Me.Text = Me.Text & Dizionario.StringaTesto(2308)
                    '   "Special User"
                Case Else
                    Me.Text = Me.Text & Dizionario.StringaTesto(2306)
                    '    "User"
            End Select
        End If

        ' Row labels are refreshed only in connection state 2. In any other state, row headers and
        ' Setup cells keep whatever they held before.
        If Variabili.statoConnessione = 2 Then
            CreateHeaderCellText()
        End If
    End Sub

    ''' <summary>
    ''' Walks the rows by position and, for each visible row, sets the row header and, for some
    ''' instrument types, the Setup cell text. It reads InstrType and MacAddress from the grid
    ''' cells, not from the data table.
    ''' </summary>
    Private Sub CreateHeaderCellText()
        Dim a As Integer
        Dim InstrModel As String

        ' The bound comes from the row count of dataTable_Info(matrView), but rows are taken from
        ' the grid at the same index. The grid must therefore hold at least that many rows in the
        ' same order, or Rows(a) throws.
        For a = 0 To Variabili.dataTable_Info(Variabili.matrView).Rows.Count - 1
            ' Hidden rows are skipped and keep their old header and Setup value.
            If dataGridView_Principale.Rows(a).Visible = True Then
                ' The header is type and MAC joined by an underscore. For InstrType "RW" and
                ' MacAddress "0A" the header reads "RW_0A". A cell whose Value is Nothing would
                ' throw on ToString here.
                Me.dataGridView_Principale.Rows(a).HeaderCell.Value() = Me.dataGridView_Principale.Rows(a).Cells("InstrType").Value.ToString & "_" & Me.dataGridView_Principale.Rows(a).Cells("MacAddress").Value.ToString
                InstrModel = Convert.ToString(dataGridView_Principale.Rows(a).Cells("InstrType").Value)
                ' ED, SD, RW, RE and AL all get the same Setup text: text 1655, a space, then the
                ' MAC, for example text 1655 & " 0A". AP, APS, APW, APR, APG, APGS and any
                ' unlisted type leave Setup unchanged.
                Select Case InstrModel
                    Case "ED", "SD"
                        dataGridView_Principale.Rows(a).Cells("Setup").Value = Dizionario.StringaTesto(1655) + " " + dataGridView_Principale.Rows(a).Cells("MacAddress").Value.ToString
                    Case "RW", "RE"
                        dataGridView_Principale.Rows(a).Cells("Setup").Value = Dizionario.StringaTesto(1655) + " " + dataGridView_Principale.Rows(a).Cells("MacAddress").Value.ToString
                    Case "AL"
                        dataGridView_Principale.Rows(a).Cells("Setup").Value = Dizionario.StringaTesto(1655) + " " + dataGridView_Principale.Rows(a).Cells("MacAddress").Value.ToString
                    Case "AP"
                    Case "APS"

                    Case "APW"

                    Case "APR"

                    Case "APG"

                    Case "APGS"


                End Select

            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the FTP controls to their idle look and asks BackgroundWorker1 to stop. It sets
    ''' fg_start_background_ftp to False, which Stop_backgrounf_ftp sets back to True.
    ''' </summary>
    Private Sub Start_backgrounf_ftp()
        Variabili.fg_start_background_ftp = False
        Dim msg As String = ""
        ' The tooltip lists FTP server, user name and directory, one per line, each with its own
        ' caption.
        msg = msg & Dizionario.StringaTesto(1318) & ": "
        msg = msg & Variabili.Server_FTP_Text & vbCrLf
        msg = msg & Dizionario.StringaTesto(1319) & ": "
        msg = msg & Variabili.Username_FTP_Text & vbCrLf
        msg = msg & Dizionario.StringaTesto(1321) & ": "
        msg = msg & Variabili.Directory_FTP_Text & vbCrLf
        ' Both FTP menu items get the same text, tooltip and play icon, so they always show the
        ' same state.
        FtpstartstopToolStripMenuItem.Text = Dizionario.StringaTesto(2704)
        FtpstartstopToolStripMenuItem.ToolTipText = msg

        FtpdumpbackgroundToolStripMenuItem.Text = Dizionario.StringaTesto(2704)
        FtpdumpbackgroundToolStripMenuItem.ToolTipText = msg

        FtpstartstopToolStripMenuItem.Image = My.Resources.media_play_green1
        FtpdumpbackgroundToolStripMenuItem.Image = My.Resources.media_play_green1
        St_backFTP.Text = Dizionario.StringaTesto(2700)
        ToolTip.SetToolTip(St_backFTP, msg)
        Try

            ' CancelAsync only requests a stop, so the worker may still be running when this
            ' method returns. The empty Catch discards any exception, such as the
            ' InvalidOperationException raised when the worker does not support cancellation.
            BackgroundWorker1.CancelAsync()

        Catch ex As Exception

        End Try
        ' Logged is cleared after the cancel request, whether or not that request succeeded.
        Logged = False
    End Sub
    ''' <summary>
    ''' Puts both FTP menu items and St_backFTP into the running look with the stop icon. Unlike
    ''' Start_backgrounf_ftp, it does not touch BackgroundWorker1 or Logged, and its tooltip is the
    ''' caption text, not the server details.
    ''' </summary>
    Private Sub Stop_backgrounf_ftp()

        ' Set to True here and to False in Start_backgrounf_ftp, so the flag always matches the
        ' look last applied.
        Variabili.fg_start_background_ftp = True
        FtpstartstopToolStripMenuItem.Text = Dizionario.StringaTesto(2705)
        FtpstartstopToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(2705)
        FtpdumpbackgroundToolStripMenuItem.Text = Dizionario.StringaTesto(2705)
        FtpdumpbackgroundToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(2705)
        FtpstartstopToolStripMenuItem.Image = My.Resources.stop1
        FtpdumpbackgroundToolStripMenuItem.Image = My.Resources.stop1
        St_backFTP.Text = Dizionario.StringaTesto(2699)
    End Sub

End Class
