Imports System.IO
Imports System.Data.SqlClient
Imports System.Text
Imports MySql.Data.MySqlClient

Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Drawing.Text
Imports Dundas.Gauges.WinControl
Imports System.Math

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors the Win32 DEV_BROADCAST_HDR header, three 32-bit fields in declaration order, so a
    ''' device-change message payload can be marshalled into it.
    ''' </summary>
    Public Structure DEV_BROADCAST_HDR
        Dim dbch_size As Int32
        Dim dbch_devicetype As Int32
        Dim dbch_reserved As Int32
    End Structure

    ''' <summary>
    ''' Mirrors the Win32 DEV_BROADCAST_VOLUME layout; in dbcv_unitmask, bit 0 stands for drive A,
    ''' bit 1 for drive B, and so on, and dbcv_flags is a 16-bit field, hence Short.
    ''' </summary>
    Private Structure DEV_BROADCAST_VOLUME
        Dim dbcv_size As Int32
        Dim dbcv_devicetype As Int32
        Dim dbcv_reserved As Int32
        Dim dbcv_unitmask As Int32
        Dim dbcv_flags As Short
    End Structure

    ''' <summary>
    ''' Opens the single-measure view for the first tile (Lb_L31, Lb_H31, Lb_M31,
    ''' GaugeContainer_M31); the five handlers below repeat these steps for tiles 32 to 36 and
    ''' differ only in source controls and the fg_ViewVar(2) value.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click   ' INST H2X

        ' Runs first, so any click restarts the idle countdown that ScreenSaver_Tick compares
        ' against.
        ReinizializzaTimeoutScreenSaver()

        fg_panel_meteo = False
        fg_view_ALL_measure = False

        ' Index 2 is the slot of this tab, and the value is 30 plus the zero-based tile position,
        ' so this tile stores 30 and the sixth stores 35.
        fg_ViewVar(2) = 30 + 0

        Lb_L3_x.Text = Lb_L31.Text
        Lb_H3_x.Text = Lb_H31.Text
        Lb_M3_x.Text = Lb_M31.Text

        ' Copies visibility, decimals, caption, value and frame colours from the chosen tile's
        ' gauge, so the enlarged gauge starts out looking identical before the refresh below.
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M31.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M31.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M31.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M31.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M31.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M31.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M31.BackFrame.BackGradientEndColor

        Lb_L3_x.BackColor = Lb_L31.BackColor
        Lb_H3_x.BackColor = Lb_H31.BackColor

        Lb_L3_x.ForeColor = Lb_L31.ForeColor
        Lb_H3_x.ForeColor = Lb_H31.ForeColor


        ' Swaps the grid of tiles for the single-measure panel; both panels sit on the same tab
        ' page.
        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1

        ' The argument is 2, matching the fg_ViewVar(2) slot just written, so the refresh targets
        ' this tab's detail view.
        Aggiorno_panel_data_monitor(2 - 0)
    End Sub

    ''' <summary>
    ''' Second tile: reads Lb_L32 and GaugeContainer_M32 and stores 31 in fg_ViewVar(2).
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click   ' INST H2X

        ReinizializzaTimeoutScreenSaver()

        fg_panel_meteo = False
        fg_view_ALL_measure = False

        fg_ViewVar(2) = 30 + 1

        Lb_L3_x.Text = Lb_L32.Text
        Lb_H3_x.Text = Lb_H32.Text
        Lb_M3_x.Text = Lb_M32.Text

        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M32.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M32.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M32.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M32.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M32.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M32.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M32.BackFrame.BackGradientEndColor

        Lb_L3_x.BackColor = Lb_L32.BackColor
        Lb_H3_x.BackColor = Lb_H32.BackColor

        Lb_L3_x.ForeColor = Lb_L32.ForeColor
        Lb_H3_x.ForeColor = Lb_H32.ForeColor


        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1

        Aggiorno_panel_data_monitor(2 - 0)
    End Sub

    ''' <summary>
    ''' Third tile: reads the controls ending in 33 and stores 32.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click   ' INST H2X

        ReinizializzaTimeoutScreenSaver()

        fg_panel_meteo = False
        fg_view_ALL_measure = False

        fg_ViewVar(2) = 30 + 2

        Lb_L3_x.Text = Lb_L33.Text
        Lb_H3_x.Text = Lb_H33.Text
        Lb_M3_x.Text = Lb_M33.Text

        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M33.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M33.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M33.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M33.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M33.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M33.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M33.BackFrame.BackGradientEndColor

        Lb_L3_x.BackColor = Lb_L33.BackColor
        Lb_H3_x.BackColor = Lb_H33.BackColor

        Lb_L3_x.ForeColor = Lb_L33.ForeColor
        Lb_H3_x.ForeColor = Lb_H33.ForeColor


        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1

        Aggiorno_panel_data_monitor(2 - 0)
    End Sub

    ''' <summary>
    ''' Fourth tile: reads the controls ending in 34 and stores 33.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click   ' INST H2X

        ReinizializzaTimeoutScreenSaver()

        fg_panel_meteo = False
        fg_view_ALL_measure = False

        fg_ViewVar(2) = 30 + 3

        Lb_L3_x.Text = Lb_L34.Text
        Lb_H3_x.Text = Lb_H34.Text
        Lb_M3_x.Text = Lb_M34.Text

        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M34.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M34.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M34.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M34.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M34.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M34.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M34.BackFrame.BackGradientEndColor

        Lb_L3_x.BackColor = Lb_L34.BackColor
        Lb_H3_x.BackColor = Lb_H34.BackColor

        Lb_L3_x.ForeColor = Lb_L34.ForeColor
        Lb_H3_x.ForeColor = Lb_H34.ForeColor


        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1

        Aggiorno_panel_data_monitor(2 - 0)
    End Sub

    ''' <summary>
    ''' Fifth tile: reads the controls ending in 35 and stores 34.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click   ' INST H2X

        ReinizializzaTimeoutScreenSaver()

        fg_panel_meteo = False
        fg_view_ALL_measure = False

        fg_ViewVar(2) = 30 + 4

        Lb_L3_x.Text = Lb_L35.Text
        Lb_H3_x.Text = Lb_H35.Text
        Lb_M3_x.Text = Lb_M35.Text

        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M35.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M35.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M35.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M35.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M35.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M35.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M35.BackFrame.BackGradientEndColor

        Lb_L3_x.BackColor = Lb_L35.BackColor
        Lb_H3_x.BackColor = Lb_H35.BackColor

        Lb_L3_x.ForeColor = Lb_L35.ForeColor
        Lb_H3_x.ForeColor = Lb_H35.ForeColor


        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1

        Aggiorno_panel_data_monitor(2 - 0)
    End Sub

    ''' <summary>
    ''' Sixth tile: reads the controls ending in 36 and stores 35.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click   ' INST H2X

        ReinizializzaTimeoutScreenSaver()

        fg_panel_meteo = False
        fg_view_ALL_measure = False

        fg_ViewVar(2) = 30 + 5

        Lb_L3_x.Text = Lb_L36.Text
        Lb_H3_x.Text = Lb_H36.Text
        Lb_M3_x.Text = Lb_M36.Text

        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M36.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M36.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M36.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M36.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M36.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M36.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M36.BackFrame.BackGradientEndColor

        Lb_L3_x.BackColor = Lb_L36.BackColor
        Lb_H3_x.BackColor = Lb_H36.BackColor

        Lb_L3_x.ForeColor = Lb_L36.ForeColor
        Lb_H3_x.ForeColor = Lb_H36.ForeColor


        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1

        Aggiorno_panel_data_monitor(2 - 0)
    End Sub

    Private Sub EmailSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSoftwareToolStripMenuItem2.Click, EmailSoftwareToolMenuItem.Click

        ' The dialog opens when at least one of the two flags is True; with both False the click
        ' does nothing.
        If Not fg_CFR21_IxteNix And Not fg_Email_send Then Exit Sub

        Form_SoftwareEmail.ShowDialog()

    End Sub

    ''' <summary>
    ''' Restores the form from the tray: it is shown, maximized, and the tray icon is hidden so only
    ''' one entry point is visible.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick

        Me.Show()
        Me.WindowState = FormWindowState.Maximized
        NotifyIcon1.Visible = False

    End Sub


    Private Sub ImportFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReinizializzaTimeoutScreenSaver()

        ' With startProcess False the click only resets the idle timer.
        If startProcess Then
            Dim AppDir As String = GetAppDir()
            Dim command As String
            Dim process As System.Diagnostics.Process = New System.Diagnostics.Process
            ' GetAppDir's result is joined directly to a relative folder, so it must end with a
            ' path separator.
            command = AppDir + "DeltaLog9Converter\DeltaLog9Converter.exe"
            Dim param As String = ""  ' command per la mia applicazione
            With process
                .StartInfo.UseShellExecute = True
                .StartInfo.Arguments = param
                .StartInfo.FileName = command
                ' With UseShellExecute True the executable is launched through the shell; Start
                ' raises an exception if the file is missing, and no Try here catches it.
                .Start()
            End With
        End If

    End Sub
    Private Sub Panel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub

    ''' <summary>
    ''' Encrypts sData with TripleDES and returns Base64 text; on any exception it shows the message
    ''' and returns Nothing.
    ''' </summary>
    Private Shared Function Cripta(ByVal sData As String) As String
        Try

            Dim i As Integer
            Dim utf8 As New UTF8Encoding
            ' The key field is filled with 8 bytes from the first string and 16 from the second,
            ' giving 24 bytes in total; each string must encode to at least that many bytes and
            ' key must hold 24 elements, otherwise the copy throws and the Catch runs.
            Dim ByteSource() As Byte = utf8.GetBytes("KEYPART1")
            Dim ByteSource1() As Byte = utf8.GetBytes("SECRET_KEY_PLACEHOLDER")

            For i = 0 To 8 - 1
                key(i) = ByteSource(i)
            Next
            For i = 8 To 24 - 1
                key(i) = ByteSource1(i - 8)
            Next

            ' iv is the shared field also used by Decripta, so both directions pair the same key
            ' and vector.
            Dim EncryptedArray() As Byte = ModuleTripleDES.EncryptTextToMemory(sData, key, iv)
            Return (Convert.ToBase64String(EncryptedArray))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Reverses Cripta: Base64 text in, plaintext out. A string that is not valid Base64 throws in
    ''' FromBase64String, and the Catch shows the message and returns Nothing.
    ''' </summary>
    Friend Shared Function Decripta(ByVal StringaCriptata As String) As String

        Try
            Dim EncryptedArray() As Byte = Convert.FromBase64String(StringaCriptata)

            Dim i As Integer

            Dim utf8 As New UTF8Encoding
            ' Rebuilds the same 24-byte key as Cripta, overwriting the shared key array before
            ' each use.
            Dim ByteSource() As Byte = utf8.GetBytes("KEYPART1")
            Dim ByteSource1() As Byte = utf8.GetBytes("SECRET_KEY_PLACEHOLDER")

            For i = 0 To 8 - 1
                key(i) = ByteSource(i)
            Next
            For i = 8 To 24 - 1
                key(i) = ByteSource1(i - 8)
            Next

            ' Errors other than CryptographicException raised inside DecryptText reach the Catch
            ' below.
            Dim sData As String = DecryptText(EncryptedArray, key, iv)
            Return sData

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Decrypts Data by reading it through a CryptoStream wrapped around a MemoryStream; the Using
    ''' block disposes the stream, algorithm and transform in reverse order.
    ''' </summary>
    Private Shared Function DecryptText(ByVal Data() As Byte, ByVal Key() As Byte, ByVal IV() As Byte) As String
        Try
            Using strm As New MemoryStream(Data), encrypted As TripleDES = TripleDES.Create(), decryptor As ICryptoTransform = encrypted.CreateDecryptor(Key, IV), reader As New CryptoStream(strm, decryptor, CryptoStreamMode.Read)

                ' A VB bound is the upper index, so the buffer holds Data.Length + 1 bytes;
                ' TripleDES plaintext is never longer than its ciphertext, so it fits in this
                ' buffer.
                Dim outBytes(Data.Length) As Byte
                Dim strOut As String

                'read the decrypted bytes from the decrypting Stream
                reader.Read(outBytes, 0, outBytes.Length)
                ' The bytes are decoded as ASCII, so any byte above 127 comes back as a question
                ' mark.
                strOut = (New ASCIIEncoding).GetString(outBytes)

                Return strOut
            End Using
        Catch e As System.Security.Cryptography.CryptographicException
            ' Only cryptographic failures such as a padding mismatch are reported here; they show
            ' a message and make the function return Nothing.
            MsgBox(String.Format("A Cryptographic error occurred: {0}", e.Message))
        End Try
        Return Nothing
    End Function


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, InstrumentsToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()

        ' Resets the result flag to -1 before the modal instruments dialog opens, so any value it
        ' holds afterwards was set during this dialog session.
        fg_resul_cfr = -1

        Call FormInstrumentsManagement.ShowDialog()

    End Sub

    Private Sub MysqlbackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MysqlbackupToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()

        ' The language code is mapped from ESP to SPA the same way goTerminalHid does; the backup
        ' tool is started with an empty argument string.
        If startProcess Then
            Dim Lingua As String = Language
            If Lingua = "ESP" Then Lingua = "SPA"

            Dim AppDir As String = GetAppDir()
            Dim command As String
            Dim process As System.Diagnostics.Process = New System.Diagnostics.Process
            ' This path uses forward slashes after GetAppDir's result, unlike the converter path
            ' above.
            command = AppDir + "/MySQLBackup/MySQLBackup.exe"
            Dim param As String = ""  ' command per la mia applicazione
            With process
                .StartInfo.UseShellExecute = True
                .StartInfo.Arguments = param
                .StartInfo.FileName = command
                .Start()
            End With
        End If
    End Sub


    ''' <summary>
    ''' The delegate's signature matches AppendiTesto, so the method can re-invoke itself through
    ''' Invoke.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal [text] As String)
    ''' <summary>
    ''' Appends received text to m_hexEditReceive from any thread: off the UI thread it marshals the
    ''' same call through Me.Invoke, which waits until the UI thread has appended the text.
    ''' </summary>
    Private Sub AppendiTesto(datoRicevuto As String)

        If (Me.m_hexEditReceive.InvokeRequired) Then
            Dim d As New SetTextCallback(AddressOf AppendiTesto)
            Me.Invoke(d, New Object() {datoRicevuto})
        Else
            Me.m_hexEditReceive.AppendText(datoRicevuto)
        End If

    End Sub


    Private Sub Dumpdati_HD208_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Dumpdati_HD208.Click, Dumpdati_HD208ToolStripMenuItem.Click


        ReinizializzaTimeoutScreenSaver()

        ' The import-log dialog opens only for connection type "3"; each click creates a new form
        ' instance shown modally.
        If TipoConnessione = "3" Then

            Dim f As New FormImportLog
            f.ShowDialog()

        End If

    End Sub

    Private Sub StatusBar_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles m_statusBar.Click


        ReinizializzaTimeoutScreenSaver()

        ' Only for connection type "4" does a status-bar click open the client list, which is
        ' shown non-modally using the default form instance.
        If TipoConnessione = "4" Then
            Form_multiclient_list.Show()
        End If


    End Sub

    Private Sub JapanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JapanToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()


        ' Language is set before the three reload calls, so they see the new value, and the choice
        ' is then saved to Language.txt in DirectoryIni.
        Language = "JAP"

        ToolStripMenuItem3.Image = My.Resources.flag_japan

        Call CaricaLabel_Dizionario()

        Call CaricaStringhe_MDI()

        Call Load_stringhe_datagridview1()

        ' Encoding.UTF8 writes a byte-order mark ahead of the text, and CR is appended after the
        ' code.
        System.IO.File.WriteAllText(DirectoryIni & "Language" & ".txt", "JAP" & CR, System.Text.Encoding.UTF8)

    End Sub

    ''' <summary>
    ''' Besides resetting the idle timer, this menu click does nothing.
    ''' </summary>
    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CfrkeyToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()

    End Sub

    Private Sub MDIParent1_HandleDestroyed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed


    End Sub

    ''' <summary>
    ''' Handles both CellContentClick and CellClick, so one click on cell content can run the
    ''' refresh twice; a header click passes RowIndex -1 into matrView.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick, DataGridView2.CellClick


        ' Ignores clicks while fg_load is True, so the grid does not refresh while the form is
        ' still loading.
        If fg_load Then Exit Sub

        ' matrView selects the row used by AggiornaDataGRidView; the header text is rebuilt after
        ' the grid refresh.
        matrView = e.RowIndex

        Call AggiornaDataGRidView(0)

        Re_createHeaderCellText()

    End Sub

    Private Sub EnreqpasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnreqpasswordToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub

        ' Checked is already toggled when Click fires, so the message describes the new state.
        If EnreqpasswordToolStripMenuItem.Checked Then
            MessageBox.Show(StringaTesto(3902), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(StringaTesto(3903), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Try
            ' The in-memory flag changes before the file write; if writing ReqP.txt fails, the
            ' error is shown but the flag keeps the new value for this session.
            fg_req_password_start_program = EnreqpasswordToolStripMenuItem.Checked
            If fg_req_password_start_program Then
                ' The file stores the literal text True or False in ASCII.
                System.IO.File.WriteAllText(DirectoryIni & "ReqP" & ".txt", "True", Encoding.ASCII)
            Else
                System.IO.File.WriteAllText(DirectoryIni & "ReqP" & ".txt", "False", Encoding.ASCII)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


End Class
