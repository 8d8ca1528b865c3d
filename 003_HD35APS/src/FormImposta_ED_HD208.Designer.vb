<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_ED_HD208
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label1B_17B = New System.Windows.Forms.Label()
        Me.Label1B_3B = New System.Windows.Forms.Label()
        Me.Label1B_4B = New System.Windows.Forms.Label()
        Me.Label1B_5B = New System.Windows.Forms.Label()
        Me.Label1B_6B = New System.Windows.Forms.Label()
        Me.Label1B_7B = New System.Windows.Forms.Label()
        Me.Label1B_8B = New System.Windows.Forms.Label()
        Me.Label1B_10B = New System.Windows.Forms.Label()
        Me.Label1B_14B = New System.Windows.Forms.Label()
        Me.Label1B_15B = New System.Windows.Forms.Label()
        Me.Label1B_18B = New System.Windows.Forms.Label()
        Me.Label1B_19A = New System.Windows.Forms.Label()
        Me.Label1B_19B = New System.Windows.Forms.Label()
        Me.Label2B = New System.Windows.Forms.Label()
        Me.TextBox2B_1 = New System.Windows.Forms.TextBox()
        Me.PictureBox2B_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_2W = New System.Windows.Forms.PictureBox()
        Me.TextBox2B_2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2B_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_3W = New System.Windows.Forms.PictureBox()
        Me.NumericUpDown2B_1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2B_2 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton2B_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2B_2 = New System.Windows.Forms.RadioButton()
        Me.Label2B_6 = New System.Windows.Forms.Label()
        Me.ComboBox2B_6 = New System.Windows.Forms.ComboBox()
        Me.Label3B_3 = New System.Windows.Forms.Label()
        Me.Button3B_1 = New System.Windows.Forms.Button()
        Me.ComboBox3B_1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox3B_4 = New System.Windows.Forms.PictureBox()
        Me.NumericUpDown3B_1 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox3B_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3B_1W = New System.Windows.Forms.PictureBox()
        Me.PictureBox3B_1WX = New System.Windows.Forms.PictureBox()
        Me.CheckBox3B_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3B_7 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker3B_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3B_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3B_3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3B_4 = New System.Windows.Forms.DateTimePicker()
        Me.PictureBox4B_1DW = New System.Windows.Forms.PictureBox()
        Me.Label4B_1 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_1A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_1_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_1B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_1_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_2 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_2A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_2_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_2B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_2_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_3 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_3A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_3_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_3B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_3_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_4 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_4A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_4_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_4B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_4_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_5 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_5A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_5_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_5B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_5_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_6 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_6A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_6_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_6B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_6_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_7 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_7A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_7_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_7B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_7_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_8 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_8A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_8_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_8B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_8_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_9 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_9A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_9_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_9B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_9_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_10 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_10A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_10_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_10B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_10_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_11 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_11A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_11_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_11B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_11_U = New System.Windows.Forms.CheckBox()
        Me.Label4B_12 = New System.Windows.Forms.Label()
        Me.NumericUpDown4B_12A = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_12_D = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown4B_12B = New System.Windows.Forms.NumericUpDown()
        Me.Ch_4B_12_U = New System.Windows.Forms.CheckBox()
        Me.Label5A = New System.Windows.Forms.Label()
        Me.Panel5A = New System.Windows.Forms.Panel()
        Me.RadioButton5B_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5B_2 = New System.Windows.Forms.RadioButton()
        Me.Label5B = New System.Windows.Forms.Label()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.Panel5B_1 = New System.Windows.Forms.Panel()
        Me.Panel5B_3 = New System.Windows.Forms.Panel()
        Me.Panel5B_4 = New System.Windows.Forms.Panel()
        Me.Panel5B_5 = New System.Windows.Forms.Panel()
        Me.Panel5B_6 = New System.Windows.Forms.Panel()
        Me.Panel5B_8 = New System.Windows.Forms.Panel()
        Me.Panel5B_7 = New System.Windows.Forms.Panel()
        Me.NumericUpDown5B_1 = New System.Windows.Forms.NumericUpDown()
        Me.Button5B_2 = New System.Windows.Forms.Button()
        Me.Label5B_7 = New System.Windows.Forms.Label()
        Me.NumericUpDown5B_2 = New System.Windows.Forms.NumericUpDown()
        Me.Button5B_3 = New System.Windows.Forms.Button()
        Me.Label5B_8 = New System.Windows.Forms.Label()
        Me.GroupBox5B_2 = New System.Windows.Forms.GroupBox()
        Me.TextBox5B_1 = New System.Windows.Forms.TextBox()
        Me.Button5B_1 = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label_cal = New System.Windows.Forms.Label()
        Me.Button_Prev = New System.Windows.Forms.Button()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.CheckBoxM_01 = New System.Windows.Forms.CheckBox()
        Me.LabelM_01 = New System.Windows.Forms.Label()
        Me.LabelR_01 = New System.Windows.Forms.Label()
        Me.LabelUM_01 = New System.Windows.Forms.Label()
        Me.TextBox8B_01 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_02 = New System.Windows.Forms.CheckBox()
        Me.LabelM_02 = New System.Windows.Forms.Label()
        Me.LabelR_02 = New System.Windows.Forms.Label()
        Me.LabelUM_02 = New System.Windows.Forms.Label()
        Me.TextBox8B_02 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_03 = New System.Windows.Forms.CheckBox()
        Me.LabelM_03 = New System.Windows.Forms.Label()
        Me.LabelR_03 = New System.Windows.Forms.Label()
        Me.LabelUM_03 = New System.Windows.Forms.Label()
        Me.TextBox8B_03 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_04 = New System.Windows.Forms.CheckBox()
        Me.LabelM_04 = New System.Windows.Forms.Label()
        Me.LabelR_04 = New System.Windows.Forms.Label()
        Me.LabelUM_04 = New System.Windows.Forms.Label()
        Me.TextBox8B_04 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_05 = New System.Windows.Forms.CheckBox()
        Me.LabelM_05 = New System.Windows.Forms.Label()
        Me.LabelR_05 = New System.Windows.Forms.Label()
        Me.LabelUM_05 = New System.Windows.Forms.Label()
        Me.TextBox8B_05 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_06 = New System.Windows.Forms.CheckBox()
        Me.LabelM_06 = New System.Windows.Forms.Label()
        Me.LabelR_06 = New System.Windows.Forms.Label()
        Me.LabelUM_06 = New System.Windows.Forms.Label()
        Me.TextBox8B_06 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_07 = New System.Windows.Forms.CheckBox()
        Me.LabelM_07 = New System.Windows.Forms.Label()
        Me.LabelR_07 = New System.Windows.Forms.Label()
        Me.LabelUM_07 = New System.Windows.Forms.Label()
        Me.TextBox8B_07 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_08 = New System.Windows.Forms.CheckBox()
        Me.LabelM_08 = New System.Windows.Forms.Label()
        Me.LabelR_08 = New System.Windows.Forms.Label()
        Me.LabelUM_08 = New System.Windows.Forms.Label()
        Me.TextBox8B_08 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_09 = New System.Windows.Forms.CheckBox()
        Me.LabelM_09 = New System.Windows.Forms.Label()
        Me.LabelR_09 = New System.Windows.Forms.Label()
        Me.LabelUM_09 = New System.Windows.Forms.Label()
        Me.TextBox8B_09 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_10 = New System.Windows.Forms.CheckBox()
        Me.LabelM_10 = New System.Windows.Forms.Label()
        Me.LabelR_10 = New System.Windows.Forms.Label()
        Me.LabelUM_10 = New System.Windows.Forms.Label()
        Me.TextBox8B_10 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_11 = New System.Windows.Forms.CheckBox()
        Me.LabelM_11 = New System.Windows.Forms.Label()
        Me.LabelR_11 = New System.Windows.Forms.Label()
        Me.LabelUM_11 = New System.Windows.Forms.Label()
        Me.TextBox8B_11 = New System.Windows.Forms.TextBox()
        Me.CheckBoxM_12 = New System.Windows.Forms.CheckBox()
        Me.LabelM_12 = New System.Windows.Forms.Label()
        Me.LabelR_12 = New System.Windows.Forms.Label()
        Me.LabelUM_12 = New System.Windows.Forms.Label()
        Me.TextBox8B_12 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9B_1 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S1 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I1 = New System.Windows.Forms.ComboBox()
        Me.Label9B_2 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S2 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I2 = New System.Windows.Forms.ComboBox()
        Me.Label9B_3 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S3 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I3 = New System.Windows.Forms.ComboBox()
        Me.Label9B_4 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S4 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I4 = New System.Windows.Forms.ComboBox()
        Me.Label9B_5 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S5 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I5 = New System.Windows.Forms.ComboBox()
        Me.Label9B_6 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S6 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I6 = New System.Windows.Forms.ComboBox()
        Me.Label9B_7 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S7 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I7 = New System.Windows.Forms.ComboBox()
        Me.Label9B_8 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S8 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I8 = New System.Windows.Forms.ComboBox()
        Me.Label9B_9 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S9 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I9 = New System.Windows.Forms.ComboBox()
        Me.Label9B_10 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S10 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I10 = New System.Windows.Forms.ComboBox()
        Me.Label9B_11 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S11 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I11 = New System.Windows.Forms.ComboBox()
        Me.Label9B_12 = New System.Windows.Forms.Label()
        Me.NumericUpDown_9B_S12 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_9B_I12 = New System.Windows.Forms.ComboBox()
        Me.Button_Open = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(716, 476)
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabControl1.TabPages.Add(Me.TabPage5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabControl1.TabPages.Add(Me.TabPage6)
        Me.TabPage7.Name = "TabPage7"
        Me.TabControl1.TabPages.Add(Me.TabPage7)
        Me.Label1B_17B.Location = New System.Drawing.Point(12, 12)
        Me.Label1B_17B.Name = "Label1B_17B"
        Me.Label1B_17B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_17B)
        Me.Label1B_3B.Location = New System.Drawing.Point(12, 36)
        Me.Label1B_3B.Name = "Label1B_3B"
        Me.Label1B_3B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_3B)
        Me.Label1B_4B.Location = New System.Drawing.Point(12, 60)
        Me.Label1B_4B.Name = "Label1B_4B"
        Me.Label1B_4B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_4B)
        Me.Label1B_5B.Location = New System.Drawing.Point(12, 84)
        Me.Label1B_5B.Name = "Label1B_5B"
        Me.Label1B_5B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_5B)
        Me.Label1B_6B.Location = New System.Drawing.Point(12, 108)
        Me.Label1B_6B.Name = "Label1B_6B"
        Me.Label1B_6B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_6B)
        Me.Label1B_7B.Location = New System.Drawing.Point(12, 132)
        Me.Label1B_7B.Name = "Label1B_7B"
        Me.Label1B_7B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_7B)
        Me.Label1B_8B.Location = New System.Drawing.Point(12, 156)
        Me.Label1B_8B.Name = "Label1B_8B"
        Me.Label1B_8B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_8B)
        Me.Label1B_10B.Location = New System.Drawing.Point(12, 180)
        Me.Label1B_10B.Name = "Label1B_10B"
        Me.Label1B_10B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_10B)
        Me.Label1B_14B.Location = New System.Drawing.Point(12, 204)
        Me.Label1B_14B.Name = "Label1B_14B"
        Me.Label1B_14B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_14B)
        Me.Label1B_15B.Location = New System.Drawing.Point(12, 228)
        Me.Label1B_15B.Name = "Label1B_15B"
        Me.Label1B_15B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_15B)
        Me.Label1B_18B.Location = New System.Drawing.Point(12, 252)
        Me.Label1B_18B.Name = "Label1B_18B"
        Me.Label1B_18B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_18B)
        Me.Label1B_19A.Location = New System.Drawing.Point(12, 276)
        Me.Label1B_19A.Name = "Label1B_19A"
        Me.Label1B_19A.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_19A)
        Me.Label1B_19B.Location = New System.Drawing.Point(12, 300)
        Me.Label1B_19B.Name = "Label1B_19B"
        Me.Label1B_19B.Size = New System.Drawing.Size(680, 20)
        Me.TabPage1.Controls.Add(Me.Label1B_19B)
        Me.Label2B.Location = New System.Drawing.Point(8, 8)
        Me.Label2B.Name = "Label2B"
        Me.Label2B.Size = New System.Drawing.Size(400, 18)
        Me.Label2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage2.Controls.Add(Me.Label2B)
        Me.TextBox2B_1.Location = New System.Drawing.Point(8, 36)
        Me.TextBox2B_1.Name = "TextBox2B_1"
        Me.TextBox2B_1.Size = New System.Drawing.Size(200, 20)
        Me.TabPage2.Controls.Add(Me.TextBox2B_1)
        Me.PictureBox2B_2.Location = New System.Drawing.Point(212, 38)
        Me.PictureBox2B_2.Name = "PictureBox2B_2"
        Me.PictureBox2B_2.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox2B_2.BackColor = System.Drawing.Color.Gold
        Me.PictureBox2B_2.Visible = False
        Me.TabPage2.Controls.Add(Me.PictureBox2B_2)
        Me.PictureBox2B_2W.Location = New System.Drawing.Point(230, 38)
        Me.PictureBox2B_2W.Name = "PictureBox2B_2W"
        Me.PictureBox2B_2W.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox2B_2W.BackColor = System.Drawing.Color.Red
        Me.PictureBox2B_2W.Visible = False
        Me.TabPage2.Controls.Add(Me.PictureBox2B_2W)
        Me.TextBox2B_2.Location = New System.Drawing.Point(8, 64)
        Me.TextBox2B_2.Name = "TextBox2B_2"
        Me.TextBox2B_2.Size = New System.Drawing.Size(200, 20)
        Me.TabPage2.Controls.Add(Me.TextBox2B_2)
        Me.PictureBox2B_3.Location = New System.Drawing.Point(212, 66)
        Me.PictureBox2B_3.Name = "PictureBox2B_3"
        Me.PictureBox2B_3.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox2B_3.BackColor = System.Drawing.Color.Gold
        Me.PictureBox2B_3.Visible = False
        Me.TabPage2.Controls.Add(Me.PictureBox2B_3)
        Me.PictureBox2B_3W.Location = New System.Drawing.Point(230, 66)
        Me.PictureBox2B_3W.Name = "PictureBox2B_3W"
        Me.PictureBox2B_3W.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox2B_3W.BackColor = System.Drawing.Color.Red
        Me.PictureBox2B_3W.Visible = False
        Me.TabPage2.Controls.Add(Me.PictureBox2B_3W)
        Me.NumericUpDown2B_1.Location = New System.Drawing.Point(8, 92)
        Me.NumericUpDown2B_1.Name = "NumericUpDown2B_1"
        Me.NumericUpDown2B_1.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown2B_1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.TabPage2.Controls.Add(Me.NumericUpDown2B_1)
        Me.NumericUpDown2B_2.Location = New System.Drawing.Point(112, 92)
        Me.NumericUpDown2B_2.Name = "NumericUpDown2B_2"
        Me.NumericUpDown2B_2.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown2B_2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.TabPage2.Controls.Add(Me.NumericUpDown2B_2)
        Me.RadioButton2B_1.Location = New System.Drawing.Point(8, 122)
        Me.RadioButton2B_1.Name = "RadioButton2B_1"
        Me.RadioButton2B_1.Size = New System.Drawing.Size(200, 20)
        Me.TabPage2.Controls.Add(Me.RadioButton2B_1)
        Me.RadioButton2B_2.Location = New System.Drawing.Point(212, 122)
        Me.RadioButton2B_2.Name = "RadioButton2B_2"
        Me.RadioButton2B_2.Size = New System.Drawing.Size(200, 20)
        Me.TabPage2.Controls.Add(Me.RadioButton2B_2)
        Me.Label2B_6.Location = New System.Drawing.Point(8, 153)
        Me.Label2B_6.Name = "Label2B_6"
        Me.Label2B_6.Size = New System.Drawing.Size(120, 18)
        Me.TabPage2.Controls.Add(Me.Label2B_6)
        Me.ComboBox2B_6.Location = New System.Drawing.Point(132, 150)
        Me.ComboBox2B_6.Name = "ComboBox2B_6"
        Me.ComboBox2B_6.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox2B_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage2.Controls.Add(Me.ComboBox2B_6)
        Me.Label3B_3.Location = New System.Drawing.Point(8, 8)
        Me.Label3B_3.Name = "Label3B_3"
        Me.Label3B_3.Size = New System.Drawing.Size(680, 36)
        Me.TabPage3.Controls.Add(Me.Label3B_3)
        Me.ComboBox3B_1.Location = New System.Drawing.Point(8, 50)
        Me.ComboBox3B_1.Name = "ComboBox3B_1"
        Me.ComboBox3B_1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox3B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage3.Controls.Add(Me.ComboBox3B_1)
        Me.PictureBox3B_4.Location = New System.Drawing.Point(162, 52)
        Me.PictureBox3B_4.Name = "PictureBox3B_4"
        Me.PictureBox3B_4.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox3B_4.BackColor = System.Drawing.Color.Gold
        Me.PictureBox3B_4.Visible = False
        Me.TabPage3.Controls.Add(Me.PictureBox3B_4)
        Me.NumericUpDown3B_1.Location = New System.Drawing.Point(8, 80)
        Me.NumericUpDown3B_1.Name = "NumericUpDown3B_1"
        Me.NumericUpDown3B_1.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown3B_1.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.TabPage3.Controls.Add(Me.NumericUpDown3B_1)
        Me.PictureBox3B_1.Location = New System.Drawing.Point(112, 82)
        Me.PictureBox3B_1.Name = "PictureBox3B_1"
        Me.PictureBox3B_1.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox3B_1.BackColor = System.Drawing.Color.Gold
        Me.PictureBox3B_1.Visible = False
        Me.TabPage3.Controls.Add(Me.PictureBox3B_1)
        Me.PictureBox3B_1W.Location = New System.Drawing.Point(130, 82)
        Me.PictureBox3B_1W.Name = "PictureBox3B_1W"
        Me.PictureBox3B_1W.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox3B_1W.BackColor = System.Drawing.Color.Red
        Me.PictureBox3B_1W.Visible = False
        Me.TabPage3.Controls.Add(Me.PictureBox3B_1W)
        Me.PictureBox3B_1WX.Location = New System.Drawing.Point(148, 82)
        Me.PictureBox3B_1WX.Name = "PictureBox3B_1WX"
        Me.PictureBox3B_1WX.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox3B_1WX.BackColor = System.Drawing.Color.Red
        Me.PictureBox3B_1WX.Visible = False
        Me.TabPage3.Controls.Add(Me.PictureBox3B_1WX)
        Me.CheckBox3B_1.Location = New System.Drawing.Point(8, 110)
        Me.CheckBox3B_1.Name = "CheckBox3B_1"
        Me.CheckBox3B_1.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_1)
        Me.CheckBox3B_2.Location = New System.Drawing.Point(178, 110)
        Me.CheckBox3B_2.Name = "CheckBox3B_2"
        Me.CheckBox3B_2.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_2)
        Me.CheckBox3B_3.Location = New System.Drawing.Point(348, 110)
        Me.CheckBox3B_3.Name = "CheckBox3B_3"
        Me.CheckBox3B_3.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_3)
        Me.CheckBox3B_4.Location = New System.Drawing.Point(518, 110)
        Me.CheckBox3B_4.Name = "CheckBox3B_4"
        Me.CheckBox3B_4.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_4)
        Me.CheckBox3B_5.Location = New System.Drawing.Point(8, 136)
        Me.CheckBox3B_5.Name = "CheckBox3B_5"
        Me.CheckBox3B_5.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_5)
        Me.CheckBox3B_6.Location = New System.Drawing.Point(178, 136)
        Me.CheckBox3B_6.Name = "CheckBox3B_6"
        Me.CheckBox3B_6.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_6)
        Me.CheckBox3B_7.Location = New System.Drawing.Point(348, 136)
        Me.CheckBox3B_7.Name = "CheckBox3B_7"
        Me.CheckBox3B_7.Size = New System.Drawing.Size(165, 20)
        Me.TabPage3.Controls.Add(Me.CheckBox3B_7)
        Me.DateTimePicker3B_1.Location = New System.Drawing.Point(8, 170)
        Me.DateTimePicker3B_1.Name = "DateTimePicker3B_1"
        Me.DateTimePicker3B_1.Size = New System.Drawing.Size(120, 20)
        Me.TabPage3.Controls.Add(Me.DateTimePicker3B_1)
        Me.DateTimePicker3B_2.Location = New System.Drawing.Point(132, 170)
        Me.DateTimePicker3B_2.Name = "DateTimePicker3B_2"
        Me.DateTimePicker3B_2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker3B_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker3B_2.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.DateTimePicker3B_2)
        Me.DateTimePicker3B_3.Location = New System.Drawing.Point(250, 170)
        Me.DateTimePicker3B_3.Name = "DateTimePicker3B_3"
        Me.DateTimePicker3B_3.Size = New System.Drawing.Size(120, 20)
        Me.TabPage3.Controls.Add(Me.DateTimePicker3B_3)
        Me.DateTimePicker3B_4.Location = New System.Drawing.Point(374, 170)
        Me.DateTimePicker3B_4.Name = "DateTimePicker3B_4"
        Me.DateTimePicker3B_4.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker3B_4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker3B_4.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.DateTimePicker3B_4)
        Me.Button3B_1.Location = New System.Drawing.Point(8, 210)
        Me.Button3B_1.Name = "Button3B_1"
        Me.Button3B_1.Size = New System.Drawing.Size(165, 23)
        Me.TabPage3.Controls.Add(Me.Button3B_1)
        Me.PictureBox4B_1DW.Location = New System.Drawing.Point(8, 6)
        Me.PictureBox4B_1DW.Name = "PictureBox4B_1DW"
        Me.PictureBox4B_1DW.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox4B_1DW.BackColor = System.Drawing.Color.Red
        Me.PictureBox4B_1DW.Visible = False
        Me.TabPage4.Controls.Add(Me.PictureBox4B_1DW)
        Me.Label4B_1.Location = New System.Drawing.Point(8, 27)
        Me.Label4B_1.Name = "Label4B_1"
        Me.Label4B_1.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_1)
        Me.NumericUpDown4B_1A.Location = New System.Drawing.Point(212, 24)
        Me.NumericUpDown4B_1A.Name = "NumericUpDown4B_1A"
        Me.NumericUpDown4B_1A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_1A.DecimalPlaces = 1
        Me.NumericUpDown4B_1A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_1A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_1A)
        Me.Ch_4B_1_D.Location = New System.Drawing.Point(306, 24)
        Me.Ch_4B_1_D.Name = "Ch_4B_1_D"
        Me.Ch_4B_1_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_1_D)
        Me.NumericUpDown4B_1B.Location = New System.Drawing.Point(372, 24)
        Me.NumericUpDown4B_1B.Name = "NumericUpDown4B_1B"
        Me.NumericUpDown4B_1B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_1B.DecimalPlaces = 1
        Me.NumericUpDown4B_1B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_1B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_1B)
        Me.Ch_4B_1_U.Location = New System.Drawing.Point(466, 24)
        Me.Ch_4B_1_U.Name = "Ch_4B_1_U"
        Me.Ch_4B_1_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_1_U)
        Me.Label4B_2.Location = New System.Drawing.Point(8, 53)
        Me.Label4B_2.Name = "Label4B_2"
        Me.Label4B_2.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_2)
        Me.NumericUpDown4B_2A.Location = New System.Drawing.Point(212, 50)
        Me.NumericUpDown4B_2A.Name = "NumericUpDown4B_2A"
        Me.NumericUpDown4B_2A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_2A.DecimalPlaces = 1
        Me.NumericUpDown4B_2A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_2A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_2A)
        Me.Ch_4B_2_D.Location = New System.Drawing.Point(306, 50)
        Me.Ch_4B_2_D.Name = "Ch_4B_2_D"
        Me.Ch_4B_2_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_2_D)
        Me.NumericUpDown4B_2B.Location = New System.Drawing.Point(372, 50)
        Me.NumericUpDown4B_2B.Name = "NumericUpDown4B_2B"
        Me.NumericUpDown4B_2B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_2B.DecimalPlaces = 1
        Me.NumericUpDown4B_2B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_2B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_2B)
        Me.Ch_4B_2_U.Location = New System.Drawing.Point(466, 50)
        Me.Ch_4B_2_U.Name = "Ch_4B_2_U"
        Me.Ch_4B_2_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_2_U)
        Me.Label4B_3.Location = New System.Drawing.Point(8, 79)
        Me.Label4B_3.Name = "Label4B_3"
        Me.Label4B_3.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_3)
        Me.NumericUpDown4B_3A.Location = New System.Drawing.Point(212, 76)
        Me.NumericUpDown4B_3A.Name = "NumericUpDown4B_3A"
        Me.NumericUpDown4B_3A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_3A.DecimalPlaces = 1
        Me.NumericUpDown4B_3A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_3A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_3A)
        Me.Ch_4B_3_D.Location = New System.Drawing.Point(306, 76)
        Me.Ch_4B_3_D.Name = "Ch_4B_3_D"
        Me.Ch_4B_3_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_3_D)
        Me.NumericUpDown4B_3B.Location = New System.Drawing.Point(372, 76)
        Me.NumericUpDown4B_3B.Name = "NumericUpDown4B_3B"
        Me.NumericUpDown4B_3B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_3B.DecimalPlaces = 1
        Me.NumericUpDown4B_3B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_3B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_3B)
        Me.Ch_4B_3_U.Location = New System.Drawing.Point(466, 76)
        Me.Ch_4B_3_U.Name = "Ch_4B_3_U"
        Me.Ch_4B_3_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_3_U)
        Me.Label4B_4.Location = New System.Drawing.Point(8, 105)
        Me.Label4B_4.Name = "Label4B_4"
        Me.Label4B_4.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_4)
        Me.NumericUpDown4B_4A.Location = New System.Drawing.Point(212, 102)
        Me.NumericUpDown4B_4A.Name = "NumericUpDown4B_4A"
        Me.NumericUpDown4B_4A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_4A.DecimalPlaces = 1
        Me.NumericUpDown4B_4A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_4A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_4A)
        Me.Ch_4B_4_D.Location = New System.Drawing.Point(306, 102)
        Me.Ch_4B_4_D.Name = "Ch_4B_4_D"
        Me.Ch_4B_4_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_4_D)
        Me.NumericUpDown4B_4B.Location = New System.Drawing.Point(372, 102)
        Me.NumericUpDown4B_4B.Name = "NumericUpDown4B_4B"
        Me.NumericUpDown4B_4B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_4B.DecimalPlaces = 1
        Me.NumericUpDown4B_4B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_4B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_4B)
        Me.Ch_4B_4_U.Location = New System.Drawing.Point(466, 102)
        Me.Ch_4B_4_U.Name = "Ch_4B_4_U"
        Me.Ch_4B_4_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_4_U)
        Me.Label4B_5.Location = New System.Drawing.Point(8, 131)
        Me.Label4B_5.Name = "Label4B_5"
        Me.Label4B_5.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_5)
        Me.NumericUpDown4B_5A.Location = New System.Drawing.Point(212, 128)
        Me.NumericUpDown4B_5A.Name = "NumericUpDown4B_5A"
        Me.NumericUpDown4B_5A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_5A.DecimalPlaces = 1
        Me.NumericUpDown4B_5A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_5A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_5A)
        Me.Ch_4B_5_D.Location = New System.Drawing.Point(306, 128)
        Me.Ch_4B_5_D.Name = "Ch_4B_5_D"
        Me.Ch_4B_5_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_5_D)
        Me.NumericUpDown4B_5B.Location = New System.Drawing.Point(372, 128)
        Me.NumericUpDown4B_5B.Name = "NumericUpDown4B_5B"
        Me.NumericUpDown4B_5B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_5B.DecimalPlaces = 1
        Me.NumericUpDown4B_5B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_5B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_5B)
        Me.Ch_4B_5_U.Location = New System.Drawing.Point(466, 128)
        Me.Ch_4B_5_U.Name = "Ch_4B_5_U"
        Me.Ch_4B_5_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_5_U)
        Me.Label4B_6.Location = New System.Drawing.Point(8, 157)
        Me.Label4B_6.Name = "Label4B_6"
        Me.Label4B_6.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_6)
        Me.NumericUpDown4B_6A.Location = New System.Drawing.Point(212, 154)
        Me.NumericUpDown4B_6A.Name = "NumericUpDown4B_6A"
        Me.NumericUpDown4B_6A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_6A.DecimalPlaces = 1
        Me.NumericUpDown4B_6A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_6A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_6A)
        Me.Ch_4B_6_D.Location = New System.Drawing.Point(306, 154)
        Me.Ch_4B_6_D.Name = "Ch_4B_6_D"
        Me.Ch_4B_6_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_6_D)
        Me.NumericUpDown4B_6B.Location = New System.Drawing.Point(372, 154)
        Me.NumericUpDown4B_6B.Name = "NumericUpDown4B_6B"
        Me.NumericUpDown4B_6B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_6B.DecimalPlaces = 1
        Me.NumericUpDown4B_6B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_6B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_6B)
        Me.Ch_4B_6_U.Location = New System.Drawing.Point(466, 154)
        Me.Ch_4B_6_U.Name = "Ch_4B_6_U"
        Me.Ch_4B_6_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_6_U)
        Me.Label4B_7.Location = New System.Drawing.Point(8, 183)
        Me.Label4B_7.Name = "Label4B_7"
        Me.Label4B_7.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_7)
        Me.NumericUpDown4B_7A.Location = New System.Drawing.Point(212, 180)
        Me.NumericUpDown4B_7A.Name = "NumericUpDown4B_7A"
        Me.NumericUpDown4B_7A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_7A.DecimalPlaces = 1
        Me.NumericUpDown4B_7A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_7A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_7A)
        Me.Ch_4B_7_D.Location = New System.Drawing.Point(306, 180)
        Me.Ch_4B_7_D.Name = "Ch_4B_7_D"
        Me.Ch_4B_7_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_7_D)
        Me.NumericUpDown4B_7B.Location = New System.Drawing.Point(372, 180)
        Me.NumericUpDown4B_7B.Name = "NumericUpDown4B_7B"
        Me.NumericUpDown4B_7B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_7B.DecimalPlaces = 1
        Me.NumericUpDown4B_7B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_7B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_7B)
        Me.Ch_4B_7_U.Location = New System.Drawing.Point(466, 180)
        Me.Ch_4B_7_U.Name = "Ch_4B_7_U"
        Me.Ch_4B_7_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_7_U)
        Me.Label4B_8.Location = New System.Drawing.Point(8, 209)
        Me.Label4B_8.Name = "Label4B_8"
        Me.Label4B_8.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_8)
        Me.NumericUpDown4B_8A.Location = New System.Drawing.Point(212, 206)
        Me.NumericUpDown4B_8A.Name = "NumericUpDown4B_8A"
        Me.NumericUpDown4B_8A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_8A.DecimalPlaces = 1
        Me.NumericUpDown4B_8A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_8A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_8A)
        Me.Ch_4B_8_D.Location = New System.Drawing.Point(306, 206)
        Me.Ch_4B_8_D.Name = "Ch_4B_8_D"
        Me.Ch_4B_8_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_8_D)
        Me.NumericUpDown4B_8B.Location = New System.Drawing.Point(372, 206)
        Me.NumericUpDown4B_8B.Name = "NumericUpDown4B_8B"
        Me.NumericUpDown4B_8B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_8B.DecimalPlaces = 1
        Me.NumericUpDown4B_8B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_8B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_8B)
        Me.Ch_4B_8_U.Location = New System.Drawing.Point(466, 206)
        Me.Ch_4B_8_U.Name = "Ch_4B_8_U"
        Me.Ch_4B_8_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_8_U)
        Me.Label4B_9.Location = New System.Drawing.Point(8, 235)
        Me.Label4B_9.Name = "Label4B_9"
        Me.Label4B_9.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_9)
        Me.NumericUpDown4B_9A.Location = New System.Drawing.Point(212, 232)
        Me.NumericUpDown4B_9A.Name = "NumericUpDown4B_9A"
        Me.NumericUpDown4B_9A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_9A.DecimalPlaces = 1
        Me.NumericUpDown4B_9A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_9A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_9A)
        Me.Ch_4B_9_D.Location = New System.Drawing.Point(306, 232)
        Me.Ch_4B_9_D.Name = "Ch_4B_9_D"
        Me.Ch_4B_9_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_9_D)
        Me.NumericUpDown4B_9B.Location = New System.Drawing.Point(372, 232)
        Me.NumericUpDown4B_9B.Name = "NumericUpDown4B_9B"
        Me.NumericUpDown4B_9B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_9B.DecimalPlaces = 1
        Me.NumericUpDown4B_9B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_9B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_9B)
        Me.Ch_4B_9_U.Location = New System.Drawing.Point(466, 232)
        Me.Ch_4B_9_U.Name = "Ch_4B_9_U"
        Me.Ch_4B_9_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_9_U)
        Me.Label4B_10.Location = New System.Drawing.Point(8, 261)
        Me.Label4B_10.Name = "Label4B_10"
        Me.Label4B_10.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_10)
        Me.NumericUpDown4B_10A.Location = New System.Drawing.Point(212, 258)
        Me.NumericUpDown4B_10A.Name = "NumericUpDown4B_10A"
        Me.NumericUpDown4B_10A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_10A.DecimalPlaces = 1
        Me.NumericUpDown4B_10A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_10A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_10A)
        Me.Ch_4B_10_D.Location = New System.Drawing.Point(306, 258)
        Me.Ch_4B_10_D.Name = "Ch_4B_10_D"
        Me.Ch_4B_10_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_10_D)
        Me.NumericUpDown4B_10B.Location = New System.Drawing.Point(372, 258)
        Me.NumericUpDown4B_10B.Name = "NumericUpDown4B_10B"
        Me.NumericUpDown4B_10B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_10B.DecimalPlaces = 1
        Me.NumericUpDown4B_10B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_10B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_10B)
        Me.Ch_4B_10_U.Location = New System.Drawing.Point(466, 258)
        Me.Ch_4B_10_U.Name = "Ch_4B_10_U"
        Me.Ch_4B_10_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_10_U)
        Me.Label4B_11.Location = New System.Drawing.Point(8, 287)
        Me.Label4B_11.Name = "Label4B_11"
        Me.Label4B_11.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_11)
        Me.NumericUpDown4B_11A.Location = New System.Drawing.Point(212, 284)
        Me.NumericUpDown4B_11A.Name = "NumericUpDown4B_11A"
        Me.NumericUpDown4B_11A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_11A.DecimalPlaces = 1
        Me.NumericUpDown4B_11A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_11A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_11A)
        Me.Ch_4B_11_D.Location = New System.Drawing.Point(306, 284)
        Me.Ch_4B_11_D.Name = "Ch_4B_11_D"
        Me.Ch_4B_11_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_11_D)
        Me.NumericUpDown4B_11B.Location = New System.Drawing.Point(372, 284)
        Me.NumericUpDown4B_11B.Name = "NumericUpDown4B_11B"
        Me.NumericUpDown4B_11B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_11B.DecimalPlaces = 1
        Me.NumericUpDown4B_11B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_11B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_11B)
        Me.Ch_4B_11_U.Location = New System.Drawing.Point(466, 284)
        Me.Ch_4B_11_U.Name = "Ch_4B_11_U"
        Me.Ch_4B_11_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_11_U)
        Me.Label4B_12.Location = New System.Drawing.Point(8, 313)
        Me.Label4B_12.Name = "Label4B_12"
        Me.Label4B_12.Size = New System.Drawing.Size(200, 18)
        Me.TabPage4.Controls.Add(Me.Label4B_12)
        Me.NumericUpDown4B_12A.Location = New System.Drawing.Point(212, 310)
        Me.NumericUpDown4B_12A.Name = "NumericUpDown4B_12A"
        Me.NumericUpDown4B_12A.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_12A.DecimalPlaces = 1
        Me.NumericUpDown4B_12A.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_12A.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_12A)
        Me.Ch_4B_12_D.Location = New System.Drawing.Point(306, 310)
        Me.Ch_4B_12_D.Name = "Ch_4B_12_D"
        Me.Ch_4B_12_D.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_12_D)
        Me.NumericUpDown4B_12B.Location = New System.Drawing.Point(372, 310)
        Me.NumericUpDown4B_12B.Name = "NumericUpDown4B_12B"
        Me.NumericUpDown4B_12B.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown4B_12B.DecimalPlaces = 1
        Me.NumericUpDown4B_12B.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown4B_12B.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown4B_12B)
        Me.Ch_4B_12_U.Location = New System.Drawing.Point(466, 310)
        Me.Ch_4B_12_U.Name = "Ch_4B_12_U"
        Me.Ch_4B_12_U.Size = New System.Drawing.Size(60, 20)
        Me.TabPage4.Controls.Add(Me.Ch_4B_12_U)
        Me.Label5A.Location = New System.Drawing.Point(8, 8)
        Me.Label5A.Name = "Label5A"
        Me.Label5A.Size = New System.Drawing.Size(330, 18)
        Me.Label5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage5.Controls.Add(Me.Label5A)
        Me.Panel5A.Location = New System.Drawing.Point(8, 28)
        Me.Panel5A.Name = "Panel5A"
        Me.Panel5A.Size = New System.Drawing.Size(330, 28)
        Me.TabPage5.Controls.Add(Me.Panel5A)
        Me.RadioButton5B_1.Location = New System.Drawing.Point(4, 4)
        Me.RadioButton5B_1.Name = "RadioButton5B_1"
        Me.RadioButton5B_1.Size = New System.Drawing.Size(150, 20)
        Me.Panel5A.Controls.Add(Me.RadioButton5B_1)
        Me.RadioButton5B_2.Location = New System.Drawing.Point(160, 4)
        Me.RadioButton5B_2.Name = "RadioButton5B_2"
        Me.RadioButton5B_2.Size = New System.Drawing.Size(150, 20)
        Me.Panel5A.Controls.Add(Me.RadioButton5B_2)
        Me.Label5B.Location = New System.Drawing.Point(8, 62)
        Me.Label5B.Name = "Label5B"
        Me.Label5B.Size = New System.Drawing.Size(680, 18)
        Me.TabPage5.Controls.Add(Me.Label5B)
        Me.RadioButton19.Location = New System.Drawing.Point(8, 84)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(150, 20)
        Me.TabPage5.Controls.Add(Me.RadioButton19)
        Me.RadioButton21.Location = New System.Drawing.Point(160, 84)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(150, 20)
        Me.TabPage5.Controls.Add(Me.RadioButton21)
        Me.RadioButton22.Location = New System.Drawing.Point(312, 84)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(150, 20)
        Me.TabPage5.Controls.Add(Me.RadioButton22)
        Me.Panel5B_1.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_1.Name = "Panel5B_1"
        Me.Panel5B_1.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_1)
        Me.Panel5B_3.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_3.Name = "Panel5B_3"
        Me.Panel5B_3.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_3)
        Me.Panel5B_4.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_4.Name = "Panel5B_4"
        Me.Panel5B_4.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_4)
        Me.Panel5B_5.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_5.Name = "Panel5B_5"
        Me.Panel5B_5.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_5)
        Me.Panel5B_6.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_6.Name = "Panel5B_6"
        Me.Panel5B_6.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_6)
        Me.Panel5B_8.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_8.Name = "Panel5B_8"
        Me.Panel5B_8.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_8)
        Me.Panel5B_7.Location = New System.Drawing.Point(8, 110)
        Me.Panel5B_7.Name = "Panel5B_7"
        Me.Panel5B_7.Size = New System.Drawing.Size(330, 120)
        Me.TabPage5.Controls.Add(Me.Panel5B_7)
        Me.NumericUpDown5B_1.Location = New System.Drawing.Point(4, 8)
        Me.NumericUpDown5B_1.Name = "NumericUpDown5B_1"
        Me.NumericUpDown5B_1.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown5B_1.DecimalPlaces = 1
        Me.Panel5B_7.Controls.Add(Me.NumericUpDown5B_1)
        Me.Button5B_2.Location = New System.Drawing.Point(100, 6)
        Me.Button5B_2.Name = "Button5B_2"
        Me.Button5B_2.Size = New System.Drawing.Size(120, 24)
        Me.Panel5B_7.Controls.Add(Me.Button5B_2)
        Me.Label5B_7.Location = New System.Drawing.Point(226, 10)
        Me.Label5B_7.Name = "Label5B_7"
        Me.Label5B_7.Size = New System.Drawing.Size(60, 18)
        Me.Panel5B_7.Controls.Add(Me.Label5B_7)
        Me.NumericUpDown5B_2.Location = New System.Drawing.Point(4, 40)
        Me.NumericUpDown5B_2.Name = "NumericUpDown5B_2"
        Me.NumericUpDown5B_2.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown5B_2.DecimalPlaces = 1
        Me.Panel5B_7.Controls.Add(Me.NumericUpDown5B_2)
        Me.Button5B_3.Location = New System.Drawing.Point(100, 38)
        Me.Button5B_3.Name = "Button5B_3"
        Me.Button5B_3.Size = New System.Drawing.Size(120, 24)
        Me.Panel5B_7.Controls.Add(Me.Button5B_3)
        Me.Label5B_8.Location = New System.Drawing.Point(226, 42)
        Me.Label5B_8.Name = "Label5B_8"
        Me.Label5B_8.Size = New System.Drawing.Size(60, 18)
        Me.Panel5B_7.Controls.Add(Me.Label5B_8)
        Me.GroupBox5B_2.Location = New System.Drawing.Point(344, 110)
        Me.GroupBox5B_2.Name = "GroupBox5B_2"
        Me.GroupBox5B_2.Size = New System.Drawing.Size(350, 200)
        Me.TabPage5.Controls.Add(Me.GroupBox5B_2)
        Me.TextBox5B_1.Location = New System.Drawing.Point(8, 22)
        Me.TextBox5B_1.Name = "TextBox5B_1"
        Me.TextBox5B_1.Size = New System.Drawing.Size(160, 20)
        Me.GroupBox5B_2.Controls.Add(Me.TextBox5B_1)
        Me.Button5B_1.Location = New System.Drawing.Point(176, 20)
        Me.Button5B_1.Name = "Button5B_1"
        Me.Button5B_1.Size = New System.Drawing.Size(160, 24)
        Me.GroupBox5B_2.Controls.Add(Me.Button5B_1)
        Me.RadioButton3.Location = New System.Drawing.Point(8, 54)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(330, 20)
        Me.GroupBox5B_2.Controls.Add(Me.RadioButton3)
        Me.RadioButton4.Location = New System.Drawing.Point(8, 78)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(330, 20)
        Me.GroupBox5B_2.Controls.Add(Me.RadioButton4)
        Me.Label_cal.Location = New System.Drawing.Point(8, 104)
        Me.Label_cal.Name = "Label_cal"
        Me.Label_cal.Size = New System.Drawing.Size(330, 56)
        Me.GroupBox5B_2.Controls.Add(Me.Label_cal)
        Me.Button_Prev.Location = New System.Drawing.Point(8, 166)
        Me.Button_Prev.Name = "Button_Prev"
        Me.Button_Prev.Size = New System.Drawing.Size(90, 26)
        Me.GroupBox5B_2.Controls.Add(Me.Button_Prev)
        Me.Button_Next.Location = New System.Drawing.Point(246, 166)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(90, 26)
        Me.GroupBox5B_2.Controls.Add(Me.Button_Next)
        Me.CheckBoxM_01.Location = New System.Drawing.Point(8, 30)
        Me.CheckBoxM_01.Name = "CheckBoxM_01"
        Me.CheckBoxM_01.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_01)
        Me.LabelM_01.Location = New System.Drawing.Point(30, 33)
        Me.LabelM_01.Name = "LabelM_01"
        Me.LabelM_01.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_01)
        Me.LabelR_01.Location = New System.Drawing.Point(184, 33)
        Me.LabelR_01.Name = "LabelR_01"
        Me.LabelR_01.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_01)
        Me.LabelUM_01.Location = New System.Drawing.Point(268, 33)
        Me.LabelUM_01.Name = "LabelUM_01"
        Me.LabelUM_01.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_01)
        Me.TextBox8B_01.Location = New System.Drawing.Point(332, 30)
        Me.TextBox8B_01.Name = "TextBox8B_01"
        Me.TextBox8B_01.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_01)
        Me.CheckBoxM_02.Location = New System.Drawing.Point(8, 56)
        Me.CheckBoxM_02.Name = "CheckBoxM_02"
        Me.CheckBoxM_02.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_02)
        Me.LabelM_02.Location = New System.Drawing.Point(30, 59)
        Me.LabelM_02.Name = "LabelM_02"
        Me.LabelM_02.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_02)
        Me.LabelR_02.Location = New System.Drawing.Point(184, 59)
        Me.LabelR_02.Name = "LabelR_02"
        Me.LabelR_02.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_02)
        Me.LabelUM_02.Location = New System.Drawing.Point(268, 59)
        Me.LabelUM_02.Name = "LabelUM_02"
        Me.LabelUM_02.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_02)
        Me.TextBox8B_02.Location = New System.Drawing.Point(332, 56)
        Me.TextBox8B_02.Name = "TextBox8B_02"
        Me.TextBox8B_02.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_02)
        Me.CheckBoxM_03.Location = New System.Drawing.Point(8, 82)
        Me.CheckBoxM_03.Name = "CheckBoxM_03"
        Me.CheckBoxM_03.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_03)
        Me.LabelM_03.Location = New System.Drawing.Point(30, 85)
        Me.LabelM_03.Name = "LabelM_03"
        Me.LabelM_03.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_03)
        Me.LabelR_03.Location = New System.Drawing.Point(184, 85)
        Me.LabelR_03.Name = "LabelR_03"
        Me.LabelR_03.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_03)
        Me.LabelUM_03.Location = New System.Drawing.Point(268, 85)
        Me.LabelUM_03.Name = "LabelUM_03"
        Me.LabelUM_03.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_03)
        Me.TextBox8B_03.Location = New System.Drawing.Point(332, 82)
        Me.TextBox8B_03.Name = "TextBox8B_03"
        Me.TextBox8B_03.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_03)
        Me.CheckBoxM_04.Location = New System.Drawing.Point(8, 108)
        Me.CheckBoxM_04.Name = "CheckBoxM_04"
        Me.CheckBoxM_04.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_04)
        Me.LabelM_04.Location = New System.Drawing.Point(30, 111)
        Me.LabelM_04.Name = "LabelM_04"
        Me.LabelM_04.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_04)
        Me.LabelR_04.Location = New System.Drawing.Point(184, 111)
        Me.LabelR_04.Name = "LabelR_04"
        Me.LabelR_04.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_04)
        Me.LabelUM_04.Location = New System.Drawing.Point(268, 111)
        Me.LabelUM_04.Name = "LabelUM_04"
        Me.LabelUM_04.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_04)
        Me.TextBox8B_04.Location = New System.Drawing.Point(332, 108)
        Me.TextBox8B_04.Name = "TextBox8B_04"
        Me.TextBox8B_04.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_04)
        Me.CheckBoxM_05.Location = New System.Drawing.Point(8, 134)
        Me.CheckBoxM_05.Name = "CheckBoxM_05"
        Me.CheckBoxM_05.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_05)
        Me.LabelM_05.Location = New System.Drawing.Point(30, 137)
        Me.LabelM_05.Name = "LabelM_05"
        Me.LabelM_05.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_05)
        Me.LabelR_05.Location = New System.Drawing.Point(184, 137)
        Me.LabelR_05.Name = "LabelR_05"
        Me.LabelR_05.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_05)
        Me.LabelUM_05.Location = New System.Drawing.Point(268, 137)
        Me.LabelUM_05.Name = "LabelUM_05"
        Me.LabelUM_05.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_05)
        Me.TextBox8B_05.Location = New System.Drawing.Point(332, 134)
        Me.TextBox8B_05.Name = "TextBox8B_05"
        Me.TextBox8B_05.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_05)
        Me.CheckBoxM_06.Location = New System.Drawing.Point(8, 160)
        Me.CheckBoxM_06.Name = "CheckBoxM_06"
        Me.CheckBoxM_06.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_06)
        Me.LabelM_06.Location = New System.Drawing.Point(30, 163)
        Me.LabelM_06.Name = "LabelM_06"
        Me.LabelM_06.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_06)
        Me.LabelR_06.Location = New System.Drawing.Point(184, 163)
        Me.LabelR_06.Name = "LabelR_06"
        Me.LabelR_06.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_06)
        Me.LabelUM_06.Location = New System.Drawing.Point(268, 163)
        Me.LabelUM_06.Name = "LabelUM_06"
        Me.LabelUM_06.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_06)
        Me.TextBox8B_06.Location = New System.Drawing.Point(332, 160)
        Me.TextBox8B_06.Name = "TextBox8B_06"
        Me.TextBox8B_06.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_06)
        Me.CheckBoxM_07.Location = New System.Drawing.Point(8, 186)
        Me.CheckBoxM_07.Name = "CheckBoxM_07"
        Me.CheckBoxM_07.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_07)
        Me.LabelM_07.Location = New System.Drawing.Point(30, 189)
        Me.LabelM_07.Name = "LabelM_07"
        Me.LabelM_07.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_07)
        Me.LabelR_07.Location = New System.Drawing.Point(184, 189)
        Me.LabelR_07.Name = "LabelR_07"
        Me.LabelR_07.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_07)
        Me.LabelUM_07.Location = New System.Drawing.Point(268, 189)
        Me.LabelUM_07.Name = "LabelUM_07"
        Me.LabelUM_07.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_07)
        Me.TextBox8B_07.Location = New System.Drawing.Point(332, 186)
        Me.TextBox8B_07.Name = "TextBox8B_07"
        Me.TextBox8B_07.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_07)
        Me.CheckBoxM_08.Location = New System.Drawing.Point(8, 212)
        Me.CheckBoxM_08.Name = "CheckBoxM_08"
        Me.CheckBoxM_08.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_08)
        Me.LabelM_08.Location = New System.Drawing.Point(30, 215)
        Me.LabelM_08.Name = "LabelM_08"
        Me.LabelM_08.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_08)
        Me.LabelR_08.Location = New System.Drawing.Point(184, 215)
        Me.LabelR_08.Name = "LabelR_08"
        Me.LabelR_08.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_08)
        Me.LabelUM_08.Location = New System.Drawing.Point(268, 215)
        Me.LabelUM_08.Name = "LabelUM_08"
        Me.LabelUM_08.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_08)
        Me.TextBox8B_08.Location = New System.Drawing.Point(332, 212)
        Me.TextBox8B_08.Name = "TextBox8B_08"
        Me.TextBox8B_08.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_08)
        Me.CheckBoxM_09.Location = New System.Drawing.Point(8, 238)
        Me.CheckBoxM_09.Name = "CheckBoxM_09"
        Me.CheckBoxM_09.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_09)
        Me.LabelM_09.Location = New System.Drawing.Point(30, 241)
        Me.LabelM_09.Name = "LabelM_09"
        Me.LabelM_09.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_09)
        Me.LabelR_09.Location = New System.Drawing.Point(184, 241)
        Me.LabelR_09.Name = "LabelR_09"
        Me.LabelR_09.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_09)
        Me.LabelUM_09.Location = New System.Drawing.Point(268, 241)
        Me.LabelUM_09.Name = "LabelUM_09"
        Me.LabelUM_09.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_09)
        Me.TextBox8B_09.Location = New System.Drawing.Point(332, 238)
        Me.TextBox8B_09.Name = "TextBox8B_09"
        Me.TextBox8B_09.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_09)
        Me.CheckBoxM_10.Location = New System.Drawing.Point(8, 264)
        Me.CheckBoxM_10.Name = "CheckBoxM_10"
        Me.CheckBoxM_10.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_10)
        Me.LabelM_10.Location = New System.Drawing.Point(30, 267)
        Me.LabelM_10.Name = "LabelM_10"
        Me.LabelM_10.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_10)
        Me.LabelR_10.Location = New System.Drawing.Point(184, 267)
        Me.LabelR_10.Name = "LabelR_10"
        Me.LabelR_10.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_10)
        Me.LabelUM_10.Location = New System.Drawing.Point(268, 267)
        Me.LabelUM_10.Name = "LabelUM_10"
        Me.LabelUM_10.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_10)
        Me.TextBox8B_10.Location = New System.Drawing.Point(332, 264)
        Me.TextBox8B_10.Name = "TextBox8B_10"
        Me.TextBox8B_10.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_10)
        Me.CheckBoxM_11.Location = New System.Drawing.Point(8, 290)
        Me.CheckBoxM_11.Name = "CheckBoxM_11"
        Me.CheckBoxM_11.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_11)
        Me.LabelM_11.Location = New System.Drawing.Point(30, 293)
        Me.LabelM_11.Name = "LabelM_11"
        Me.LabelM_11.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_11)
        Me.LabelR_11.Location = New System.Drawing.Point(184, 293)
        Me.LabelR_11.Name = "LabelR_11"
        Me.LabelR_11.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_11)
        Me.LabelUM_11.Location = New System.Drawing.Point(268, 293)
        Me.LabelUM_11.Name = "LabelUM_11"
        Me.LabelUM_11.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_11)
        Me.TextBox8B_11.Location = New System.Drawing.Point(332, 290)
        Me.TextBox8B_11.Name = "TextBox8B_11"
        Me.TextBox8B_11.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_11)
        Me.CheckBoxM_12.Location = New System.Drawing.Point(8, 316)
        Me.CheckBoxM_12.Name = "CheckBoxM_12"
        Me.CheckBoxM_12.Size = New System.Drawing.Size(20, 20)
        Me.TabPage6.Controls.Add(Me.CheckBoxM_12)
        Me.LabelM_12.Location = New System.Drawing.Point(30, 319)
        Me.LabelM_12.Name = "LabelM_12"
        Me.LabelM_12.Size = New System.Drawing.Size(150, 18)
        Me.TabPage6.Controls.Add(Me.LabelM_12)
        Me.LabelR_12.Location = New System.Drawing.Point(184, 319)
        Me.LabelR_12.Name = "LabelR_12"
        Me.LabelR_12.Size = New System.Drawing.Size(80, 18)
        Me.TabPage6.Controls.Add(Me.LabelR_12)
        Me.LabelUM_12.Location = New System.Drawing.Point(268, 319)
        Me.LabelUM_12.Name = "LabelUM_12"
        Me.LabelUM_12.Size = New System.Drawing.Size(60, 18)
        Me.TabPage6.Controls.Add(Me.LabelUM_12)
        Me.TextBox8B_12.Location = New System.Drawing.Point(332, 316)
        Me.TextBox8B_12.Name = "TextBox8B_12"
        Me.TextBox8B_12.Size = New System.Drawing.Size(180, 20)
        Me.TabPage6.Controls.Add(Me.TextBox8B_12)
        Me.Panel9.Location = New System.Drawing.Point(4, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(700, 440)
        Me.TabPage7.Controls.Add(Me.Panel9)
        Me.Label9B_1.Location = New System.Drawing.Point(4, 11)
        Me.Label9B_1.Name = "Label9B_1"
        Me.Label9B_1.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_1)
        Me.NumericUpDown_9B_S1.Location = New System.Drawing.Point(208, 8)
        Me.NumericUpDown_9B_S1.Name = "NumericUpDown_9B_S1"
        Me.NumericUpDown_9B_S1.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S1.DecimalPlaces = 1
        Me.NumericUpDown_9B_S1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S1)
        Me.ComboBox_9B_I1.Location = New System.Drawing.Point(302, 8)
        Me.ComboBox_9B_I1.Name = "ComboBox_9B_I1"
        Me.ComboBox_9B_I1.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I1)
        Me.Label9B_2.Location = New System.Drawing.Point(4, 37)
        Me.Label9B_2.Name = "Label9B_2"
        Me.Label9B_2.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_2)
        Me.NumericUpDown_9B_S2.Location = New System.Drawing.Point(208, 34)
        Me.NumericUpDown_9B_S2.Name = "NumericUpDown_9B_S2"
        Me.NumericUpDown_9B_S2.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S2.DecimalPlaces = 1
        Me.NumericUpDown_9B_S2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S2)
        Me.ComboBox_9B_I2.Location = New System.Drawing.Point(302, 34)
        Me.ComboBox_9B_I2.Name = "ComboBox_9B_I2"
        Me.ComboBox_9B_I2.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I2)
        Me.Label9B_3.Location = New System.Drawing.Point(4, 63)
        Me.Label9B_3.Name = "Label9B_3"
        Me.Label9B_3.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_3)
        Me.NumericUpDown_9B_S3.Location = New System.Drawing.Point(208, 60)
        Me.NumericUpDown_9B_S3.Name = "NumericUpDown_9B_S3"
        Me.NumericUpDown_9B_S3.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S3.DecimalPlaces = 1
        Me.NumericUpDown_9B_S3.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S3)
        Me.ComboBox_9B_I3.Location = New System.Drawing.Point(302, 60)
        Me.ComboBox_9B_I3.Name = "ComboBox_9B_I3"
        Me.ComboBox_9B_I3.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I3)
        Me.Label9B_4.Location = New System.Drawing.Point(4, 89)
        Me.Label9B_4.Name = "Label9B_4"
        Me.Label9B_4.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_4)
        Me.NumericUpDown_9B_S4.Location = New System.Drawing.Point(208, 86)
        Me.NumericUpDown_9B_S4.Name = "NumericUpDown_9B_S4"
        Me.NumericUpDown_9B_S4.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S4.DecimalPlaces = 1
        Me.NumericUpDown_9B_S4.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S4.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S4)
        Me.ComboBox_9B_I4.Location = New System.Drawing.Point(302, 86)
        Me.ComboBox_9B_I4.Name = "ComboBox_9B_I4"
        Me.ComboBox_9B_I4.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I4)
        Me.Label9B_5.Location = New System.Drawing.Point(4, 115)
        Me.Label9B_5.Name = "Label9B_5"
        Me.Label9B_5.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_5)
        Me.NumericUpDown_9B_S5.Location = New System.Drawing.Point(208, 112)
        Me.NumericUpDown_9B_S5.Name = "NumericUpDown_9B_S5"
        Me.NumericUpDown_9B_S5.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S5.DecimalPlaces = 1
        Me.NumericUpDown_9B_S5.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S5.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S5)
        Me.ComboBox_9B_I5.Location = New System.Drawing.Point(302, 112)
        Me.ComboBox_9B_I5.Name = "ComboBox_9B_I5"
        Me.ComboBox_9B_I5.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I5)
        Me.Label9B_6.Location = New System.Drawing.Point(4, 141)
        Me.Label9B_6.Name = "Label9B_6"
        Me.Label9B_6.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_6)
        Me.NumericUpDown_9B_S6.Location = New System.Drawing.Point(208, 138)
        Me.NumericUpDown_9B_S6.Name = "NumericUpDown_9B_S6"
        Me.NumericUpDown_9B_S6.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S6.DecimalPlaces = 1
        Me.NumericUpDown_9B_S6.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S6.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S6)
        Me.ComboBox_9B_I6.Location = New System.Drawing.Point(302, 138)
        Me.ComboBox_9B_I6.Name = "ComboBox_9B_I6"
        Me.ComboBox_9B_I6.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I6)
        Me.Label9B_7.Location = New System.Drawing.Point(4, 167)
        Me.Label9B_7.Name = "Label9B_7"
        Me.Label9B_7.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_7)
        Me.NumericUpDown_9B_S7.Location = New System.Drawing.Point(208, 164)
        Me.NumericUpDown_9B_S7.Name = "NumericUpDown_9B_S7"
        Me.NumericUpDown_9B_S7.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S7.DecimalPlaces = 1
        Me.NumericUpDown_9B_S7.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S7.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S7)
        Me.ComboBox_9B_I7.Location = New System.Drawing.Point(302, 164)
        Me.ComboBox_9B_I7.Name = "ComboBox_9B_I7"
        Me.ComboBox_9B_I7.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I7)
        Me.Label9B_8.Location = New System.Drawing.Point(4, 193)
        Me.Label9B_8.Name = "Label9B_8"
        Me.Label9B_8.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_8)
        Me.NumericUpDown_9B_S8.Location = New System.Drawing.Point(208, 190)
        Me.NumericUpDown_9B_S8.Name = "NumericUpDown_9B_S8"
        Me.NumericUpDown_9B_S8.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S8.DecimalPlaces = 1
        Me.NumericUpDown_9B_S8.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S8.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S8)
        Me.ComboBox_9B_I8.Location = New System.Drawing.Point(302, 190)
        Me.ComboBox_9B_I8.Name = "ComboBox_9B_I8"
        Me.ComboBox_9B_I8.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I8)
        Me.Label9B_9.Location = New System.Drawing.Point(4, 219)
        Me.Label9B_9.Name = "Label9B_9"
        Me.Label9B_9.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_9)
        Me.NumericUpDown_9B_S9.Location = New System.Drawing.Point(208, 216)
        Me.NumericUpDown_9B_S9.Name = "NumericUpDown_9B_S9"
        Me.NumericUpDown_9B_S9.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S9.DecimalPlaces = 1
        Me.NumericUpDown_9B_S9.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S9.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S9)
        Me.ComboBox_9B_I9.Location = New System.Drawing.Point(302, 216)
        Me.ComboBox_9B_I9.Name = "ComboBox_9B_I9"
        Me.ComboBox_9B_I9.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I9)
        Me.Label9B_10.Location = New System.Drawing.Point(4, 245)
        Me.Label9B_10.Name = "Label9B_10"
        Me.Label9B_10.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_10)
        Me.NumericUpDown_9B_S10.Location = New System.Drawing.Point(208, 242)
        Me.NumericUpDown_9B_S10.Name = "NumericUpDown_9B_S10"
        Me.NumericUpDown_9B_S10.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S10.DecimalPlaces = 1
        Me.NumericUpDown_9B_S10.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S10.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S10)
        Me.ComboBox_9B_I10.Location = New System.Drawing.Point(302, 242)
        Me.ComboBox_9B_I10.Name = "ComboBox_9B_I10"
        Me.ComboBox_9B_I10.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I10)
        Me.Label9B_11.Location = New System.Drawing.Point(4, 271)
        Me.Label9B_11.Name = "Label9B_11"
        Me.Label9B_11.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_11)
        Me.NumericUpDown_9B_S11.Location = New System.Drawing.Point(208, 268)
        Me.NumericUpDown_9B_S11.Name = "NumericUpDown_9B_S11"
        Me.NumericUpDown_9B_S11.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S11.DecimalPlaces = 1
        Me.NumericUpDown_9B_S11.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S11.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S11)
        Me.ComboBox_9B_I11.Location = New System.Drawing.Point(302, 268)
        Me.ComboBox_9B_I11.Name = "ComboBox_9B_I11"
        Me.ComboBox_9B_I11.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I11)
        Me.Label9B_12.Location = New System.Drawing.Point(4, 297)
        Me.Label9B_12.Name = "Label9B_12"
        Me.Label9B_12.Size = New System.Drawing.Size(200, 18)
        Me.Panel9.Controls.Add(Me.Label9B_12)
        Me.NumericUpDown_9B_S12.Location = New System.Drawing.Point(208, 294)
        Me.NumericUpDown_9B_S12.Name = "NumericUpDown_9B_S12"
        Me.NumericUpDown_9B_S12.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_9B_S12.DecimalPlaces = 1
        Me.NumericUpDown_9B_S12.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.NumericUpDown_9B_S12.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Panel9.Controls.Add(Me.NumericUpDown_9B_S12)
        Me.ComboBox_9B_I12.Location = New System.Drawing.Point(302, 294)
        Me.ComboBox_9B_I12.Name = "ComboBox_9B_I12"
        Me.ComboBox_9B_I12.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_9B_I12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel9.Controls.Add(Me.ComboBox_9B_I12)
        Me.Button_Open.Location = New System.Drawing.Point(4, 330)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(100, 26)
        Me.Panel9.Controls.Add(Me.Button_Open)
        Me.Button_Save.Location = New System.Drawing.Point(110, 330)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(100, 26)
        Me.Panel9.Controls.Add(Me.Button_Save)
        Me.Label5.Location = New System.Drawing.Point(8, 492)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(500, 18)
        Me.Controls.Add(Me.Label5)
        Me.Button_Apply.Location = New System.Drawing.Point(530, 488)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(92, 26)
        Me.Controls.Add(Me.Button_Apply)
        Me.Button_Exit.Location = New System.Drawing.Point(628, 488)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(92, 26)
        Me.Controls.Add(Me.Button_Exit)
        '
        'FormImposta_ED_HD208
        '
        Me.ClientSize = New System.Drawing.Size(728, 522)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FormImposta_ED_HD208"
        Me.Text = "FormImposta_ED_HD208"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label1B_17B As System.Windows.Forms.Label
    Friend WithEvents Label1B_3B As System.Windows.Forms.Label
    Friend WithEvents Label1B_4B As System.Windows.Forms.Label
    Friend WithEvents Label1B_5B As System.Windows.Forms.Label
    Friend WithEvents Label1B_6B As System.Windows.Forms.Label
    Friend WithEvents Label1B_7B As System.Windows.Forms.Label
    Friend WithEvents Label1B_8B As System.Windows.Forms.Label
    Friend WithEvents Label1B_10B As System.Windows.Forms.Label
    Friend WithEvents Label1B_14B As System.Windows.Forms.Label
    Friend WithEvents Label1B_15B As System.Windows.Forms.Label
    Friend WithEvents Label1B_18B As System.Windows.Forms.Label
    Friend WithEvents Label1B_19A As System.Windows.Forms.Label
    Friend WithEvents Label1B_19B As System.Windows.Forms.Label
    Friend WithEvents Label2B As System.Windows.Forms.Label
    Friend WithEvents TextBox2B_1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2B_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2B_2W As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2B_2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2B_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2B_3W As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDown2B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2B_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton2B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2B_6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2B_6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3B_3 As System.Windows.Forms.Label
    Friend WithEvents Button3B_1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3B_4 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDown3B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox3B_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3B_1W As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3B_1WX As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox3B_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3B_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3B_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3B_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3B_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3B_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3B_7 As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker3B_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3B_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3B_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3B_4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PictureBox4B_1DW As System.Windows.Forms.PictureBox
    Friend WithEvents Label4B_1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_1A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_1_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_1B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_1_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_2A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_2_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_2B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_2_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_3A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_3_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_3B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_3_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_4A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_4_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_4B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_4_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_5A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_5_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_5B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_5_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_6A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_6_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_6B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_6_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_7A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_7_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_7B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_7_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_8A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_8_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_8B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_8_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_9A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_9_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_9B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_9_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_10A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_10_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_10B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_10_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_11A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_11_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_11B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_11_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label4B_12 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4B_12A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_12_D As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4B_12B As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch_4B_12_U As System.Windows.Forms.CheckBox
    Friend WithEvents Label5A As System.Windows.Forms.Label
    Friend WithEvents Panel5A As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5B As System.Windows.Forms.Label
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5B_1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5B_3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5B_4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5B_5 As System.Windows.Forms.Panel
    Friend WithEvents Panel5B_6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5B_8 As System.Windows.Forms.Panel
    Friend WithEvents Panel5B_7 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown5B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button5B_2 As System.Windows.Forms.Button
    Friend WithEvents Label5B_7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5B_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button5B_3 As System.Windows.Forms.Button
    Friend WithEvents Label5B_8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5B_2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5B_1 As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_cal As System.Windows.Forms.Label
    Friend WithEvents Button_Prev As System.Windows.Forms.Button
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents CheckBoxM_01 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_01 As System.Windows.Forms.Label
    Friend WithEvents LabelR_01 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_01 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_01 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_02 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_02 As System.Windows.Forms.Label
    Friend WithEvents LabelR_02 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_02 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_02 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_03 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_03 As System.Windows.Forms.Label
    Friend WithEvents LabelR_03 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_03 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_03 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_04 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_04 As System.Windows.Forms.Label
    Friend WithEvents LabelR_04 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_04 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_04 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_05 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_05 As System.Windows.Forms.Label
    Friend WithEvents LabelR_05 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_05 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_05 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_06 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_06 As System.Windows.Forms.Label
    Friend WithEvents LabelR_06 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_06 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_06 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_07 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_07 As System.Windows.Forms.Label
    Friend WithEvents LabelR_07 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_07 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_07 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_08 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_08 As System.Windows.Forms.Label
    Friend WithEvents LabelR_08 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_08 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_08 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_09 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_09 As System.Windows.Forms.Label
    Friend WithEvents LabelR_09 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_09 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_09 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_10 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_10 As System.Windows.Forms.Label
    Friend WithEvents LabelR_10 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_10 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_11 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_11 As System.Windows.Forms.Label
    Friend WithEvents LabelR_11 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_11 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_11 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxM_12 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelM_12 As System.Windows.Forms.Label
    Friend WithEvents LabelR_12 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_12 As System.Windows.Forms.Label
    Friend WithEvents TextBox8B_12 As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9B_1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9B_12 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_9B_S12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_9B_I12 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
