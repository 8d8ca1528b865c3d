' Handles device selection, navigation and menu actions on the main form, with ComboBox1's text
' serving as the shared record of the selected device's MAC address. Clicking or selecting a grid
' row writes that MAC into ComboBox1, and choosing one in the combo box runs Reload_valori.
' Reload_valori finds the device's index in Info_NET, resets and recolours the gauges, marks the
' matching grid rows, and refreshes the monitor views for that index. Clicking the grid's Setup
' column flags every channel of a device for checking and starts its configuration by connection
' type. Most handlers first call ReinizializzaTimeoutScreenSaver so that any user action restarts
' the screen saver countdown.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading.Thread
Imports Dundas.Gauges.WinControl
Imports Dundas.Gauges
Imports ZedGraph
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System
Imports System.Drawing
Imports System.Math
Imports System.Web
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Exception
Imports System.Net.NetworkInformation
Imports System.Data.Odbc
Imports System.Data.Common
Imports System.Security.Cryptography.MD5
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

''' <summary>
''' Refreshes the monitor for the MAC address in ComboBox1. Any exception ends the refresh and is reported,
''' so the views can be left partly updated.
''' </summary>
Public Sub Reload_valori()
        ' The catch reports any failure, including one from CInt(AddrSelect) or from an Info_NET
        ' lookup further down, through a message box instead of letting it leave the event handler
        ' that called this method.
        Try
            ' With no MAC selected, every view index from 0 to 36 is hidden and the method returns
            ' before touching AddrSelect or any gauge, so the monitor shows nothing.
            If (ComboBox1.Text = "") Then
                Dim i As Integer
                For i = 0 To 36
                    EnableView(i, False)
                Next i
                Exit Sub
            End If

            ' This is set before the fg_view_YM test, so it becomes True even when that test fails
            ' and nothing else is refreshed.
            fg_view_ALL_measure = True

            ' All of the refresh work below runs only while fg_view_YM is True; otherwise the
            ' method only sets the flag above.
            If (fg_view_YM = True) Then
                Dim g As Integer
                ' Scans all 256 device slots of row matr for an exact, case-sensitive MAC match
                ' and keeps the slot index as a string; for example, a match at g = 12 stores
                ' "12". If nothing matches, AddrSelect keeps the value it had before this call.
                For g = 0 To 255
                    If (Info_NET(matr, g).MacAddress = ComboBox1.Text) Then
                        AddrSelect = CStr(g)
                        Exit For
                    End If
                Next g
                Dim i As Integer
                ' Hides all views 0 to 36 before AggiornaViewMonitor runs, so views from a
                ' previously selected device cannot stay visible.
                For i = 0 To 36
                    EnableView(i, False)
                Next i
                'colore 
                GaugeContainer_M1.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                ' BackColor and BackGradientEndColor get the same RGB(5, 100, 146), so each gauge
                ' frame is drawn as a flat colour with no visible gradient; the same pair is
                ' applied to every GaugeContainer_M1 to M36 below.
                GaugeContainer_M1.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M2.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M2.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M3.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M3.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M4.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M4.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M5.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M5.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M7.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M7.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M6.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M6.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M8.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M8.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M9.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M9.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M10.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M10.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M11.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M11.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M12.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M12.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M13.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M13.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M14.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M14.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M15.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M15.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M16.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M16.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M17.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M17.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M18.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M18.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M19.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M19.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M20.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M20.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M21.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M21.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M22.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M22.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M23.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M23.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M24.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M24.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M25.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M25.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M26.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M26.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M27.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M27.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M28.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M28.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M29.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M29.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M30.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M30.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M31.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M31.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M32.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M32.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M33.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M33.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M34.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M34.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M35.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M35.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M36.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                GaugeContainer_M36.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                ' Unlike the Info_NET lookup above, this comparison trims both strings, so a grid
                ' cell with stray spaces still matches. Rows are only set to Selected here and
                ' never cleared, and a Nothing cell converts to an empty string rather than
                ' failing.
                For Counter As Integer = 0 To dataGridView_Principale.RowCount - 1

                    Dim MAC As String = Convert.ToString(dataGridView_Principale.Rows(Counter).Cells("MacAddress").Value)
                    If (MAC.Trim = ComboBox1.Text.Trim) Then
                        dataGridView_Principale.Rows(Counter).Selected = True
                    End If
                Next

                ' Refreshes the monitor views from the slot found above; CInt turns the stored
                ' string back into the slot number.
                AggiornaViewMonitor(CInt(AddrSelect))
                FlagDevice()
                ' Uses the same slot's ActiveBuzzer value, converted to Integer, to set the buzzer
                ' indicator.
                BuzzStatus(CInt(Info_NET(matr, CInt(AddrSelect)).ActiveBuzzer))
                Button28.Enabled = False
                Panel_Monitor_TabPage1.Visible = True
                TabControl_Monitor.Visible = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

End Sub
''' <summary>
''' Any change of the combo box selection triggers a full refresh for the new MAC.
''' </summary>
Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
    ReinizializzaTimeoutScreenSaver()

        Reload_valori()

End Sub
''' <summary>
''' Handles clicks on grid cell content. ED and SD rows copy their MAC into ComboBox1, and clicks in
''' the Setup column start configuration of that row's device. Any exception is swallowed silently.
''' </summary>
Private Sub dataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView_Principale.CellContentClick
    ReinizializzaTimeoutScreenSaver()

    Try
            ' Ignora le intestazioni di colonna e riga
            If (e.RowIndex < 0) Then
                ' Header clicks report a negative RowIndex and are ignored.
                Exit Sub
            End If
            Dim indice_selected As Integer
            Dim CH As Integer = 0
            Dim Descrizione As String = ""

            ' Negative indexes are clamped to 0. For the row index this can no longer occur after
            ' the check above.
            CH = e.ColumnIndex
            If (CH < 0) Then CH = 0
            indice_selected = e.RowIndex
            If (indice_selected < 0) Then indice_selected = 0

            Try
                ' Only rows whose InstrType is ED or SD become the selected device. A Nothing cell
                ' makes ToString throw, and the inner catch skips it without aborting the Setup
                ' handling that follows.
                If ((dataGridView_Principale.Rows(indice_selected).Cells("InstrType").Value.ToString() = "ED") Or (dataGridView_Principale.Rows(indice_selected).Cells("InstrType").Value.ToString() = "SD")) Then
                    ComboBox1.Text = CStr(dataGridView_Principale.Rows(indice_selected).Cells("MacAddress").Value)
                End If
            Catch exx As Exception
            End Try

            ' -----------------SETUP--------------------------------------

            Dim nome_campo As String = dataGridView_Principale.Columns(e.ColumnIndex).Name
            ' The column is chosen by its Name, so renaming the Setup column in the designer stops
            ' this branch from running.
            Select Case nome_campo
                Case "Setup"
                    Try

                        ' The wait cursor is set back to Default here only inside the catch. When
                        ' no exception occurs, this method returns with the wait cursor still
                        ' showing.
                        Me.Cursor = Cursors.WaitCursor
                        ' AddrID is formatted to three digits, for example "7" becomes "007". The
                        ' CInt calls below read it back as slot 7, so the padding only affects
                        ' IndirizzoSetup as a string.
                        Descrizione = dataGridView_Principale.Rows(indice_selected).Cells("AddrID").Value.ToString
                        Descrizione = String.Format("{0:000}", CInt(Descrizione))
                        IndirizzoSetup = Descrizione
                        ' Sets fgCheck on channel entries 0 to 35 of the device, then on its RSSI
                        ' and PER entries as well, so all of them are checked.
                        For im As Integer = 0 To 35
                            Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(im).fgCheck = True
                        Next

                        Info_NET(matr, CInt(IndirizzoSetup)).ch_RSSI.fgCheck = True
                        Info_NET(matr, CInt(IndirizzoSetup)).ch_PER.fgCheck = True
                        fg_ingressi_configurabili = False

                        ' For connection type "3", fg_CMD_BA is reset to 0 and no request is made
                        ' here. Per the existing note, configuration opens only after the info
                        ' request for page 0. For any other type, fg_leggiInfoED is raised
                        ' instead.
                        If (TipoConnessione = "3") Then
                            fg_CMD_BA = 0 ' non chiedo , viene aperta la configurazione dopo che ho richiesto le info nella pagina 0
                        Else
                            fg_leggiInfoED = True
                        End If

                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                End Try

            End Select


        Catch ex As Exception

        End Try

End Sub
''' <summary>
''' Keeps ComboBox1 in step with the grid selection. It is skipped while fg_load_datagrid is True,
''' so refilling the grid does not write a MAC into ComboBox1 on every row.
''' </summary>
Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataGridView_Principale.SelectionChanged
    ReinizializzaTimeoutScreenSaver()

    If (fg_load_datagrid = True) Then Exit Sub

    Try

            ' With no selected row, SelectedRows(0) throws, and the empty catch leaves ComboBox1
            ' unchanged.
            ComboBox1.Text = CStr(dataGridView_Principale.SelectedRows(0).Cells.Item("MacAddress").Value)

    Catch ex As Exception

        End Try
End Sub
''' <summary>
''' Queues the command addr_AP &amp; "GA" in ListBox_SerCmd before showing the clock dialog, so the
''' command is already queued while the modal dialog is open.
''' </summary>
Private Sub SetupclockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupclockToolStripMenuItem.Click, SetupclockToolStripMenuItem1.Click
    ReinizializzaTimeoutScreenSaver()

    Try
            ListBox_SerCmd.Items.Add(addr_AP & "GA")
            FormImposta_Clock.ShowDialog()

        Catch ex As Exception

        End Try
End Sub
''' <summary>
''' Shows the logging-time dialog modally, then disposes the default instance so the next opening
''' builds a fresh form.
''' </summary>
Private Sub SetuploggingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetuploggingToolStripMenuItem.Click, SetupLoggingToolStripMenuItem1.Click
    ReinizializzaTimeoutScreenSaver()

    Try

        FormRF_LOG_time.ShowDialog()


            FormRF_LOG_time.Dispose()


    Catch ex As Exception
    End Try
End Sub
Private Sub SetupinputToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupinputToolStripMenuItem1.Click, SetupRFtimeToolStripMenuItem.Click
    ReinizializzaTimeoutScreenSaver()

    Try

        ' The default instance is the one setAll_UserCode reads; disposing it after the dialog
        ' makes the next click open a fresh form, so no state carries over between openings.
        FormUsercode.ShowDialog()
        FormUsercode.Dispose()

    Catch ex As Exception

        End Try
End Sub
Private Sub SetupSoglieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupSoglieToolStripMenuItem.Click, SetupSoglieToolStripMenuItem1.Click
End Sub
''' <summary>
''' Opens the groups dialog modally. Unlike the logging and user-code handlers, it does not dispose
''' the default instance afterwards, so that form object is reused the next time.
''' </summary>
Private Sub SetupDataGridToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupDataGridToolStripMenuItem1.Click, SetupDataGridToolStripMenuItem2.Click
    ReinizializzaTimeoutScreenSaver()
    FormGruppi.ShowDialog()

End Sub
''' <summary>
''' FormViewSQL is shown modelessly, so the main form stays usable while it is open. If its handle
''' already exists, it is only brought to the front instead of being shown again.
''' </summary>
Private Sub CurrentFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewToolStripMenuItem.Click, Strip_View.Click
    ReinizializzaTimeoutScreenSaver()
    Try
            If FormViewSQL.IsHandleCreated Then
                FormViewSQL.BringToFront()
            Else
                FormViewSQL.Show()
            End If

        Catch ex As Exception

        End Try
End Sub
''' <summary>
''' A new FormSetupUserLanguage is built on every click, so no state from an earlier opening carries
''' over.
''' </summary>
Private Sub SetupUserLanguageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupUserLanguageToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        Dim form As New FormSetupUserLanguage
        form.ShowDialog()
    End Sub
''' <summary>
''' Each language handler follows the same order: set Language, change the ToolStripMenuItem3 icon,
''' reload the dictionary labels, the MDI strings and the grid strings, and then write the language
''' code to Language.txt. This one selects "USER".
''' </summary>
Private Sub UserlanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserlanguageToolStripMenuItem.Click
    ReinizializzaTimeoutScreenSaver()

    Language = "USER"
        ToolStripMenuItem3.Image = My.Resources.text_underlined2
        CaricaLabel_Dizionario()
        CaricaStringhe_MDI()
        Load_stringhe_datagridview1()
' Writing the file replaces its whole content with the code plus CR in UTF-8. Because the handler
' has no Try, a write error escapes it after the on-screen text has already changed.
File.WriteAllText(DirectoryIni & "Language.txt", "USER" & CR, Encoding.UTF8)
End Sub
Private Sub ItalyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalianToolStripMenuItem.Click
    ReinizializzaTimeoutScreenSaver()

    ' Same sequence as the USER handler, using the code "ITA" and the Italian flag.
    Language = "ITA"
        ToolStripMenuItem3.Image = My.Resources.flag_italy1
        CaricaLabel_Dizionario()
        CaricaStringhe_MDI()
        Load_stringhe_datagridview1()
File.WriteAllText(DirectoryIni & "Language.txt", "ITA" & CR, Encoding.UTF8)
End Sub
Private Sub DeutchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutchToolStripMenuItem.Click
    ReinizializzaTimeoutScreenSaver()

    ' Same sequence, using the code "TED" and the German flag.
    Language = "TED"
        ToolStripMenuItem3.Image = My.Resources.flag_germany
        CaricaLabel_Dizionario()
        CaricaStringhe_MDI()
        Load_stringhe_datagridview1()
File.WriteAllText(DirectoryIni & "Language.txt", "TED" & CR, Encoding.UTF8)
End Sub
Private Sub EnglishToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
    ReinizializzaTimeoutScreenSaver()

    ' Same sequence, using the code "ENG" and the British flag.
    Language = "ENG"
        ToolStripMenuItem3.Image = My.Resources.flag_great_britain1
        CaricaLabel_Dizionario()
        CaricaStringhe_MDI()
        Load_stringhe_datagridview1()
File.WriteAllText(DirectoryIni & "Language.txt", "ENG" & CR, Encoding.UTF8)
End Sub
Private Sub FrenchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchToolStripMenuItem1.Click
    ReinizializzaTimeoutScreenSaver()

    ' Same sequence, using the code "FRA" and the French flag.
    Language = "FRA"
        ToolStripMenuItem3.Image = My.Resources.flag_france1
        CaricaLabel_Dizionario()
        CaricaStringhe_MDI()
        Load_stringhe_datagridview1()
File.WriteAllText(DirectoryIni & "Language.txt", "FRA" & CR, Encoding.UTF8)
End Sub
Private Sub SpainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpanishToolStripMenuItem.Click
    ReinizializzaTimeoutScreenSaver()

    ' Same sequence, using the code "ESP" and the Spanish flag.
    Language = "ESP"
        ToolStripMenuItem3.Image = My.Resources.flag_spain1
        CaricaLabel_Dizionario()
        CaricaStringhe_MDI()
        Load_stringhe_datagridview1()
File.WriteAllText(DirectoryIni & "Language.txt", "ESP" & CR, Encoding.UTF8)
End Sub
Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    ReinizializzaTimeoutScreenSaver()

    ReadDispositivi()
End Sub
''' <summary>
''' Double-clicking the L1, M1 or H1 labels or the table panel does the same as Button6: it hides
''' the single-measure panel and returns to the all-measure view.
''' </summary>
Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_L1_x.DoubleClick, Lb_M1_x.DoubleClick, Lb_H1_x.DoubleClick, TableLayoutPanel18.DoubleClick, Button6.Click
    ReinizializzaTimeoutScreenSaver()

    fg_view_ALL_measure = True
    ' The monitor panel and tab control are shown again only when fg_panel_meteo is False.
    ' Otherwise the single-measure panel is just hidden.
    If (fg_panel_meteo = False) Then
        Panel_Monitor_TabPage1.Visible = True
        TabControl_Monitor.Visible = True
    End If
    Panel_OneMeasure_TabPage1.Visible = False
End Sub
Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
    ReinizializzaTimeoutScreenSaver()
    ' Cycles fg_panel_data_monitor through 0, 1, 2 and back to 0. For example, a value of 2
    ' becomes 0.
    If (fg_panel_data_monitor < 2) Then
            fg_panel_data_monitor = fg_panel_data_monitor + 1
        Else
            fg_panel_data_monitor = 0
        End If
        ' Only layout 0, meaning SplitContainer2 with zg_M1_x, is updated here, and zg_M1_x is
        ' then forced visible.
        Aggiorno_panel_data_monitor(0)
    zg_M1_x.Visible = True

End Sub
''' <summary>
''' [type] selects the pair to change: 0 is SplitContainer2 with zg_M1_x, 1 is SplitContainer6 with
''' zg_M2_x, and 2 is SplitContainer7 with zg_M3_x. fg_panel_data_monitor then selects the layout: 0
''' shows both panels, 1 shows only Panel1, and 2 shows only Panel2. Any other value of either one
''' changes nothing, and the graph title is hidden in every handled case.
''' </summary>
Private Sub Aggiorno_panel_data_monitor([type])
    Select Case ([type])

        ' With fg_panel_data_monitor at 1, SplitContainer2 keeps Panel1 and collapses Panel2. At 2
        ' the reverse happens.
        Case 0
            Select Case (fg_panel_data_monitor)
                Case 0
                    SplitContainer2.Panel1Collapsed = False
                    SplitContainer2.Panel2Collapsed = False
                    zg_M1_x.GraphPane.Title.IsVisible = False
                Case 1
                    SplitContainer2.Panel1Collapsed = False
                    SplitContainer2.Panel2Collapsed = True
                    zg_M1_x.GraphPane.Title.IsVisible = False
                Case 2
                    SplitContainer2.Panel1Collapsed = True
                    SplitContainer2.Panel2Collapsed = False
                    zg_M1_x.GraphPane.Title.IsVisible = False
            End Select
        Case 1
            Select Case (fg_panel_data_monitor)
                Case 0
                    SplitContainer6.Panel1Collapsed = False
                    SplitContainer6.Panel2Collapsed = False
                    zg_M2_x.GraphPane.Title.IsVisible = False
                Case 1
                    SplitContainer6.Panel1Collapsed = False
                    SplitContainer6.Panel2Collapsed = True
                    zg_M2_x.GraphPane.Title.IsVisible = False
                Case 2
                    SplitContainer6.Panel1Collapsed = True
                    SplitContainer6.Panel2Collapsed = False
                    zg_M2_x.GraphPane.Title.IsVisible = False
            End Select
        Case 2
            Select Case (fg_panel_data_monitor)
                Case 0
                    SplitContainer7.Panel1Collapsed = False
                    SplitContainer7.Panel2Collapsed = False
                    zg_M3_x.GraphPane.Title.IsVisible = False
                Case 1
                    SplitContainer7.Panel1Collapsed = False
                    SplitContainer7.Panel2Collapsed = True
                    zg_M3_x.GraphPane.Title.IsVisible = False
                Case 2
                    SplitContainer7.Panel1Collapsed = True
                    SplitContainer7.Panel2Collapsed = False
                    zg_M3_x.GraphPane.Title.IsVisible = False
            End Select
    End Select
End Sub
End Class
