<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DocumentPdf_Setup
    Inherits DocumentPdf

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CheckBox_Y_axis = New System.Windows.Forms.CheckBox()
        Me.CheckBox_one_graph = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_statistica_giornaliera = New System.Windows.Forms.CheckBox()
        Me.CheckBox_MKT_giornaliero = New System.Windows.Forms.CheckBox()
        Me.CheckBox_redatto_cfr = New System.Windows.Forms.CheckBox()
        Me.ComboBox_redatto_cfr = New System.Windows.Forms.ComboBox()
        Me.CheckBox_verificato_cfr = New System.Windows.Forms.CheckBox()
        Me.ComboBox_verificato_cfr = New System.Windows.Forms.ComboBox()
        Me.CheckBox_approvato_cfr = New System.Windows.Forms.CheckBox()
        Me.ComboBox_approvato_cfr = New System.Windows.Forms.ComboBox()
        Me.CheckBox_firma_cfr = New System.Windows.Forms.CheckBox()
        Me.PictureBox_firma_cfr = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.PictureBox_firma_cfr.Size = New System.Drawing.Size(130, 50)
        Me.PictureBox_firma_cfr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        For Each c As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.ComboBox_redatto_cfr, Me.ComboBox_verificato_cfr, Me.ComboBox_approvato_cfr}
            c.Width = 320
        Next
        Me.CheckBox_Y_axis.AutoSize = True
        Me.CheckBox_one_graph.AutoSize = True
        Me.CheckBox_stampa_statistica_giornaliera.AutoSize = True
        Me.CheckBox_MKT_giornaliero.AutoSize = True
        Me.CheckBox_redatto_cfr.AutoSize = True
        Me.CheckBox_verificato_cfr.AutoSize = True
        Me.CheckBox_approvato_cfr.AutoSize = True
        Me.CheckBox_firma_cfr.AutoSize = True
        Me.TableLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox_Y_axis, Me.CheckBox_one_graph, Me.CheckBox_stampa_statistica_giornaliera, Me.CheckBox_MKT_giornaliero, Me.CheckBox_redatto_cfr, Me.ComboBox_redatto_cfr, Me.CheckBox_verificato_cfr, Me.ComboBox_verificato_cfr, Me.CheckBox_approvato_cfr, Me.ComboBox_approvato_cfr, Me.CheckBox_firma_cfr, Me.PictureBox_firma_cfr})
        Me.Name = "DocumentPdf_Setup"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CheckBox_Y_axis As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_one_graph As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_statistica_giornaliera As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MKT_giornaliero As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_redatto_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_redatto_cfr As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_verificato_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_verificato_cfr As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_approvato_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_approvato_cfr As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_firma_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_firma_cfr As System.Windows.Forms.PictureBox
End Class
