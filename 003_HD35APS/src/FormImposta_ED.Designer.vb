Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        CreaRigheCanali()
    End Sub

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

    Public Pict4B() As PictureBox = {}
    Public Label4B_A() As Label = {}
    Public NumUpDw_A() As NumericUpDown = {}
    Public NumUpDw_B() As NumericUpDown = {}
    Public ChkBox_A() As CheckBox = {}
    Public ChkBox_B() As CheckBox = {}
    Public CheckBoxM_x() As CheckBox = {}
    Public Label8B_x() As Label = {}
    Public LabelM_x() As Label = {}
    Public TextBox8B_x() As TextBox = {}
    Public LabelR_x() As Label = {}
    Public LabelUM_x() As Label = {}

    Public PictureBox9B_Sx() As PictureBox = {}
    Public Label9B_x() As Label = {}
    Public NumericUpDown_9B_Sx() As NumericUpDown = {}
    Public ComboBox_9B_Ix() As ComboBox = {}

End Class
