' Holds helpers of the main MDI form: INI read and write wrappers over the Win32 profile-string
' calls, a day-of-week calculator that builds a localized date string, and the menu and closing
' handlers. All visible text is fetched from Dizionario.StringaTesto by number, and each user
' action first resets the screen-saver timeout. Closing runs from the Exit menu through Close into
' MDIParent1_FormClosing. That handler may demand a password under either of two login flags and
' writes an audit trail row. It then saves view settings to text files under DirectoryIni and
' offers to drop a live connection, and any of these steps can stop the close by setting e.Cancel.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports ZedGraph
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports MailKit
Imports MimeKit

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    Private WithEvents zg_M3_x As ZedGraph.ZedGraphControl

    ''************************************************************************************************************************
    ''                                             definzione delle API
    ''************************************************************************************************************************

    '' Read value in file INI 
    Friend Function IniRead(ByVal Filename As String, ByVal Section As String, ByVal Key As String, Optional ByVal lpDefault As String = "", Optional ByVal bRaiseError As Boolean = False) As String
        ' The 255-space buffer lets GetPrivateProfileString copy at most 254 characters plus its
        ' terminating null, so longer values come back cut short.
        Dim rString As String = New String(" ", 255)
        ' The API returns the count of characters copied, without the null; a missing key yields
        ' lpDefault, so Result is 0 whenever the value or default found is empty.
        Dim Result As Integer = GetPrivateProfileString(Section, Key, lpDefault, rString, rString.Length, Filename)
        ' With bRaiseError False an empty result is simply returned as an empty string.
        If Result = 0 And bRaiseError Then
            Dim outMsg As String
            ' The message depends on the cause: a missing file gives text 2370 followed by the
            ' path, otherwise text 2371 is used.
            If File.Exists(Filename) = False Then
                outMsg = Dizionario.StringaTesto(2370) + " " + Filename
            Else
                outMsg = Dizionario.StringaTesto(2371)
            End If
            Throw New Exception(outMsg)
        End If
        ' Cutting at Result drops the unused padding, e.g. a stored value "COM3" gives Result 4
        ' and returns "COM3".
        Return rString.Substring(0, Result)
    End Function

    ''' IniWrite: set a parameter in file ini  
    Friend Function IniWrite(ByVal Filename As String, ByVal Section As String, ByVal Key As String, ByVal Value As String,
        Optional ByVal bRaiseError As Boolean = False) As Boolean
        ' WritePrivateProfileString returns nonzero on success and zero on failure.
        Dim Status As Integer = WritePrivateProfileString(Section, Key, Value, Filename)
        If Status = 0 And bRaiseError Then
            Dim outMsg As String
            If File.Exists(Filename) = False Then
                outMsg = Dizionario.StringaTesto(2370) + " " + Filename
            Else
                outMsg = Dizionario.StringaTesto(2372)
            End If
            Throw New Exception(outMsg)
        End If
        ' Any nonzero status maps to True.
        Return IIf(Status = 0, False, True)
    End Function

    ''************************************************************************************************************************
    '' Calendario Perpetuo
    ''************************************************************************************************************************
    Private Function CalendarioPerpetuo(day As Integer, month As Integer, year As Integer) As String

        ' The formula below yields 0 for a Saturday, so this table must begin with the Saturday
        ' name and run through Friday.
        Dim Giorno_Settimana(6) As String

        Giorno_Settimana(0) = Dizionario.StringaTesto(2284)
        Giorno_Settimana(1) = Dizionario.StringaTesto(2285)
        Giorno_Settimana(2) = Dizionario.StringaTesto(2286)
        Giorno_Settimana(3) = Dizionario.StringaTesto(2287)
        Giorno_Settimana(4) = Dizionario.StringaTesto(2288)
        Giorno_Settimana(5) = Dizionario.StringaTesto(2289)
        Giorno_Settimana(6) = Dizionario.StringaTesto(2290)

        ' Element 0 is left unused so g_month, 1 to 12, indexes the month name directly.
        Dim Mese_Anno(12) As String
        Mese_Anno(1) = Dizionario.StringaTesto(2291)
        Mese_Anno(2) = Dizionario.StringaTesto(2292)
        Mese_Anno(3) = Dizionario.StringaTesto(2293)
        Mese_Anno(4) = Dizionario.StringaTesto(2294)
        Mese_Anno(5) = Dizionario.StringaTesto(2295)
        Mese_Anno(6) = Dizionario.StringaTesto(2296)
        Mese_Anno(7) = Dizionario.StringaTesto(2297)
        Mese_Anno(8) = Dizionario.StringaTesto(2298)
        Mese_Anno(9) = Dizionario.StringaTesto(2299)
        Mese_Anno(10) = Dizionario.StringaTesto(2300)
        Mese_Anno(11) = Dizionario.StringaTesto(2301)
        Mese_Anno(12) = Dizionario.StringaTesto(2302)


        Dim Is_Error As Boolean = False
        Dim g_day As Integer
        Dim rc As Boolean
        ' The Integer argument is turned into text and parsed back, so g_day equals day; the range
        ' 0 to 31 is the real check, and day is not compared with the month's length.
        rc = Integer.TryParse(day, g_day)
        If (g_day < 0) Or (g_day > 31) Or (Not rc) Then
            MessageBox.Show(Dizionario.StringaTesto(2281), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Is_Error = True
        End If
        Dim g_month As Integer
        rc = Integer.TryParse(month, g_month)
        If (g_month < 1) Or (g_month > 12) Or (Not rc) Then
            MessageBox.Show(Dizionario.StringaTesto(2282), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Is_Error = True
        End If
        ' m starts as the month number and y as the year; years before 1900 are rejected below.
        Dim m, y As Integer
        rc = Integer.TryParse(month, m)
        rc = Integer.TryParse(year, y)
        If (y < 1900) Or (Not rc) Then
            MessageBox.Show(Dizionario.StringaTesto(2283), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Is_Error = True
        End If

        ' All three checks run first, so the user can see up to three warnings before "ERROR" is
        ' returned.
        If Is_Error Then
            Return "ERROR"
        End If

        ' January and February count as months 13 and 14 of the previous year, which puts any leap
        ' day at the end of the counting year.
        If g_month = 1 Then
            m = 13
            y = y - 1
        End If
        If g_month = 2 Then
            m = 14
            y = y - 1
        End If

        Dim d1 As Integer
        ' d1 is the integer division (3·(m+1))\5, and d2 to d4 are the leap-year terms y\4, y\100
        ' and y\400.
        rc = Integer.TryParse(((m + 1) * 3) \ 5, d1)
        If rc = False Then Return "ERROR"
        Dim d2 As Integer
        rc = Integer.TryParse(y \ 4, d2)
        If rc = False Then Return "ERROR"
        Dim d3 As Integer
        rc = Integer.TryParse(y \ 100, d3)
        If rc = False Then Return "ERROR"
        Dim d4 As Integer
        rc = Integer.TryParse(y \ 400, d4)

        If rc = False Then Return "ERROR"

        ' Example for 1 January 2000: m=13, y=1999, d1=8, d2=499, d3=19, d4=4, so res =
        ' 1+26+8+1999+499-19+4+2 = 2520.
        Dim res As Integer = g_day + m * 2 + d1 + y + d2 - d3 + d4 + 2
        Dim res7 As Integer
        rc = Integer.TryParse(res \ 7, res7)

        If rc = False Then Return "ERROR"

        ' This is res mod 7, in 0 to 6; for 2520 it is 0, the Saturday slot.
        Dim index As Integer = res - res7 * 7

        ' Day and year are printed as passed, giving text such as "<month name> 1, 2000: <day
        ' name>".
        Return Mese_Anno(g_month) + " " + day.ToString + ", " + year.ToString + ": " + Giorno_Settimana(index)
    End Function

    ''' <summary>
    ''' Closes the main window; the configurations are stored while closing
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click, Strip_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        ' Close raises FormClosing, where the password, audit and save steps run and may cancel
        ' the exit.
        Me.Close()
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ' The toolbar follows the menu's check state, which FormClosing saves as the first line of
        ' View.txt.
        ToolStrip_L2_x.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ' Panel32 serves as the status bar; its state becomes the second line of View.txt.
        Panel32.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub MDIParent1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ReinizializzaTimeoutScreenSaver()
        '' inserire digitazione utente con password prima di uscire ...........
        If fg_CFR21_IxteNix Then
            ' The dialog is expected to overwrite this value; if it stays -1 it falls into Case
            ' Else and the close is cancelled.
            fg_verify_Password = -1
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0  ''password e USER OK
                    Dim MsgBox_Result As DialogResult
                    MsgBox_Result = MessageBox.Show(Dizionario.StringaTesto(3371), NOME_EVTAVIA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                    If MsgBox_Result = DialogResult.Yes Then
                        ' The pauses bracket the instrument disconnect before the user is logged
                        ' out.
                        Thread.Sleep(1000)
                        DisconnettiStrumento()
                        Thread.Sleep(1000)
                        ' The login is copied into the audit record before DiconnettiUser runs.
                        Info_Activity.login = Info_USER.login
                        DiconnettiUser()
                        '' inserire nel audit trail
                        Info_Activity.dateActivity = Now()
                        Info_Activity.computer = System.Environment.MachineName
                        Info_Activity.category = Dizionario.StringaTesto(3362)
                        Info_Activity.remark = Dizionario.StringaTesto(4076) + " (" + Info_USER.login + ")"
                        Info_Activity.new_data = "-"
                        Info_Activity.old_data = "-"
                        ' The logout is written to the audit trail with "-" as old and new data.
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    Else
                        ' Answering No keeps the application open.
                        e.Cancel = True
                        Exit Sub
                    End If
                ' With -2 the instrument is disconnected and closing goes on without a
                ' confirmation or audit row.
                Case -2
                    ''preme NO : si deve ripetere l'inserimento della user e password
                    Thread.Sleep(1000)
                    DisconnettiStrumento()
                    Thread.Sleep(1000)
                Case Else    ''si connette in automatico
                    e.Cancel = True
                    MessageBox.Show(Dizionario.StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select
        End If

        '' inserire digitazione utente con password prima di uscire ...........multipla
        If fg_CFR21_part11 Then
            ' The password page appears only while stato_login_21CFR shows a login; otherwise this
            ' whole block is skipped.
            If stato_login_21CFR > -1 Then      ''se è loggato allora presenta la pagina della password
                ' Here the preset -2 is not handled separately, so an unchanged value lands in
                ' Case Else and cancels the close.
                fg_verify_Password = -2
                Form_Req_Password.ShowDialog()
                Select Case fg_verify_Password
                    Case 0  ''password e USER OK
                        Dim MsgBox_Result As DialogResult
                        MsgBox_Result = MessageBox.Show(Dizionario.StringaTesto(3371), NOME_EVTAVIA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                        If MsgBox_Result = DialogResult.Yes Then
                            Thread.Sleep(1000)
                            DisconnettiStrumento()
                            Thread.Sleep(1000)
                            Info_Activity.login = Info_USER.login
                            DiconnettiUser()
                            '' inserire nel audit trail
                            Info_Activity.dateActivity = Now()
                            Info_Activity.computer = System.Environment.MachineName
                            Info_Activity.category = Dizionario.StringaTesto(3362)
                            Info_Activity.remark = Dizionario.StringaTesto(4076) + " (" + Info_USER.login + ")"
                            Info_Activity.new_data = "-"
                            Info_Activity.old_data = "-"
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                        Else
                            e.Cancel = True
                            Exit Sub
                        End If
                    Case Else      ''torna alla schermata dati e si connette in automatico o con lo User e password
                        e.Cancel = True
                        MessageBox.Show(Dizionario.StringaTesto(2742), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                End Select
            End If
        End If


        '' salvo le configurazioni 

        try
            dim sto as string=""
            ' Lines are written in the order toolbar, status bar, treeview, details, so whatever
            ' reads View.txt must expect that order.
            sto &= CType(ToolBarToolStripMenuItem.Checked, String) & vbCrLf
            sto &= CType(StatusBarToolStripMenuItem.Checked, String) & vbCrLf
            sto &= CType(TreeviewToolStripMenuItem.Checked, String) & vbCrLf
            sto &= CType(DettagliToolStripMenuItem.Checked, String) & vbCrLf

            ' DirectoryIni is joined without a separator, so it must end with one; write errors
            ' are swallowed and closing continues.
            file.WriteAllText(DirectoryIni & "View.txt", sto, Encoding.UTF8 )
        catch ex As Exception

        end try

        try
            ' The menu's check state is stored in the global flag before ReqP.txt is written as
            ' "True" or "False".
            fg_req_password_start_program=EnreqpasswordToolStripMenuItem.Checked
            ''scrive la variabile con la richiesta della password
            If fg_req_password_start_program Then
                file.WriteAllText(DirectoryIni & "ReqP.txt", "True" , Encoding.UTF8 )
            else            
                file.WriteAllText(DirectoryIni & "ReqP.txt", "False" , Encoding.UTF8 )
            end if
        catch ex As Exception

        end try


        ''conferma la disconessione
        If fg_connect = False Then
            Dim temp_scelta As String
            ' ShowBox returns "1" to disconnect, "2" to stay open; any other answer lets the close
            ' go on with the connection untouched.
            temp_scelta = MyMessageBox.ShowBox(Dizionario.StringaTesto(1835), NOME_EVTAVIA)
            If temp_scelta.Equals("1") Then
                ' A successful Disconnect sets fg_connect to True, so False here marks a live
                ' connection.
                If Disconnect() = True Then
                    statoConnessione = 0
                    fg_connect = True
                    StatoDellaConnessione()
                    fg_new_command = False
                End If
                Try
                    ' Only files directly inside the graph folder are deleted; subfolders stay,
                    ' and errors are ignored.
                    If System.IO.Directory.Exists(Variabili.DirectoryIni + "graph") Then
                        Dim info_dir_graph As New System.IO.DirectoryInfo(Variabili.DirectoryIni + "graph")
                        Dim Direc() As System.IO.FileInfo = info_dir_graph.GetFiles("*.*")
                        Dim D1 As System.IO.FileInfo
                        For Each D1 In Direc
                            D1.Delete()
                        Next
                    End If
                Catch ex As Exception

                End Try
                ' The user is logged out even when Disconnect returned False.
                DiconnettiUser()
            End If
            If temp_scelta.Equals("2") Then
                e.Cancel = True
                Exit Sub
            End If

        End If
        ' This flag is cleared only when no step above cancelled the close.
        fg_load_setupGSM = False
    End Sub

End Class
