' Hosts one FormMonitor child window per line of a per-device menu file and restores each child's
' size, position and splitter distance from a companion bounds file. The constructor reads the
' menu file, builds the children and applies any saved bounds. If there is no saved layout, or if
' any step throws, it sets viewlayout_auto, and the Shown handler then tiles the children
' vertically. On closing, EndAllChildForm records each child's layout, closes it and rewrites the
' bounds file. Almost every toolbar handler resets the screen-saver timeout before doing its own
' work.
Imports System.ComponentModel

Partial Public Class FormStartStopMonitor
    ''' <summary>
    ''' Set True when no saved layout was applied (empty bounds file or a constructor exception);
    ''' read only by the Shown handler.
    ''' </summary>
    Dim viewlayout_auto As Boolean = False

    ''' <summary>
    ''' One slot per menu line, filled in reverse file order, so formMonitor(0) holds the last line
    ''' of the file.
    ''' </summary>
    Public formMonitor As FormMonitor()

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        Try
            InitializeComponent()
            ' Imposta Lingua
            Me.Text = StringaTesto(3)

            fg_req_end_monitor = False

            fg_panel_monitor_monitor = False


            ' If this file is missing, ReadAllText throws and the catch leaves the window with no
            ' children and auto layout.
            Dim FileInput As String = DirectoryIni & "monitor_menu_" & Info_AP(matr).MacAddress & ".txt"

            Dim StrMonitor As String = System.IO.File.ReadAllText(FileInput)

            Dim MyMonitor As String() = StrMonitor.Trim.Split(vbCrLf)

            ' Split always returns at least one element, so this holds even for an empty file;
            ' that single empty line has no "\" part, so STR_ID(1) throws and control reaches the
            ' catch.
            If MyMonitor.Length > 0 Then

                Dim i As Integer = 0
                Dim fg_addr As Integer

                Dim valore_ch As String
                Dim NrVAL As Integer = 0

                ' determina nr valori                                    
                For i = 0 To MyMonitor.Length - 1
                    ' After this loop NrVAL equals MyMonitor.Length.
                    NrVAL += 1
                Next

                ' dim vettore risultati
                If NrVAL > 0 Then
                    ReDim formMonitor(NrVAL - 1)
                Else
                    ReDim formMonitor(0)
                End If

                ' cerca indirizzo disponibile
                i = 0
                ' This pass trims every entry in place, walking from the last line to the first.
                For i = MyMonitor.Length - 1 To 0 Step -1
                    MyMonitor(i) = MyMonitor(i).Trim

                    ' Each line is "<prefix>_<MAC>\<measure>"; e.g. "node_11:22\..." gives
                    ' STR_name(0) = "node" and MAC_ID = "11:22".
                    Dim STR_ID() As String = MyMonitor(i).Split("\")
                    Dim STR_name() As String = STR_ID(0).Split("_")
                    Dim MAC_ID As String = STR_ID(0).Replace(STR_name(0) & "_", "")

                    Dim addr As Integer = 0
                    For j As Integer = 0 To 255
                        If Info_NET(matr, j).MacAddress = MAC_ID Then
                            addr = j
                            Exit For
                        End If
                    Next

                Next

                NrVAL = 0
                For i = MyMonitor.Length - 1 To 0 Step -1
                    MyMonitor(i) = MyMonitor(i).Trim

                    Dim STR_ID() As String = MyMonitor(i).Split("\")
                    Dim STR_name() As String = STR_ID(0).Split("_")
                    Dim MAC_ID As String = STR_ID(0).Replace(STR_name(0) & "_", "")

                    ' addr stays 0 when none of the 256 Info_NET entries has this MAC, so an
                    ' unknown MAC uses slot 0's serial number.
                    Dim addr As Integer = 0
                    For j As Integer = 0 To 255
                        If Info_NET(matr, j).MacAddress = MAC_ID Then
                            addr = j
                            Exit For
                        End If
                    Next

                    ' Name is the whole trimmed line and is the key matched against the bounds
                    ' file. For a measure part "xx12yyABC", ch_Meas_ED is "12" and type_Meas_ED is
                    ' "ABC"; a part shorter than 9 characters throws into the catch.
                    formMonitor(NrVAL) = New FormMonitor With {
                        .MdiParent = Me,
                        .Text = MyMonitor(i),
                        .Name = MyMonitor(i),
                        .addr_ED = addr,
                        .sn_ED = Info_NET(matr, addr).InstrSN,
                        .ch_Meas_ED = STR_ID(1).Substring(2, 2),
                        .type_Meas_ED = STR_ID(1).Substring(6, 3),
                        .Visible = True}

                    NrVAL = NrVAL + 1

                Next

                ' The file is created empty if it is missing, so a first run falls through to
                ' automatic tiling.
                FileInput = DirectoryIni & "monitor_bounds_" & Info_AP(matr).MacAddress & ".txt"

                If Not System.IO.File.Exists(FileInput) Then System.IO.File.WriteAllText(FileInput, "")

                Dim StrBounds As String = System.IO.File.ReadAllText(FileInput, System.Text.Encoding.UTF8)

                ' Parses as (Trim = "") = False, i.e. the file has content.
                If StrBounds.Trim = "" = False Then

                    Dim VetBounds As String() = StrBounds.Trim.Split(vbCrLf)

                    Dim ni As Integer = 0

                    ' Every child is compared with every bounds line, so if a name appears twice
                    ' the later line wins. Fields are name;X;Y;Width;Height;splitter.
                    While ni <= NrVAL - 1
                        Dim nj As Integer = 0
                        While nj <= VetBounds.Length - 1

                            Dim vetCampi As String() = VetBounds(nj).Split(";")

                            If vetCampi(0).Trim = formMonitor(ni).Name.Trim Then
                                ' A short line or a non-numeric field throws here; children
                                ' already built stay open, and only some of them may have had
                                ' bounds applied.
                                formMonitor(ni).Bounds = New Rectangle(CInt(vetCampi(1).Trim), CInt(vetCampi(2).Trim), CInt(vetCampi(3).Trim), CInt(vetCampi(4).Trim))
                                formMonitor(ni).SplitContainer1.SplitterDistance = CInt(vetCampi(5).Trim)
                            End If

                            nj += 1
                        End While
                        ni += 1
                    End While
                Else
                    viewlayout_auto = True
                End If
            End If

        Catch ex As Exception

            ' Any children created before the exception remain visible and are tiled in Shown.
            Me.viewlayout_auto = True

        End Try

    End Sub

    ''' <summary>
    ''' Both resizing and moving count as user activity.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub ExitToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripButton.Click

        ReinizializzaTimeoutScreenSaver()
        Me.Close()

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()
        ' The cast assumes every MDI child is a FormMonitor. Minimized children are restored first
        ' so they take part in the arrangement.
        For Each M As FormMonitor In Me.MdiChildren
            If M.WindowState = FormWindowState.Minimized Then
                M.WindowState = FormWindowState.Normal
            End If
        Next

        Me.LayoutMdi(MdiLayout.Cascade)

    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        For Each M As FormMonitor In Me.MdiChildren
            If M.WindowState = FormWindowState.Minimized Then
                M.WindowState = FormWindowState.Normal
            End If
        Next

        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()
        For Each M As FormMonitor In Me.MdiChildren
            If M.WindowState = FormWindowState.Minimized Then
                M.WindowState = FormWindowState.Normal
            End If
        Next

        Me.LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub MinimizeAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minimizeAllToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()
        Try
            For Each M As FormMonitor In Me.MdiChildren
                M.WindowState = FormWindowState.Minimized
            Next
        Catch ex As Exception
        End Try


    End Sub


    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        EndAllChildForm()

    End Sub

    ''' <summary>
    ''' The layout is saved and children are closed before the global flags are cleared.
    ''' </summary>
    Public Sub FormStartStopMonitor_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ReinizializzaTimeoutScreenSaver()
        EndAllChildForm()

        fg_FormSecondario = False
        fg_Form_Monitor_Attivo = False

    End Sub

    ''' <summary>
    ''' chiudiChildForm is True while the children close and is reset only if the whole save
    ''' succeeds; after an exception it stays True.
    ''' </summary>
    Private Sub EndAllChildForm()

        Try
            chiudiChildForm = True

            Dim boundsChildForm As Rectangle()
            Dim stringSplit() As String
            Dim splitDist() As String

            Dim i As Integer = 0
            For Each M As FormMonitor In Me.MdiChildren
                i += 1
            Next

            ' With no children the arrays get one empty slot, so the file is written with a single
            ' record ";0;0;0;0;" (null name, empty rectangle, empty splitter text).
            If i > 0 Then
                ReDim boundsChildForm(0 To i - 1)
                ReDim stringSplit(0 To i - 1)
                ReDim splitDist(0 To i - 1)
            Else
                ReDim boundsChildForm(0)
                ReDim stringSplit(0)
                ReDim splitDist(0)
            End If

            i = 0
            ' Row i comes from the live child M, which is then closed. MdiChildren returns an array, so
            ' closing M does not disturb the loop.
            For Each M As FormMonitor In Me.MdiChildren

                boundsChildForm(i) = M.Bounds
                stringSplit(i) = M.Name
                splitDist(i) = M.SplitContainer1.SplitterDistance.ToString

                i += 1
                M.Close()
            Next

            ' This uses the same path the constructor reads, so the next opening restores this
            ' layout.
            Dim FileInput As String = DirectoryIni & "monitor_bounds_" & Info_AP(matr).MacAddress & ".txt"

            If Not System.IO.File.Exists(FileInput) Then System.IO.File.WriteAllText(FileInput, "")


            ' scrive elenco SPLIT CONTAINER         
            Dim StrBounds As String = ""

            For n As Integer = 0 To boundsChildForm.Length - 1
                ' Records are separated by vbCr only; the reader trims each line after splitting.
                StrBounds += stringSplit(n) & ";" & boundsChildForm(n).X & ";" & boundsChildForm(n).Y & ";" & boundsChildForm(n).Width & ";" & boundsChildForm(n).Height & ";" & splitDist(n) & vbCr
            Next

            System.IO.File.WriteAllText(FileInput, StrBounds, System.Text.Encoding.UTF8)
            MyBase.Dispose()

            chiudiChildForm = False

        Catch ex2 As Exception
            ' On any failure, the remaining children are closed without their layout being saved.
            For Each M As FormMonitor In Me.MdiChildren
                M.Close()
            Next
        End Try

    End Sub

    ''' <summary>
    ''' Marks the monitor window active, maximizes it, sets localized menu texts from StringaTesto
    ''' and fills the scale combo box.
    ''' </summary>
    Private Sub FormStartStopMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReinizializzaTimeoutScreenSaver()
        fg_Form_Monitor_Attivo = True

        Me.WindowState = FormWindowState.Maximized
        Me.CascadeToolStripMenuItem.Text = StringaTesto(1227)
        Me.CascadeToolStripMenuItem.ToolTipText = StringaTesto(1227)
        Me.TileVerticalToolStripMenuItem.Text = StringaTesto(1228)
        Me.TileVerticalToolStripMenuItem.ToolTipText = StringaTesto(1228)
        Me.TileHorizontalToolStripMenuItem.Text = StringaTesto(1229)
        Me.TileHorizontalToolStripMenuItem.ToolTipText = StringaTesto(1229)
        Me.minimizeAllToolStripMenuItem.Text = StringaTesto(1230)
        Me.minimizeAllToolStripMenuItem.ToolTipText = StringaTesto(1230)

        Me.ToolStripViewGraphs.Text = StringaTesto(2611)
        Me.ToolStripViewGraphs.ToolTipText = StringaTesto(2611)

        fg_ViewGraphs_monitor = False
        Me.ToolStripViewGraphs.Checked = False


        ToolStripComboBox1.Items.Clear()

        Dim i As Integer = 0
        For i = 0 To StringaScale.Length - 1
            ToolStripComboBox1.Items.Add(StringaScale(i))
        Next
        ' StringaScale needs at least four entries or this throws. Setting the index raises
        ' SelectedIndexChanged, which already calls ImpostaMonitor once before the explicit call
        ' below.
        ToolStripComboBox1.SelectedIndex = 3

        MDIParent1.ImpostaMonitor()

    End Sub


    ''' <summary>
    ''' Shown runs after the constructor has created the children, so tiling here arranges all of
    ''' them.
    ''' </summary>
    Private Sub FormStartStopMonitor_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If viewlayout_auto Then
            Me.LayoutMdi(MdiLayout.TileVertical)
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripViewGraphs.Click

        ReinizializzaTimeoutScreenSaver()

        ToolStripViewGraphs.Checked = Not ToolStripViewGraphs.Checked
        fg_ViewGraphs_monitor = ToolStripViewGraphs.Checked
        ' Timer1 is enabled on the My.Forms default instance of FormMonitor.
        My.Forms.FormMonitor.Timer1.Enabled = True

    End Sub

    Private Sub MarkerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkerToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()

        ' Only the check mark is toggled here.
        MarkerToolStripMenuItem.Checked = Not MarkerToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Handling both Click and SelectedIndexChanged means one selection can call ImpostaMonitor
    ''' twice.
    ''' </summary>
    Private Sub ToolStripComboBox1_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox1.Click, ToolStripComboBox1.SelectedIndexChanged

        ReinizializzaTimeoutScreenSaver()

        MDIParent1.ImpostaMonitor()


    End Sub

    ''' <summary>
    ''' Clicks on the form or the toolbar count as activity for the screen saver.
    ''' </summary>
    Private Sub FormStartStopMonitor_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick, ToolStrip.MouseClick

        ReinizializzaTimeoutScreenSaver()

    End Sub

    ''' <summary>
    ''' Opening the Windows menu counts as activity.
    ''' </summary>
    Private Sub WindowsMenu_Click(sender As Object, e As EventArgs) Handles WindowsMenu.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Choosing the interval item only resets the screen-saver timeout.
    ''' </summary>
    Private Sub IntervalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IntervalToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
