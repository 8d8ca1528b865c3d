<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DocumentPdf
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CheckBox_stampa_copertina = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_grafici = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_statistica = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_dati = New System.Windows.Forms.CheckBox()
        Me.CheckBox_titolo = New System.Windows.Forms.CheckBox()
        Me.TextBox_titolo = New System.Windows.Forms.TextBox()
        Me.CheckBox_sottotitolo = New System.Windows.Forms.CheckBox()
        Me.TextBox_sottotitolo = New System.Windows.Forms.TextBox()
        Me.CheckBox_titolo_note = New System.Windows.Forms.CheckBox()
        Me.TextBox_titolo_note = New System.Windows.Forms.TextBox()
        Me.CheckBox_testo_note = New System.Windows.Forms.CheckBox()
        Me.TextBox_testo_note = New System.Windows.Forms.TextBox()
        Me.CheckBox_redatto = New System.Windows.Forms.CheckBox()
        Me.TextBox_redatto = New System.Windows.Forms.TextBox()
        Me.CheckBox_verificato = New System.Windows.Forms.CheckBox()
        Me.TextBox_verificato = New System.Windows.Forms.TextBox()
        Me.CheckBox_approvato = New System.Windows.Forms.CheckBox()
        Me.TextBox_approvato = New System.Windows.Forms.TextBox()
        Me.Label_header_1 = New System.Windows.Forms.Label()
        Me.TextBox_header_1 = New System.Windows.Forms.TextBox()
        Me.Label_header_2 = New System.Windows.Forms.Label()
        Me.TextBox_header_2 = New System.Windows.Forms.TextBox()
        Me.Label_header_3 = New System.Windows.Forms.Label()
        Me.TextBox_header_3 = New System.Windows.Forms.TextBox()
        Me.Label_footer = New System.Windows.Forms.Label()
        Me.TextBox_footer = New System.Windows.Forms.TextBox()
        Me.CheckBox_username = New System.Windows.Forms.CheckBox()
        Me.TextBox_username = New System.Windows.Forms.TextBox()
        Me.CheckBox_nome_cognome = New System.Windows.Forms.CheckBox()
        Me.TextBox_nome_cognome = New System.Windows.Forms.TextBox()
        Me.CheckBox_datetime = New System.Windows.Forms.CheckBox()
        Me.PictureBox_logo = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel_grafici = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 330.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_testo_note.Multiline = True
        Me.TextBox_testo_note.Height = 60
        Me.PictureBox_logo.Size = New System.Drawing.Size(120, 50)
        Me.PictureBox_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FlowLayoutPanel_grafici.AutoScroll = True
        Me.FlowLayoutPanel_grafici.Size = New System.Drawing.Size(320, 80)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button_OK, Me.Button_Exit})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(540, 40)
        Me.Button_OK.Location = New System.Drawing.Point(342, 6)
        Me.Button_OK.Size = New System.Drawing.Size(90, 28)
        Me.Button_Exit.Location = New System.Drawing.Point(438, 6)
        Me.Button_Exit.Size = New System.Drawing.Size(90, 28)
        For Each c As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.TextBox_titolo, Me.TextBox_sottotitolo, Me.TextBox_titolo_note, Me.TextBox_testo_note, Me.TextBox_redatto, Me.TextBox_verificato, Me.TextBox_approvato, Me.TextBox_header_1, Me.TextBox_header_2, Me.TextBox_header_3, Me.TextBox_footer, Me.TextBox_username, Me.TextBox_nome_cognome}
            c.Width = 320
        Next
        Me.CheckBox_stampa_copertina.AutoSize = True
        Me.CheckBox_stampa_grafici.AutoSize = True
        Me.CheckBox_stampa_statistica.AutoSize = True
        Me.CheckBox_stampa_dati.AutoSize = True
        Me.CheckBox_titolo.AutoSize = True
        Me.CheckBox_sottotitolo.AutoSize = True
        Me.CheckBox_titolo_note.AutoSize = True
        Me.CheckBox_testo_note.AutoSize = True
        Me.CheckBox_redatto.AutoSize = True
        Me.CheckBox_verificato.AutoSize = True
        Me.CheckBox_approvato.AutoSize = True
        Me.CheckBox_username.AutoSize = True
        Me.CheckBox_nome_cognome.AutoSize = True
        Me.CheckBox_datetime.AutoSize = True
        Me.TableLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox_stampa_copertina, Me.CheckBox_stampa_grafici, Me.CheckBox_stampa_statistica, Me.CheckBox_stampa_dati, Me.CheckBox_titolo, Me.TextBox_titolo, Me.CheckBox_sottotitolo, Me.TextBox_sottotitolo, Me.CheckBox_titolo_note, Me.TextBox_titolo_note, Me.CheckBox_testo_note, Me.TextBox_testo_note, Me.CheckBox_redatto, Me.TextBox_redatto, Me.CheckBox_verificato, Me.TextBox_verificato, Me.CheckBox_approvato, Me.TextBox_approvato, Me.Label_header_1, Me.TextBox_header_1, Me.Label_header_2, Me.TextBox_header_2, Me.Label_header_3, Me.TextBox_header_3, Me.Label_footer, Me.TextBox_footer, Me.CheckBox_username, Me.TextBox_username, Me.CheckBox_nome_cognome, Me.TextBox_nome_cognome, Me.CheckBox_datetime, Me.PictureBox_logo, Me.FlowLayoutPanel_grafici})
        Me.TableLayoutPanel1.SetColumnSpan(Me.FlowLayoutPanel_grafici, 2)
        Me.ClientSize = New System.Drawing.Size(540, 600)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.MinimizeBox = False
        Me.Name = "DocumentPdf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CheckBox_stampa_copertina As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_grafici As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_statistica As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_dati As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_titolo As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_titolo As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_sottotitolo As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_sottotitolo As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_titolo_note As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_titolo_note As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_testo_note As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_testo_note As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_redatto As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_redatto As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_verificato As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_verificato As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_approvato As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_approvato As System.Windows.Forms.TextBox
    Friend WithEvents Label_header_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_header_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_header_2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_header_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_header_3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_header_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_footer As System.Windows.Forms.Label
    Friend WithEvents TextBox_footer As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_username As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_username As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_nome_cognome As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_nome_cognome As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_datetime As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_logo As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel_grafici As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
