<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUserManagement
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_Login = New System.Windows.Forms.Label()
        Me.TextBox_Login = New System.Windows.Forms.TextBox()
        Me.Label_Password = New System.Windows.Forms.Label()
        Me.TextBox_Password = New System.Windows.Forms.TextBox()
        Me.Label_ConfirmPassword = New System.Windows.Forms.Label()
        Me.TextBox_ConfirmPassword = New System.Windows.Forms.TextBox()
        Me.Label_Description = New System.Windows.Forms.Label()
        Me.TextBox_Description = New System.Windows.Forms.TextBox()
        Me.Label_Nome = New System.Windows.Forms.Label()
        Me.TextBox_Nome = New System.Windows.Forms.TextBox()
        Me.Label_Cognome = New System.Windows.Forms.Label()
        Me.TextBox_Cognome = New System.Windows.Forms.TextBox()
        Me.Label_Email = New System.Windows.Forms.Label()
        Me.TextBox_Email = New System.Windows.Forms.TextBox()
        Me.Label_profile = New System.Windows.Forms.Label()
        Me.ComboBox_profile = New System.Windows.Forms.ComboBox()
        Me.Label_stato = New System.Windows.Forms.Label()
        Me.ComboBox_stato = New System.Windows.Forms.ComboBox()
        Me.Label_numero_retry = New System.Windows.Forms.Label()
        Me.CheckBox_changePassword = New System.Windows.Forms.CheckBox()
        Me.CheckBox_en_redatto = New System.Windows.Forms.CheckBox()
        Me.CheckBox_en_verificato = New System.Windows.Forms.CheckBox()
        Me.CheckBox_en_approvato = New System.Windows.Forms.CheckBox()
        Me.Button_Firma = New System.Windows.Forms.Button()
        Me.PictureBox_firma = New System.Windows.Forms.PictureBox()
        Me.Button_Nuovo = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_firma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(350, 500)
        Me.TextBox_Password.UseSystemPasswordChar = True
        Me.TextBox_ConfirmPassword.UseSystemPasswordChar = True
        Me.ComboBox_profile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_stato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PictureBox_firma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_firma.Size = New System.Drawing.Size(130, 50)
        Me.PictureBox_firma.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        For Each c As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.TextBox_Login, Me.TextBox_Password, Me.TextBox_ConfirmPassword, Me.TextBox_Description, Me.TextBox_Nome, Me.TextBox_Cognome, Me.TextBox_Email, Me.ComboBox_profile, Me.ComboBox_stato}
            c.Width = 190
        Next
        Me.TableLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label_Login, Me.TextBox_Login, Me.Label_Password, Me.TextBox_Password, Me.Label_ConfirmPassword, Me.TextBox_ConfirmPassword, Me.Label_Description, Me.TextBox_Description, Me.Label_Nome, Me.TextBox_Nome, Me.Label_Cognome, Me.TextBox_Cognome, Me.Label_Email, Me.TextBox_Email, Me.Label_profile, Me.ComboBox_profile, Me.Label_stato, Me.ComboBox_stato, Me.Label_numero_retry, Me.CheckBox_changePassword, Me.CheckBox_en_redatto, Me.CheckBox_en_verificato, Me.CheckBox_en_approvato, Me.Button_Firma, Me.PictureBox_firma, Me.Button_Nuovo, Me.Button_Save, Me.Button_Exit})
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "FormUserManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_firma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label_Login As System.Windows.Forms.Label
    Friend WithEvents TextBox_Login As System.Windows.Forms.TextBox
    Friend WithEvents Label_Password As System.Windows.Forms.Label
    Friend WithEvents TextBox_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label_ConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents TextBox_ConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label_Description As System.Windows.Forms.Label
    Friend WithEvents TextBox_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label_Nome As System.Windows.Forms.Label
    Friend WithEvents TextBox_Nome As System.Windows.Forms.TextBox
    Friend WithEvents Label_Cognome As System.Windows.Forms.Label
    Friend WithEvents TextBox_Cognome As System.Windows.Forms.TextBox
    Friend WithEvents Label_Email As System.Windows.Forms.Label
    Friend WithEvents TextBox_Email As System.Windows.Forms.TextBox
    Friend WithEvents Label_profile As System.Windows.Forms.Label
    Friend WithEvents ComboBox_profile As System.Windows.Forms.ComboBox
    Friend WithEvents Label_stato As System.Windows.Forms.Label
    Friend WithEvents ComboBox_stato As System.Windows.Forms.ComboBox
    Friend WithEvents Label_numero_retry As System.Windows.Forms.Label
    Friend WithEvents CheckBox_changePassword As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_en_redatto As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_en_verificato As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_en_approvato As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Firma As System.Windows.Forms.Button
    Friend WithEvents PictureBox_firma As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Nuovo As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
