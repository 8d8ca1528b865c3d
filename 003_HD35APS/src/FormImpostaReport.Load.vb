' Sets up a maximized report-settings window. On load it sets the captions from StringaTesto,
' reads two color lists from text files under DirectoryIni, builds a checkable tree of the
' report's groups and fills a nine-row summary grid. Resizing or moving the window and checking a
' tree node only restart the screen-saver timeout. CaricaAnteprimaCopertina copies the cover and
' company boxes onto preview labels and reuses the logo picture. The load handler depends on
' order: Label48 gets its text before the tree is built, because the root node takes its caption
' from that label.
Partial Public Class FormImpostaReport
    Inherits System.Windows.Forms.Form

    Private WithEvents Label31 As System.Windows.Forms.Label
    Private WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents txtProvincia As System.Windows.Forms.TextBox
    Public WithEvents txtCitta As System.Windows.Forms.TextBox
    Private WithEvents Label37 As System.Windows.Forms.Label
    Private WithEvents Label38 As System.Windows.Forms.Label
    Private WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents txtEmail_1 As System.Windows.Forms.TextBox
    Private WithEvents Label40 As System.Windows.Forms.Label
    Private WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents txtTelefono_1 As System.Windows.Forms.TextBox
    Public WithEvents txtAzienda_1 As System.Windows.Forms.TextBox
    Public WithEvents txtIndirizzo_1 As System.Windows.Forms.TextBox
    Public WithEvents txtCitta_1 As System.Windows.Forms.TextBox
    Public WithEvents txtFax_1 As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three cover-line boxes feed Label225, Label226 and Label227 in row order 0, 1, 2,
    ''' whatever their declaration order here.
    ''' </summary>
    Public WithEvents TextBox_row0 As System.Windows.Forms.TextBox
    Public WithEvents TextBox_row2 As System.Windows.Forms.TextBox
    Public WithEvents TextBox_row1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' One handler serves both Resize and Move, so any change of the window's size or place counts
    ''' as activity for the screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Setup_ColoriGrafico()
        Dim stringa_colore As String
        Dim stringa_colore_list() As String
        Dim i As Integer
        Dim codice_col_int As Integer

        ' ColorList.txt holds comma-separated signed integers, each a packed ARGB value;
        ' "-16777216, -65536" gives opaque black and opaque red. Any piece that is not a number,
        ' including an empty one left by a trailing comma, makes Convert.ToInt32 throw.
        stringa_colore = System.IO.File.ReadAllText(DirectoryIni & "ColorList.txt", System.Text.Encoding.ASCII)
        stringa_colore_list = stringa_colore.Split(","c)
        ' _color is resized to the number of pieces, so its length follows the file.
        ReDim _color(stringa_colore_list.Length - 1)

        For i = 0 To stringa_colore_list.Length - 1
            codice_col_int = Convert.ToInt32(stringa_colore_list(i).Trim)
            _color(i) = Color.FromArgb(codice_col_int)
        Next

        'colorName
        Dim colorNameNum As Integer = 100
        Dim j As Integer
        j = 0
        ' ReDim with 100 gives 101 slots, indexes 0 to 100; the loop below fills 0 to 99 and
        ' leaves the last at its default value.
        ReDim colorName(colorNameNum)

        ' File colors come first, then ListColor from its index 0: with two file colors,
        ' colorName(0) and (1) are those and colorName(2) to (99) are ListColor(0) to
        ' ListColor(97). File colors past the hundredth are not copied here.
        For i = 0 To colorNameNum - 1
            If (i < _color.Length) Then
                colorName(i) = _color(i)
            Else
                colorName(i) = ListColor(j)
                j = j + 1
            End If
        Next


        'colorGraph
        Dim stringa_graph_color As String
        Dim stringa_graph_color_list() As String
        Dim colore_in_numero As Integer

        'COLORE DEL GRAFICO
        stringa_graph_color = System.IO.File.ReadAllText(DirectoryIni & "ColorGraph.txt", System.Text.Encoding.ASCII)
        stringa_graph_color_list = stringa_graph_color.Split(","c)
        ReDim colorGraph(stringa_graph_color_list.Length - 1)

        For i = 0 To stringa_graph_color_list.Length - 1
            colore_in_numero = Convert.ToInt32(stringa_graph_color_list(i).Trim)
            colorGraph(i) = Color.FromArgb(colore_in_numero)
        Next
    End Sub
    Private Sub FormImpostaReport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' fg_load stays True through the whole setup below and is cleared only at the end of this
        ' handler.
        fg_load = True
        ReinizializzaTimeoutScreenSaver()
        ' Must run before InitializeTreeView, which uses this text as the root node's caption.
        Label48.Text = "REPORT"

        FileNameLogo.nome = "white.bmp"
        path_image_logo = DirectoryDati & FileNameLogo.nome
        Me.Text = StringaTesto(2571)

        Setup_ColoriGrafico()

        Me.WindowState = FormWindowState.Maximized

        InitializeTreeView()
        Label8.Text = StringaTesto(2496)
        SplitContainer2.Panel2Collapsed = True
        Label154.Text = StringaTesto(3596)
        Button4.Text = StringaTesto(303)
        Label179.Text = StringaTesto(3597)
        Label199.Text = StringaTesto(3640)
        Label198.Text = StringaTesto(3641)
        Button3.Text = StringaTesto(3648)
        Button7.Text = StringaTesto(3649)
        Label180.Text = StringaTesto(3598)
        Label207.Text = StringaTesto(3642)
        Label200.Text = StringaTesto(3643)
        Button10.Text = StringaTesto(3648)
        Button6.Text = StringaTesto(3649)
        Label181.Text = StringaTesto(3599)
        Label209.Text = StringaTesto(3644)
        Label208.Text = StringaTesto(3645)
        Button14.Text = StringaTesto(3648)
        Button15.Text = StringaTesto(3649)
        Label182.Text = StringaTesto(3600)
        Label211.Text = StringaTesto(3646)
        Label210.Text = StringaTesto(3647)
        Button12.Text = StringaTesto(3648)
        Button13.Text = StringaTesto(3649)
        TabPage2.Text = StringaTesto(3650)

        ' Clearing and then adding nine rows keeps the grid at exactly nine rows, which the
        ' indexes 0 to 8 below rely on.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(9)
        DataGridView1.Rows(0).Cells(0).Value = StringaTesto(3651)
        DataGridView1.Rows(1).Cells(0).Value = StringaTesto(3652)
        DataGridView1.Rows(2).Cells(0).Value = StringaTesto(3653)
        DataGridView1.Rows(3).Cells(0).Value = StringaTesto(3654)
        DataGridView1.Rows(4).Cells(0).Value = StringaTesto(3655)
        DataGridView1.Rows(5).Cells(0).Value = StringaTesto(3656)
        DataGridView1.Rows(6).Cells(0).Value = StringaTesto(3657)
        DataGridView1.Rows(7).Cells(0).Value = StringaTesto(3658)
        DataGridView1.Rows(8).Cells(0).Value = StringaTesto(3659)

        ' The second column gets fixed literal text, not values computed from any data.
        DataGridView1.Rows(0).Cells(1).Value = "16000"
        DataGridView1.Rows(1).Cells(1).Value = "00:01:00"
        DataGridView1.Rows(2).Cells(1).Value = "05/12/2014 06:00:00"
        DataGridView1.Rows(3).Cells(1).Value = "16/12/2014 08:00:00"
        DataGridView1.Rows(4).Cells(1).Value = "31.82 @ 06/12/2014 19:24:35"
        DataGridView1.Rows(5).Cells(1).Value = "72.87 @ 14/12/2014 05:30:35"
        DataGridView1.Rows(6).Cells(1).Value = "55.036"
        DataGridView1.Rows(7).Cells(1).Value = "5.323"
        DataGridView1.Rows(8).Cells(1).Value = ""

        DataGridView1.GridColor = System.Drawing.SystemColors.Control
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


        fg_load = False


    End Sub
    Private Sub CaricaAnteprimaCopertina()
        Label225.Text = TextBox_row0.Text
        Label226.Text = TextBox_row1.Text
        Label227.Text = TextBox_row2.Text
        PictureBox2.Visible = True
        ' Image is a reference type, so both picture boxes share one Image object.
        PictureBox2.Image = PictureBox1.Image

        Label312.Text = txtAzienda.Text
        Label313.Text = txtIndirizzo.Text
        Label314.Text = txtCitta.Text
        Label315.Text = txtProvincia.Text
        Label316.Text = txtTelefono.Text

        Label228.Text = TextBox24.Text
        Label305.Text = TextBox23.Text
        Label306.Text = TextBox26.Text
        Label307.Text = TextBox25.Text
        Label308.Text = TextBox29.Text
        Label309.Text = TextBox28.Text
        Label310.Text = TextBox31.Text
        Label311.Text = TextBox30.Text
    End Sub
    Private Sub ThreeStateTreeview1_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles ThreeStateTreeview1.AfterCheck
        ReinizializzaTimeoutScreenSaver()
    End Sub


    ''' <summary>
    ''' The tree of the report's parts: the report itself with the four groups of the page under it,
    ''' all checked, so that checking or clearing the report does the same to every group.
    ''' </summary>
    Private Sub InitializeTreeView()
        ' Clearing first lets the tree be rebuilt without a second root.
        ThreeStateTreeview1.Nodes.Clear()
        Dim report As TreeNode = ThreeStateTreeview1.Nodes.Add("REPORT", Label48.Text)
        ' Keys are the text ids as strings, "3597" to "3600", giving four children whose captions
        ' match the headings of Label179 to Label182.
        For n As Integer = 3597 To 3600
            report.Nodes.Add(n.ToString, StringaTesto(n))
        Next
        report.Checked = True
        ThreeStateTreeview1.ExpandAll()
    End Sub
End Class
