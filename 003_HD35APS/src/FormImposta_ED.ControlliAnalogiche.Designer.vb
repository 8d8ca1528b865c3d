Imports System.Windows.Forms

Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    Public WithEvents PictureBox8B_3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelUM_14 As System.Windows.Forms.Label
    Friend WithEvents LabelR_14 As System.Windows.Forms.Label
    Friend WithEvents LabelR_13 As System.Windows.Forms.Label
    Friend WithEvents LabelM_14 As System.Windows.Forms.Label
    Friend WithEvents LabelM_13 As System.Windows.Forms.Label
    Friend WithEvents Label8B_14 As System.Windows.Forms.Label
    Friend WithEvents Label8B_13 As System.Windows.Forms.Label
    Friend WithEvents LabelUM_13 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxM_14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxM_13 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Lb_an_1_type As System.Windows.Forms.Label
    Friend WithEvents Cb_an_1_type As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_an_1_x1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Lb_an_1_y2 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_1_y1 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_1_x2 As System.Windows.Forms.Label
    Friend WithEvents Label5B_4_2 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label4 As ToolStripStatusLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5B_1E As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel5B_1F As System.Windows.Forms.Panel
    Friend WithEvents label_1F As System.Windows.Forms.Label
    Friend WithEvents Panel_TabPage1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_TabPage2 As System.Windows.Forms.Panel
    Friend WithEvents Lb_an_2_type As System.Windows.Forms.Label

    Friend WithEvents Lb_an_2_x1 As System.Windows.Forms.Label
    Friend WithEvents Cb_an_2_type As System.Windows.Forms.ComboBox

    Friend WithEvents Lb_an_2_y2 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_2_x2 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_2_y1 As System.Windows.Forms.Label
    Friend WithEvents Panel_TabPage3 As System.Windows.Forms.Panel
    Friend WithEvents Lb_an_3_type As System.Windows.Forms.Label
    Friend WithEvents Lb_an_3_x1 As System.Windows.Forms.Label
    Friend WithEvents Cb_an_3_type As System.Windows.Forms.ComboBox

    Friend WithEvents Lb_an_3_y2 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_3_x2 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_3_y1 As System.Windows.Forms.Label
    Friend WithEvents Lb_an_1_res As System.Windows.Forms.Label
    Friend WithEvents Lb_an_1_um As System.Windows.Forms.Label
    Friend WithEvents Lb_an_2_res As System.Windows.Forms.Label
    Friend WithEvents Lb_an_2_um As System.Windows.Forms.Label
    Friend WithEvents Lb_an_3_res As System.Windows.Forms.Label
    Friend WithEvents Lb_an_3_um As System.Windows.Forms.Label
    Public WithEvents TextBox1 As TextBox
    Friend WithEvents Label22 As Label
    Public WithEvents TextBox2 As TextBox
    Friend WithEvents Label27 As Label
    Public WithEvents TextBox3 As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Cb_an_1_res As ComboBox
    Friend WithEvents Cb_an_1_um As ComboBox
    Friend WithEvents Cb_an_2_res As ComboBox
    Friend WithEvents Cb_an_2_um As ComboBox
    Friend WithEvents Cb_an_3_res As ComboBox
    Friend WithEvents Cb_an_3_um As ComboBox
End Class
