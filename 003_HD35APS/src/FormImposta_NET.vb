' Declares, for one part of a partial Windows Forms class, the form's control fields. Each is
' Friend WithEvents, so other code in the assembly can reach the controls, and handlers bound with
' Handles clauses follow whichever instance is assigned.
Imports System.IO.Ports
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field is Nothing until assigned; each assignment detaches Handles-clause
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label6B As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal that the control keeps between Minimum and Maximum; setting it outside
    ''' that range throws.
    ''' </summary>
    Friend WithEvents NumericUpDown6B_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons with AutoCheck on uncheck their siblings in the same parent container, so only
    ''' one per container ends up checked.
    ''' </summary>
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox6B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1B_1 As System.Windows.Forms.Label
    Friend WithEvents Label1B_2 As System.Windows.Forms.Label
    Friend WithEvents Label1B_3 As System.Windows.Forms.Label
    Friend WithEvents Label1B_4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ListView4B_1 As System.Windows.Forms.ListView
    Friend WithEvents Label4B_2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4B_3 As System.Windows.Forms.Label
    Friend WithEvents Label4B_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox5B_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5B_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A RichTextBox keeps both plain Text and formatted Rtf content.
    ''' </summary>
    Friend WithEvents RichTextBox5B_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5B_6 As System.Windows.Forms.Label
    Friend WithEvents Label6B_1 As System.Windows.Forms.Label
    Friend WithEvents Label6B_2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNET_Sinc As System.Windows.Forms.TextBox
    Friend WithEvents btntest As System.Windows.Forms.Button
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6B_3 As System.Windows.Forms.Label

End Class
