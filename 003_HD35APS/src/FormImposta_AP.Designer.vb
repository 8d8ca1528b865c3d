<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_AP
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata using Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_AP))
        Me.TextBox2B_1 = New System.Windows.Forms.TextBox()
        Me.Label2B_2 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1B_19B = New System.Windows.Forms.Label()
        Me.Label1B_19A = New System.Windows.Forms.Label()
        Me.Label1B_15B = New System.Windows.Forms.Label()
        Me.Label1B_15A = New System.Windows.Forms.Label()
        Me.Label1B_1A = New System.Windows.Forms.Label()
        Me.Label1B_1B = New System.Windows.Forms.Label()
        Me.Label1B_3A = New System.Windows.Forms.Label()
        Me.Label1B_4A = New System.Windows.Forms.Label()
        Me.Label1B_5A = New System.Windows.Forms.Label()
        Me.Label1B_6A = New System.Windows.Forms.Label()
        Me.Label1B_7A = New System.Windows.Forms.Label()
        Me.Label1B_8A = New System.Windows.Forms.Label()
        Me.Label1B_9A = New System.Windows.Forms.Label()
        Me.Label1B_10A = New System.Windows.Forms.Label()
        Me.Label1B_18A = New System.Windows.Forms.Label()
        Me.Label1B_11A = New System.Windows.Forms.Label()
        Me.Label1B_12A = New System.Windows.Forms.Label()
        Me.Label1B_17A = New System.Windows.Forms.Label()
        Me.Label1B_13A = New System.Windows.Forms.Label()
        Me.Label1B_14A = New System.Windows.Forms.Label()
        Me.Label1B_16A = New System.Windows.Forms.Label()
        Me.Label1B_3B = New System.Windows.Forms.Label()
        Me.Label1B_4B = New System.Windows.Forms.Label()
        Me.Label1B_5B = New System.Windows.Forms.Label()
        Me.Label1B_6B = New System.Windows.Forms.Label()
        Me.Label1B_7B = New System.Windows.Forms.Label()
        Me.Label1B_8B = New System.Windows.Forms.Label()
        Me.Label1B_9B = New System.Windows.Forms.Label()
        Me.Label1B_10B = New System.Windows.Forms.Label()
        Me.Label1B_18B = New System.Windows.Forms.Label()
        Me.Label1B_11B = New System.Windows.Forms.Label()
        Me.Label1B_12B = New System.Windows.Forms.Label()
        Me.Label1B_17B = New System.Windows.Forms.Label()
        Me.Label1B_13B = New System.Windows.Forms.Label()
        Me.Label1B_14B = New System.Windows.Forms.Label()
        Me.Label1B_16B = New System.Windows.Forms.Label()
        Me.Label2B_1 = New System.Windows.Forms.Label()
        Me.TextBox2B_2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2B_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_2 = New System.Windows.Forms.PictureBox()
        Me.Label6B_1 = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Panel2B = New System.Windows.Forms.Panel()
        Me.PictureBox2B_9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_8 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2B_5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2B_1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2B_3 = New System.Windows.Forms.GroupBox()
        Me.Button2B_1 = New System.Windows.Forms.Button()
        Me.GroupBox2B_4 = New System.Windows.Forms.GroupBox()
        Me.Label2B_5 = New System.Windows.Forms.Label()
        Me.NumericUpDown2B_2 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox2B_7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_6 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2B_2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2B_4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2B_3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2B_1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2B_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2B_1 = New System.Windows.Forms.RadioButton()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label2B = New System.Windows.Forms.Label()
        Me.Panel3B = New System.Windows.Forms.Panel()
        Me.CheckBox3B_6 = New System.Windows.Forms.CheckBox()
        Me.Label3B_6 = New System.Windows.Forms.Label()
        Me.PictureBox3B_6 = New System.Windows.Forms.PictureBox()
        Me.ComboBox3B_6 = New System.Windows.Forms.ComboBox()
        Me.CheckBox3B_5 = New System.Windows.Forms.CheckBox()
        Me.Label3B_5 = New System.Windows.Forms.Label()
        Me.PictureBox3B_5 = New System.Windows.Forms.PictureBox()
        Me.ComboBox3B_5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox3B_4 = New System.Windows.Forms.CheckBox()
        Me.Label3B_4 = New System.Windows.Forms.Label()
        Me.PictureBox3B_4 = New System.Windows.Forms.PictureBox()
        Me.ComboBox3B_4 = New System.Windows.Forms.ComboBox()
        Me.CheckBox3B_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox3B_2 = New System.Windows.Forms.PictureBox()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label3B = New System.Windows.Forms.Label()
        Me.PictureBox3B_1 = New System.Windows.Forms.PictureBox()
        Me.Label3B_3 = New System.Windows.Forms.Label()
        Me.PictureBox3B_3 = New System.Windows.Forms.PictureBox()
        Me.ComboBox3B_3 = New System.Windows.Forms.ComboBox()
        Me.Label3B_1 = New System.Windows.Forms.Label()
        Me.ComboBox3B_2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3B_1 = New System.Windows.Forms.ComboBox()
        Me.Label3B_2 = New System.Windows.Forms.Label()
        Me.Panel4B = New System.Windows.Forms.Panel()
        Me.PictureBox4B_1W = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button4B_2 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView4B_1 = New System.Windows.Forms.ListView()
        Me.Ch = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Packet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RSSI = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.n_RSSI = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4B_2 = New System.Windows.Forms.Label()
        Me.Button4B_1 = New System.Windows.Forms.Button()
        Me.ComboBox4B_1 = New System.Windows.Forms.ComboBox()
        Me.Label4B_3 = New System.Windows.Forms.Label()
        Me.Label4B_1 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.Label4B = New System.Windows.Forms.Label()
        Me.Panel6B = New System.Windows.Forms.Panel()
        Me.Button6B_1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox6B_1 = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.Label6B = New System.Windows.Forms.Label()
        Me.Button9B_1 = New System.Windows.Forms.Button()
        Me.TextBox9B_1 = New System.Windows.Forms.TextBox()
        Me.Label9B_1 = New System.Windows.Forms.Label()
        Me.PictureBox7B_8 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel9A = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9A = New System.Windows.Forms.Label()
        Me.PictureBox9A = New System.Windows.Forms.PictureBox()
        Me.Panel8A = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8A = New System.Windows.Forms.Label()
        Me.PictureBox8A = New System.Windows.Forms.PictureBox()
        Me.Panel7A = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label7A = New System.Windows.Forms.Label()
        Me.PictureBox7A = New System.Windows.Forms.PictureBox()
        Me.Panel6A = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label6A = New System.Windows.Forms.Label()
        Me.PictureBox6A = New System.Windows.Forms.PictureBox()
        Me.Panel4A = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label4A = New System.Windows.Forms.Label()
        Me.PictureBox4A = New System.Windows.Forms.PictureBox()
        Me.Panel3A = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label3A = New System.Windows.Forms.Label()
        Me.PictureBox3A = New System.Windows.Forms.PictureBox()
        Me.Panel2A = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label2A = New System.Windows.Forms.Label()
        Me.PictureBox2A = New System.Windows.Forms.PictureBox()
        Me.Panel1A = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.PictureBox1A = New System.Windows.Forms.PictureBox()
        Me.Panel7B = New System.Windows.Forms.Panel()
        Me.comboBox7B_6 = New System.Windows.Forms.ComboBox()
        Me.comboBox7B_5 = New System.Windows.Forms.ComboBox()
        Me.GroupBox7B_2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7B_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7B_1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox7B_7 = New System.Windows.Forms.PictureBox()
        Me.Button7B_1 = New System.Windows.Forms.Button()
        Me.Label7B_8 = New System.Windows.Forms.Label()
        Me.PictureBox7B_6 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7B_1 = New System.Windows.Forms.GroupBox()
        Me.Label7B_7 = New System.Windows.Forms.Label()
        Me.Label7B_6 = New System.Windows.Forms.Label()
        Me.ComboBox7B_8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7B_7 = New System.Windows.Forms.ComboBox()
        Me.PictureBox7B_5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7B_4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7B_3 = New System.Windows.Forms.PictureBox()
        Me.ComboBox7B_4 = New System.Windows.Forms.ComboBox()
        Me.Label7B_5 = New System.Windows.Forms.Label()
        Me.ComboBox7B_3 = New System.Windows.Forms.ComboBox()
        Me.Label7B_4 = New System.Windows.Forms.Label()
        Me.ComboBox7B_2 = New System.Windows.Forms.ComboBox()
        Me.Label7B_3 = New System.Windows.Forms.Label()
        Me.PictureBox7B_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7B_1 = New System.Windows.Forms.PictureBox()
        Me.ComboBox7B_1 = New System.Windows.Forms.ComboBox()
        Me.Label7B_2 = New System.Windows.Forms.Label()
        Me.Label7B_1 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.PictureBox7B = New System.Windows.Forms.PictureBox()
        Me.Label7B = New System.Windows.Forms.Label()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Open = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel8B = New System.Windows.Forms.Panel()
        Me.GroupBox8B_1 = New System.Windows.Forms.GroupBox()
        Me.Button8B_2 = New System.Windows.Forms.Button()
        Me.Label8B_1 = New System.Windows.Forms.Label()
        Me.RadioButton8B_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8B_1 = New System.Windows.Forms.RadioButton()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.RichTextBox8B_1 = New System.Windows.Forms.RichTextBox()
        Me.Label8B_4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label8B = New System.Windows.Forms.Label()
        Me.DateTimePicker8B_4 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8B_3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8B_1 = New System.Windows.Forms.DateTimePicker()
        Me.Label8B_3 = New System.Windows.Forms.Label()
        Me.DateTimePicker8B_2 = New System.Windows.Forms.DateTimePicker()
        Me.Button8B_1 = New System.Windows.Forms.Button()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel9B = New System.Windows.Forms.Panel()
        Me.Button9B_2 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label9B = New System.Windows.Forms.Label()
        Me.Button_reportAP = New System.Windows.Forms.Button()
        Me.PictureBox2B_10 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox2B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel1B.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2B.SuspendLayout()
        CType(Me.PictureBox2B_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2B_5.SuspendLayout()
        Me.GroupBox2B_3.SuspendLayout()
        Me.GroupBox2B_4.SuspendLayout()
        CType(Me.NumericUpDown2B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2B_2.SuspendLayout()
        Me.GroupBox2B_1.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3B.SuspendLayout()
        CType(Me.PictureBox3B_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4B.SuspendLayout()
        CType(Me.PictureBox4B_1W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel61.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6B.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel9A.SuspendLayout()
        CType(Me.PictureBox9A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8A.SuspendLayout()
        CType(Me.PictureBox8A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7A.SuspendLayout()
        CType(Me.PictureBox7A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6A.SuspendLayout()
        CType(Me.PictureBox6A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4A.SuspendLayout()
        CType(Me.PictureBox4A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3A.SuspendLayout()
        CType(Me.PictureBox3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2A.SuspendLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1A.SuspendLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7B.SuspendLayout()
        Me.GroupBox7B_2.SuspendLayout()
        CType(Me.PictureBox7B_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7B_1.SuspendLayout()
        CType(Me.PictureBox7B_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8B.SuspendLayout()
        Me.GroupBox8B_1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel9B.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox2B_1
        '
        Me.TextBox2B_1.Location = New System.Drawing.Point(31, 62)
        Me.TextBox2B_1.MaxLength = 20
        Me.TextBox2B_1.Name = "TextBox2B_1"
        Me.TextBox2B_1.Size = New System.Drawing.Size(317, 20)
        Me.TextBox2B_1.TabIndex = 26
        '
        'Label2B_2
        '
        Me.Label2B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_2.AutoSize = True
        Me.Label2B_2.Location = New System.Drawing.Point(14, 86)
        Me.Label2B_2.Name = "Label2B_2"
        Me.Label2B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_2.TabIndex = 24
        Me.Label2B_2.Text = "Label2B_2"
        Me.Label2B_2.UseMnemonic = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "about.png")
        Me.ImageList1.Images.SetKeyName(1, "form_blue.png")
        Me.ImageList1.Images.SetKeyName(2, "wrench.png")
        Me.ImageList1.Images.SetKeyName(3, "Wireless-icon24x24.png")
        Me.ImageList1.Images.SetKeyName(4, "disk_blue.png")
        Me.ImageList1.Images.SetKeyName(5, "magic-wand.png")
        Me.ImageList1.Images.SetKeyName(6, "line-chart.png")
        Me.ImageList1.Images.SetKeyName(7, "import1.png")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.9899!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.0101!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_19B, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_19A, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_15B, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_15A, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_1A, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_1B, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_3A, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_4A, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_5A, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_6A, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_7A, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_8A, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_9A, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_10A, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_18A, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_11A, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_12A, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_17A, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_13A, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_14A, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_16A, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_3B, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_4B, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_5B, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_6B, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_7B, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_8B, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_9B, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_10B, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_18B, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_11B, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_12B, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_17B, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_13B, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_14B, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_16B, 1, 16)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 37)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 18
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(496, 381)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1B_19B
        '
        Me.Label1B_19B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_19B.AutoSize = True
        Me.Label1B_19B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_19B.Location = New System.Drawing.Point(197, 362)
        Me.Label1B_19B.Name = "Label1B_19B"
        Me.Label1B_19B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_19B.TabIndex = 138
        Me.Label1B_19B.Text = "Label1B_19B"
        Me.Label1B_19B.UseMnemonic = False
        '
        'Label1B_19A
        '
        Me.Label1B_19A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_19A.AutoSize = True
        Me.Label1B_19A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_19A.Location = New System.Drawing.Point(4, 362)
        Me.Label1B_19A.Name = "Label1B_19A"
        Me.Label1B_19A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_19A.TabIndex = 137
        Me.Label1B_19A.Text = "Label1B_19A"
        Me.Label1B_19A.UseMnemonic = False
        '
        'Label1B_15B
        '
        Me.Label1B_15B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_15B.AutoSize = True
        Me.Label1B_15B.Location = New System.Drawing.Point(197, 4)
        Me.Label1B_15B.Name = "Label1B_15B"
        Me.Label1B_15B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_15B.TabIndex = 33
        Me.Label1B_15B.Text = "Label1B_15B"
        Me.Label1B_15B.UseMnemonic = False
        '
        'Label1B_15A
        '
        Me.Label1B_15A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_15A.AutoSize = True
        Me.Label1B_15A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_15A.Location = New System.Drawing.Point(4, 4)
        Me.Label1B_15A.Name = "Label1B_15A"
        Me.Label1B_15A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_15A.TabIndex = 22
        Me.Label1B_15A.Text = "Label1B_15A"
        Me.Label1B_15A.UseMnemonic = False
        '
        'Label1B_1A
        '
        Me.Label1B_1A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1A.AutoSize = True
        Me.Label1B_1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1A.Location = New System.Drawing.Point(4, 25)
        Me.Label1B_1A.Name = "Label1B_1A"
        Me.Label1B_1A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1A.TabIndex = 0
        Me.Label1B_1A.Text = "Label1B_1A"
        Me.Label1B_1A.UseMnemonic = False
        '
        'Label1B_1B
        '
        Me.Label1B_1B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1B.AutoSize = True
        Me.Label1B_1B.Location = New System.Drawing.Point(197, 25)
        Me.Label1B_1B.Name = "Label1B_1B"
        Me.Label1B_1B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1B.TabIndex = 8
        Me.Label1B_1B.Text = "Label1B_1B"
        Me.Label1B_1B.UseMnemonic = False
        '
        'Label1B_3A
        '
        Me.Label1B_3A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3A.AutoSize = True
        Me.Label1B_3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_3A.Location = New System.Drawing.Point(4, 46)
        Me.Label1B_3A.Name = "Label1B_3A"
        Me.Label1B_3A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_3A.TabIndex = 2
        Me.Label1B_3A.Text = "Label1B_3A"
        Me.Label1B_3A.UseMnemonic = False
        '
        'Label1B_4A
        '
        Me.Label1B_4A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4A.AutoSize = True
        Me.Label1B_4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_4A.Location = New System.Drawing.Point(4, 67)
        Me.Label1B_4A.Name = "Label1B_4A"
        Me.Label1B_4A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_4A.TabIndex = 3
        Me.Label1B_4A.Text = "Label1B_4A"
        Me.Label1B_4A.UseMnemonic = False
        '
        'Label1B_5A
        '
        Me.Label1B_5A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5A.AutoSize = True
        Me.Label1B_5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_5A.Location = New System.Drawing.Point(4, 88)
        Me.Label1B_5A.Name = "Label1B_5A"
        Me.Label1B_5A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_5A.TabIndex = 4
        Me.Label1B_5A.Text = "Label1B_5A"
        Me.Label1B_5A.UseMnemonic = False
        '
        'Label1B_6A
        '
        Me.Label1B_6A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6A.AutoSize = True
        Me.Label1B_6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_6A.Location = New System.Drawing.Point(4, 109)
        Me.Label1B_6A.Name = "Label1B_6A"
        Me.Label1B_6A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_6A.TabIndex = 5
        Me.Label1B_6A.Text = "Label1B_6A"
        Me.Label1B_6A.UseMnemonic = False
        '
        'Label1B_7A
        '
        Me.Label1B_7A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7A.AutoSize = True
        Me.Label1B_7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_7A.Location = New System.Drawing.Point(4, 130)
        Me.Label1B_7A.Name = "Label1B_7A"
        Me.Label1B_7A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_7A.TabIndex = 6
        Me.Label1B_7A.Text = "Label1B_7A"
        Me.Label1B_7A.UseMnemonic = False
        '
        'Label1B_8A
        '
        Me.Label1B_8A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8A.AutoSize = True
        Me.Label1B_8A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_8A.Location = New System.Drawing.Point(4, 151)
        Me.Label1B_8A.Name = "Label1B_8A"
        Me.Label1B_8A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_8A.TabIndex = 7
        Me.Label1B_8A.Text = "Label1B_8A"
        Me.Label1B_8A.UseMnemonic = False
        '
        'Label1B_9A
        '
        Me.Label1B_9A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_9A.AutoSize = True
        Me.Label1B_9A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_9A.Location = New System.Drawing.Point(4, 172)
        Me.Label1B_9A.Name = "Label1B_9A"
        Me.Label1B_9A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_9A.TabIndex = 16
        Me.Label1B_9A.Text = "Label1B_9A"
        Me.Label1B_9A.UseMnemonic = False
        '
        'Label1B_10A
        '
        Me.Label1B_10A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_10A.AutoSize = True
        Me.Label1B_10A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_10A.Location = New System.Drawing.Point(4, 193)
        Me.Label1B_10A.Name = "Label1B_10A"
        Me.Label1B_10A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_10A.TabIndex = 17
        Me.Label1B_10A.Text = "Label1B_10A"
        Me.Label1B_10A.UseMnemonic = False
        '
        'Label1B_18A
        '
        Me.Label1B_18A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_18A.AutoSize = True
        Me.Label1B_18A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_18A.Location = New System.Drawing.Point(4, 214)
        Me.Label1B_18A.Name = "Label1B_18A"
        Me.Label1B_18A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_18A.TabIndex = 123
        Me.Label1B_18A.Text = "Label1B_18A"
        Me.Label1B_18A.UseMnemonic = False
        '
        'Label1B_11A
        '
        Me.Label1B_11A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_11A.AutoSize = True
        Me.Label1B_11A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_11A.Location = New System.Drawing.Point(4, 235)
        Me.Label1B_11A.Name = "Label1B_11A"
        Me.Label1B_11A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_11A.TabIndex = 18
        Me.Label1B_11A.Text = "Label1B_11A"
        Me.Label1B_11A.UseMnemonic = False
        '
        'Label1B_12A
        '
        Me.Label1B_12A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_12A.AutoSize = True
        Me.Label1B_12A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_12A.Location = New System.Drawing.Point(4, 256)
        Me.Label1B_12A.Name = "Label1B_12A"
        Me.Label1B_12A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_12A.TabIndex = 19
        Me.Label1B_12A.Text = "Label1B_12A"
        Me.Label1B_12A.UseMnemonic = False
        '
        'Label1B_17A
        '
        Me.Label1B_17A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_17A.AutoSize = True
        Me.Label1B_17A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_17A.Location = New System.Drawing.Point(4, 277)
        Me.Label1B_17A.Name = "Label1B_17A"
        Me.Label1B_17A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_17A.TabIndex = 123
        Me.Label1B_17A.Text = "Label1B_17A"
        Me.Label1B_17A.UseMnemonic = False
        '
        'Label1B_13A
        '
        Me.Label1B_13A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_13A.AutoSize = True
        Me.Label1B_13A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_13A.Location = New System.Drawing.Point(4, 298)
        Me.Label1B_13A.Name = "Label1B_13A"
        Me.Label1B_13A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_13A.TabIndex = 20
        Me.Label1B_13A.Text = "Label1B_13A"
        Me.Label1B_13A.UseMnemonic = False
        '
        'Label1B_14A
        '
        Me.Label1B_14A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_14A.AutoSize = True
        Me.Label1B_14A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_14A.Location = New System.Drawing.Point(4, 319)
        Me.Label1B_14A.Name = "Label1B_14A"
        Me.Label1B_14A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_14A.TabIndex = 21
        Me.Label1B_14A.Text = "Label1B_14A"
        Me.Label1B_14A.UseMnemonic = False
        '
        'Label1B_16A
        '
        Me.Label1B_16A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_16A.AutoSize = True
        Me.Label1B_16A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_16A.Location = New System.Drawing.Point(4, 340)
        Me.Label1B_16A.Name = "Label1B_16A"
        Me.Label1B_16A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_16A.TabIndex = 23
        Me.Label1B_16A.Text = "Label1B_16A"
        Me.Label1B_16A.UseMnemonic = False
        '
        'Label1B_3B
        '
        Me.Label1B_3B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3B.AutoSize = True
        Me.Label1B_3B.Location = New System.Drawing.Point(197, 46)
        Me.Label1B_3B.Name = "Label1B_3B"
        Me.Label1B_3B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_3B.TabIndex = 10
        Me.Label1B_3B.Text = "Label1B_3B"
        Me.Label1B_3B.UseMnemonic = False
        '
        'Label1B_4B
        '
        Me.Label1B_4B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4B.AutoSize = True
        Me.Label1B_4B.Location = New System.Drawing.Point(197, 67)
        Me.Label1B_4B.Name = "Label1B_4B"
        Me.Label1B_4B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_4B.TabIndex = 11
        Me.Label1B_4B.Text = "Label1B_4B"
        Me.Label1B_4B.UseMnemonic = False
        '
        'Label1B_5B
        '
        Me.Label1B_5B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5B.AutoSize = True
        Me.Label1B_5B.Location = New System.Drawing.Point(197, 88)
        Me.Label1B_5B.Name = "Label1B_5B"
        Me.Label1B_5B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_5B.TabIndex = 12
        Me.Label1B_5B.Text = "Label1B_5B"
        Me.Label1B_5B.UseMnemonic = False
        '
        'Label1B_6B
        '
        Me.Label1B_6B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6B.AutoSize = True
        Me.Label1B_6B.Location = New System.Drawing.Point(197, 109)
        Me.Label1B_6B.Name = "Label1B_6B"
        Me.Label1B_6B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_6B.TabIndex = 13
        Me.Label1B_6B.Text = "Label1B_6B"
        Me.Label1B_6B.UseMnemonic = False
        '
        'Label1B_7B
        '
        Me.Label1B_7B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7B.AutoSize = True
        Me.Label1B_7B.Location = New System.Drawing.Point(197, 130)
        Me.Label1B_7B.Name = "Label1B_7B"
        Me.Label1B_7B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_7B.TabIndex = 14
        Me.Label1B_7B.Text = "Label1B_7B"
        Me.Label1B_7B.UseMnemonic = False
        '
        'Label1B_8B
        '
        Me.Label1B_8B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8B.AutoSize = True
        Me.Label1B_8B.Location = New System.Drawing.Point(197, 151)
        Me.Label1B_8B.Name = "Label1B_8B"
        Me.Label1B_8B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_8B.TabIndex = 15
        Me.Label1B_8B.Text = "Label1B_8B"
        Me.Label1B_8B.UseMnemonic = False
        '
        'Label1B_9B
        '
        Me.Label1B_9B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_9B.AutoSize = True
        Me.Label1B_9B.Location = New System.Drawing.Point(197, 172)
        Me.Label1B_9B.Name = "Label1B_9B"
        Me.Label1B_9B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_9B.TabIndex = 27
        Me.Label1B_9B.Text = "Label1B_9B"
        Me.Label1B_9B.UseMnemonic = False
        '
        'Label1B_10B
        '
        Me.Label1B_10B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_10B.AutoSize = True
        Me.Label1B_10B.Location = New System.Drawing.Point(197, 193)
        Me.Label1B_10B.Name = "Label1B_10B"
        Me.Label1B_10B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_10B.TabIndex = 28
        Me.Label1B_10B.Text = "Label1B_10B"
        Me.Label1B_10B.UseMnemonic = False
        '
        'Label1B_18B
        '
        Me.Label1B_18B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_18B.AutoSize = True
        Me.Label1B_18B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_18B.Location = New System.Drawing.Point(197, 214)
        Me.Label1B_18B.Name = "Label1B_18B"
        Me.Label1B_18B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_18B.TabIndex = 124
        Me.Label1B_18B.Text = "Label1B_18B"
        Me.Label1B_18B.UseMnemonic = False
        '
        'Label1B_11B
        '
        Me.Label1B_11B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_11B.AutoSize = True
        Me.Label1B_11B.Location = New System.Drawing.Point(197, 235)
        Me.Label1B_11B.Name = "Label1B_11B"
        Me.Label1B_11B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_11B.TabIndex = 29
        Me.Label1B_11B.Text = "Label1B_11B"
        Me.Label1B_11B.UseMnemonic = False
        '
        'Label1B_12B
        '
        Me.Label1B_12B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_12B.AutoSize = True
        Me.Label1B_12B.Location = New System.Drawing.Point(197, 256)
        Me.Label1B_12B.Name = "Label1B_12B"
        Me.Label1B_12B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_12B.TabIndex = 30
        Me.Label1B_12B.Text = "Label1B_12B"
        Me.Label1B_12B.UseMnemonic = False
        '
        'Label1B_17B
        '
        Me.Label1B_17B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_17B.AutoSize = True
        Me.Label1B_17B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_17B.Location = New System.Drawing.Point(197, 277)
        Me.Label1B_17B.Name = "Label1B_17B"
        Me.Label1B_17B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_17B.TabIndex = 123
        Me.Label1B_17B.Text = "Label1B_17B"
        Me.Label1B_17B.UseMnemonic = False
        '
        'Label1B_13B
        '
        Me.Label1B_13B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_13B.AutoSize = True
        Me.Label1B_13B.Location = New System.Drawing.Point(197, 298)
        Me.Label1B_13B.Name = "Label1B_13B"
        Me.Label1B_13B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_13B.TabIndex = 31
        Me.Label1B_13B.Text = "Label1B_13B"
        Me.Label1B_13B.UseMnemonic = False
        '
        'Label1B_14B
        '
        Me.Label1B_14B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_14B.AutoSize = True
        Me.Label1B_14B.Location = New System.Drawing.Point(197, 319)
        Me.Label1B_14B.Name = "Label1B_14B"
        Me.Label1B_14B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_14B.TabIndex = 32
        Me.Label1B_14B.Text = "Label1B_14B"
        Me.Label1B_14B.UseMnemonic = False
        '
        'Label1B_16B
        '
        Me.Label1B_16B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_16B.AutoSize = True
        Me.Label1B_16B.Location = New System.Drawing.Point(197, 340)
        Me.Label1B_16B.Name = "Label1B_16B"
        Me.Label1B_16B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_16B.TabIndex = 34
        Me.Label1B_16B.Text = "Label1B_16B"
        Me.Label1B_16B.UseMnemonic = False
        '
        'Label2B_1
        '
        Me.Label2B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_1.AutoSize = True
        Me.Label2B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label2B_1.Name = "Label2B_1"
        Me.Label2B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_1.TabIndex = 24
        Me.Label2B_1.Text = "Label2B_1"
        Me.Label2B_1.UseMnemonic = False
        '
        'TextBox2B_2
        '
        Me.TextBox2B_2.Location = New System.Drawing.Point(31, 102)
        Me.TextBox2B_2.MaxLength = 10
        Me.TextBox2B_2.Name = "TextBox2B_2"
        Me.TextBox2B_2.Size = New System.Drawing.Size(317, 20)
        Me.TextBox2B_2.TabIndex = 26
        '
        'PictureBox2B_1
        '
        Me.PictureBox2B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_1.Location = New System.Drawing.Point(354, 60)
        Me.PictureBox2B_1.Name = "PictureBox2B_1"
        Me.PictureBox2B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_1.TabIndex = 120
        Me.PictureBox2B_1.TabStop = False
        '
        'PictureBox2B_2
        '
        Me.PictureBox2B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_2.Location = New System.Drawing.Point(354, 100)
        Me.PictureBox2B_2.Name = "PictureBox2B_2"
        Me.PictureBox2B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_2.TabIndex = 121
        Me.PictureBox2B_2.TabStop = False
        '
        'Label6B_1
        '
        Me.Label6B_1.AutoSize = True
        Me.Label6B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label6B_1.Name = "Label6B_1"
        Me.Label6B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label6B_1.TabIndex = 0
        Me.Label6B_1.Text = "Label6B_1"
        Me.Label6B_1.UseMnemonic = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit5
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(590, 440)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 105
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseMnemonic = False
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(494, 440)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 104
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseMnemonic = False
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.01715!))
        Me.TableLayoutPanel6.Controls.Add(Me.RadioButton1, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 14)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(3, 10)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 1)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "about.png")
        Me.ImageList2.Images.SetKeyName(1, "form_blue.png")
        Me.ImageList2.Images.SetKeyName(2, "wrench.png")
        Me.ImageList2.Images.SetKeyName(3, "Wireless-icon24x24.png")
        Me.ImageList2.Images.SetKeyName(4, "disk_blue.png")
        Me.ImageList2.Images.SetKeyName(5, "magic-wand.png")
        Me.ImageList2.Images.SetKeyName(6, "line-chart.png")
        Me.ImageList2.Images.SetKeyName(7, "import1.png")
        '
        'Panel1B
        '
        Me.Panel1B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1B.Controls.Add(Me.Panel24)
        Me.Panel1B.Location = New System.Drawing.Point(960, 125)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(506, 425)
        Me.Panel1B.TabIndex = 107
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Button1)
        Me.Panel24.Controls.Add(Me.Label65)
        Me.Panel24.Controls.Add(Me.PictureBox24)
        Me.Panel24.Controls.Add(Me.Label1B)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(504, 32)
        Me.Panel24.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.help21
        Me.Button1.Location = New System.Drawing.Point(472, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 123
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(3, 2)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 15)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "1B"
        Me.Label65.Visible = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox24.Image = My.Resources.Resources.about
        Me.PictureBox24.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox24.TabIndex = 1
        Me.PictureBox24.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(504, 32)
        Me.Label1B.TabIndex = 2
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1B.UseMnemonic = False
        '
        'Panel2B
        '
        Me.Panel2B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2B.Controls.Add(Me.PictureBox2B_10)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_9)
        Me.Panel2B.Controls.Add(Me.GroupBox1)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_8)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_5)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_3)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_4)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_7)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_6)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_2)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_1)
        Me.Panel2B.Controls.Add(Me.Panel30)
        Me.Panel2B.Controls.Add(Me.Label2B_1)
        Me.Panel2B.Controls.Add(Me.TextBox2B_1)
        Me.Panel2B.Controls.Add(Me.TextBox2B_2)
        Me.Panel2B.Controls.Add(Me.Label2B_2)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_1)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_2)
        Me.Panel2B.Location = New System.Drawing.Point(182, 9)
        Me.Panel2B.Name = "Panel2B"
        Me.Panel2B.Size = New System.Drawing.Size(506, 425)
        Me.Panel2B.TabIndex = 108
        '
        'PictureBox2B_9
        '
        Me.PictureBox2B_9.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_9.Location = New System.Drawing.Point(354, 138)
        Me.PictureBox2B_9.Name = "PictureBox2B_9"
        Me.PictureBox2B_9.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_9.TabIndex = 135
        Me.PictureBox2B_9.TabStop = False
        '
        'PictureBox2B_8
        '
        Me.PictureBox2B_8.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_8.Location = New System.Drawing.Point(354, 323)
        Me.PictureBox2B_8.Name = "PictureBox2B_8"
        Me.PictureBox2B_8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_8.TabIndex = 133
        Me.PictureBox2B_8.TabStop = False
        '
        'GroupBox2B_5
        '
        Me.GroupBox2B_5.Controls.Add(Me.CheckBox2B_1)
        Me.GroupBox2B_5.Location = New System.Drawing.Point(17, 129)
        Me.GroupBox2B_5.Name = "GroupBox2B_5"
        Me.GroupBox2B_5.Size = New System.Drawing.Size(331, 43)
        Me.GroupBox2B_5.TabIndex = 134
        Me.GroupBox2B_5.TabStop = False
        Me.GroupBox2B_5.Text = "GroupBox2B_5"
        '
        'CheckBox2B_1
        '
        Me.CheckBox2B_1.AutoSize = True
        Me.CheckBox2B_1.Location = New System.Drawing.Point(32, 19)
        Me.CheckBox2B_1.Name = "CheckBox2B_1"
        Me.CheckBox2B_1.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox2B_1.TabIndex = 0
        Me.CheckBox2B_1.Text = "CheckBox2B_1"
        Me.CheckBox2B_1.UseMnemonic = False
        Me.CheckBox2B_1.UseVisualStyleBackColor = True
        '
        'GroupBox2B_3
        '
        Me.GroupBox2B_3.Controls.Add(Me.Button2B_1)
        Me.GroupBox2B_3.Location = New System.Drawing.Point(17, 173)
        Me.GroupBox2B_3.Name = "GroupBox2B_3"
        Me.GroupBox2B_3.Size = New System.Drawing.Size(331, 55)
        Me.GroupBox2B_3.TabIndex = 134
        Me.GroupBox2B_3.TabStop = False
        Me.GroupBox2B_3.Text = "GroupBox2B_3"
        '
        'Button2B_1
        '
        Me.Button2B_1.Location = New System.Drawing.Point(32, 21)
        Me.Button2B_1.Name = "Button2B_1"
        Me.Button2B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button2B_1.TabIndex = 134
        Me.Button2B_1.Text = "Button2B_1"
        Me.Button2B_1.UseMnemonic = False
        Me.Button2B_1.UseVisualStyleBackColor = True
        '
        'GroupBox2B_4
        '
        Me.GroupBox2B_4.Controls.Add(Me.Label2B_5)
        Me.GroupBox2B_4.Controls.Add(Me.NumericUpDown2B_2)
        Me.GroupBox2B_4.Location = New System.Drawing.Point(17, 314)
        Me.GroupBox2B_4.Name = "GroupBox2B_4"
        Me.GroupBox2B_4.Size = New System.Drawing.Size(331, 43)
        Me.GroupBox2B_4.TabIndex = 132
        Me.GroupBox2B_4.TabStop = False
        Me.GroupBox2B_4.Text = "GroupBox2B_4"
        '
        'Label2B_5
        '
        Me.Label2B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_5.AutoSize = True
        Me.Label2B_5.Location = New System.Drawing.Point(103, 21)
        Me.Label2B_5.Name = "Label2B_5"
        Me.Label2B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_5.TabIndex = 131
        Me.Label2B_5.Text = "Label2B_5"
        Me.Label2B_5.UseMnemonic = False
        '
        'NumericUpDown2B_2
        '
        Me.NumericUpDown2B_2.DecimalPlaces = 1
        Me.NumericUpDown2B_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2B_2.Location = New System.Drawing.Point(32, 17)
        Me.NumericUpDown2B_2.Name = "NumericUpDown2B_2"
        Me.NumericUpDown2B_2.Size = New System.Drawing.Size(65, 20)
        Me.NumericUpDown2B_2.TabIndex = 124
        Me.NumericUpDown2B_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2B_7
        '
        Me.PictureBox2B_7.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_7.Location = New System.Drawing.Point(354, 280)
        Me.PictureBox2B_7.Name = "PictureBox2B_7"
        Me.PictureBox2B_7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_7.TabIndex = 125
        Me.PictureBox2B_7.TabStop = False
        '
        'PictureBox2B_6
        '
        Me.PictureBox2B_6.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_6.Location = New System.Drawing.Point(354, 237)
        Me.PictureBox2B_6.Name = "PictureBox2B_6"
        Me.PictureBox2B_6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_6.TabIndex = 124
        Me.PictureBox2B_6.TabStop = False
        '
        'GroupBox2B_2
        '
        Me.GroupBox2B_2.Controls.Add(Me.RadioButton2B_4)
        Me.GroupBox2B_2.Controls.Add(Me.RadioButton2B_3)
        Me.GroupBox2B_2.Location = New System.Drawing.Point(17, 271)
        Me.GroupBox2B_2.Name = "GroupBox2B_2"
        Me.GroupBox2B_2.Size = New System.Drawing.Size(331, 43)
        Me.GroupBox2B_2.TabIndex = 123
        Me.GroupBox2B_2.TabStop = False
        Me.GroupBox2B_2.Text = "GroupBox2B_2"
        '
        'RadioButton2B_4
        '
        Me.RadioButton2B_4.AutoSize = True
        Me.RadioButton2B_4.Location = New System.Drawing.Point(147, 19)
        Me.RadioButton2B_4.Name = "RadioButton2B_4"
        Me.RadioButton2B_4.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2B_4.TabIndex = 1
        Me.RadioButton2B_4.TabStop = True
        Me.RadioButton2B_4.Text = "RadioButton2B_4"
        Me.RadioButton2B_4.UseMnemonic = False
        Me.RadioButton2B_4.UseVisualStyleBackColor = True
        '
        'RadioButton2B_3
        '
        Me.RadioButton2B_3.AutoSize = True
        Me.RadioButton2B_3.Location = New System.Drawing.Point(32, 19)
        Me.RadioButton2B_3.Name = "RadioButton2B_3"
        Me.RadioButton2B_3.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2B_3.TabIndex = 0
        Me.RadioButton2B_3.TabStop = True
        Me.RadioButton2B_3.Text = "RadioButton2B_3"
        Me.RadioButton2B_3.UseMnemonic = False
        Me.RadioButton2B_3.UseVisualStyleBackColor = True
        '
        'GroupBox2B_1
        '
        Me.GroupBox2B_1.Controls.Add(Me.RadioButton2B_2)
        Me.GroupBox2B_1.Controls.Add(Me.RadioButton2B_1)
        Me.GroupBox2B_1.Location = New System.Drawing.Point(17, 228)
        Me.GroupBox2B_1.Name = "GroupBox2B_1"
        Me.GroupBox2B_1.Size = New System.Drawing.Size(331, 43)
        Me.GroupBox2B_1.TabIndex = 122
        Me.GroupBox2B_1.TabStop = False
        Me.GroupBox2B_1.Text = "GroupBox2B_1"
        '
        'RadioButton2B_2
        '
        Me.RadioButton2B_2.AutoSize = True
        Me.RadioButton2B_2.Location = New System.Drawing.Point(147, 20)
        Me.RadioButton2B_2.Name = "RadioButton2B_2"
        Me.RadioButton2B_2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2B_2.TabIndex = 1
        Me.RadioButton2B_2.TabStop = True
        Me.RadioButton2B_2.Text = "RadioButton2B_2"
        Me.RadioButton2B_2.UseMnemonic = False
        Me.RadioButton2B_2.UseVisualStyleBackColor = True
        '
        'RadioButton2B_1
        '
        Me.RadioButton2B_1.AutoSize = True
        Me.RadioButton2B_1.Location = New System.Drawing.Point(32, 19)
        Me.RadioButton2B_1.Name = "RadioButton2B_1"
        Me.RadioButton2B_1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2B_1.TabIndex = 0
        Me.RadioButton2B_1.TabStop = True
        Me.RadioButton2B_1.Text = "RadioButton2B_1"
        Me.RadioButton2B_1.UseMnemonic = False
        Me.RadioButton2B_1.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Button2)
        Me.Panel30.Controls.Add(Me.Label58)
        Me.Panel30.Controls.Add(Me.PictureBox23)
        Me.Panel30.Controls.Add(Me.Label2B)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(504, 32)
        Me.Panel30.TabIndex = 10
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.help21
        Me.Button2.Location = New System.Drawing.Point(472, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 123
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(3, 2)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 15)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "2B"
        Me.Label58.Visible = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox23.Image = My.Resources.Resources.gear1
        Me.PictureBox23.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 1
        Me.PictureBox23.TabStop = False
        '
        'Label2B
        '
        Me.Label2B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2B.Location = New System.Drawing.Point(0, 0)
        Me.Label2B.Name = "Label2B"
        Me.Label2B.Size = New System.Drawing.Size(504, 32)
        Me.Label2B.TabIndex = 2
        Me.Label2B.Text = "Label2B"
        Me.Label2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3B
        '
        Me.Panel3B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3B.Controls.Add(Me.CheckBox3B_6)
        Me.Panel3B.Controls.Add(Me.Label3B_6)
        Me.Panel3B.Controls.Add(Me.PictureBox3B_6)
        Me.Panel3B.Controls.Add(Me.ComboBox3B_6)
        Me.Panel3B.Controls.Add(Me.CheckBox3B_5)
        Me.Panel3B.Controls.Add(Me.Label3B_5)
        Me.Panel3B.Controls.Add(Me.PictureBox3B_5)
        Me.Panel3B.Controls.Add(Me.ComboBox3B_5)
        Me.Panel3B.Controls.Add(Me.CheckBox3B_4)
        Me.Panel3B.Controls.Add(Me.Label3B_4)
        Me.Panel3B.Controls.Add(Me.PictureBox3B_4)
        Me.Panel3B.Controls.Add(Me.ComboBox3B_4)
        Me.Panel3B.Controls.Add(Me.CheckBox3B_3)
        Me.Panel3B.Controls.Add(Me.CheckBox3B_2)
        Me.Panel3B.Controls.Add(Me.CheckBox3B_1)
        Me.Panel3B.Controls.Add(Me.Button3)
        Me.Panel3B.Controls.Add(Me.PictureBox3B_2)
        Me.Panel3B.Controls.Add(Me.Panel50)
        Me.Panel3B.Controls.Add(Me.PictureBox3B_1)
        Me.Panel3B.Controls.Add(Me.Label3B_3)
        Me.Panel3B.Controls.Add(Me.PictureBox3B_3)
        Me.Panel3B.Controls.Add(Me.ComboBox3B_3)
        Me.Panel3B.Controls.Add(Me.Label3B_1)
        Me.Panel3B.Controls.Add(Me.ComboBox3B_2)
        Me.Panel3B.Controls.Add(Me.ComboBox3B_1)
        Me.Panel3B.Controls.Add(Me.Label3B_2)
        Me.Panel3B.Location = New System.Drawing.Point(1001, 86)
        Me.Panel3B.Name = "Panel3B"
        Me.Panel3B.Size = New System.Drawing.Size(506, 425)
        Me.Panel3B.TabIndex = 109
        '
        'CheckBox3B_6
        '
        Me.CheckBox3B_6.AutoSize = True
        Me.CheckBox3B_6.Location = New System.Drawing.Point(156, 264)
        Me.CheckBox3B_6.Name = "CheckBox3B_6"
        Me.CheckBox3B_6.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox3B_6.TabIndex = 144
        Me.CheckBox3B_6.Text = "CheckBox3B_6"
        Me.CheckBox3B_6.UseMnemonic = False
        Me.CheckBox3B_6.UseVisualStyleBackColor = True
        '
        'Label3B_6
        '
        Me.Label3B_6.AutoSize = True
        Me.Label3B_6.Location = New System.Drawing.Point(14, 246)
        Me.Label3B_6.Name = "Label3B_6"
        Me.Label3B_6.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_6.TabIndex = 141
        Me.Label3B_6.Text = "Label3B_6"
        Me.Label3B_6.UseMnemonic = False
        '
        'PictureBox3B_6
        '
        Me.PictureBox3B_6.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_6.Location = New System.Drawing.Point(472, 260)
        Me.PictureBox3B_6.Name = "PictureBox3B_6"
        Me.PictureBox3B_6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_6.TabIndex = 143
        Me.PictureBox3B_6.TabStop = False
        '
        'ComboBox3B_6
        '
        Me.ComboBox3B_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_6.FormattingEnabled = True
        Me.ComboBox3B_6.Location = New System.Drawing.Point(31, 262)
        Me.ComboBox3B_6.Name = "ComboBox3B_6"
        Me.ComboBox3B_6.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3B_6.TabIndex = 142
        '
        'CheckBox3B_5
        '
        Me.CheckBox3B_5.AutoSize = True
        Me.CheckBox3B_5.Location = New System.Drawing.Point(156, 224)
        Me.CheckBox3B_5.Name = "CheckBox3B_5"
        Me.CheckBox3B_5.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox3B_5.TabIndex = 140
        Me.CheckBox3B_5.Text = "CheckBox3B_5"
        Me.CheckBox3B_5.UseMnemonic = False
        Me.CheckBox3B_5.UseVisualStyleBackColor = True
        '
        'Label3B_5
        '
        Me.Label3B_5.AutoSize = True
        Me.Label3B_5.Location = New System.Drawing.Point(14, 206)
        Me.Label3B_5.Name = "Label3B_5"
        Me.Label3B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_5.TabIndex = 137
        Me.Label3B_5.Text = "Label3B_5"
        Me.Label3B_5.UseMnemonic = False
        '
        'PictureBox3B_5
        '
        Me.PictureBox3B_5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_5.Location = New System.Drawing.Point(472, 220)
        Me.PictureBox3B_5.Name = "PictureBox3B_5"
        Me.PictureBox3B_5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_5.TabIndex = 139
        Me.PictureBox3B_5.TabStop = False
        '
        'ComboBox3B_5
        '
        Me.ComboBox3B_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_5.FormattingEnabled = True
        Me.ComboBox3B_5.Location = New System.Drawing.Point(31, 222)
        Me.ComboBox3B_5.Name = "ComboBox3B_5"
        Me.ComboBox3B_5.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3B_5.TabIndex = 138
        '
        'CheckBox3B_4
        '
        Me.CheckBox3B_4.AutoSize = True
        Me.CheckBox3B_4.Location = New System.Drawing.Point(156, 184)
        Me.CheckBox3B_4.Name = "CheckBox3B_4"
        Me.CheckBox3B_4.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox3B_4.TabIndex = 136
        Me.CheckBox3B_4.Text = "CheckBox3B_4"
        Me.CheckBox3B_4.UseMnemonic = False
        Me.CheckBox3B_4.UseVisualStyleBackColor = True
        '
        'Label3B_4
        '
        Me.Label3B_4.AutoSize = True
        Me.Label3B_4.Location = New System.Drawing.Point(14, 166)
        Me.Label3B_4.Name = "Label3B_4"
        Me.Label3B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_4.TabIndex = 133
        Me.Label3B_4.Text = "Label3B_4"
        Me.Label3B_4.UseMnemonic = False
        '
        'PictureBox3B_4
        '
        Me.PictureBox3B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_4.Location = New System.Drawing.Point(472, 180)
        Me.PictureBox3B_4.Name = "PictureBox3B_4"
        Me.PictureBox3B_4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_4.TabIndex = 135
        Me.PictureBox3B_4.TabStop = False
        '
        'ComboBox3B_4
        '
        Me.ComboBox3B_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_4.FormattingEnabled = True
        Me.ComboBox3B_4.Location = New System.Drawing.Point(31, 182)
        Me.ComboBox3B_4.Name = "ComboBox3B_4"
        Me.ComboBox3B_4.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3B_4.TabIndex = 134
        '
        'CheckBox3B_3
        '
        Me.CheckBox3B_3.AutoSize = True
        Me.CheckBox3B_3.Location = New System.Drawing.Point(156, 144)
        Me.CheckBox3B_3.Name = "CheckBox3B_3"
        Me.CheckBox3B_3.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox3B_3.TabIndex = 132
        Me.CheckBox3B_3.Text = "CheckBox3B_3"
        Me.CheckBox3B_3.UseMnemonic = False
        Me.CheckBox3B_3.UseVisualStyleBackColor = True
        '
        'CheckBox3B_2
        '
        Me.CheckBox3B_2.AutoSize = True
        Me.CheckBox3B_2.Location = New System.Drawing.Point(156, 104)
        Me.CheckBox3B_2.Name = "CheckBox3B_2"
        Me.CheckBox3B_2.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox3B_2.TabIndex = 131
        Me.CheckBox3B_2.Text = "CheckBox3B_2"
        Me.CheckBox3B_2.UseMnemonic = False
        Me.CheckBox3B_2.UseVisualStyleBackColor = True
        '
        'CheckBox3B_1
        '
        Me.CheckBox3B_1.AutoSize = True
        Me.CheckBox3B_1.Location = New System.Drawing.Point(156, 64)
        Me.CheckBox3B_1.Name = "CheckBox3B_1"
        Me.CheckBox3B_1.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox3B_1.TabIndex = 130
        Me.CheckBox3B_1.Text = "CheckBox3B_1"
        Me.CheckBox3B_1.UseMnemonic = False
        Me.CheckBox3B_1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.help21
        Me.Button3.Location = New System.Drawing.Point(472, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 129
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox3B_2
        '
        Me.PictureBox3B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_2.Location = New System.Drawing.Point(472, 100)
        Me.PictureBox3B_2.Name = "PictureBox3B_2"
        Me.PictureBox3B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_2.TabIndex = 128
        Me.PictureBox3B_2.TabStop = False
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Label68)
        Me.Panel50.Controls.Add(Me.PictureBox32)
        Me.Panel50.Controls.Add(Me.Label3B)
        Me.Panel50.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel50.Location = New System.Drawing.Point(0, 0)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(504, 32)
        Me.Panel50.TabIndex = 10
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(3, 2)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 15)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "3B"
        Me.Label68.Visible = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox32.Image = My.Resources.Resources.text_underlined
        Me.PictureBox32.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 1
        Me.PictureBox32.TabStop = False
        '
        'Label3B
        '
        Me.Label3B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3B.Location = New System.Drawing.Point(0, 0)
        Me.Label3B.Name = "Label3B"
        Me.Label3B.Size = New System.Drawing.Size(504, 32)
        Me.Label3B.TabIndex = 2
        Me.Label3B.Text = "Label3B"
        Me.Label3B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3B_1
        '
        Me.PictureBox3B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_1.Location = New System.Drawing.Point(472, 60)
        Me.PictureBox3B_1.Name = "PictureBox3B_1"
        Me.PictureBox3B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_1.TabIndex = 127
        Me.PictureBox3B_1.TabStop = False
        '
        'Label3B_3
        '
        Me.Label3B_3.AutoSize = True
        Me.Label3B_3.Location = New System.Drawing.Point(14, 126)
        Me.Label3B_3.Name = "Label3B_3"
        Me.Label3B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_3.TabIndex = 5
        Me.Label3B_3.Text = "Label3B_3"
        Me.Label3B_3.UseMnemonic = False
        '
        'PictureBox3B_3
        '
        Me.PictureBox3B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_3.Location = New System.Drawing.Point(472, 140)
        Me.PictureBox3B_3.Name = "PictureBox3B_3"
        Me.PictureBox3B_3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_3.TabIndex = 126
        Me.PictureBox3B_3.TabStop = False
        '
        'ComboBox3B_3
        '
        Me.ComboBox3B_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_3.FormattingEnabled = True
        Me.ComboBox3B_3.Location = New System.Drawing.Point(31, 142)
        Me.ComboBox3B_3.Name = "ComboBox3B_3"
        Me.ComboBox3B_3.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3B_3.TabIndex = 6
        '
        'Label3B_1
        '
        Me.Label3B_1.AutoSize = True
        Me.Label3B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label3B_1.Name = "Label3B_1"
        Me.Label3B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_1.TabIndex = 7
        Me.Label3B_1.Text = "Label3B_1"
        Me.Label3B_1.UseMnemonic = False
        '
        'ComboBox3B_2
        '
        Me.ComboBox3B_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_2.FormattingEnabled = True
        Me.ComboBox3B_2.Location = New System.Drawing.Point(31, 102)
        Me.ComboBox3B_2.Name = "ComboBox3B_2"
        Me.ComboBox3B_2.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3B_2.TabIndex = 10
        '
        'ComboBox3B_1
        '
        Me.ComboBox3B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_1.FormattingEnabled = True
        Me.ComboBox3B_1.Location = New System.Drawing.Point(31, 62)
        Me.ComboBox3B_1.Name = "ComboBox3B_1"
        Me.ComboBox3B_1.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3B_1.TabIndex = 8
        '
        'Label3B_2
        '
        Me.Label3B_2.AutoSize = True
        Me.Label3B_2.Location = New System.Drawing.Point(14, 86)
        Me.Label3B_2.Name = "Label3B_2"
        Me.Label3B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_2.TabIndex = 9
        Me.Label3B_2.Text = "Label3B_2"
        Me.Label3B_2.UseMnemonic = False
        '
        'Panel4B
        '
        Me.Panel4B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4B.Controls.Add(Me.PictureBox4B_1W)
        Me.Panel4B.Controls.Add(Me.Label2)
        Me.Panel4B.Controls.Add(Me.Button4B_2)
        Me.Panel4B.Controls.Add(Me.StatusStrip1)
        Me.Panel4B.Controls.Add(Me.ListView4B_1)
        Me.Panel4B.Controls.Add(Me.Button4)
        Me.Panel4B.Controls.Add(Me.Label4B_2)
        Me.Panel4B.Controls.Add(Me.Button4B_1)
        Me.Panel4B.Controls.Add(Me.ComboBox4B_1)
        Me.Panel4B.Controls.Add(Me.Label4B_3)
        Me.Panel4B.Controls.Add(Me.Label4B_1)
        Me.Panel4B.Controls.Add(Me.Panel61)
        Me.Panel4B.Location = New System.Drawing.Point(810, 306)
        Me.Panel4B.Name = "Panel4B"
        Me.Panel4B.Size = New System.Drawing.Size(506, 425)
        Me.Panel4B.TabIndex = 110
        '
        'PictureBox4B_1W
        '
        Me.PictureBox4B_1W.Image = My.Resources.Resources.warning4
        Me.PictureBox4B_1W.Location = New System.Drawing.Point(276, 352)
        Me.PictureBox4B_1W.Name = "PictureBox4B_1W"
        Me.PictureBox4B_1W.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4B_1W.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4B_1W.TabIndex = 136
        Me.PictureBox4B_1W.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 359)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "ch."
        Me.Label2.UseMnemonic = False
        '
        'Button4B_2
        '
        Me.Button4B_2.Location = New System.Drawing.Point(149, 354)
        Me.Button4B_2.Name = "Button4B_2"
        Me.Button4B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button4B_2.TabIndex = 126
        Me.Button4B_2.Text = "Button4B_2"
        Me.Button4B_2.UseMnemonic = False
        Me.Button4B_2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 401)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(504, 22)
        Me.StatusStrip1.TabIndex = 125
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ListView4B_1
        '
        Me.ListView4B_1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Ch, Me.Packet, Me.RSSI, Me.n_RSSI})
        Me.ListView4B_1.HideSelection = False
        Me.ListView4B_1.Location = New System.Drawing.Point(31, 114)
        Me.ListView4B_1.Name = "ListView4B_1"
        Me.ListView4B_1.Size = New System.Drawing.Size(439, 222)
        Me.ListView4B_1.TabIndex = 123
        Me.ListView4B_1.UseCompatibleStateImageBehavior = False
        Me.ListView4B_1.View = System.Windows.Forms.View.Details
        '
        'Ch
        '
        Me.Ch.Text = "Ch"
        Me.Ch.Width = 40
        '
        'Packet
        '
        Me.Packet.Text = "Packet"
        Me.Packet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Packet.Width = 130
        '
        'RSSI
        '
        Me.RSSI.Text = "RSSI"
        Me.RSSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RSSI.Width = 130
        '
        'n_RSSI
        '
        Me.n_RSSI.Text = "n. RSSI"
        Me.n_RSSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.n_RSSI.Width = 130
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.help21
        Me.Button4.Location = New System.Drawing.Point(472, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 124
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4B_2
        '
        Me.Label4B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4B_2.AutoSize = True
        Me.Label4B_2.Location = New System.Drawing.Point(14, 98)
        Me.Label4B_2.Name = "Label4B_2"
        Me.Label4B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label4B_2.TabIndex = 30
        Me.Label4B_2.Text = "Label4B_2"
        Me.Label4B_2.UseMnemonic = False
        '
        'Button4B_1
        '
        Me.Button4B_1.Location = New System.Drawing.Point(31, 64)
        Me.Button4B_1.Name = "Button4B_1"
        Me.Button4B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button4B_1.TabIndex = 28
        Me.Button4B_1.Text = "Button4B_1"
        Me.Button4B_1.UseMnemonic = False
        Me.Button4B_1.UseVisualStyleBackColor = True
        '
        'ComboBox4B_1
        '
        Me.ComboBox4B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4B_1.FormattingEnabled = True
        Me.ComboBox4B_1.Location = New System.Drawing.Point(56, 355)
        Me.ComboBox4B_1.Name = "ComboBox4B_1"
        Me.ComboBox4B_1.Size = New System.Drawing.Size(87, 21)
        Me.ComboBox4B_1.TabIndex = 27
        '
        'Label4B_3
        '
        Me.Label4B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4B_3.AutoSize = True
        Me.Label4B_3.Location = New System.Drawing.Point(14, 339)
        Me.Label4B_3.Name = "Label4B_3"
        Me.Label4B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label4B_3.TabIndex = 26
        Me.Label4B_3.Text = "Label4B_3"
        Me.Label4B_3.UseMnemonic = False
        '
        'Label4B_1
        '
        Me.Label4B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4B_1.AutoSize = True
        Me.Label4B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label4B_1.Name = "Label4B_1"
        Me.Label4B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label4B_1.TabIndex = 25
        Me.Label4B_1.Text = "Label4B_1"
        Me.Label4B_1.UseMnemonic = False
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.Label60)
        Me.Panel61.Controls.Add(Me.PictureBox26)
        Me.Panel61.Controls.Add(Me.Label4B)
        Me.Panel61.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel61.Location = New System.Drawing.Point(0, 0)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(504, 32)
        Me.Panel61.TabIndex = 10
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.White
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(3, 2)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 15)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "4B"
        Me.Label60.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox26.Image = My.Resources.Resources.server_new
        Me.PictureBox26.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 1
        Me.PictureBox26.TabStop = False
        '
        'Label4B
        '
        Me.Label4B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4B.Location = New System.Drawing.Point(0, 0)
        Me.Label4B.Name = "Label4B"
        Me.Label4B.Size = New System.Drawing.Size(504, 32)
        Me.Label4B.TabIndex = 2
        Me.Label4B.Text = "Label4B"
        Me.Label4B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4B.UseMnemonic = False
        '
        'Panel6B
        '
        Me.Panel6B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6B.Controls.Add(Me.Button6B_1)
        Me.Panel6B.Controls.Add(Me.Button5)
        Me.Panel6B.Controls.Add(Me.TextBox6B_1)
        Me.Panel6B.Controls.Add(Me.Panel7)
        Me.Panel6B.Controls.Add(Me.Label6B_1)
        Me.Panel6B.Location = New System.Drawing.Point(883, 222)
        Me.Panel6B.Name = "Panel6B"
        Me.Panel6B.Size = New System.Drawing.Size(506, 425)
        Me.Panel6B.TabIndex = 112
        '
        'Button6B_1
        '
        Me.Button6B_1.Location = New System.Drawing.Point(261, 64)
        Me.Button6B_1.Name = "Button6B_1"
        Me.Button6B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button6B_1.TabIndex = 131
        Me.Button6B_1.Text = "Button6B_1"
        Me.Button6B_1.UseMnemonic = False
        Me.Button6B_1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.help21
        Me.Button5.Location = New System.Drawing.Point(472, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 32)
        Me.Button5.TabIndex = 130
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox6B_1
        '
        Me.TextBox6B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6B_1.Location = New System.Drawing.Point(31, 62)
        Me.TextBox6B_1.MaxLength = 4
        Me.TextBox6B_1.Name = "TextBox6B_1"
        Me.TextBox6B_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox6B_1.Size = New System.Drawing.Size(224, 26)
        Me.TextBox6B_1.TabIndex = 27
        Me.TextBox6B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label64)
        Me.Panel7.Controls.Add(Me.PictureBox25)
        Me.Panel7.Controls.Add(Me.Label6B)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(504, 32)
        Me.Panel7.TabIndex = 10
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(3, 2)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(24, 15)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "6B"
        Me.Label64.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox25.Image = My.Resources.Resources.key1
        Me.PictureBox25.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 1
        Me.PictureBox25.TabStop = False
        '
        'Label6B
        '
        Me.Label6B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6B.Location = New System.Drawing.Point(0, 0)
        Me.Label6B.Name = "Label6B"
        Me.Label6B.Size = New System.Drawing.Size(504, 32)
        Me.Label6B.TabIndex = 2
        Me.Label6B.Text = "Label6B"
        Me.Label6B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button9B_1
        '
        Me.Button9B_1.Location = New System.Drawing.Point(261, 64)
        Me.Button9B_1.Name = "Button9B_1"
        Me.Button9B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button9B_1.TabIndex = 134
        Me.Button9B_1.Text = "Button9B_1"
        Me.Button9B_1.UseMnemonic = False
        Me.Button9B_1.UseVisualStyleBackColor = True
        '
        'TextBox9B_1
        '
        Me.TextBox9B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9B_1.Location = New System.Drawing.Point(31, 62)
        Me.TextBox9B_1.MaxLength = 24
        Me.TextBox9B_1.Name = "TextBox9B_1"
        Me.TextBox9B_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox9B_1.Size = New System.Drawing.Size(224, 26)
        Me.TextBox9B_1.TabIndex = 133
        Me.TextBox9B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9B_1
        '
        Me.Label9B_1.AutoSize = True
        Me.Label9B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label9B_1.Name = "Label9B_1"
        Me.Label9B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label9B_1.TabIndex = 132
        Me.Label9B_1.Text = "Label9B_1"
        Me.Label9B_1.UseMnemonic = False
        '
        'PictureBox7B_8
        '
        Me.PictureBox7B_8.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_8.Location = New System.Drawing.Point(442, 375)
        Me.PictureBox7B_8.Name = "PictureBox7B_8"
        Me.PictureBox7B_8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7B_8.TabIndex = 129
        Me.PictureBox7B_8.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Panel9A)
        Me.Panel9.Controls.Add(Me.Panel8A)
        Me.Panel9.Controls.Add(Me.Panel7A)
        Me.Panel9.Controls.Add(Me.Panel6A)
        Me.Panel9.Controls.Add(Me.Panel4A)
        Me.Panel9.Controls.Add(Me.Panel3A)
        Me.Panel9.Controls.Add(Me.Panel2A)
        Me.Panel9.Controls.Add(Me.Panel1A)
        Me.Panel9.Location = New System.Drawing.Point(9, 9)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(168, 425)
        Me.Panel9.TabIndex = 113
        '
        'Panel9A
        '
        Me.Panel9A.Controls.Add(Me.Label6)
        Me.Panel9A.Controls.Add(Me.Label9A)
        Me.Panel9A.Controls.Add(Me.PictureBox9A)
        Me.Panel9A.Location = New System.Drawing.Point(0, 160)
        Me.Panel9A.Name = "Panel9A"
        Me.Panel9A.Size = New System.Drawing.Size(166, 32)
        Me.Panel9A.TabIndex = 119
        Me.Panel9A.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(18, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 15)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "9A+9B"
        Me.Label6.Visible = False
        '
        'Label9A
        '
        Me.Label9A.BackColor = System.Drawing.Color.Transparent
        Me.Label9A.Location = New System.Drawing.Point(32, 0)
        Me.Label9A.Name = "Label9A"
        Me.Label9A.Size = New System.Drawing.Size(130, 32)
        Me.Label9A.TabIndex = 2
        Me.Label9A.Text = "Label9A"
        Me.Label9A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9A.UseMnemonic = False
        '
        'PictureBox9A
        '
        Me.PictureBox9A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9A.Image = My.Resources.Resources.user1_information
        Me.PictureBox9A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox9A.Name = "PictureBox9A"
        Me.PictureBox9A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox9A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9A.TabIndex = 1
        Me.PictureBox9A.TabStop = False
        '
        'Panel8A
        '
        Me.Panel8A.Controls.Add(Me.Label1)
        Me.Panel8A.Controls.Add(Me.Label8A)
        Me.Panel8A.Controls.Add(Me.PictureBox8A)
        Me.Panel8A.Location = New System.Drawing.Point(0, 256)
        Me.Panel8A.Name = "Panel8A"
        Me.Panel8A.Size = New System.Drawing.Size(166, 32)
        Me.Panel8A.TabIndex = 118
        Me.Panel8A.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(18, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "8A+8B"
        Me.Label1.Visible = False
        '
        'Label8A
        '
        Me.Label8A.BackColor = System.Drawing.Color.Transparent
        Me.Label8A.Location = New System.Drawing.Point(32, 0)
        Me.Label8A.Name = "Label8A"
        Me.Label8A.Size = New System.Drawing.Size(130, 32)
        Me.Label8A.TabIndex = 2
        Me.Label8A.Text = "Label8A"
        Me.Label8A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8A.UseMnemonic = False
        '
        'PictureBox8A
        '
        Me.PictureBox8A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8A.Image = My.Resources.Resources.mobilephone12
        Me.PictureBox8A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox8A.Name = "PictureBox8A"
        Me.PictureBox8A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox8A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8A.TabIndex = 1
        Me.PictureBox8A.TabStop = False
        '
        'Panel7A
        '
        Me.Panel7A.Controls.Add(Me.Label53)
        Me.Panel7A.Controls.Add(Me.Label7A)
        Me.Panel7A.Controls.Add(Me.PictureBox7A)
        Me.Panel7A.Location = New System.Drawing.Point(0, 64)
        Me.Panel7A.Name = "Panel7A"
        Me.Panel7A.Size = New System.Drawing.Size(166, 32)
        Me.Panel7A.TabIndex = 117
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(18, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 15)
        Me.Label53.TabIndex = 113
        Me.Label53.Text = "7A+7B"
        Me.Label53.Visible = False
        '
        'Label7A
        '
        Me.Label7A.BackColor = System.Drawing.Color.Transparent
        Me.Label7A.Location = New System.Drawing.Point(32, 0)
        Me.Label7A.Name = "Label7A"
        Me.Label7A.Size = New System.Drawing.Size(130, 32)
        Me.Label7A.TabIndex = 2
        Me.Label7A.Text = "Label7A"
        Me.Label7A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7A.UseMnemonic = False
        '
        'PictureBox7A
        '
        Me.PictureBox7A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7A.Image = My.Resources.Resources.logo_modbus
        Me.PictureBox7A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7A.Name = "PictureBox7A"
        Me.PictureBox7A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7A.TabIndex = 1
        Me.PictureBox7A.TabStop = False
        '
        'Panel6A
        '
        Me.Panel6A.Controls.Add(Me.Label95)
        Me.Panel6A.Controls.Add(Me.Label6A)
        Me.Panel6A.Controls.Add(Me.PictureBox6A)
        Me.Panel6A.Location = New System.Drawing.Point(0, 128)
        Me.Panel6A.Name = "Panel6A"
        Me.Panel6A.Size = New System.Drawing.Size(166, 32)
        Me.Panel6A.TabIndex = 116
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.White
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Red
        Me.Label95.Location = New System.Drawing.Point(18, 5)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(46, 15)
        Me.Label95.TabIndex = 113
        Me.Label95.Text = "6A+6B"
        Me.Label95.Visible = False
        '
        'Label6A
        '
        Me.Label6A.BackColor = System.Drawing.Color.Transparent
        Me.Label6A.Location = New System.Drawing.Point(32, 0)
        Me.Label6A.Name = "Label6A"
        Me.Label6A.Size = New System.Drawing.Size(130, 32)
        Me.Label6A.TabIndex = 2
        Me.Label6A.Text = "Label6A"
        Me.Label6A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6A.UseMnemonic = False
        '
        'PictureBox6A
        '
        Me.PictureBox6A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6A.Image = My.Resources.Resources.key1
        Me.PictureBox6A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox6A.Name = "PictureBox6A"
        Me.PictureBox6A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox6A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6A.TabIndex = 1
        Me.PictureBox6A.TabStop = False
        '
        'Panel4A
        '
        Me.Panel4A.Controls.Add(Me.Label70)
        Me.Panel4A.Controls.Add(Me.Label4A)
        Me.Panel4A.Controls.Add(Me.PictureBox4A)
        Me.Panel4A.Location = New System.Drawing.Point(0, 224)
        Me.Panel4A.Name = "Panel4A"
        Me.Panel4A.Size = New System.Drawing.Size(166, 32)
        Me.Panel4A.TabIndex = 114
        Me.Panel4A.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Location = New System.Drawing.Point(18, 5)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(46, 15)
        Me.Label70.TabIndex = 113
        Me.Label70.Text = "4A+4B"
        Me.Label70.Visible = False
        '
        'Label4A
        '
        Me.Label4A.BackColor = System.Drawing.Color.Transparent
        Me.Label4A.Location = New System.Drawing.Point(32, 0)
        Me.Label4A.Name = "Label4A"
        Me.Label4A.Size = New System.Drawing.Size(130, 32)
        Me.Label4A.TabIndex = 2
        Me.Label4A.Text = "Label4A"
        Me.Label4A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4A.UseMnemonic = False
        '
        'PictureBox4A
        '
        Me.PictureBox4A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4A.Image = My.Resources.Resources.server_new2
        Me.PictureBox4A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox4A.Name = "PictureBox4A"
        Me.PictureBox4A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox4A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4A.TabIndex = 1
        Me.PictureBox4A.TabStop = False
        '
        'Panel3A
        '
        Me.Panel3A.Controls.Add(Me.Label72)
        Me.Panel3A.Controls.Add(Me.Label3A)
        Me.Panel3A.Controls.Add(Me.PictureBox3A)
        Me.Panel3A.Location = New System.Drawing.Point(0, 96)
        Me.Panel3A.Name = "Panel3A"
        Me.Panel3A.Size = New System.Drawing.Size(166, 32)
        Me.Panel3A.TabIndex = 113
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.White
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Red
        Me.Label72.Location = New System.Drawing.Point(18, 5)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(46, 15)
        Me.Label72.TabIndex = 113
        Me.Label72.Text = "3A+3B"
        Me.Label72.Visible = False
        '
        'Label3A
        '
        Me.Label3A.BackColor = System.Drawing.Color.Transparent
        Me.Label3A.Location = New System.Drawing.Point(32, 0)
        Me.Label3A.Name = "Label3A"
        Me.Label3A.Size = New System.Drawing.Size(130, 32)
        Me.Label3A.TabIndex = 2
        Me.Label3A.Text = "Label3A"
        Me.Label3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3A.UseMnemonic = False
        '
        'PictureBox3A
        '
        Me.PictureBox3A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3A.Image = My.Resources.Resources.text_underlined
        Me.PictureBox3A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox3A.Name = "PictureBox3A"
        Me.PictureBox3A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3A.TabIndex = 1
        Me.PictureBox3A.TabStop = False
        '
        'Panel2A
        '
        Me.Panel2A.Controls.Add(Me.Label74)
        Me.Panel2A.Controls.Add(Me.Label2A)
        Me.Panel2A.Controls.Add(Me.PictureBox2A)
        Me.Panel2A.Location = New System.Drawing.Point(0, 32)
        Me.Panel2A.Name = "Panel2A"
        Me.Panel2A.Size = New System.Drawing.Size(166, 32)
        Me.Panel2A.TabIndex = 7
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.White
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Red
        Me.Label74.Location = New System.Drawing.Point(18, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(46, 15)
        Me.Label74.TabIndex = 113
        Me.Label74.Text = "2A+2B"
        Me.Label74.Visible = False
        '
        'Label2A
        '
        Me.Label2A.BackColor = System.Drawing.Color.Transparent
        Me.Label2A.Location = New System.Drawing.Point(32, 0)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Size = New System.Drawing.Size(130, 32)
        Me.Label2A.TabIndex = 2
        Me.Label2A.Text = "Label2A"
        Me.Label2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2A.UseMnemonic = False
        '
        'PictureBox2A
        '
        Me.PictureBox2A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2A.Image = My.Resources.Resources.gear1
        Me.PictureBox2A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox2A.Name = "PictureBox2A"
        Me.PictureBox2A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox2A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2A.TabIndex = 1
        Me.PictureBox2A.TabStop = False
        '
        'Panel1A
        '
        Me.Panel1A.Controls.Add(Me.Label76)
        Me.Panel1A.Controls.Add(Me.Label1A)
        Me.Panel1A.Controls.Add(Me.PictureBox1A)
        Me.Panel1A.Location = New System.Drawing.Point(0, 0)
        Me.Panel1A.Name = "Panel1A"
        Me.Panel1A.Size = New System.Drawing.Size(166, 32)
        Me.Panel1A.TabIndex = 4
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.White
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Red
        Me.Label76.Location = New System.Drawing.Point(18, 4)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(46, 15)
        Me.Label76.TabIndex = 113
        Me.Label76.Text = "1A+1B"
        Me.Label76.Visible = False
        '
        'Label1A
        '
        Me.Label1A.BackColor = System.Drawing.Color.Transparent
        Me.Label1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1A.Location = New System.Drawing.Point(32, 0)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(130, 32)
        Me.Label1A.TabIndex = 2
        Me.Label1A.Text = "Label1A"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1A.UseMnemonic = False
        '
        'PictureBox1A
        '
        Me.PictureBox1A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A.Image = My.Resources.Resources.about2
        Me.PictureBox1A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1A.Name = "PictureBox1A"
        Me.PictureBox1A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A.TabIndex = 1
        Me.PictureBox1A.TabStop = False
        '
        'Panel7B
        '
        Me.Panel7B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7B.Controls.Add(Me.comboBox7B_6)
        Me.Panel7B.Controls.Add(Me.comboBox7B_5)
        Me.Panel7B.Controls.Add(Me.GroupBox7B_2)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_7)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_8)
        Me.Panel7B.Controls.Add(Me.Button7B_1)
        Me.Panel7B.Controls.Add(Me.Label7B_8)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_6)
        Me.Panel7B.Controls.Add(Me.GroupBox7B_1)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_5)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_4)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_3)
        Me.Panel7B.Controls.Add(Me.ComboBox7B_4)
        Me.Panel7B.Controls.Add(Me.Label7B_5)
        Me.Panel7B.Controls.Add(Me.ComboBox7B_3)
        Me.Panel7B.Controls.Add(Me.Label7B_4)
        Me.Panel7B.Controls.Add(Me.ComboBox7B_2)
        Me.Panel7B.Controls.Add(Me.Label7B_3)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_2)
        Me.Panel7B.Controls.Add(Me.PictureBox7B_1)
        Me.Panel7B.Controls.Add(Me.ComboBox7B_1)
        Me.Panel7B.Controls.Add(Me.Label7B_2)
        Me.Panel7B.Controls.Add(Me.Label7B_1)
        Me.Panel7B.Controls.Add(Me.Panel31)
        Me.Panel7B.Location = New System.Drawing.Point(734, 390)
        Me.Panel7B.Name = "Panel7B"
        Me.Panel7B.Size = New System.Drawing.Size(506, 425)
        Me.Panel7B.TabIndex = 119
        '
        'comboBox7B_6
        '
        Me.comboBox7B_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox7B_6.FormattingEnabled = True
        Me.comboBox7B_6.Location = New System.Drawing.Point(31, 333)
        Me.comboBox7B_6.Name = "comboBox7B_6"
        Me.comboBox7B_6.Size = New System.Drawing.Size(125, 21)
        Me.comboBox7B_6.TabIndex = 152
        '
        'comboBox7B_5
        '
        Me.comboBox7B_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox7B_5.FormattingEnabled = True
        Me.comboBox7B_5.Location = New System.Drawing.Point(31, 61)
        Me.comboBox7B_5.Name = "comboBox7B_5"
        Me.comboBox7B_5.Size = New System.Drawing.Size(125, 21)
        Me.comboBox7B_5.TabIndex = 151
        '
        'GroupBox7B_2
        '
        Me.GroupBox7B_2.Controls.Add(Me.RadioButton7B_2)
        Me.GroupBox7B_2.Controls.Add(Me.RadioButton7B_1)
        Me.GroupBox7B_2.Location = New System.Drawing.Point(17, 361)
        Me.GroupBox7B_2.Name = "GroupBox7B_2"
        Me.GroupBox7B_2.Size = New System.Drawing.Size(419, 53)
        Me.GroupBox7B_2.TabIndex = 150
        Me.GroupBox7B_2.TabStop = False
        Me.GroupBox7B_2.Text = "GroupBox7B_2"
        '
        'RadioButton7B_2
        '
        Me.RadioButton7B_2.AutoSize = True
        Me.RadioButton7B_2.Location = New System.Drawing.Point(180, 22)
        Me.RadioButton7B_2.Name = "RadioButton7B_2"
        Me.RadioButton7B_2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton7B_2.TabIndex = 1
        Me.RadioButton7B_2.TabStop = True
        Me.RadioButton7B_2.Text = "RadioButton7B_2"
        Me.RadioButton7B_2.UseMnemonic = False
        Me.RadioButton7B_2.UseVisualStyleBackColor = True
        '
        'RadioButton7B_1
        '
        Me.RadioButton7B_1.AutoSize = True
        Me.RadioButton7B_1.Location = New System.Drawing.Point(14, 22)
        Me.RadioButton7B_1.Name = "RadioButton7B_1"
        Me.RadioButton7B_1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton7B_1.TabIndex = 0
        Me.RadioButton7B_1.TabStop = True
        Me.RadioButton7B_1.Text = "RadioButton7B_1"
        Me.RadioButton7B_1.UseMnemonic = False
        Me.RadioButton7B_1.UseVisualStyleBackColor = True
        '
        'PictureBox7B_7
        '
        Me.PictureBox7B_7.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_7.Location = New System.Drawing.Point(293, 331)
        Me.PictureBox7B_7.Name = "PictureBox7B_7"
        Me.PictureBox7B_7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_7.TabIndex = 147
        Me.PictureBox7B_7.TabStop = False
        '
        'Button7B_1
        '
        Me.Button7B_1.Location = New System.Drawing.Point(162, 332)
        Me.Button7B_1.Name = "Button7B_1"
        Me.Button7B_1.Size = New System.Drawing.Size(125, 23)
        Me.Button7B_1.TabIndex = 146
        Me.Button7B_1.Text = "Button7B_1"
        Me.Button7B_1.UseMnemonic = False
        Me.Button7B_1.UseVisualStyleBackColor = True
        '
        'Label7B_8
        '
        Me.Label7B_8.AutoSize = True
        Me.Label7B_8.Location = New System.Drawing.Point(14, 316)
        Me.Label7B_8.Name = "Label7B_8"
        Me.Label7B_8.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_8.TabIndex = 144
        Me.Label7B_8.Text = "Label7B_8"
        '
        'PictureBox7B_6
        '
        Me.PictureBox7B_6.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_6.Location = New System.Drawing.Point(442, 268)
        Me.PictureBox7B_6.Name = "PictureBox7B_6"
        Me.PictureBox7B_6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_6.TabIndex = 143
        Me.PictureBox7B_6.TabStop = False
        '
        'GroupBox7B_1
        '
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_7)
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_6)
        Me.GroupBox7B_1.Controls.Add(Me.ComboBox7B_8)
        Me.GroupBox7B_1.Controls.Add(Me.ComboBox7B_7)
        Me.GroupBox7B_1.Location = New System.Drawing.Point(17, 248)
        Me.GroupBox7B_1.Name = "GroupBox7B_1"
        Me.GroupBox7B_1.Size = New System.Drawing.Size(419, 65)
        Me.GroupBox7B_1.TabIndex = 142
        Me.GroupBox7B_1.TabStop = False
        Me.GroupBox7B_1.Text = "GroupBox7B_1"
        '
        'Label7B_7
        '
        Me.Label7B_7.AutoSize = True
        Me.Label7B_7.Location = New System.Drawing.Point(142, 19)
        Me.Label7B_7.Name = "Label7B_7"
        Me.Label7B_7.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_7.TabIndex = 137
        Me.Label7B_7.Text = "Label7B_7"
        Me.Label7B_7.UseMnemonic = False
        '
        'Label7B_6
        '
        Me.Label7B_6.AutoSize = True
        Me.Label7B_6.Location = New System.Drawing.Point(11, 19)
        Me.Label7B_6.Name = "Label7B_6"
        Me.Label7B_6.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_6.TabIndex = 135
        Me.Label7B_6.Text = "Label7B_6"
        Me.Label7B_6.UseMnemonic = False
        '
        'ComboBox7B_8
        '
        Me.ComboBox7B_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_8.FormattingEnabled = True
        Me.ComboBox7B_8.Location = New System.Drawing.Point(145, 35)
        Me.ComboBox7B_8.Name = "ComboBox7B_8"
        Me.ComboBox7B_8.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox7B_8.TabIndex = 154
        '
        'ComboBox7B_7
        '
        Me.ComboBox7B_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_7.FormattingEnabled = True
        Me.ComboBox7B_7.Location = New System.Drawing.Point(14, 35)
        Me.ComboBox7B_7.Name = "ComboBox7B_7"
        Me.ComboBox7B_7.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox7B_7.TabIndex = 153
        '
        'PictureBox7B_5
        '
        Me.PictureBox7B_5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_5.Location = New System.Drawing.Point(293, 219)
        Me.PictureBox7B_5.Name = "PictureBox7B_5"
        Me.PictureBox7B_5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_5.TabIndex = 141
        Me.PictureBox7B_5.TabStop = False
        '
        'PictureBox7B_4
        '
        Me.PictureBox7B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_4.Location = New System.Drawing.Point(293, 179)
        Me.PictureBox7B_4.Name = "PictureBox7B_4"
        Me.PictureBox7B_4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_4.TabIndex = 140
        Me.PictureBox7B_4.TabStop = False
        '
        'PictureBox7B_3
        '
        Me.PictureBox7B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_3.Location = New System.Drawing.Point(293, 139)
        Me.PictureBox7B_3.Name = "PictureBox7B_3"
        Me.PictureBox7B_3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_3.TabIndex = 139
        Me.PictureBox7B_3.TabStop = False
        '
        'ComboBox7B_4
        '
        Me.ComboBox7B_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_4.DropDownWidth = 250
        Me.ComboBox7B_4.FormattingEnabled = True
        Me.ComboBox7B_4.Location = New System.Drawing.Point(31, 221)
        Me.ComboBox7B_4.Name = "ComboBox7B_4"
        Me.ComboBox7B_4.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox7B_4.TabIndex = 135
        '
        'Label7B_5
        '
        Me.Label7B_5.AutoSize = True
        Me.Label7B_5.Location = New System.Drawing.Point(14, 205)
        Me.Label7B_5.Name = "Label7B_5"
        Me.Label7B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_5.TabIndex = 134
        Me.Label7B_5.Text = "Label7B_5"
        Me.Label7B_5.UseMnemonic = False
        '
        'ComboBox7B_3
        '
        Me.ComboBox7B_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_3.DropDownWidth = 250
        Me.ComboBox7B_3.FormattingEnabled = True
        Me.ComboBox7B_3.Location = New System.Drawing.Point(31, 181)
        Me.ComboBox7B_3.Name = "ComboBox7B_3"
        Me.ComboBox7B_3.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox7B_3.TabIndex = 133
        '
        'Label7B_4
        '
        Me.Label7B_4.AutoSize = True
        Me.Label7B_4.Location = New System.Drawing.Point(14, 165)
        Me.Label7B_4.Name = "Label7B_4"
        Me.Label7B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_4.TabIndex = 132
        Me.Label7B_4.Text = "Label7B_4"
        Me.Label7B_4.UseMnemonic = False
        '
        'ComboBox7B_2
        '
        Me.ComboBox7B_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_2.DropDownWidth = 250
        Me.ComboBox7B_2.FormattingEnabled = True
        Me.ComboBox7B_2.Location = New System.Drawing.Point(31, 141)
        Me.ComboBox7B_2.Name = "ComboBox7B_2"
        Me.ComboBox7B_2.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox7B_2.TabIndex = 131
        '
        'Label7B_3
        '
        Me.Label7B_3.AutoSize = True
        Me.Label7B_3.Location = New System.Drawing.Point(14, 125)
        Me.Label7B_3.Name = "Label7B_3"
        Me.Label7B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_3.TabIndex = 130
        Me.Label7B_3.Text = "Label7B_3"
        Me.Label7B_3.UseMnemonic = False
        '
        'PictureBox7B_2
        '
        Me.PictureBox7B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_2.Location = New System.Drawing.Point(293, 99)
        Me.PictureBox7B_2.Name = "PictureBox7B_2"
        Me.PictureBox7B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_2.TabIndex = 126
        Me.PictureBox7B_2.TabStop = False
        '
        'PictureBox7B_1
        '
        Me.PictureBox7B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_1.Location = New System.Drawing.Point(293, 59)
        Me.PictureBox7B_1.Name = "PictureBox7B_1"
        Me.PictureBox7B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_1.TabIndex = 125
        Me.PictureBox7B_1.TabStop = False
        '
        'ComboBox7B_1
        '
        Me.ComboBox7B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_1.DropDownWidth = 250
        Me.ComboBox7B_1.FormattingEnabled = True
        Me.ComboBox7B_1.Location = New System.Drawing.Point(31, 101)
        Me.ComboBox7B_1.Name = "ComboBox7B_1"
        Me.ComboBox7B_1.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox7B_1.TabIndex = 118
        '
        'Label7B_2
        '
        Me.Label7B_2.AutoSize = True
        Me.Label7B_2.Location = New System.Drawing.Point(14, 85)
        Me.Label7B_2.Name = "Label7B_2"
        Me.Label7B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_2.TabIndex = 117
        Me.Label7B_2.Text = "Label7B_2"
        Me.Label7B_2.UseMnemonic = False
        '
        'Label7B_1
        '
        Me.Label7B_1.AutoSize = True
        Me.Label7B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label7B_1.Name = "Label7B_1"
        Me.Label7B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_1.TabIndex = 116
        Me.Label7B_1.Text = "Label7B_1"
        Me.Label7B_1.UseMnemonic = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel31.Controls.Add(Me.Label67)
        Me.Panel31.Controls.Add(Me.Button7)
        Me.Panel31.Controls.Add(Me.PictureBox7B)
        Me.Panel31.Controls.Add(Me.Label7B)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(0, 0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(504, 32)
        Me.Panel31.TabIndex = 114
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(3, 4)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 15)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "7B"
        Me.Label67.Visible = False
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.help21
        Me.Button7.Location = New System.Drawing.Point(472, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 32)
        Me.Button7.TabIndex = 148
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox7B
        '
        Me.PictureBox7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox7B.Image = My.Resources.Resources.logo_modbus1
        Me.PictureBox7B.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7B.Name = "PictureBox7B"
        Me.PictureBox7B.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7B.TabIndex = 1
        Me.PictureBox7B.TabStop = False
        '
        'Label7B
        '
        Me.Label7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7B.Location = New System.Drawing.Point(0, 0)
        Me.Label7B.Name = "Label7B"
        Me.Label7B.Size = New System.Drawing.Size(504, 32)
        Me.Label7B.TabIndex = 2
        Me.Label7B.Text = "Label7B"
        Me.Label7B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Reload
        '
        Me.Button_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Reload.Image = My.Resources.Resources.book_blue_view
        Me.Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reload.Location = New System.Drawing.Point(398, 440)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(90, 32)
        Me.Button_Reload.TabIndex = 120
        Me.Button_Reload.Text = "Reload"
        Me.Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reload.UseMnemonic = False
        Me.Button_Reload.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Save.Image = My.Resources.Resources.disk_blue3
        Me.Button_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save.Location = New System.Drawing.Point(302, 440)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(90, 32)
        Me.Button_Save.TabIndex = 122
        Me.Button_Save.Text = "Save"
        Me.Button_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Save.UseMnemonic = False
        Me.Button_Save.UseVisualStyleBackColor = True
        Me.Button_Save.Visible = False
        '
        'Button_Open
        '
        Me.Button_Open.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Open.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Open.Image = My.Resources.Resources.folder3
        Me.Button_Open.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Open.Location = New System.Drawing.Point(206, 440)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(90, 32)
        Me.Button_Open.TabIndex = 121
        Me.Button_Open.Text = "Open"
        Me.Button_Open.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Open.UseMnemonic = False
        Me.Button_Open.UseVisualStyleBackColor = True
        Me.Button_Open.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel8B
        '
        Me.Panel8B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8B.Controls.Add(Me.GroupBox8B_1)
        Me.Panel8B.Controls.Add(Me.RadioButton8B_2)
        Me.Panel8B.Controls.Add(Me.RadioButton8B_1)
        Me.Panel8B.Controls.Add(Me.Button9)
        Me.Panel8B.Controls.Add(Me.RichTextBox8B_1)
        Me.Panel8B.Controls.Add(Me.Label8B_4)
        Me.Panel8B.Controls.Add(Me.Panel2)
        Me.Panel8B.Controls.Add(Me.DateTimePicker8B_4)
        Me.Panel8B.Controls.Add(Me.DateTimePicker8B_3)
        Me.Panel8B.Controls.Add(Me.DateTimePicker8B_1)
        Me.Panel8B.Controls.Add(Me.Label8B_3)
        Me.Panel8B.Controls.Add(Me.DateTimePicker8B_2)
        Me.Panel8B.Controls.Add(Me.Button8B_1)
        Me.Panel8B.Location = New System.Drawing.Point(844, 264)
        Me.Panel8B.Name = "Panel8B"
        Me.Panel8B.Size = New System.Drawing.Size(506, 425)
        Me.Panel8B.TabIndex = 123
        '
        'GroupBox8B_1
        '
        Me.GroupBox8B_1.Controls.Add(Me.Button8B_2)
        Me.GroupBox8B_1.Controls.Add(Me.Label8B_1)
        Me.GroupBox8B_1.Location = New System.Drawing.Point(8, 39)
        Me.GroupBox8B_1.Name = "GroupBox8B_1"
        Me.GroupBox8B_1.Size = New System.Drawing.Size(479, 57)
        Me.GroupBox8B_1.TabIndex = 135
        Me.GroupBox8B_1.TabStop = False
        Me.GroupBox8B_1.Text = "GroupBox8B_1"
        '
        'Button8B_2
        '
        Me.Button8B_2.Location = New System.Drawing.Point(6, 24)
        Me.Button8B_2.Name = "Button8B_2"
        Me.Button8B_2.Size = New System.Drawing.Size(133, 23)
        Me.Button8B_2.TabIndex = 137
        Me.Button8B_2.Text = "Button8B_2"
        Me.Button8B_2.UseMnemonic = False
        Me.Button8B_2.UseVisualStyleBackColor = True
        '
        'Label8B_1
        '
        Me.Label8B_1.AutoSize = True
        Me.Label8B_1.Location = New System.Drawing.Point(158, 29)
        Me.Label8B_1.Name = "Label8B_1"
        Me.Label8B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_1.TabIndex = 136
        Me.Label8B_1.Text = "Label8B_1"
        Me.Label8B_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8B_1.UseMnemonic = False
        '
        'RadioButton8B_2
        '
        Me.RadioButton8B_2.AutoSize = True
        Me.RadioButton8B_2.Location = New System.Drawing.Point(6, 360)
        Me.RadioButton8B_2.Name = "RadioButton8B_2"
        Me.RadioButton8B_2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton8B_2.TabIndex = 133
        Me.RadioButton8B_2.TabStop = True
        Me.RadioButton8B_2.Text = "RadioButton8B_2"
        Me.RadioButton8B_2.UseMnemonic = False
        Me.RadioButton8B_2.UseVisualStyleBackColor = True
        Me.RadioButton8B_2.Visible = False
        '
        'RadioButton8B_1
        '
        Me.RadioButton8B_1.AutoSize = True
        Me.RadioButton8B_1.Location = New System.Drawing.Point(6, 337)
        Me.RadioButton8B_1.Name = "RadioButton8B_1"
        Me.RadioButton8B_1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton8B_1.TabIndex = 132
        Me.RadioButton8B_1.TabStop = True
        Me.RadioButton8B_1.Text = "RadioButton8B_1"
        Me.RadioButton8B_1.UseMnemonic = False
        Me.RadioButton8B_1.UseVisualStyleBackColor = True
        Me.RadioButton8B_1.Visible = False
        '
        'Button9
        '
        Me.Button9.Image = My.Resources.Resources.help21
        Me.Button9.Location = New System.Drawing.Point(472, 0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(32, 32)
        Me.Button9.TabIndex = 131
        Me.Button9.UseVisualStyleBackColor = True
        '
        'RichTextBox8B_1
        '
        Me.RichTextBox8B_1.BackColor = System.Drawing.Color.White
        Me.RichTextBox8B_1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox8B_1.Location = New System.Drawing.Point(6, 137)
        Me.RichTextBox8B_1.Name = "RichTextBox8B_1"
        Me.RichTextBox8B_1.ReadOnly = True
        Me.RichTextBox8B_1.Size = New System.Drawing.Size(481, 180)
        Me.RichTextBox8B_1.TabIndex = 112
        Me.RichTextBox8B_1.Text = ""
        Me.RichTextBox8B_1.WordWrap = False
        '
        'Label8B_4
        '
        Me.Label8B_4.Location = New System.Drawing.Point(248, 115)
        Me.Label8B_4.Name = "Label8B_4"
        Me.Label8B_4.Size = New System.Drawing.Size(45, 13)
        Me.Label8B_4.TabIndex = 111
        Me.Label8B_4.Text = "Label8B_4"
        Me.Label8B_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8B_4.UseMnemonic = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label8B)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(504, 32)
        Me.Panel2.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "8B"
        Me.Label3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox2.Image = My.Resources.Resources.import1_48
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Label8B
        '
        Me.Label8B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8B.Location = New System.Drawing.Point(0, 0)
        Me.Label8B.Name = "Label8B"
        Me.Label8B.Size = New System.Drawing.Size(504, 32)
        Me.Label8B.TabIndex = 2
        Me.Label8B.Text = "Label8B_1"
        Me.Label8B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8B.UseMnemonic = False
        '
        'DateTimePicker8B_4
        '
        Me.DateTimePicker8B_4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker8B_4.Location = New System.Drawing.Point(396, 111)
        Me.DateTimePicker8B_4.Name = "DateTimePicker8B_4"
        Me.DateTimePicker8B_4.ShowUpDown = True
        Me.DateTimePicker8B_4.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker8B_4.TabIndex = 110
        '
        'DateTimePicker8B_3
        '
        Me.DateTimePicker8B_3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker8B_3.Location = New System.Drawing.Point(299, 111)
        Me.DateTimePicker8B_3.Name = "DateTimePicker8B_3"
        Me.DateTimePicker8B_3.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker8B_3.TabIndex = 109
        '
        'DateTimePicker8B_1
        '
        Me.DateTimePicker8B_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker8B_1.Location = New System.Drawing.Point(54, 111)
        Me.DateTimePicker8B_1.Name = "DateTimePicker8B_1"
        Me.DateTimePicker8B_1.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker8B_1.TabIndex = 1
        '
        'Label8B_3
        '
        Me.Label8B_3.Location = New System.Drawing.Point(5, 115)
        Me.Label8B_3.Name = "Label8B_3"
        Me.Label8B_3.Size = New System.Drawing.Size(45, 13)
        Me.Label8B_3.TabIndex = 108
        Me.Label8B_3.Text = "Label8B_2"
        Me.Label8B_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8B_3.UseMnemonic = False
        '
        'DateTimePicker8B_2
        '
        Me.DateTimePicker8B_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker8B_2.Location = New System.Drawing.Point(151, 111)
        Me.DateTimePicker8B_2.Name = "DateTimePicker8B_2"
        Me.DateTimePicker8B_2.ShowUpDown = True
        Me.DateTimePicker8B_2.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker8B_2.TabIndex = 2
        '
        'Button8B_1
        '
        Me.Button8B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8B_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button8B_1.Image = My.Resources.Resources.import1
        Me.Button8B_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8B_1.Location = New System.Drawing.Point(407, 373)
        Me.Button8B_1.Name = "Button8B_1"
        Me.Button8B_1.Size = New System.Drawing.Size(80, 32)
        Me.Button8B_1.TabIndex = 106
        Me.Button8B_1.Text = "Button8B_1"
        Me.Button8B_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8B_1.UseMnemonic = False
        Me.Button8B_1.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 477)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip2.TabIndex = 136
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 17)
        Me.Label5.Text = "Label5"
        '
        'Panel9B
        '
        Me.Panel9B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9B.Controls.Add(Me.Button9B_2)
        Me.Panel9B.Controls.Add(Me.Button9B_1)
        Me.Panel9B.Controls.Add(Me.TextBox9B_1)
        Me.Panel9B.Controls.Add(Me.Label9B_1)
        Me.Panel9B.Controls.Add(Me.Button10)
        Me.Panel9B.Controls.Add(Me.Panel4)
        Me.Panel9B.Location = New System.Drawing.Point(700, 432)
        Me.Panel9B.Name = "Panel9B"
        Me.Panel9B.Size = New System.Drawing.Size(506, 425)
        Me.Panel9B.TabIndex = 137
        '
        'Button9B_2
        '
        Me.Button9B_2.Location = New System.Drawing.Point(261, 93)
        Me.Button9B_2.Name = "Button9B_2"
        Me.Button9B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button9B_2.TabIndex = 135
        Me.Button9B_2.Text = "Button9B_2"
        Me.Button9B_2.UseMnemonic = False
        Me.Button9B_2.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Image = My.Resources.Resources.help21
        Me.Button10.Location = New System.Drawing.Point(472, 0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(32, 32)
        Me.Button10.TabIndex = 130
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.Label9B)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(504, 32)
        Me.Panel4.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(3, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "9B"
        Me.Label9.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox3.Image = My.Resources.Resources.user1_information
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'Label9B
        '
        Me.Label9B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9B.Location = New System.Drawing.Point(0, 0)
        Me.Label9B.Name = "Label9B"
        Me.Label9B.Size = New System.Drawing.Size(504, 32)
        Me.Label9B.TabIndex = 2
        Me.Label9B.Text = "Label9B"
        Me.Label9B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_reportAP
        '
        Me.Button_reportAP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_reportAP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_reportAP.Image = My.Resources.Resources.printer2
        Me.Button_reportAP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_reportAP.Location = New System.Drawing.Point(9, 440)
        Me.Button_reportAP.Name = "Button_reportAP"
        Me.Button_reportAP.Size = New System.Drawing.Size(90, 32)
        Me.Button_reportAP.TabIndex = 138
        Me.Button_reportAP.Text = "Report"
        Me.Button_reportAP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_reportAP.UseMnemonic = False
        Me.Button_reportAP.UseVisualStyleBackColor = True
        '
        'PictureBox2B_10
        '
        Me.PictureBox2B_10.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_10.Location = New System.Drawing.Point(354, 366)
        Me.PictureBox2B_10.Name = "PictureBox2B_10"
        Me.PictureBox2B_10.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_10.TabIndex = 135
        Me.PictureBox2B_10.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 357)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(331, 43)
        Me.GroupBox1.TabIndex = 134
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(103, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Label7"
        Me.Label7.UseMnemonic = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(32, 17)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(65, 20)
        Me.NumericUpDown1.TabIndex = 124
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormImposta_AP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1028, 499)
        Me.Controls.Add(Me.Button_reportAP)
        Me.Controls.Add(Me.Panel9B)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Panel1B)
        Me.Controls.Add(Me.Panel2B)
        Me.Controls.Add(Me.Panel3B)
        Me.Controls.Add(Me.Panel4B)
        Me.Controls.Add(Me.Panel6B)
        Me.Controls.Add(Me.Panel7B)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Open)
        Me.Controls.Add(Me.Button_Reload)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.Panel8B)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImposta_AP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormImpostaAP"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox2B_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel1B.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2B.ResumeLayout(False)
        Me.Panel2B.PerformLayout()
        CType(Me.PictureBox2B_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2B_5.ResumeLayout(False)
        Me.GroupBox2B_5.PerformLayout()
        Me.GroupBox2B_3.ResumeLayout(False)
        Me.GroupBox2B_4.ResumeLayout(False)
        Me.GroupBox2B_4.PerformLayout()
        CType(Me.NumericUpDown2B_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2B_2.ResumeLayout(False)
        Me.GroupBox2B_2.PerformLayout()
        Me.GroupBox2B_1.ResumeLayout(False)
        Me.GroupBox2B_1.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3B.ResumeLayout(False)
        Me.Panel3B.PerformLayout()
        CType(Me.PictureBox3B_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4B.ResumeLayout(False)
        Me.Panel4B.PerformLayout()
        CType(Me.PictureBox4B_1W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6B.ResumeLayout(False)
        Me.Panel6B.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9A.ResumeLayout(False)
        Me.Panel9A.PerformLayout()
        CType(Me.PictureBox9A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8A.ResumeLayout(False)
        Me.Panel8A.PerformLayout()
        CType(Me.PictureBox8A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7A.ResumeLayout(False)
        Me.Panel7A.PerformLayout()
        CType(Me.PictureBox7A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6A.ResumeLayout(False)
        Me.Panel6A.PerformLayout()
        CType(Me.PictureBox6A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4A.ResumeLayout(False)
        Me.Panel4A.PerformLayout()
        CType(Me.PictureBox4A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3A.ResumeLayout(False)
        Me.Panel3A.PerformLayout()
        CType(Me.PictureBox3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2A.ResumeLayout(False)
        Me.Panel2A.PerformLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1A.ResumeLayout(False)
        Me.Panel1A.PerformLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7B.ResumeLayout(False)
        Me.Panel7B.PerformLayout()
        Me.GroupBox7B_2.ResumeLayout(False)
        Me.GroupBox7B_2.PerformLayout()
        CType(Me.PictureBox7B_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7B_1.ResumeLayout(False)
        Me.GroupBox7B_1.PerformLayout()
        CType(Me.PictureBox7B_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8B.ResumeLayout(False)
        Me.Panel8B.PerformLayout()
        Me.GroupBox8B_1.ResumeLayout(False)
        Me.GroupBox8B_1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel9B.ResumeLayout(False)
        Me.Panel9B.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2B_2 As System.Windows.Forms.Label
    Friend WithEvents Label2B_1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2B_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2B_1 As System.Windows.Forms.Button
    Friend WithEvents Label2B_5 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2B_4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox3B_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button9B_1 As System.Windows.Forms.Button
    Friend WithEvents TextBox9B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9B_1 As System.Windows.Forms.Label
    Friend WithEvents Panel9A As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9A As System.Windows.Forms.Label
    Friend WithEvents PictureBox9A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel9B As System.Windows.Forms.Panel
    Friend WithEvents Button9B_2 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9B As System.Windows.Forms.Label
    Friend WithEvents Button_reportAP As System.Windows.Forms.Button
    Friend WithEvents PictureBox2B_10 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
End Class
