<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_AL
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2B_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so a new field named ComboBox2B_1 would clash
    ''' with this one even though the casing differs.
    ''' </summary>
    Friend WithEvents comboBox2B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2B_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2B_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2B_1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2B_5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2B_2 As System.Windows.Forms.Button
    Friend WithEvents Label2B_5 As System.Windows.Forms.Label
    Friend WithEvents Label3B_1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3B_1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Not a control and not WithEvents. It is 0 until some code assigns it, so any logic that
    ''' reads it before that point sees 0.
    ''' </summary>
    Private addrSetup As Integer
End Class
