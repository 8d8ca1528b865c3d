Imports System
Imports System.Drawing.Imaging
Imports System.Drawing
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.IO.Ports
Imports HidSharp
Imports iTextSharp.text
Imports MimeKit
Imports MailKit.Net.Smtp
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports MailKit.Security

Partial Public Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    '******************************************************************************************
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim GaugeLabel16 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator16 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue16 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel17 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator17 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue17 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()

        Me.Panel_chx2.Controls.Add(Me.Label_um_yy1_ch2)
        Me.Panel_chx2.Controls.Add(Me.Label_um_xx2_ch2)
        Me.Panel_chx2.Controls.Add(Me.Label_um_xx1_ch2)
        Me.Panel_chx2.Controls.Add(Me.N_an_2_y2)
        Me.Panel_chx2.Controls.Add(Me.N_an_2_x1)
        Me.Panel_chx2.Controls.Add(Me.N_an_2_y1)
        Me.Panel_chx2.Controls.Add(Me.Label80)
        Me.Panel_chx2.Controls.Add(Me.N_an_2_x2)
        Me.Panel_chx2.Controls.Add(Me.Label81)
        Me.Panel_chx2.Controls.Add(Me.Button23)
        Me.Panel_chx2.Controls.Add(Me.Label82)
        Me.Panel_chx2.Controls.Add(Me.Button24)
        Me.Panel_chx2.Controls.Add(Me.Label83)
        Me.Panel_chx2.Controls.Add(Me.Cb_anx_2_res)
        Me.Panel_chx2.Controls.Add(Me.Cb_anx_2_um)
        Me.Panel_chx2.Controls.Add(Me.Label84)
        Me.Panel_chx2.Controls.Add(Me.Label85)
        Me.Panel_chx2.Controls.Add(Me.Label86)
        Me.Panel_chx2.Controls.Add(Me.Label87)
        Me.Panel_chx2.Location = New System.Drawing.Point(0, 105)
        Me.Panel_chx2.Name = "Panel_chx2"
        Me.Panel_chx2.Size = New System.Drawing.Size(262, 232)
        Me.Panel_chx2.TabIndex = 218
        '
        'Label_um_yy2_ch2
        '
        Me.Label_um_yy2_ch2.AutoSize = True
        Me.Label_um_yy2_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_yy2_ch2.Location = New System.Drawing.Point(201, 170)
        Me.Label_um_yy2_ch2.Name = "Label_um_yy2_ch2"
        Me.Label_um_yy2_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_yy2_ch2.TabIndex = 226
        Me.Label_um_yy2_ch2.Text = "um"
        '
        'Label_um_yy1_ch2
        '
        Me.Label_um_yy1_ch2.AutoSize = True
        Me.Label_um_yy1_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_yy1_ch2.Location = New System.Drawing.Point(201, 125)
        Me.Label_um_yy1_ch2.Name = "Label_um_yy1_ch2"
        Me.Label_um_yy1_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_yy1_ch2.TabIndex = 225
        Me.Label_um_yy1_ch2.Text = "um"
        '
        'Label_um_xx2_ch2
        '
        Me.Label_um_xx2_ch2.AutoSize = True
        Me.Label_um_xx2_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_xx2_ch2.Location = New System.Drawing.Point(104, 170)
        Me.Label_um_xx2_ch2.Name = "Label_um_xx2_ch2"
        Me.Label_um_xx2_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_xx2_ch2.TabIndex = 224
        Me.Label_um_xx2_ch2.Text = "um"
        '
        'Label_um_xx1_ch2
        '
        Me.Label_um_xx1_ch2.AutoSize = True
        Me.Label_um_xx1_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_xx1_ch2.Location = New System.Drawing.Point(104, 125)
        Me.Label_um_xx1_ch2.Name = "Label_um_xx1_ch2"
        Me.Label_um_xx1_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_xx1_ch2.TabIndex = 137
        Me.Label_um_xx1_ch2.Text = "um"
        '
        'N_an_2_y2
        '
        Me.N_an_2_y2.Location = New System.Drawing.Point(129, 166)
        Me.N_an_2_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_2_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_2_y2.Name = "N_an_2_y2"
        Me.N_an_2_y2.Size = New System.Drawing.Size(70, 20)
        Me.N_an_2_y2.TabIndex = 223
        '
        'N_an_2_x1
        '
        Me.N_an_2_x1.Location = New System.Drawing.Point(32, 121)
        Me.N_an_2_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_2_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_2_x1.Name = "N_an_2_x1"
        Me.N_an_2_x1.Size = New System.Drawing.Size(70, 20)
        Me.N_an_2_x1.TabIndex = 220
        '
        'N_an_2_y1
        '
        Me.N_an_2_y1.Location = New System.Drawing.Point(129, 121)
        Me.N_an_2_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_2_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_2_y1.Name = "N_an_2_y1"
        Me.N_an_2_y1.Size = New System.Drawing.Size(70, 20)
        Me.N_an_2_y1.TabIndex = 222
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(29, 85)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(45, 13)
        Me.Label80.TabIndex = 211
        Me.Label80.Text = "Label80"
        '
        'N_an_2_x2
        '
        Me.N_an_2_x2.Location = New System.Drawing.Point(32, 166)
        Me.N_an_2_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_2_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_2_x2.Name = "N_an_2_x2"
        Me.N_an_2_x2.Size = New System.Drawing.Size(70, 20)
        Me.N_an_2_x2.TabIndex = 221
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(29, 208)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(45, 13)
        Me.Label81.TabIndex = 193
        Me.Label81.Text = "Label81"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(185, 203)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(70, 23)
        Me.Button23.TabIndex = 191
        Me.Button23.Text = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(29, 3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(45, 13)
        Me.Label82.TabIndex = 194
        Me.Label82.Text = "Label82"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(109, 203)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(70, 23)
        Me.Button24.TabIndex = 190
        Me.Button24.Text = "Button24"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(29, 106)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(20, 13)
        Me.Label83.TabIndex = 129
        Me.Label83.Text = "X1"
        '
        'Cb_anx_2_res
        '
        Me.Cb_anx_2_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_2_res.FormattingEnabled = True
        Me.Cb_anx_2_res.Location = New System.Drawing.Point(32, 60)
        Me.Cb_anx_2_res.Name = "Cb_anx_2_res"
        Me.Cb_anx_2_res.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_2_res.TabIndex = 210
        '
        'Cb_anx_2_um
        '
        Me.Cb_anx_2_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_2_um.FormattingEnabled = True
        Me.Cb_anx_2_um.Location = New System.Drawing.Point(32, 19)
        Me.Cb_anx_2_um.Name = "Cb_anx_2_um"
        Me.Cb_anx_2_um.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_2_um.TabIndex = 209
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(125, 106)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(20, 13)
        Me.Label84.TabIndex = 183
        Me.Label84.Text = "Y1"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(29, 44)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 13)
        Me.Label85.TabIndex = 196
        Me.Label85.Text = "Label85"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(29, 151)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(20, 13)
        Me.Label86.TabIndex = 181
        Me.Label86.Text = "X2"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(125, 151)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(20, 13)
        Me.Label87.TabIndex = 185
        Me.Label87.Text = "Y2"
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = Global.HD35AP_S.My.Resources.Resources.nav_plain_green
        Me.PictureBox18.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 214
        Me.PictureBox18.TabStop = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(29, 69)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(45, 13)
        Me.Label88.TabIndex = 201
        Me.Label88.Text = "Label88"
        '
        'TextBox2x
        '
        Me.TextBox2x.Location = New System.Drawing.Point(32, 85)
        Me.TextBox2x.MaxLength = 12
        Me.TextBox2x.Name = "TextBox2x"
        Me.TextBox2x.Size = New System.Drawing.Size(223, 20)
        Me.TextBox2x.TabIndex = 202
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Panel_TabPage3x)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(496, 362)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Panel_TabPage3x
        '
        Me.Panel_TabPage3x.Controls.Add(Me.PictureBox_CHX_3)
        Me.Panel_TabPage3x.Controls.Add(Me.PictureBox_MAP_CHX_3)
        Me.Panel_TabPage3x.Controls.Add(Me.Label89)
        Me.Panel_TabPage3x.Controls.Add(Me.Panel_chx3)
        Me.Panel_TabPage3x.Controls.Add(Me.Cb_anx_3_type)
        Me.Panel_TabPage3x.Controls.Add(Me.PictureBox22)
        Me.Panel_TabPage3x.Controls.Add(Me.Label103)
        Me.Panel_TabPage3x.Controls.Add(Me.TextBox3x)
        Me.Panel_TabPage3x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TabPage3x.Location = New System.Drawing.Point(3, 3)
        Me.Panel_TabPage3x.Name = "Panel_TabPage3x"
        Me.Panel_TabPage3x.Size = New System.Drawing.Size(490, 356)
        Me.Panel_TabPage3x.TabIndex = 191
        '
        'PictureBox_CHX_3
        '
        Me.PictureBox_CHX_3.Image = Global.HD35AP_S.My.Resources.Resources.VersC_TC3
        Me.PictureBox_CHX_3.Location = New System.Drawing.Point(337, 4)
        Me.PictureBox_CHX_3.Name = "PictureBox_CHX_3"
        Me.PictureBox_CHX_3.Size = New System.Drawing.Size(149, 204)
        Me.PictureBox_CHX_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_CHX_3.TabIndex = 220
        Me.PictureBox_CHX_3.TabStop = False
        '
        'PictureBox_MAP_CHX_3
        '
        Me.PictureBox_MAP_CHX_3.Image = Global.HD35AP_S.My.Resources.Resources.Mapping1
        Me.PictureBox_MAP_CHX_3.Location = New System.Drawing.Point(261, 213)
        Me.PictureBox_MAP_CHX_3.Name = "PictureBox_MAP_CHX_3"
        Me.PictureBox_MAP_CHX_3.Size = New System.Drawing.Size(229, 123)
        Me.PictureBox_MAP_CHX_3.TabIndex = 218
        Me.PictureBox_MAP_CHX_3.TabStop = False
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(29, 25)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(45, 13)
        Me.Label89.TabIndex = 180
        Me.Label89.Text = "Label89"
        '
        'Panel_chx3
        '
        Me.Panel_chx3.Controls.Add(Me.Label_um_yy2_ch3)
        Me.Panel_chx3.Controls.Add(Me.Label_um_yy1_ch3)
        Me.Panel_chx3.Controls.Add(Me.Label_um_xx2_ch3)
        Me.Panel_chx3.Controls.Add(Me.Label_um_xx1_ch3)
        Me.Panel_chx3.Controls.Add(Me.N_an_3_y2)
        Me.Panel_chx3.Controls.Add(Me.Label94)
        Me.Panel_chx3.Controls.Add(Me.N_an_3_y1)
        Me.Panel_chx3.Controls.Add(Me.Label96)
        Me.Panel_chx3.Controls.Add(Me.N_an_3_x2)
        Me.Panel_chx3.Controls.Add(Me.Cb_anx_3_um)
        Me.Panel_chx3.Controls.Add(Me.N_an_3_x1)
        Me.Panel_chx3.Controls.Add(Me.Button25)
        Me.Panel_chx3.Controls.Add(Me.Label97)
        Me.Panel_chx3.Controls.Add(Me.Button26)
        Me.Panel_chx3.Controls.Add(Me.Label98)
        Me.Panel_chx3.Controls.Add(Me.Label99)
        Me.Panel_chx3.Controls.Add(Me.Cb_anx_3_res)
        Me.Panel_chx3.Controls.Add(Me.Label100)
        Me.Panel_chx3.Controls.Add(Me.Label101)
        Me.Panel_chx3.Controls.Add(Me.Label102)
        Me.Panel_chx3.Location = New System.Drawing.Point(0, 105)
        Me.Panel_chx3.Name = "Panel_chx3"
        Me.Panel_chx3.Size = New System.Drawing.Size(262, 232)
        Me.Panel_chx3.TabIndex = 217
        '
        'Label_um_yy2_ch3
        '
        Me.Label_um_yy2_ch3.AutoSize = True
        Me.Label_um_yy2_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_yy2_ch3.Location = New System.Drawing.Point(201, 170)
        Me.Label_um_yy2_ch3.Name = "Label_um_yy2_ch3"
        Me.Label_um_yy2_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_yy2_ch3.TabIndex = 227
        Me.Label_um_yy2_ch3.Text = "um"
        '
        'Label_um_yy1_ch3
        '
        Me.Label_um_yy1_ch3.AutoSize = True
        Me.Label_um_yy1_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_yy1_ch3.Location = New System.Drawing.Point(201, 125)
        Me.Label_um_yy1_ch3.Name = "Label_um_yy1_ch3"
        Me.Label_um_yy1_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_yy1_ch3.TabIndex = 226
        Me.Label_um_yy1_ch3.Text = "um"
        '
        'Label_um_xx2_ch3
        '
        Me.Label_um_xx2_ch3.AutoSize = True
        Me.Label_um_xx2_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_xx2_ch3.Location = New System.Drawing.Point(104, 170)
        Me.Label_um_xx2_ch3.Name = "Label_um_xx2_ch3"
        Me.Label_um_xx2_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_xx2_ch3.TabIndex = 225
        Me.Label_um_xx2_ch3.Text = "um"
        '
        'Label_um_xx1_ch3
        '
        Me.Label_um_xx1_ch3.AutoSize = True
        Me.Label_um_xx1_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_xx1_ch3.Location = New System.Drawing.Point(104, 125)
        Me.Label_um_xx1_ch3.Name = "Label_um_xx1_ch3"
        Me.Label_um_xx1_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_xx1_ch3.TabIndex = 221
        Me.Label_um_xx1_ch3.Text = "um"
        '
        'N_an_3_y2
        '
        Me.N_an_3_y2.Location = New System.Drawing.Point(129, 166)
        Me.N_an_3_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_3_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_3_y2.Name = "N_an_3_y2"
        Me.N_an_3_y2.Size = New System.Drawing.Size(70, 20)
        Me.N_an_3_y2.TabIndex = 224
        Me.N_an_3_y2.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(29, 85)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(45, 13)
        Me.Label94.TabIndex = 210
        Me.Label94.Text = "Label94"
        '
        'N_an_3_y1
        '
        Me.N_an_3_y1.Location = New System.Drawing.Point(129, 121)
        Me.N_an_3_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_3_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_3_y1.Name = "N_an_3_y1"
        Me.N_an_3_y1.Size = New System.Drawing.Size(70, 20)
        Me.N_an_3_y1.TabIndex = 223
        Me.N_an_3_y1.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(29, 208)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(45, 13)
        Me.Label96.TabIndex = 209
        Me.Label96.Text = "Label96"
        '
        'N_an_3_x2
        '
        Me.N_an_3_x2.Location = New System.Drawing.Point(32, 166)
        Me.N_an_3_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_3_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_3_x2.Name = "N_an_3_x2"
        Me.N_an_3_x2.Size = New System.Drawing.Size(70, 20)
        Me.N_an_3_x2.TabIndex = 222
        Me.N_an_3_x2.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Cb_anx_3_um
        '
        Me.Cb_anx_3_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_3_um.FormattingEnabled = True
        Me.Cb_anx_3_um.Location = New System.Drawing.Point(32, 19)
        Me.Cb_anx_3_um.Name = "Cb_anx_3_um"
        Me.Cb_anx_3_um.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_3_um.TabIndex = 207
        '
        'N_an_3_x1
        '
        Me.N_an_3_x1.Location = New System.Drawing.Point(32, 121)
        Me.N_an_3_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_3_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_3_x1.Name = "N_an_3_x1"
        Me.N_an_3_x1.Size = New System.Drawing.Size(70, 20)
        Me.N_an_3_x1.TabIndex = 221
        Me.N_an_3_x1.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(185, 203)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(70, 23)
        Me.Button25.TabIndex = 191
        Me.Button25.Text = "Button25"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(29, 3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 13)
        Me.Label97.TabIndex = 198
        Me.Label97.Text = "Label97"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(109, 203)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(70, 23)
        Me.Button26.TabIndex = 190
        Me.Button26.Text = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(29, 106)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(20, 13)
        Me.Label98.TabIndex = 129
        Me.Label98.Text = "X1"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(29, 44)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(45, 13)
        Me.Label99.TabIndex = 200
        Me.Label99.Text = "Label99"
        '
        'Cb_anx_3_res
        '
        Me.Cb_anx_3_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_3_res.FormattingEnabled = True
        Me.Cb_anx_3_res.Location = New System.Drawing.Point(32, 60)
        Me.Cb_anx_3_res.Name = "Cb_anx_3_res"
        Me.Cb_anx_3_res.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_3_res.TabIndex = 208
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(125, 106)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(20, 13)
        Me.Label100.TabIndex = 183
        Me.Label100.Text = "Y1"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(29, 151)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(20, 13)
        Me.Label101.TabIndex = 181
        Me.Label101.Text = "X2"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(125, 151)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(20, 13)
        Me.Label102.TabIndex = 185
        Me.Label102.Text = "Y2"
        '
        'Cb_anx_3_type
        '
        Me.Cb_anx_3_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_3_type.FormattingEnabled = True
        Me.Cb_anx_3_type.Location = New System.Drawing.Point(32, 41)
        Me.Cb_anx_3_type.Name = "Cb_anx_3_type"
        Me.Cb_anx_3_type.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_3_type.TabIndex = 179
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = Global.HD35AP_S.My.Resources.Resources.nav_plain_green
        Me.PictureBox22.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 214
        Me.PictureBox22.TabStop = False
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(29, 69)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(51, 13)
        Me.Label103.TabIndex = 205
        Me.Label103.Text = "Label103"
        '
        'TextBox3x
        '
        Me.TextBox3x.Location = New System.Drawing.Point(32, 85)
        Me.TextBox3x.MaxLength = 12
        Me.TextBox3x.Name = "TextBox3x"
        Me.TextBox3x.Size = New System.Drawing.Size(223, 20)
        Me.TextBox3x.TabIndex = 206
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel_TabPage4x)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(496, 362)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel_TabPage4x
        '
        Me.Panel_TabPage4x.Controls.Add(Me.Panel_chx4_1)
        Me.Panel_TabPage4x.Controls.Add(Me.PictureBox_CHX_4)
        Me.Panel_TabPage4x.Controls.Add(Me.PictureBox_MAP_CHX_4)
        Me.Panel_TabPage4x.Controls.Add(Me.Label41)
        Me.Panel_TabPage4x.Controls.Add(Me.Panel_chx4)
        Me.Panel_TabPage4x.Controls.Add(Me.Cb_anx_4_type)
        Me.Panel_TabPage4x.Controls.Add(Me.PictureBox30)
        Me.Panel_TabPage4x.Controls.Add(Me.Label114)
        Me.Panel_TabPage4x.Controls.Add(Me.TextBox4x)
        Me.Panel_TabPage4x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TabPage4x.Location = New System.Drawing.Point(3, 3)
        Me.Panel_TabPage4x.Name = "Panel_TabPage4x"
        Me.Panel_TabPage4x.Size = New System.Drawing.Size(490, 356)
        Me.Panel_TabPage4x.TabIndex = 191
        '
        'Panel_chx4_1
        '
        Me.Panel_chx4_1.Controls.Add(Me.Label93)
        Me.Panel_chx4_1.Controls.Add(Me.GroupBox9)
        Me.Panel_chx4_1.Controls.Add(Me.NumericUpDown5)
        Me.Panel_chx4_1.Location = New System.Drawing.Point(295, 141)
        Me.Panel_chx4_1.Name = "Panel_chx4_1"
        Me.Panel_chx4_1.Size = New System.Drawing.Size(262, 156)
        Me.Panel_chx4_1.TabIndex = 229
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(29, 109)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(45, 13)
        Me.Label93.TabIndex = 152
        Me.Label93.Text = "Label93"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label93.UseMnemonic = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton23)
        Me.GroupBox9.Controls.Add(Me.RadioButton24)
        Me.GroupBox9.Location = New System.Drawing.Point(32, 11)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(223, 84)
        Me.GroupBox9.TabIndex = 151
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "GroupBox9"
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(17, 50)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton23.TabIndex = 1
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "RadioButton23"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(17, 27)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "RadioButton24"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(32, 125)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown5.TabIndex = 150
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_CHX_4
        '
        Me.PictureBox_CHX_4.Image = Global.HD35AP_S.My.Resources.Resources.VersC_TC3
        Me.PictureBox_CHX_4.Location = New System.Drawing.Point(337, 4)
        Me.PictureBox_CHX_4.Name = "PictureBox_CHX_4"
        Me.PictureBox_CHX_4.Size = New System.Drawing.Size(149, 204)
        Me.PictureBox_CHX_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_CHX_4.TabIndex = 228
        Me.PictureBox_CHX_4.TabStop = False
        '
        'PictureBox_MAP_CHX_4
        '
        Me.PictureBox_MAP_CHX_4.Image = Global.HD35AP_S.My.Resources.Resources.Mapping1
        Me.PictureBox_MAP_CHX_4.Location = New System.Drawing.Point(261, 213)
        Me.PictureBox_MAP_CHX_4.Name = "PictureBox_MAP_CHX_4"
        Me.PictureBox_MAP_CHX_4.Size = New System.Drawing.Size(229, 123)
        Me.PictureBox_MAP_CHX_4.TabIndex = 227
        Me.PictureBox_MAP_CHX_4.TabStop = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(29, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 13)
        Me.Label41.TabIndex = 222
        Me.Label41.Text = "Label41"
        '
        'Panel_chx4
        '
        Me.Panel_chx4.Controls.Add(Me.Label_um_yy2_ch4)
        Me.Panel_chx4.Controls.Add(Me.Label_um_yy1_ch4)
        Me.Panel_chx4.Controls.Add(Me.Label_um_xx2_ch4)
        Me.Panel_chx4.Controls.Add(Me.Label_um_xx1_ch4)
        Me.Panel_chx4.Controls.Add(Me.N_an_4_y2)
        Me.Panel_chx4.Controls.Add(Me.Label106)
        Me.Panel_chx4.Controls.Add(Me.N_an_4_y1)
        Me.Panel_chx4.Controls.Add(Me.Label107)
        Me.Panel_chx4.Controls.Add(Me.N_an_4_x2)
        Me.Panel_chx4.Controls.Add(Me.Cb_anx_4_um)
        Me.Panel_chx4.Controls.Add(Me.N_an_4_x1)
        Me.Panel_chx4.Controls.Add(Me.Button27)
        Me.Panel_chx4.Controls.Add(Me.Label108)
        Me.Panel_chx4.Controls.Add(Me.Button28)
        Me.Panel_chx4.Controls.Add(Me.Label109)
        Me.Panel_chx4.Controls.Add(Me.Label110)
        Me.Panel_chx4.Controls.Add(Me.Cb_anx_4_res)
        Me.Panel_chx4.Controls.Add(Me.Label111)
        Me.Panel_chx4.Controls.Add(Me.Label112)
        Me.Panel_chx4.Controls.Add(Me.Label113)
        Me.Panel_chx4.Location = New System.Drawing.Point(0, 105)
        Me.Panel_chx4.Name = "Panel_chx4"
        Me.Panel_chx4.Size = New System.Drawing.Size(262, 232)
        Me.Panel_chx4.TabIndex = 226
        '
        'Label_um_yy2_ch4
        '
        Me.Label_um_yy2_ch4.AutoSize = True
        Me.Label_um_yy2_ch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_yy2_ch4.Location = New System.Drawing.Point(201, 170)
        Me.Label_um_yy2_ch4.Name = "Label_um_yy2_ch4"
        Me.Label_um_yy2_ch4.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_yy2_ch4.TabIndex = 227
        Me.Label_um_yy2_ch4.Text = "um"
        '
        'Label_um_yy1_ch4
        '
        Me.Label_um_yy1_ch4.AutoSize = True
        Me.Label_um_yy1_ch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_yy1_ch4.Location = New System.Drawing.Point(201, 125)
        Me.Label_um_yy1_ch4.Name = "Label_um_yy1_ch4"
        Me.Label_um_yy1_ch4.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_yy1_ch4.TabIndex = 226
        Me.Label_um_yy1_ch4.Text = "um"
        '
        'Label_um_xx2_ch4
        '
        Me.Label_um_xx2_ch4.AutoSize = True
        Me.Label_um_xx2_ch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_xx2_ch4.Location = New System.Drawing.Point(104, 170)
        Me.Label_um_xx2_ch4.Name = "Label_um_xx2_ch4"
        Me.Label_um_xx2_ch4.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_xx2_ch4.TabIndex = 225
        Me.Label_um_xx2_ch4.Text = "um"
        '
        'Label_um_xx1_ch4
        '
        Me.Label_um_xx1_ch4.AutoSize = True
        Me.Label_um_xx1_ch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_xx1_ch4.Location = New System.Drawing.Point(104, 125)
        Me.Label_um_xx1_ch4.Name = "Label_um_xx1_ch4"
        Me.Label_um_xx1_ch4.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_xx1_ch4.TabIndex = 221
        Me.Label_um_xx1_ch4.Text = "um"
        '
        'N_an_4_y2
        '
        Me.N_an_4_y2.Location = New System.Drawing.Point(129, 166)
        Me.N_an_4_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_4_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_4_y2.Name = "N_an_4_y2"
        Me.N_an_4_y2.Size = New System.Drawing.Size(70, 20)
        Me.N_an_4_y2.TabIndex = 224
        Me.N_an_4_y2.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(29, 85)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(51, 13)
        Me.Label106.TabIndex = 210
        Me.Label106.Text = "Label106"
        '
        'N_an_4_y1
        '
        Me.N_an_4_y1.Location = New System.Drawing.Point(129, 121)
        Me.N_an_4_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_4_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_4_y1.Name = "N_an_4_y1"
        Me.N_an_4_y1.Size = New System.Drawing.Size(70, 20)
        Me.N_an_4_y1.TabIndex = 223
        Me.N_an_4_y1.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(29, 208)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(51, 13)
        Me.Label107.TabIndex = 209
        Me.Label107.Text = "Label107"
        '
        'N_an_4_x2
        '
        Me.N_an_4_x2.Location = New System.Drawing.Point(32, 166)
        Me.N_an_4_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_4_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_4_x2.Name = "N_an_4_x2"
        Me.N_an_4_x2.Size = New System.Drawing.Size(70, 20)
        Me.N_an_4_x2.TabIndex = 222
        Me.N_an_4_x2.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Cb_anx_4_um
        '
        Me.Cb_anx_4_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_4_um.FormattingEnabled = True
        Me.Cb_anx_4_um.Location = New System.Drawing.Point(32, 19)
        Me.Cb_anx_4_um.Name = "Cb_anx_4_um"
        Me.Cb_anx_4_um.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_4_um.TabIndex = 207
        '
        'N_an_4_x1
        '
        Me.N_an_4_x1.Location = New System.Drawing.Point(32, 121)
        Me.N_an_4_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.N_an_4_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.N_an_4_x1.Name = "N_an_4_x1"
        Me.N_an_4_x1.Size = New System.Drawing.Size(70, 20)
        Me.N_an_4_x1.TabIndex = 221
        Me.N_an_4_x1.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(185, 203)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(70, 23)
        Me.Button27.TabIndex = 191
        Me.Button27.Text = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(29, 3)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(51, 13)
        Me.Label108.TabIndex = 198
        Me.Label108.Text = "Label108"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(109, 203)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(70, 23)
        Me.Button28.TabIndex = 190
        Me.Button28.Text = "Button28"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(29, 106)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(20, 13)
        Me.Label109.TabIndex = 129
        Me.Label109.Text = "X1"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(29, 44)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(51, 13)
        Me.Label110.TabIndex = 200
        Me.Label110.Text = "Label110"
        '
        'Cb_anx_4_res
        '
        Me.Cb_anx_4_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_4_res.FormattingEnabled = True
        Me.Cb_anx_4_res.Location = New System.Drawing.Point(32, 60)
        Me.Cb_anx_4_res.Name = "Cb_anx_4_res"
        Me.Cb_anx_4_res.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_4_res.TabIndex = 208
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(125, 106)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(20, 13)
        Me.Label111.TabIndex = 183
        Me.Label111.Text = "Y1"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(29, 151)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 13)
        Me.Label112.TabIndex = 181
        Me.Label112.Text = "X2"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(125, 151)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(20, 13)
        Me.Label113.TabIndex = 185
        Me.Label113.Text = "Y2"
        '
        'Cb_anx_4_type
        '
        Me.Cb_anx_4_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_anx_4_type.FormattingEnabled = True
        Me.Cb_anx_4_type.Location = New System.Drawing.Point(32, 41)
        Me.Cb_anx_4_type.Name = "Cb_anx_4_type"
        Me.Cb_anx_4_type.Size = New System.Drawing.Size(223, 21)
        Me.Cb_anx_4_type.TabIndex = 221
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = Global.HD35AP_S.My.Resources.Resources.nav_plain_green
        Me.PictureBox30.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 225
        Me.PictureBox30.TabStop = False
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(29, 69)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(51, 13)
        Me.Label114.TabIndex = 223
        Me.Label114.Text = "Label114"
        '
        'TextBox4x
        '
        Me.TextBox4x.Location = New System.Drawing.Point(32, 85)
        Me.TextBox4x.MaxLength = 12
        Me.TextBox4x.Name = "TextBox4x"
        Me.TextBox4x.Size = New System.Drawing.Size(223, 20)
        Me.TextBox4x.TabIndex = 224
        '
        'Panel5B_1
        '
        Me.Panel5B_1.Controls.Add(Me.Panel5B_1D)
        Me.Panel5B_1.Controls.Add(Me.Panel5B_1C)
        Me.Panel5B_1.Controls.Add(Me.Panel5B_1F)
        Me.Panel5B_1.Controls.Add(Me.Panel5B_1E)
        Me.Panel5B_1.Controls.Add(Me.Button_Next)
        Me.Panel5B_1.Controls.Add(Me.Button_Prev)
        Me.Panel5B_1.Controls.Add(Me.Label10)
        Me.Panel5B_1.Controls.Add(Me.Panel5B_1A)
        Me.Panel5B_1.Controls.Add(Me.Panel5B_1B)
        Me.Panel5B_1.Location = New System.Drawing.Point(325, 173)
        Me.Panel5B_1.Name = "Panel5B_1"
        Me.Panel5B_1.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_1.TabIndex = 141
        '
        'Panel5B_1D
        '
        Me.Panel5B_1D.Controls.Add(Me.Label9)
        Me.Panel5B_1D.Controls.Add(Me.GroupBox5B_3)
        Me.Panel5B_1D.Location = New System.Drawing.Point(222, 86)
        Me.Panel5B_1D.Name = "Panel5B_1D"
        Me.Panel5B_1D.Size = New System.Drawing.Size(480, 250)
        Me.Panel5B_1D.TabIndex = 140
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "PANEL5B_1D"
        Me.Label9.Visible = False
        '
        'GroupBox5B_3
        '
        Me.GroupBox5B_3.Controls.Add(Me.TableLayoutPanel5B_1)
        Me.GroupBox5B_3.Controls.Add(Me.TableLayoutPanel11)
        Me.GroupBox5B_3.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox5B_3.Name = "GroupBox5B_3"
        Me.GroupBox5B_3.Size = New System.Drawing.Size(457, 184)
        Me.GroupBox5B_3.TabIndex = 136
        Me.GroupBox5B_3.TabStop = False
        Me.GroupBox5B_3.Text = "GroupBox5B_3"
        '
        'TableLayoutPanel5B_1
        '
        Me.TableLayoutPanel5B_1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel5B_1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5B_1.ColumnCount = 4
        Me.TableLayoutPanel5B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.59649!))
        Me.TableLayoutPanel5B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.5614!))
        Me.TableLayoutPanel5B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.48538!))
        Me.TableLayoutPanel5B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.23392!))
        Me.TableLayoutPanel5B_1.Controls.Add(Me.Label5B_8, 3, 1)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.Label5B_7, 3, 0)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.NumericUpDown5B_2, 1, 1)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.Label5B_5, 0, 1)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.Button5B_2, 2, 0)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.Label5B_4, 0, 0)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.Button5B_3, 2, 1)
        Me.TableLayoutPanel5B_1.Controls.Add(Me.NumericUpDown5B_1, 1, 0)
        Me.TableLayoutPanel5B_1.Location = New System.Drawing.Point(21, 109)
        Me.TableLayoutPanel5B_1.Name = "TableLayoutPanel5B_1"
        Me.TableLayoutPanel5B_1.RowCount = 2
        Me.TableLayoutPanel5B_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.15254!))
        Me.TableLayoutPanel5B_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.84746!))
        Me.TableLayoutPanel5B_1.Size = New System.Drawing.Size(414, 60)
        Me.TableLayoutPanel5B_1.TabIndex = 34
        '
        'Label5B_8
        '
        Me.Label5B_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5B_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5B_8.Location = New System.Drawing.Point(385, 38)
        Me.Label5B_8.Name = "Label5B_8"
        Me.Label5B_8.Size = New System.Drawing.Size(12, 12)
        Me.Label5B_8.TabIndex = 33
        Me.Label5B_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5B_7
        '
        Me.Label5B_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5B_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5B_7.Location = New System.Drawing.Point(385, 9)
        Me.Label5B_7.Name = "Label5B_7"
        Me.Label5B_7.Size = New System.Drawing.Size(12, 12)
        Me.Label5B_7.TabIndex = 33
        Me.Label5B_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'NumericUpDown5B_2
        '
        Me.NumericUpDown5B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown5B_2.DecimalPlaces = 1
        Me.NumericUpDown5B_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown5B_2.Location = New System.Drawing.Point(161, 34)
        Me.NumericUpDown5B_2.Maximum = New Decimal(New Integer() {38, 0, 0, 0})
        Me.NumericUpDown5B_2.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDown5B_2.Name = "NumericUpDown5B_2"
        Me.NumericUpDown5B_2.Size = New System.Drawing.Size(93, 20)
        Me.NumericUpDown5B_2.TabIndex = 22
        Me.NumericUpDown5B_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown5B_2.Value = New Decimal(New Integer() {33, 0, 0, 0})
        '
        'Label5B_5
        '
        Me.Label5B_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5B_5.AutoSize = True
        Me.Label5B_5.Location = New System.Drawing.Point(4, 38)
        Me.Label5B_5.Name = "Label5B_5"
        Me.Label5B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label5B_5.TabIndex = 20
        Me.Label5B_5.Text = "Label5B_5"
        '
        'Button5B_2
        '
        Me.Button5B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5B_2.Location = New System.Drawing.Point(261, 4)
        Me.Button5B_2.Name = "Button5B_2"
        Me.Button5B_2.Size = New System.Drawing.Size(105, 22)
        Me.Button5B_2.TabIndex = 17
        Me.Button5B_2.Text = "Button5B_2"
        Me.Button5B_2.UseVisualStyleBackColor = True
        '
        'Label5B_4
        '
        Me.Label5B_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5B_4.AutoSize = True
        Me.Label5B_4.Location = New System.Drawing.Point(4, 8)
        Me.Label5B_4.Name = "Label5B_4"
        Me.Label5B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label5B_4.TabIndex = 19
        Me.Label5B_4.Text = "Label5B_4"
        '
        'Button5B_3
        '
        Me.Button5B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5B_3.Location = New System.Drawing.Point(261, 33)
        Me.Button5B_3.Name = "Button5B_3"
        Me.Button5B_3.Size = New System.Drawing.Size(105, 22)
        Me.Button5B_3.TabIndex = 18
        Me.Button5B_3.Text = "Button5B_3"
        Me.Button5B_3.UseVisualStyleBackColor = True
        '
        'NumericUpDown5B_1
        '
        Me.NumericUpDown5B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown5B_1.DecimalPlaces = 1
        Me.NumericUpDown5B_1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown5B_1.Location = New System.Drawing.Point(161, 5)
        Me.NumericUpDown5B_1.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NumericUpDown5B_1.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDown5B_1.Name = "NumericUpDown5B_1"
        Me.NumericUpDown5B_1.Size = New System.Drawing.Size(93, 20)
        Me.NumericUpDown5B_1.TabIndex = 21
        Me.NumericUpDown5B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown5B_1.Value = New Decimal(New Integer() {754, 0, 0, 65536})
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel11.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Panel10, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Panel60, 0, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(21, 24)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(414, 69)
        Me.TableLayoutPanel11.TabIndex = 124
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.GaugeContainer5B_2)
        Me.Panel10.Controls.Add(Me.Label5B_3)
        Me.Panel10.Location = New System.Drawing.Point(210, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(200, 61)
        Me.Panel10.TabIndex = 123
        '
        'GaugeContainer5B_2
        '
        Me.GaugeContainer5B_2.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer5B_2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer5B_2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer5B_2.BackFrame.BorderWidth = 2
        Me.GaugeContainer5B_2.BackFrame.FrameWidth = 0!
        Me.GaugeContainer5B_2.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer5B_2.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer5B_2.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel16.BackColor = System.Drawing.Color.Transparent
        GaugeLabel16.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel16.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel16.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel16.Location.X = 0!
        GaugeLabel16.Location.Y = 0!
        GaugeLabel16.Name = "Label3"
        GaugeLabel16.Parent = ""
        GaugeLabel16.Size.Height = 100.0!
        GaugeLabel16.Size.Width = 100.0!
        GaugeLabel16.Text = "ERR 01"
        GaugeLabel16.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel16.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer5B_2.Labels.Add(GaugeLabel16)
        Me.GaugeContainer5B_2.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer5B_2.Name = "GaugeContainer5B_2"
        NumericIndicator16.BackColor = System.Drawing.Color.Transparent
        NumericIndicator16.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator16.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator16.BorderColor = System.Drawing.Color.Black
        NumericIndicator16.BorderWidth = 0
        NumericIndicator16.DecimalColor = System.Drawing.Color.White
        NumericIndicator16.DigitColor = System.Drawing.Color.White
        NumericIndicator16.Digits = 5
        NumericIndicator16.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator16.Location.X = 0!
        NumericIndicator16.Location.Y = 0!
        NumericIndicator16.Name = "Indicator6"
        NumericIndicator16.Parent = ""
        NumericIndicator16.RefreshRate = 0!
        NumericIndicator16.ShowDecimalPoint = True
        NumericIndicator16.ShowLeadingZeros = False
        NumericIndicator16.Size.Height = 99.0!
        NumericIndicator16.Size.Width = 99.0!
        NumericIndicator16.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator16.Value = 10.1R
        Me.GaugeContainer5B_2.NumericIndicators.Add(NumericIndicator16)
        Me.GaugeContainer5B_2.RefreshRate = Double.NaN
        Me.GaugeContainer5B_2.Size = New System.Drawing.Size(200, 42)
        Me.GaugeContainer5B_2.TabIndex = 0
        InputValue16.Name = "Default"
        Me.GaugeContainer5B_2.Values.Add(InputValue16)
        '
        'Label5B_3
        '
        Me.Label5B_3.BackColor = System.Drawing.Color.Gray
        Me.Label5B_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5B_3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5B_3.ForeColor = System.Drawing.Color.White
        Me.Label5B_3.Location = New System.Drawing.Point(0, 0)
        Me.Label5B_3.Name = "Label5B_3"
        Me.Label5B_3.Size = New System.Drawing.Size(200, 19)
        Me.Label5B_3.TabIndex = 3
        Me.Label5B_3.Text = "Label5B_3"
        Me.Label5B_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.GaugeContainer5B_1)
        Me.Panel60.Controls.Add(Me.Label5B_2)
        Me.Panel60.Location = New System.Drawing.Point(4, 4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(199, 61)
        Me.Panel60.TabIndex = 122
        '
        'GaugeContainer5B_1
        '
        Me.GaugeContainer5B_1.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer5B_1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer5B_1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer5B_1.BackFrame.BorderWidth = 2
        Me.GaugeContainer5B_1.BackFrame.FrameWidth = 0!
        Me.GaugeContainer5B_1.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer5B_1.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer5B_1.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel17.BackColor = System.Drawing.Color.Transparent
        GaugeLabel17.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel17.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel17.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel17.Location.X = 0!
        GaugeLabel17.Location.Y = 0!
        GaugeLabel17.Name = "Label2"
        GaugeLabel17.Parent = ""
        GaugeLabel17.Size.Height = 100.0!
        GaugeLabel17.Size.Width = 100.0!
        GaugeLabel17.Text = "ERR 01"
        GaugeLabel17.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel17.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer5B_1.Labels.Add(GaugeLabel17)
        Me.GaugeContainer5B_1.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer5B_1.Name = "GaugeContainer5B_1"
        NumericIndicator17.BackColor = System.Drawing.Color.Transparent
        NumericIndicator17.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator17.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator17.BorderColor = System.Drawing.Color.Black
        NumericIndicator17.BorderWidth = 0
        NumericIndicator17.DecimalColor = System.Drawing.Color.White
        NumericIndicator17.DigitColor = System.Drawing.Color.White
        NumericIndicator17.Digits = 5
        NumericIndicator17.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator17.Location.X = 0!
        NumericIndicator17.Location.Y = 0!
        NumericIndicator17.Name = "Indicator6"
        NumericIndicator17.Parent = ""
        NumericIndicator17.RefreshRate = 0!
        NumericIndicator17.ShowDecimalPoint = True
        NumericIndicator17.ShowLeadingZeros = False
        NumericIndicator17.Size.Height = 99.0!
        NumericIndicator17.Size.Width = 99.0!
        NumericIndicator17.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator17.Value = 10.1R
        Me.GaugeContainer5B_1.NumericIndicators.Add(NumericIndicator17)
        Me.GaugeContainer5B_1.RefreshRate = Double.NaN
        Me.GaugeContainer5B_1.Size = New System.Drawing.Size(199, 42)
        Me.GaugeContainer5B_1.TabIndex = 0
        InputValue17.Name = "Default"
        Me.GaugeContainer5B_1.Values.Add(InputValue17)
        '
        'Label5B_2
        '
        Me.Label5B_2.BackColor = System.Drawing.Color.Gray
        Me.Label5B_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5B_2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
