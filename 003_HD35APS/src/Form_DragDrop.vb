' Builds an MDI workspace of picture windows, each holding a background image, on which small
' labelled panels can be dragged, plus a grid window listing each panel's row, host window and
' coordinates. On load, CaricoTavola rebuilds the windows from layout_bounds.txt in DirectoryIni:
' the first record becomes the grid window and each later record becomes a picture window. On
' close, EndAllChildForm writes the current bounds back in the same semicolon-separated,
' carriage-return-terminated format. Panels, their labels and grid rows share one index, so grid
' row j refers to pnl1(j) and lbl1(j). The mouse handlers track the dragged panel through
' IsDragging and panel_selected_index and copy its position into grid columns 3 and 4. Activated
' events keep currentFormFocused on the picture window that menu actions and grid double-clicks
' target.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.IO
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports System.Drawing
Imports System.Text
Imports System.Data.SqlClient
Imports System.Collections.Generic

Public Class Form_DragDrop
    Dim maxFormCounter As Integer = 50  ' maximum number of MDI child forms
    ''' <summary>
    ''' Highest NewMDIChild index handed out so far; it is incremented before each use, so picture
    ''' windows occupy indexes 1 upward and slot 0 stays empty.
    ''' </summary>
    Dim newFormCounter As Integer = 0
    ''' <summary>
    ''' Index of the last activated picture window; 0 means none yet, because slot 0 of NewMDIChild
    ''' and pict1 is never filled.
    ''' </summary>
    Dim currentFormFocused As Integer = 0
    ''' <summary>
    ''' Set by a MouseDown on a panel or label and cleared by MouseUp; the move handlers reposition
    ''' a panel only while it is True.
    ''' </summary>
    Private IsDragging As Boolean = False
    Dim StartPoint As Point
    ''' <summary>
    ''' Index of the panel last pressed or moved, which is also the grid row that receives its
    ''' coordinates and the label the Remove menu recolours.
    ''' </summary>
    Private panel_selected_index As Integer = 0
    Public pnl1() As Panel = {}
    Public lbl1() As Label = {}

    Public pict1() As PictureBox = {}
    Public NewMDIChildDatagridView As Form
    ''' <summary>
    ''' Picture windows by index, sized to 0..maxFormCounter in Form_DragDrop_Load before anything
    ''' is stored in it.
    ''' </summary>
    Public NewMDIChild() As Form = {}

    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Appends n rows and names them Row_0 to Row_n-1 in column 0; the loop writes indexes 0 to n -
    ''' 1, which match the new rows only when the grid starts empty.
    ''' </summary>
    Private Sub Popola_DataGrid(ByVal n As Integer)


        dataGridView1.Rows.Add(n)
        For j As Integer = 0 To n - 1

            dataGridView1.Rows(j).Cells(0).Value = "Row_" & j.ToString
            dataGridView1.Rows(j).Cells(1).Value = ""
        Next

    End Sub
    ''' <summary>
    ''' Creates n white panels, each with a label docked across its top, and wires the same drag
    ''' handlers to both, so a press on either part of a panel drags the whole panel.
    ''' </summary>
    Private Sub Crea_Device(ByVal n As Integer)


        ' With VB's upper-bound syntax these arrays get n + 1 slots; the loop fills 0 to n - 1,
        ' and the extra slot stays Nothing, which the For Each searches in the mouse handlers
        ' never match with a sender.
        lbl1 = New Label(n) {}
        pnl1 = New Panel(n) {}
        For j As Integer = 0 To n - 1
            lbl1(j) = New Label
            ' Panels are staggered 10 pixels apart so none hides another, e.g. j = 3 is placed at
            ' (55 + 30, 70 + 30) = (85, 100).
            pnl1(j) = New Panel With {.BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .Location = New Point With {.X = (55 + (10 * j)), .Y = (70 + (10 * j))}, _
                .Name = "Panel" & j.ToString, .Size = New Size(80, 58), .TabIndex = 1}
            pnl1(j).ContextMenuStrip = ContextMenuStrip_Panel
            lbl1(j).BackColor = Color.White

            ' The docked label covers the top 19 of the panel's 58 pixels; clicks there reach the
            ' label rather than the panel, which is why the label gets its own handlers.
            lbl1(j).Dock = DockStyle.Top
            lbl1(j).Location = New Point With {.X = 0, .Y = 0}
            lbl1(j).Name = "Label" & j.ToString
            lbl1(j).Size = New Size With {.Width = 78, .Height = 19}
            lbl1(j).TabIndex = 0
            lbl1(j).Text = "Label" & j.ToString
            lbl1(j).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lbl1(j).ContextMenuStrip = ContextMenuStrip_Panel
            pnl1(j).Controls.Add(lbl1(j))
            AddHandler pnl1(j).MouseDown, AddressOf Pnl1_MouseDown
            AddHandler pnl1(j).MouseUp, AddressOf Pnl1_MouseUp
            AddHandler pnl1(j).MouseMove, AddressOf Pnl1_MouseMove

            AddHandler lbl1(j).MouseDown, AddressOf Lbl1_MouseDown
            ' The label reuses Pnl1_MouseUp, since ending a drag only needs IsDragging cleared
            ' whichever control raised it.
            AddHandler lbl1(j).MouseUp, AddressOf Pnl1_MouseUp
            AddHandler lbl1(j).MouseMove, AddressOf Lbl1_MouseMove


        Next

    End Sub
    ''' <summary>
    ''' Works on the designer's Panel1 rather than a pnl1 entry, writing the pointer position into
    ''' the grid row of panel_selected_index.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        StartPoint = Panel1.PointToScreen(New Point(e.X, e.Y))
        IsDragging = True
        ToolStripStatusLabel1.Text = "X= " & e.X.ToString
        ToolStripStatusLabel2.Text = "Y= " & e.Y.ToString
        dataGridView1.Rows(panel_selected_index).Cells(3).Value = e.X.ToString
        dataGridView1.Rows(panel_selected_index).Cells(4).Value = e.Y.ToString
        dataGridView1.Rows(panel_selected_index).Selected = True

    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim left As Integer
        Dim top As Integer
        ' Static locals keep the last hover position between MouseMove calls, which the drag delta
        ' below is measured from.
        Static MovingPictOldX As Single
        Static MovingPictOldY As Single


        If Not IsDragging Then
            Return
        End If

        ' With no button pressed, the pointer position is only recorded; with a button held,
        ' Panel1 is offset by how far the pointer has moved from that recorded spot.
        If (e.Button = Windows.Forms.MouseButtons.None) Then
            MovingPictOldX = e.X
            MovingPictOldY = e.Y
        Else
            left = Panel1.Left + (e.X - MovingPictOldX)
            top = Panel1.Top + (e.Y - MovingPictOldY)
        End If

        ' Negative results are ignored, so the panel cannot be pushed past the left or top edge of
        ' its container.
        If left >= 0 Then
            Panel1.Left = left
        End If

        If top >= 0 Then
            Panel1.Top = top
        End If

        ToolStripStatusLabel1.Text = "X= " & Panel1.Left
        ToolStripStatusLabel2.Text = "Y= " & Panel1.Top
        dataGridView1.Rows(panel_selected_index).Cells(3).Value = Panel1.Left.ToString
        dataGridView1.Rows(panel_selected_index).Cells(4).Value = Panel1.Top.ToString
        dataGridView1.Rows(panel_selected_index).Selected = True

    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        IsDragging = False

    End Sub
    ''' <summary>
    ''' Cancelling every close request keeps the grid window open for the life of the main form.
    ''' </summary>
    Private Sub NewMDIChildDatagridView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Cancel the FormClosing event by setting
        ' e.Cancel to True.
        e.Cancel = True

    End Sub
    Private Sub NewMDIChild_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Cancel the FormClosing event by setting
        ' e.Cancel to True.
        e.Cancel = True

    End Sub
    ''' <summary>
    ''' The layout is saved as the main form closes, so the next CaricoTavola call restores the same
    ''' windows.
    ''' </summary>
    Private Sub Form_DragDrop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call EndAllChildForm()

    End Sub
    ''' <summary>
    ''' Writes one record per MDI child to layout_bounds.txt, then disposes this form;
    ''' chiudiChildForm stays True while that is in progress.
    ''' </summary>
    Private Sub EndAllChildForm()
        Try
            chiudiChildForm = True
            Dim rectarray() As Rectangle
            Dim formarray() As String

            Dim cnt As Integer = 0
            ' MdiChildren includes the grid window, so cnt counts it together with the picture
            ' windows.
            For Each ChildForm As Form In Me.MdiChildren
                cnt = cnt + 1
            Next

            ' The arrays keep at least one slot, so one record is written even with no children;
            ' that record is ";0;0;0;0" because a fresh Rectangle is empty and the name Nothing
            ' joins as an empty string.
            If cnt > 0 Then
                ReDim rectarray(0 To cnt - 1)
                ReDim formarray(0 To cnt - 1)

            Else
                ReDim rectarray(0 To 0)
                ReDim formarray(0 To 0)

            End If


            ' Slot 0 of both arrays is reserved for the grid window, even when no MDI child exists,
            ' so the file starts with the record CaricoTavola reads first.
            If NewMDIChildDatagridView IsNot Nothing Then
                rectarray(0) = NewMDIChildDatagridView.Bounds
                formarray(0) = NewMDIChildDatagridView.Name
            End If
            If cnt > 0 Then
                ' Starts at 1 because slot 0 holds the grid window; e.g. grid plus two picture
                ' windows gives cnt = 3 and records for the grid, NewMDIChild(1) and
                ' NewMDIChild(2).
                For i As Integer = 1 To cnt - 1
                    rectarray(i) = NewMDIChild(i).Bounds
                    formarray(i) = NewMDIChild(i).Name
                Next

            End If
            Dim filepath As String
            filepath = DirectoryIni & "layout_bounds.txt"
            If Not System.IO.File.Exists(filepath) Then

                System.IO.File.WriteAllText(filepath, "")
            End If
            'Writing in the same file
            Dim ss As String = ""
            For i As Integer = 0 To rectarray.Length - 1
                ' Each record is name;X;Y;Width;Height ended by vbCr, e.g. "Form1;10;20;528;480",
                ' the same layout CaricoTavola splits on vbCr and ";".
                ss = ss & formarray(i) & ";" & rectarray(i).X & ";" & rectarray(i).Y & ";" & rectarray(i).Width & ";" & rectarray(i).Height & vbCr
            Next
            System.IO.File.WriteAllText(filepath, ss, System.Text.Encoding.UTF8)


            ' Any exception while saving or disposing is caught with nothing done, and execution
            ' goes on to the close loop.
            MyBase.Dispose()
            chiudiChildForm = False

        Catch ex As Exception
        End Try

        ' This loop runs whether or not the save succeeded.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()

        Next


    End Sub
    ''' <summary>
    ''' Returns at once without doing anything.
    ''' </summary>
    Public Sub ImpostaMonitor()
        Exit Sub
    End Sub
    Private Sub Form_DragDrop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both arrays get maxFormCounter + 1 = 51 slots, indexes 0 to 50, matching the cap that
        ' CreaTavola checks.
        ReDim NewMDIChild(0 To maxFormCounter)
        ReDim pict1(0 To maxFormCounter)
        WindowState = FormWindowState.Maximized
        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = ""
        ToolStripStatusLabel4.Text = ""
        ToolStripStatusLabel5.Text = ""
        newFormCounter = 0

        ' Must come after the ReDim lines, because CaricoTavola stores the windows it restores
        ' into NewMDIChild and pict1.
        CaricoTavola()
    End Sub
    ''' <summary>
    ''' Finds the pressed label's index by identity; n ends equal to its position in lbl1. Because
    ''' the label sits at (0, 0) in its panel, e.X and e.Y are also panel-relative.
    ''' </summary>
    Private Sub Lbl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim n As Integer = 0
        For Each lb As Label In lbl1
            If CType(sender, Label).Equals(lb) Then
                StartPoint = pnl1(n).PointToScreen(New Point(e.X, e.Y))
                IsDragging = True
                ToolStripStatusLabel1.Text = "X= " & e.X.ToString
                ToolStripStatusLabel2.Text = "Y= " & e.Y.ToString

                Exit For
            End If
            n += 1
        Next

        ' When the sender is in lbl1, n is that label's index, so its grid row is updated and
        ' selected.
        panel_selected_index = n
        dataGridView1.Rows(panel_selected_index).Cells(3).Value = e.X.ToString
        dataGridView1.Rows(panel_selected_index).Cells(4).Value = e.Y.ToString
        dataGridView1.Rows(panel_selected_index).Selected = True

    End Sub
    ''' <summary>
    ''' Dragging a label moves its parent panel, using the same hover-then-delta logic as
    ''' Pnl1_MouseMove, with its own static last position.
    ''' </summary>
    Private Sub Lbl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim left As Integer
        Dim top As Integer
        Static MovingLblOldX As Single
        Static MovingLblOldY As Single
        Dim n As Integer = 0
        For Each lb As Label In lbl1
            If CType(sender, Label).Equals(lb) Then
                If (e.Button = Windows.Forms.MouseButtons.None) Then
                    MovingLblOldX = e.X
                    MovingLblOldY = e.Y
                End If
                If IsDragging Then

                    If (e.Button = Windows.Forms.MouseButtons.None) Then
                        MovingLblOldX = e.X
                        MovingLblOldY = e.Y
                    Else

                        ' Offsetting by the pointer's move since the last hover keeps the grab
                        ' point under the cursor: grabbed at x = 20, pointer now at 25, panel
                        ' moves right 5 and the pointer is again at 20 inside it.
                        left = pnl1(n).Left + (e.X - MovingLblOldX)
                        top = pnl1(n).Top + (e.Y - MovingLblOldY)
                    End If

                    If left >= 0 Then
                        pnl1(n).Left = left
                    End If

                    If top >= 0 Then
                        pnl1(n).Top = top
                    End If

                    ToolStripStatusLabel1.Text = "X= " & pnl1(n).Left.ToString
                    ToolStripStatusLabel2.Text = "Y= " & pnl1(n).Top.ToString
                End If
                Exit For
            End If
            n += 1
        Next

        panel_selected_index = n

        ' The grid gets the panel's Left and Top in its container, whereas MouseDown wrote the
        ' pointer offset inside the panel.
        dataGridView1.Rows(panel_selected_index).Cells(3).Value = pnl1(panel_selected_index).Left.ToString
        dataGridView1.Rows(panel_selected_index).Cells(4).Value = pnl1(panel_selected_index).Top.ToString
        dataGridView1.Rows(panel_selected_index).Selected = True

    End Sub
    ''' <summary>
    ''' Same lookup as Lbl1_MouseDown, but matches the sender against pnl1.
    ''' </summary>
    Private Sub Pnl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim n As Integer = 0
        For Each pnl As Panel In pnl1
            If CType(sender, Panel).Equals(pnl) Then

                StartPoint = pnl1(n).PointToScreen(New Point(e.X, e.Y))
                IsDragging = True
                ToolStripStatusLabel1.Text = "X= " & e.X.ToString
                ToolStripStatusLabel2.Text = "Y= " & e.Y.ToString

                Exit For
            End If
            n += 1
        Next
        panel_selected_index = n
        dataGridView1.Rows(panel_selected_index).Cells(3).Value = e.X.ToString
        dataGridView1.Rows(panel_selected_index).Cells(4).Value = e.Y.ToString
        dataGridView1.Rows(panel_selected_index).Selected = True
    End Sub
    Private Sub Pnl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        IsDragging = False

    End Sub

    ''' <summary>
    ''' Moves the dragged panel inside its current container; on every call, dragged or not, the
    ''' grid row is updated with the panel's position.
    ''' </summary>
    Private Sub Pnl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Static MovingPnlOldX As Single
        Static MovingPnlOldY As Single
        Dim left As Integer
        Dim top As Integer
        Dim n As Integer = 0
        For Each pnl As Panel In pnl1
            If CType(sender, Panel).Equals(pnl) Then
                ' Hover moves refresh the reference point, so the first drag delta is measured
                ' from where the button went down.
                If (e.Button = Windows.Forms.MouseButtons.None) Then
                    MovingPnlOldX = e.X
                    MovingPnlOldY = e.Y
                End If
                If IsDragging Then

                    If (e.Button = Windows.Forms.MouseButtons.None) Then
                        MovingPnlOldX = e.X
                        MovingPnlOldY = e.Y
                    Else

                        left = pnl1(n).Left + (e.X - MovingPnlOldX)
                        top = pnl1(n).Top + (e.Y - MovingPnlOldY)
                    End If

                    If left >= 0 Then
                        pnl1(n).Left = left
                    End If

                    If top >= 0 Then
                        pnl1(n).Top = top
                    End If

                    ToolStripStatusLabel1.Text = "X= " & pnl1(n).Left.ToString
                    ToolStripStatusLabel2.Text = "Y= " & pnl1(n).Top.ToString
                End If
                Exit For
            End If
            n += 1
        Next
        ' Hovering alone also changes the selected panel and grid row.
        panel_selected_index = n
        dataGridView1.Rows(panel_selected_index).Cells(3).Value = pnl1(n).Left.ToString
        dataGridView1.Rows(panel_selected_index).Cells(4).Value = pnl1(n).Top.ToString
        dataGridView1.Rows(panel_selected_index).Selected = True

    End Sub

    ''' <summary>
    ''' Recolours the label of the selected panel GreenYellow; the panel stays where it is.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click

        Call ReinizializzaTimeoutScreenSaver()
        lbl1(panel_selected_index).BackColor = Color.GreenYellow

    End Sub

    ''' <summary>
    ''' Row index equals panel index, so clicking row j colours lbl1(j) red; header clicks give a
    ''' row index of -1 and are skipped.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView1.CellClick
        If e.RowIndex >= 0 Then
            lbl1(e.RowIndex).BackColor = Color.Red
        End If

    End Sub
    ''' <summary>
    ''' Moves panel j into the focused picture window and records that window's Name and Text in
    ''' grid columns 1 and 2; nothing happens while no picture window has been activated.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then
            lbl1(e.RowIndex).BackColor = Color.Yellow
            If NewMDIChild(currentFormFocused) IsNot Nothing Then
                ' Adding a control to another container takes it out of its previous parent, so
                ' the panel moves rather than being copied.
                NewMDIChild(currentFormFocused).Controls.Add(pnl1(e.RowIndex))
                ' Brings the panel above the PictureBox that covers the picture window.
                pnl1(e.RowIndex).BringToFront()
                dataGridView1.Rows(e.RowIndex).Cells(1).Value = NewMDIChild(currentFormFocused).Name
                dataGridView1.Rows(e.RowIndex).Cells(2).Value = NewMDIChild(currentFormFocused).Text
            End If

        End If
    End Sub
    ''' <summary>
    ''' Restores the windows saved by EndAllChildForm; a missing or empty file leaves the workspace
    ''' without the grid window, panels or rows. Any exception, such as a non-numeric field, ends
    ''' loading silently and keeps the windows already made.
    ''' </summary>
    Private Sub CaricoTavola()
        Try

            Dim ss As New List(Of String)

            Dim filepath As String
            filepath = DirectoryIni & "layout_bounds.txt"
            If System.IO.File.Exists(filepath) Then
                Dim text11 As String = System.IO.File.ReadAllText(filepath)
                If text11 <> "" Then
                    ' Trimming first removes the final vbCr, so the split leaves no empty trailing
                    ' record; each record is trimmed again to drop leftover whitespace.
                    Dim testt() As String = text11.Trim.Split(CChar(vbCr))
                    For i = 0 To testt.Length - 1


                        ss.Add(testt(i).Trim)


                    Next
                Else
                    Exit Sub
                End If
                Dim count = 0
                For i = 0 To ss.Count - 1
                    Dim values() As String
                    values = ss(i).Split(";")
                    ' Only record 0 describes the grid window; it also triggers creation of the
                    ' panels and grid rows.
                    If i = 0 Then
                        NewMDIChildDatagridView = New Form() With {.MdiParent = Me}
                        NewMDIChildDatagridView.Name = values(0)
                        NewMDIChildDatagridView.Text = values(0)

                        NewMDIChildDatagridView.Controls.Add(dataGridView1)
                        NewMDIChildDatagridView.StartPosition = FormStartPosition.Manual


                        ' Fields 1 to 4 are X, Y, Width and Height; StartPosition was set to
                        ' Manual first so Show keeps this location.
                        NewMDIChildDatagridView.Location = New Point(Convert.ToInt32(values(1)), Convert.ToInt32(values(2)))
                        NewMDIChildDatagridView.Size = New Size(Convert.ToInt32(values(3)), Convert.ToInt32(values(4)))
                        dataGridView1.Columns(0).HeaderText = "RF_Addr"
                        dataGridView1.Columns(1).HeaderText = "Form_Name"
                        dataGridView1.Columns(2).HeaderText = "Form_Text"
                        dataGridView1.Columns(3).HeaderText = "Pos_X"
                        dataGridView1.Columns(4).HeaderText = "Pos_Y"
                        dataGridView1.Columns(5).HeaderText = "Image_Path"
                        dataGridView1.Dock = DockStyle.Fill
                        AddHandler NewMDIChildDatagridView.FormClosing, AddressOf NewMDIChildDatagridView_FormClosing
                        NewMDIChildDatagridView.Show()
                        ' The number of panels and grid rows is fixed at 10 here, so rows 0 to 9
                        ' map to panels 0 to 9.
                        Dim device_number As Integer = 10
                        Call Crea_Device(device_number)
                        Call Popola_DataGrid(device_number)

                    Else

                        ' Each later record becomes a picture window at the next free index,
                        ' starting at 1.
                        newFormCounter += 1
                        NewMDIChild(newFormCounter) = New Form() With {.MdiParent = Me}

                        Dim x As Integer = Convert.ToInt32(values(1))
                        Dim y As Integer = Convert.ToInt32(values(2))

                        NewMDIChild(newFormCounter).StartPosition = FormStartPosition.Manual

                        NewMDIChild(newFormCounter).Location = New Point(x, y)
                        Dim width As Integer = Convert.ToInt32(values(3))
                        Dim height As Integer = Convert.ToInt32(values(4))
                        NewMDIChild(newFormCounter).Size = New Size(width, height)
                        ' The Name is rebuilt from the counter, while Text comes from field 0;
                        ' since the save writes Name, a window saved as Form2 returns with Text
                        ' "Form2".
                        NewMDIChild(newFormCounter).Name = "Form" & newFormCounter.ToString
                        NewMDIChild(newFormCounter).Text = values(0)
                        NewMDIChild(newFormCounter).AutoScroll = True
                        NewMDIChild(newFormCounter).AllowDrop = True
                        ' The PictureBox starts at the saved window size and is resized to the
                        ' image when one is loaded.
                        pict1(newFormCounter) = New PictureBox With {.Location = New Point With {.X = 0, .Y = 0}, _
                       .Name = "PictureBox" & newFormCounter.ToString, .Size = New Size(Convert.ToInt32(values(3)), Convert.ToInt32(values(4))), _
                       .TabStop = False}

                        NewMDIChild(newFormCounter).Controls.Add(pict1(newFormCounter))
                        AddHandler NewMDIChild(newFormCounter).FormClosing, AddressOf NewMDIChild_FormClosing
                        AddHandler NewMDIChild(newFormCounter).Activated, AddressOf NewMDIChild_Enter
                        AddHandler pict1(newFormCounter).MouseMove, AddressOf NewMDIChild_MouseMove
                        ' MouseDown on a picture shares the hover handler, so clicking also
                        ' updates the hovered-window label.
                        AddHandler pict1(newFormCounter).MouseDown, AddressOf NewMDIChild_MouseHover
                        AddHandler pict1(newFormCounter).MouseHover, AddressOf NewMDIChild_MouseHover
                        AddHandler NewMDIChild(newFormCounter).DragEnter, AddressOf NewMDIChild_DragEnter
                        AddHandler NewMDIChild(newFormCounter).DragOver, AddressOf NewMDIChild_DragOver
                        AddHandler pict1(newFormCounter).DragEnter, AddressOf NewMDIChild_DragEnter
                        AddHandler pict1(newFormCounter).DragOver, AddressOf NewMDIChild_DragOver
                        NewMDIChild(newFormCounter).Show()
                    End If

                Next
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Adds a blank 528 x 480 picture window at the next index, doing nothing once newFormCounter
    ''' has reached maxFormCounter.
    ''' </summary>
    Private Sub CreaTavola()

        If newFormCounter < maxFormCounter Then
            newFormCounter += 1
            NewMDIChild(newFormCounter) = New Form()
            pict1(newFormCounter) = New PictureBox()
            NewMDIChild(newFormCounter).Size = New Size(528, 480)
            NewMDIChild(newFormCounter).MdiParent = Me
            NewMDIChild(newFormCounter).Name = "Form" & newFormCounter.ToString
            NewMDIChild(newFormCounter).Text = "Form" & newFormCounter.ToString
            NewMDIChild(newFormCounter).AutoScroll = True
            NewMDIChild(newFormCounter).AllowDrop = True

            ' The PictureBox starts 24 pixels down, unlike restored windows, whose box starts at
            ' (0, 0).
            pict1(newFormCounter).Location = New Point(0, 24)
            pict1(newFormCounter).Name = "PictureBox" & newFormCounter.ToString
            pict1(newFormCounter).Size = New Size(528, 480)
            pict1(newFormCounter).TabStop = False


            NewMDIChild(newFormCounter).Controls.Add(pict1(newFormCounter))
            AddHandler NewMDIChild(newFormCounter).FormClosing, AddressOf NewMDIChild_FormClosing
            AddHandler NewMDIChild(newFormCounter).Activated, AddressOf NewMDIChild_Enter
            ' MouseMove is wired to the form here, whereas restored windows wire it to their
            ' PictureBox.
            AddHandler NewMDIChild(newFormCounter).MouseMove, AddressOf NewMDIChild_MouseMove
            NewMDIChild(newFormCounter).Show()
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        Call CreaTavola()
    End Sub

    ''' <summary>
    ''' Loads an image file into the PictureBox of the focused picture window.
    ''' </summary>
    Private Sub LoadimageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadimageToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        ' Exits when no picture window has been activated, because pict1(0) is never created.
        If pict1(currentFormFocused) Is Nothing Then Exit Sub
        With OpenFileDialog1
            .FileName = "*.*"
            .InitialDirectory = DirectoryDati
            .Filter = " (*.*)|*.*"

            .FilterIndex = 1
            .Title = ""
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim testoPath As String = OpenFileDialog1.SafeFileName
                Dim imagePath As String = OpenFileDialog1.FileName

                ' The old image is disposed only after the new one is assigned, so the PictureBox
                ' never holds a disposed image.
                Dim oldImage As Image = pict1(currentFormFocused).Image
                pict1(currentFormFocused).Image = Image.FromFile(imagePath)
                ' The PictureBox takes the image's pixel size; AutoScroll on the window then gives
                ' scroll bars when the image is larger than the window.
                pict1(currentFormFocused).Width = pict1(currentFormFocused).Image.Width
                pict1(currentFormFocused).Height = pict1(currentFormFocused).Image.Height
                If oldImage IsNot Nothing Then
                    oldImage.Dispose()
                End If

            Catch x As Exception
                Throw x

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows the pointer position, relative to the sender, in the fourth status label; the index
    ''' search runs only when X or Y is zero or negative.
    ''' </summary>
    Private Sub NewMDIChild_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.X > 0 AndAlso e.Y > 0 Then

        Else
            Dim n As Integer = 0
            For i As Integer = 0 To newFormCounter
                Try
                    ' pict1(0) is Nothing, so reading its Handle throws; the empty Catch skips
                    ' that slot and the search continues.
                    If pict1(i).Handle = sender.handle Then
                        n = i
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next

        End If
        ToolStripStatusLabel4.Text = "x= " & e.X.ToString & "y= " & e.Y.ToString

    End Sub

    ''' <summary>
    ''' Finds which picture window's PictureBox raised the event by comparing window handles, then
    ''' shows that window's Text in the fifth status label.
    ''' </summary>
    Private Sub NewMDIChild_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim n As Integer = 0
        For i As Integer = 0 To newFormCounter
            Try
                If pict1(i).Handle = sender.handle Then
                    n = i
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next


        ToolStripStatusLabel5.Text = " FormHover: " & NewMDIChild(n).Text
    End Sub
    ''' <summary>
    ''' Wired to DragEnter of both the picture windows and their PictureBoxes; it only declares a
    ''' local.
    ''' </summary>
    Private Sub NewMDIChild_DragEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim n As Integer = 0

    End Sub
    ''' <summary>
    ''' Wired to DragOver of the same controls; it only declares a local.
    ''' </summary>
    Private Sub NewMDIChild_DragOver(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim n As Integer = 0

    End Sub
    ''' <summary>
    ''' Records in currentFormFocused the first picture window whose Focused is True; if none
    ''' reports focus, the previous value stays.
    ''' </summary>
    Private Sub NewMDIChild_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To newFormCounter
            Try
                If NewMDIChild(i).Focused Then
                    currentFormFocused = i
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next

        ' Slot 0 is Nothing until a window is activated, hence the check before showing the
        ' focused window's Text.
        If NewMDIChild(currentFormFocused) IsNot Nothing Then ToolStripStatusLabel3.Text = " Focus: " & NewMDIChild(currentFormFocused).Text

    End Sub
    '''''''''''''''WINDOW MENU!!!''''''''''''''''''''
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        ' The arrangement applies to every MDI child, including the grid window.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub


End Class
