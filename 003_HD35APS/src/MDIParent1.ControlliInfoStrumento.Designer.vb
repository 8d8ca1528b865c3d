Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lb_H3 As System.Windows.Forms.Label
    Friend WithEvents Lb_L3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_H5 As System.Windows.Forms.Label
    Friend WithEvents Lb_L5 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_H6 As System.Windows.Forms.Label
    Friend WithEvents Lb_L6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_H2 As System.Windows.Forms.Label
    Friend WithEvents Lb_L2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_H4 As System.Windows.Forms.Label
    Friend WithEvents Lb_L4 As System.Windows.Forms.Label
    Friend WithEvents Lb_M2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Label_GroupName As System.Windows.Forms.Label
    Friend WithEvents Label_UserCode As System.Windows.Forms.Label
    Friend WithEvents Label_InstrSN As System.Windows.Forms.Label
    Friend WithEvents Label_InstrModel As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label

End Class
