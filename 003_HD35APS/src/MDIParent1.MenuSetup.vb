' Handlers on the MDI parent form for toolbar buttons, menu items and double-clicks on measurement
' tiles. Six tile handlers copy one tile's labels, gauge indicator settings and colours into the
' single-measure view, record which tile was picked in fg_ViewVar(0), swap the visible panel and
' call Aggiorno_panel_data_monitor(0). Other handlers open setup dialogs, start monitoring only
' after finding a non-empty per-MAC menu file, and start or stop the memory dump through
' StartStop_DumpMemory, which loads startSetup.txt through LoadSetup. Password-gated actions reset
' fg_verify_Password to -2 before each dialog and go on only when it comes back 0. Most handlers
' begin by calling ReinizializzaTimeoutScreenSaver.
Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Math
Imports System.Drawing.Printing
Imports System.Text       'StrinBuilder
Imports System.Runtime.InteropServices 'for sleep function
Imports System.Net.Sockets
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports DundasWinGauge
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports ZedGraph


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shows tile 7 (the Lb_*7 labels and GaugeContainer_M7) in the single-measure panel.
    ''' fg_ViewVar(0) is always one less than the source controls' numeric suffix, so tile 7 gives
    ''' 6. The sibling handlers below repeat the same steps for tiles 8 to 12. Any change here must
    ''' be made in all six.
    ''' </summary>
    Private Sub Button14_Click_1(sender As Object, e As EventArgs) Handles Button14.Click, Lb_M7.DoubleClick, Lb_L7.DoubleClick, Lb_H7.DoubleClick, TableLayoutPanel7.DoubleClick
        Call ReinizializzaTimeoutScreenSaver()
        ' Both flags are cleared before the refresh at the end, so Aggiorno_panel_data_monitor
        ' runs with neither of them set.
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        fg_ViewVar(0) = 6

        Lb_L1_x.Text = Lb_L7.Text
        Lb_H1_x.Text = Lb_H7.Text
        Lb_M1_x.Text = Lb_M7.Text

        ' Gauge parts are looked up by the string keys "Indicator6" and "Label1". These names must
        ' exist in both gauge containers. Visibility, decimals, label text, value and back-frame
        ' colours are copied, so the single gauge looks like the tile at the moment of the click.
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M7.NumericIndicators("Indicator6").Visible
        GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M7.Labels("Label1").Visible

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M7.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M7.Labels("Label1").Text
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M7.NumericIndicators("Indicator6").Value
        GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M7.BackFrame.BackColor
        GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M7.BackFrame.BackGradientEndColor

        ' Only the L and H labels take the tile's colours. The M label gets only its text.
        Lb_L1_x.BackColor = Lb_L7.BackColor
        Lb_H1_x.BackColor = Lb_H7.BackColor
        Lb_L1_x.ForeColor = Lb_L7.ForeColor
        Lb_H1_x.ForeColor = Lb_H7.ForeColor

        ' The monitor panel is hidden before the one-measure panel is shown. fg_panel_data_monitor
        ' is set to 1 before the refresh, so the refresh sees the new mode.
        Panel_Monitor_TabPage1.Visible = False
        Panel_OneMeasure_TabPage1.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub
    ''' <summary>
    ''' Same sequence as Button14_Click_1, taken from the tile 8 controls, with index 7.
    ''' </summary>
    Private Sub Button15_Click_1(sender As Object, e As EventArgs) Handles Button15.Click, Lb_M8.DoubleClick, Lb_L8.DoubleClick, Lb_H8.DoubleClick, TableLayoutPanel13.DoubleClick
        Call ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        fg_ViewVar(0) = 7

        Lb_L1_x.Text = Lb_L8.Text
        Lb_H1_x.Text = Lb_H8.Text
        Lb_M1_x.Text = Lb_M8.Text

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M8.NumericIndicators("Indicator6").Visible
        GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M8.Labels("Label1").Visible

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M8.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M8.Labels("Label1").Text
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M8.NumericIndicators("Indicator6").Value

        GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M8.BackFrame.BackColor
        GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M8.BackFrame.BackGradientEndColor

        Lb_L1_x.BackColor = Lb_L8.BackColor
        Lb_H1_x.BackColor = Lb_H8.BackColor
        Lb_L1_x.ForeColor = Lb_L8.ForeColor
        Lb_H1_x.ForeColor = Lb_H8.ForeColor

        Panel_Monitor_TabPage1.Visible = False
        Panel_OneMeasure_TabPage1.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub
    ''' <summary>
    ''' Same sequence as Button14_Click_1, taken from the tile 9 controls, with index 8.
    ''' </summary>
    Private Sub Button16_Click_1(sender As Object, e As EventArgs) Handles Button16.Click, Lb_M9.DoubleClick, Lb_L9.DoubleClick, Lb_H9.DoubleClick, TableLayoutPanel14.DoubleClick
        Call ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        fg_ViewVar(0) = 8

        Lb_L1_x.Text = Lb_L9.Text
        Lb_H1_x.Text = Lb_H9.Text
        Lb_M1_x.Text = Lb_M9.Text

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M9.NumericIndicators("Indicator6").Visible
        GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M9.Labels("Label1").Visible

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M9.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M9.Labels("Label1").Text
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M9.NumericIndicators("Indicator6").Value

        GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M9.BackFrame.BackColor
        GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M9.BackFrame.BackGradientEndColor

        Lb_L1_x.BackColor = Lb_L9.BackColor
        Lb_H1_x.BackColor = Lb_H9.BackColor
        Lb_L1_x.ForeColor = Lb_L9.ForeColor
        Lb_H1_x.ForeColor = Lb_H9.ForeColor

        Panel_Monitor_TabPage1.Visible = False
        Panel_OneMeasure_TabPage1.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub
    ''' <summary>
    ''' Same sequence as Button14_Click_1, taken from the tile 10 controls, with index 9.
    ''' </summary>
    Private Sub Button17_Click_1(sender As Object, e As EventArgs) Handles Button17.Click, Lb_M10.DoubleClick, Lb_L10.DoubleClick, Lb_H10.DoubleClick, TableLayoutPanel15.DoubleClick
        Call ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        fg_ViewVar(0) = 9

        Lb_L1_x.Text = Lb_L10.Text
        Lb_H1_x.Text = Lb_H10.Text
        Lb_M1_x.Text = Lb_M10.Text

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M10.NumericIndicators("Indicator6").Visible
        GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M10.Labels("Label1").Visible

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M10.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M10.Labels("Label1").Text
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M10.NumericIndicators("Indicator6").Value

        GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M10.BackFrame.BackColor
        GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M10.BackFrame.BackGradientEndColor

        Lb_L1_x.BackColor = Lb_L10.BackColor
        Lb_H1_x.BackColor = Lb_H10.BackColor
        Lb_L1_x.ForeColor = Lb_L10.ForeColor
        Lb_H1_x.ForeColor = Lb_H10.ForeColor

        Panel_Monitor_TabPage1.Visible = False
        Panel_OneMeasure_TabPage1.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub
    ''' <summary>
    ''' Same sequence as Button14_Click_1, taken from the tile 11 controls, with index 10.
    ''' </summary>
    Private Sub Button18_Click_1(sender As Object, e As EventArgs) Handles Button18.Click, Lb_M11.DoubleClick, Lb_L11.DoubleClick, Lb_H11.DoubleClick, TableLayoutPanel16.DoubleClick
        Call ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        fg_ViewVar(0) = 10

        Lb_L1_x.Text = Lb_L11.Text
        Lb_H1_x.Text = Lb_H11.Text
        Lb_M1_x.Text = Lb_M11.Text

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M11.NumericIndicators("Indicator6").Visible
        GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M11.Labels("Label1").Visible

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M11.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M11.Labels("Label1").Text
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M11.NumericIndicators("Indicator6").Value

        GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M11.BackFrame.BackColor
        GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M11.BackFrame.BackGradientEndColor

        Lb_L1_x.BackColor = Lb_L11.BackColor
        Lb_H1_x.BackColor = Lb_H11.BackColor
        Lb_L1_x.ForeColor = Lb_L11.ForeColor
        Lb_H1_x.ForeColor = Lb_H11.ForeColor

        Panel_Monitor_TabPage1.Visible = False
        Panel_OneMeasure_TabPage1.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub
    ''' <summary>
    ''' Same sequence as Button14_Click_1, taken from the tile 12 controls, with index 11.
    ''' </summary>
    Private Sub Button19_Click_1(sender As Object, e As EventArgs) Handles Button19.Click, Lb_M12.DoubleClick, Lb_L12.DoubleClick, Lb_H12.DoubleClick, TableLayoutPanel17.DoubleClick
        Call ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        fg_ViewVar(0) = 11

        Lb_L1_x.Text = Lb_L12.Text
        Lb_H1_x.Text = Lb_H12.Text
        Lb_M1_x.Text = Lb_M12.Text

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M12.NumericIndicators("Indicator6").Visible
        GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M12.Labels("Label1").Visible

        GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M12.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M12.Labels("Label1").Text
        GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M12.NumericIndicators("Indicator6").Value

        GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M12.BackFrame.BackColor
        GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M12.BackFrame.BackGradientEndColor

        Lb_L1_x.BackColor = Lb_L12.BackColor
        Lb_H1_x.BackColor = Lb_H12.BackColor
        Lb_L1_x.ForeColor = Lb_L12.ForeColor
        Lb_H1_x.ForeColor = Lb_H12.ForeColor

        Panel_Monitor_TabPage1.Visible = False
        Panel_OneMeasure_TabPage1.Visible = True
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub
    ''' <summary>
    ''' Toggles the second panel of SplitContainer3. The button image then shows the new state:
    ''' delete24 while the panel is expanded, view2 while it is collapsed. Exactly one of the two
    ''' tests matches.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Call ReinizializzaTimeoutScreenSaver()
        SplitContainer3.Panel2Collapsed = Not SplitContainer3.Panel2Collapsed

        If SplitContainer3.Panel2Collapsed = False Then Button20.Image = My.Resources.delete24
        If SplitContainer3.Panel2Collapsed = True Then Button20.Image = My.Resources.view2
    End Sub
    ''' <summary>
    ''' Maps the checkbox to stato_autorefresh_device: 1 when checked, -1 when unchecked. No other
    ''' value is written here.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        'aggiorna sequenza su device
        If CheckBox1.Checked Then
            stato_autorefresh_device = 1
        Else
            stato_autorefresh_device = -1
        End If
    End Sub

    Private Sub ConnectionTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConnectionTypeToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        ConnectionType.ShowDialog()
    End Sub
    ''' <summary>
    ''' Handles ToolStrip_L2_x item clicks but performs no action.
    ''' </summary>
    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip_L2_x.ItemClicked

    End Sub

    ''' <summary>
    ''' Monitoring starts only when the per-instrument menu file exists and holds more than
    ''' whitespace. Otherwise a warning is shown, the monitor setup dialog opens, and ImpostaMonitor
    ''' is never reached.
    ''' </summary>
    Private Sub MonitorToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MonitorToolStripMenuItem1.Click, StartmonitorToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        ' The start/stop form is closed before the checks. It therefore stays closed when the
        ' method exits early for a missing or empty file.
        FormStartStopMonitor.Close()
        ' The path is plain concatenation, so DirectoryIni must already end with a path separator.
        ' With a MacAddress of X, the file is DirectoryIni followed by monitor_menu_X.txt.
        Dim filenameFile = DirectoryIni + "monitor_menu_" + Info_AP(matr).MacAddress + ".txt"
        Dim result As String

        If Not File.Exists(filenameFile) Then 'nel caso che non esiste il file visualizza il form setup directory
            MessageBox.Show(StringaTesto(2161), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            FormMonitorSetup.ShowDialog()
            Exit Sub
        Else
            result = File.ReadAllText(DirectoryIni + "monitor_menu_" + Info_AP(matr).MacAddress + ".txt")
        End If

        ' Trim makes a file with only spaces or line breaks count as empty.
        If result.Trim = "" Then 'nel caso cheenè vuoto visualizza il form setup directory
            MessageBox.Show(StringaTesto(2161), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            FormMonitorSetup.ShowDialog()
            Exit Sub
        End If

        ' ImpostaMonitor runs before the start/stop form is shown again, so the form opens on the
        ' prepared monitor settings.
        ImpostaMonitor()
        FormStartStopMonitor.Show()
    End Sub
    ''' <summary>
    ''' CreoListaReteXML runs before the dialog is built. A new FormMonitorSetup instance is created
    ''' each time, unlike the default instance opened from MonitorToolStripMenuItem1_Click.
    ''' </summary>
    Private Sub SetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupToolStripMenuItem.Click, SetupmonitorToolStripMenuItem1.Click
        Call ReinizializzaTimeoutScreenSaver()

        CreoListaReteXML()
        Dim meter As New FormMonitorSetup
        meter.ShowDialog()
    End Sub
    Private Sub SetupscaricodatiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupscaricodatiToolStripMenuItem.Click, SetupdumpToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        FormSetupScaricoDati.ShowDialog()
    End Sub
    ''' <summary>
    ''' When fg_CFR21_IxteNix or fg_CFR21_part11 is set, the matching password dialog must return 0
    ''' before the dump toggles. A failed check shows a warning and returns with nothing changed.
    ''' StartStop_DumpMemory is called with True, so a running dump asks for confirmation before
    ''' stopping.
    ''' </summary>
    Private Sub ScaricodatiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScaricodatiToolStripMenuItem.Click, StartdumpToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then
            ' Reset to -2 before each dialog, so a 0 left by an earlier check cannot pass. Only 0
            ' counts as success. When both modes are on, both checks must pass, IxteNix first.
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        ' The timeout is reset a second time here, after any password dialogs have closed.
        Call ReinizializzaTimeoutScreenSaver()
        StartStop_DumpMemory(True)
    End Sub
    ''' <summary>
    ''' Toggles on fg_dumpMemory. When it is set, the dump is stopped, either after a Yes/No
    ''' question or silently when question is False. When it is clear, the setup is loaded and the
    ''' dump is started. Either way the menu items, the start-dump item and the FormSetupScaricoDati
    ''' menu switch between play and stop images and texts to match.
    ''' </summary>
    Public Sub StartStop_DumpMemory(ByVal question As Boolean)
        If fg_dumpMemory Then 'da stoppare
            If question Then
                ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter leaves
                ' the dump running.
                Dim msg As DialogResult = MessageBox.Show(StringaTesto(1934), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If msg = DialogResult.Yes Then
                    ' The confirmed path sets Set_START_RN to 99 and leaves fg_dumpMemory
                    ' unchanged. The silent path below clears fg_dumpMemory and does not touch
                    ' Set_START_RN.
                    Set_START_RN = 99
                    CheckBox2.Checked = False
                    ScaricodatiToolStripMenuItem.Image = My.Resources.media_play_green1
                    ScaricodatiToolStripMenuItem.Text = StringaTesto(1927)
                    ScaricodatiToolStripMenuItem.ToolTipText = StringaTesto(1927)

                    StartdumpToolStripMenuItem.Image = My.Resources.media_play_green1
                    StartdumpToolStripMenuItem.Text = StringaTesto(1927)
                    StartdumpToolStripMenuItem.ToolTipText = StringaTesto(1927)
                    With FormSetupScaricoDati
                        .ScaricodatiToolStripMenuItem.Image = My.Resources.media_play_green2
                        .ScaricodatiToolStripMenuItem.Text = StringaTesto(89)
                    End With
                    ' LabelToView is assigned before the FormNotify instance is created and shown,
                    ' so the value is already in place when the form opens. The form is shown
                    ' modelessly and kept on top.
                    LabelToView = StringaTesto(1937)
                    Dim meter As New FormNotify
                    meter.Show()
                    meter.TopMost = True
                End If
            Else 'senza messaggio di stoppare il dump della memoria
                ' Silent stop used when question is False. It updates the same controls as the
                ' confirmed path but opens no notification form.
                fg_dumpMemory = False
                CheckBox2.Checked = False
                ScaricodatiToolStripMenuItem.Image = My.Resources.media_play_green1
                ScaricodatiToolStripMenuItem.Text = StringaTesto(1927)
                ScaricodatiToolStripMenuItem.ToolTipText = StringaTesto(1927)

                StartdumpToolStripMenuItem.Image = My.Resources.media_play_green1
                StartdumpToolStripMenuItem.Text = StringaTesto(1927)
                StartdumpToolStripMenuItem.ToolTipText = StringaTesto(1927)
                With FormSetupScaricoDati
                    .ScaricodatiToolStripMenuItem.Image = My.Resources.media_play_green2
                    .ScaricodatiToolStripMenuItem.Text = StringaTesto(89)
                End With
                LabelToView = StringaTesto(1937)
            End If
        Else
            ' startWithProg is set to True before LoadSetup. LoadSetup then overwrites it with
            ' whatever the startSetup.txt line says, or with False if loading fails.
            fg_InizioProgramma = True
            startWithProg = True
            LoadSetup()
            ' Set_START_RN = 0 marks the start. The confirmed stop path above writes 99 instead.
            Set_START_RN = 0
            CheckBox2.Checked = True
            ScaricodatiToolStripMenuItem.Image = My.Resources.stop1
            ScaricodatiToolStripMenuItem.Text = StringaTesto(1935)
            ScaricodatiToolStripMenuItem.ToolTipText = StringaTesto(1935)

            StartdumpToolStripMenuItem.Image = My.Resources.stop1
            StartdumpToolStripMenuItem.Text = StringaTesto(1935)
            StartdumpToolStripMenuItem.ToolTipText = StringaTesto(1935)

            With FormSetupScaricoDati
                .ScaricodatiToolStripMenuItem.Image = My.Resources.stop2
                .ScaricodatiToolStripMenuItem.Text = StringaTesto(90)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Loads the start settings from startSetup.txt in DirectoryIni. If the file is missing, it
    ''' first writes one with defaults. Any exception during creation or parsing resets all five
    ''' settings to the same defaults in the Catch block, including values already read.
    ''' </summary>
    Private Sub LoadSetup()
        Try
            Dim t() As String
            Dim allSetup As String
            Dim line() As String
            Dim cellValue As String

            If Not File.Exists(DirectoryIni + "startSetup.txt") Then
                'CREA SETUP
                Dim SecTemp As Date = Now 'DateTime.Now
                ' Builds a 12-character timestamp. The year is formatted to four digits and its
                ' first two are dropped, then month, day, hour, minute and second follow as two
                ' digits each, giving yyMMddHHmmss.
                Dim DataToStart = String.Format("{0:0000}", SecTemp.Year).Substring(2) + String.Format("{0:00}", SecTemp.Month) + String.Format("{0:00}", SecTemp.Day) + String.Format("{0:00}", SecTemp.Hour) + String.Format("{0:00}", SecTemp.Minute) + String.Format("{0:00}", SecTemp.Second)
                Dim searchStringTemp As String
                searchStringTemp = ""
                searchStringTemp += "startWithProg=False" + vbNewLine
                searchStringTemp += "startRNFrom=3" + vbNewLine
                searchStringTemp += "startRN_FromDate=" + DataToStart + vbNewLine
                searchStringTemp += "startMinimized=False" + vbNewLine
                searchStringTemp += "speedRN=1" + vbNewLine
                File.WriteAllText(DirectoryIni + "startSetup.txt", searchStringTemp, System.Text.Encoding.UTF8)
            End If

            allSetup = File.ReadAllText(DirectoryIni + "startSetup.txt")
            ' Each piece is trimmed before it is split on "=". Stray spaces or line-break
            ' characters around a line therefore do not reach the key comparison.
            t = allSetup.Split(vbCrLf)

            For i = 0 To t.Length - 1
                t(i) = t(i).Trim
                ' Only the parts before the first and second "=" are used. A value that itself
                ' contains "=" is cut at that point.
                line = t(i).Split("=")
                ' Blank lines and lines without "=" are skipped.
                If line.Length < 2 Then Continue For
                line(0) = line(0).Trim
                line(1) = line(1).Trim
                ' Keys are compared case-sensitively. Any value other than exactly "False" turns
                ' the flag on, so "false" or "0" gives True.
                If line(0) = "startWithProg" Then
                    If line(1) = "False" Then
                        startWithProg = False
                    Else
                        startWithProg = True
                    End If
                End If
                If line(0) = "startRNFrom" Then
                    startRNFrom = line(1)
                End If
                If line(0) = "startRN_FromDate" Then
                    startRN_FromDate = line(1)
                End If
                If line(0) = "startMinimized" Then
                    If line(1) = "False" Then
                        startMinimized = False
                    Else
                        startMinimized = True
                    End If
                End If
                If line(0) = "speedRN" Then
                    ' A non-numeric speedRN makes CInt throw. The Catch block then resets every
                    ' setting to its default, not just this one.
                    speedRN = CInt(line(1))
                End If
            Next
        Catch ex As Exception
            ' These defaults match the values written into a freshly created startSetup.txt.
            startWithProg = False
            startRNFrom = "3"
            Dim SecTemp As Date = Now ' DateTime.Now
            startRN_FromDate = String.Format("{0:0000}", SecTemp.Year).Substring(2) + String.Format("{0:00}", SecTemp.Month) + String.Format("{0:00}", SecTemp.Day) + String.Format("{0:00}", SecTemp.Hour) + String.Format("{0:00}", SecTemp.Minute) + String.Format("{0:00}", SecTemp.Second)

            startMinimized = False
            speedRN = 1
        End Try
    End Sub
    ''' <summary>
    ''' Nothing happens unless fg_MySQL_Connect is set. The hd35ap_s database is created if needed
    ''' and selected. Any failure there returns silently without opening the alarm list.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles Strip_Alarm.Click
        Call ReinizializzaTimeoutScreenSaver()
        If Not fg_MySQL_Connect Then Exit Sub
        Try
            Dim database As String = "hd35ap_s"
            Dim dbcmd = New MySqlCommand("create database if not exists " + database + ";", MySQL_Connection)

            dbcmd.ExecuteNonQuery()
            dbcmd = New MySqlCommand("use " + database + ";", MySQL_Connection)
            dbcmd.ExecuteNonQuery()
        Catch ex As Exception

            Exit Sub
        End Try

        ' Reads hd35ap_s.alarm_list ordered by date_time. dtAlarmTable is replaced by a new empty
        ' table on each call. Only a MySqlException is caught here, and it returns before
        ' FormVisualizza_Alarm_List is shown. Any other exception type propagates to the caller.
        Try
            Dim query = "select * from hd35ap_s.alarm_list order by date_time;"
            Dim dt_result = New DataTable
            Dim da As New MySqlDataAdapter(query, MySQL_Connection)
            Dim cb As New MySqlCommandBuilder(da)
            da.Fill(dt_result)

            dtAlarmTable = New DataTable
            Dim trovato As Boolean = False
            If dt_result.Rows.Count > 0 Then
            End If

        Catch myerror As MySqlException
            Exit Sub
        End Try
        FormVisualizza_Alarm_List.Show()
    End Sub
    ''' <summary>
    ''' In demo_program mode the user management dialog is never opened.
    ''' </summary>
    Private Sub SetupUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Strip_User.Click, SetupUserToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        If demo_program Then Exit Sub
        FormUserManagement.ShowDialog()
    End Sub
    ''' <summary>
    ''' In demo_program mode the audit trail dialog is never opened.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Strip_Activity.Click, AttivitaToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        If demo_program Then Exit Sub
        FormAuditTrail.ShowDialog()
    End Sub
    ''' <summary>
    ''' Logout is offered only when fg_CFR21_part11 is set, and the question defaults to No. After
    ''' Yes, the fg_CFR21_IxteNix check, when enabled, and then the Form_Req_Password check must
    ''' both return 0. Only after both checks does the instrument disconnect, the user get logged
    ''' out and the account dialog open.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripLogout.Click
        Call ReinizializzaTimeoutScreenSaver()
        'verifica se richiede l'uscita dal programma
        If fg_CFR21_part11 Then

            Dim msg As DialogResult = MessageBox.Show(StringaTesto(3371), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msg = DialogResult.Yes Then
                If fg_CFR21_IxteNix Then
                    fg_verify_Password = -2
                    FormUserPassw_ScreenSaver.ShowDialog()
                    Select Case fg_verify_Password
                        Case 0
                        Case Else
                            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                    End Select
                End If
                If fg_CFR21_part11 Then
                    fg_verify_Password = -2
                    Form_Req_Password.ShowDialog()
                    Select Case fg_verify_Password
                        Case 0
                        Case Else
                            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                    End Select
                End If
                ' DisconnettiStrumento runs before DiconnettiUser, so the instrument is released
                ' while the user is still logged in.
                DisconnettiStrumento()
                DiconnettiUser()
                ' Timer 3 is stopped for the whole modal account dialog and restarted only after
                ' that dialog closes. fg_chiudi_programma is set to True just before the dialog
                ' opens.
                Call StopTimer3()
                fg_chiudi_programma = True
                Form_account_user.ShowDialog()
                Call StartTimer3()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a logout entry to the MySQL audit trail and then blanks the in-memory user record and
    ''' the user menu item.
    ''' </summary>
    Private Sub DiconnettiUser()
        Info_Activity.computer = Environment.MachineName
        Info_Activity.dateActivity = Now ' DateTime.Now
        Info_Activity.category = StringaTesto(3362)
        Info_Activity.remark = StringaTesto(3386) + " (" + Info_USER.login + ")"
        Info_Activity.new_data = "-"
        Info_Activity.old_data = "-"

        ' Must run before the fields are cleared below, because the entry takes the login from
        ' Info_USER.login.
        Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        Info_USER.id = 0
        Info_USER.login = ""
        Info_USER.password = ""
        Info_USER.description = ""
        Info_USER.inactive = ""
        Info_USER.firstname = ""
        Info_USER.surname = ""
        Info_USER.email = ""
        ' The profile is reset to "0" rather than to an empty string like the other fields.
        Info_USER.profile = "0"
        Info_USER.changePasswordAtLogon = ""
        Info_USER.batch = ""
        Info_USER.defaultView = ""
        Info_USER.id_guid = ""
        Info_USER.lastWriteTime = ""

        UtenteToolStripMenuItem.Text = ""
        UtenteToolStripMenuItem.ToolTipText = ""

    End Sub
    ''' <summary>
    ''' fg_setup_instruments is True only while this method runs. FormImposta_NET is shown
    ''' modelessly, so the flag is cleared as soon as Show returns and AggiornaImpostaNET has run,
    ''' not when the form closes.
    ''' </summary>
    Private Sub ToolStripButton7_Click_1(sender As Object, e As EventArgs) Handles Strip_Net.Click, ReteToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        fg_setup_instruments = True
        FormImposta_NET.CaricaLabel()
        ' An existing handle means the default instance is already open, so it is brought to the
        ' front instead of being shown again. CaricaLabel runs in both cases.
        If FormImposta_NET.IsHandleCreated Then
            FormImposta_NET.BringToFront()
        Else
            FormImposta_NET.Show()
        End If
        Call AggiornaImpostaNET()

        fg_setup_instruments = False
    End Sub
    ''' <summary>
    ''' Unlike the network setup, FormImposta_AP is opened with ShowDialog. fg_setup_instruments
    ''' therefore stays True for as long as the dialog is open.
    ''' </summary>
    Private Sub ConfigAPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigAPToolStripMenuItem.Click, ToolStripMenuItem9.Click
        Call ReinizializzaTimeoutScreenSaver()
        fg_setup_instruments = True

        FormImposta_AP.CaricaLabel()
        FormImposta_AP.ShowDialog()

        fg_setup_instruments = False
    End Sub

End Class
