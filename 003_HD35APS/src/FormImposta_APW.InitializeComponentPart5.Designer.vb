Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_APW))
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker13.Location = New System.Drawing.Point(107, 45)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker13.TabIndex = 129
        '
        'DateTimePicker14
        '
        Me.DateTimePicker14.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker14.Location = New System.Drawing.Point(210, 20)
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.ShowUpDown = True
        Me.DateTimePicker14.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker14.TabIndex = 133
        '
        'DateTimePicker15
        '
        Me.DateTimePicker15.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker15.Location = New System.Drawing.Point(210, 46)
        Me.DateTimePicker15.Name = "DateTimePicker15"
        Me.DateTimePicker15.ShowUpDown = True
        Me.DateTimePicker15.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker15.TabIndex = 130
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker16.Location = New System.Drawing.Point(107, 20)
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker16.TabIndex = 128
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(208, 77)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(75, 23)
        Me.Button40.TabIndex = 144
        Me.Button40.Text = "Button40"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(32, 24)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(51, 13)
        Me.Label111.TabIndex = 131
        Me.Label111.Text = "Label111"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(32, 49)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(51, 13)
        Me.Label112.TabIndex = 132
        Me.Label112.Text = "Label112"
        '
        'PictureBox71
        '
        Me.PictureBox71.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox71.Location = New System.Drawing.Point(331, 75)
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox71.TabIndex = 149
        Me.PictureBox71.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Button41)
        Me.GroupBox15.Controls.Add(Me.Label113)
        Me.GroupBox15.Controls.Add(Me.DateTimePicker17)
        Me.GroupBox15.Controls.Add(Me.DateTimePicker18)
        Me.GroupBox15.Location = New System.Drawing.Point(15, 135)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(310, 85)
        Me.GroupBox15.TabIndex = 151
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "GroupBox15"
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(208, 53)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(75, 23)
        Me.Button41.TabIndex = 134
        Me.Button41.Text = "Button41"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(32, 25)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(51, 13)
        Me.Label113.TabIndex = 131
        Me.Label113.Text = "Label113"
        '
        'DateTimePicker17
        '
        Me.DateTimePicker17.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker17.Location = New System.Drawing.Point(210, 21)
        Me.DateTimePicker17.Name = "DateTimePicker17"
        Me.DateTimePicker17.ShowUpDown = True
        Me.DateTimePicker17.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker17.TabIndex = 133
        '
        'DateTimePicker18
        '
        Me.DateTimePicker18.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker18.Location = New System.Drawing.Point(107, 21)
        Me.DateTimePicker18.Name = "DateTimePicker18"
        Me.DateTimePicker18.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker18.TabIndex = 128
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox6)
        Me.GroupBox16.Controls.Add(Me.Label114)
        Me.GroupBox16.Controls.Add(Me.ComboBox5)
        Me.GroupBox16.Location = New System.Drawing.Point(15, 45)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(310, 84)
        Me.GroupBox16.TabIndex = 150
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "GroupBox16"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(35, 19)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox6.TabIndex = 153
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(32, 49)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(51, 13)
        Me.Label114.TabIndex = 137
        Me.Label114.Text = "Label114"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(107, 45)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(97, 21)
        Me.ComboBox5.TabIndex = 134
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Red
        Me.Label115.Location = New System.Drawing.Point(1, 8)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(55, 15)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "Panel45"
        Me.Label115.Visible = False
        '
        'Button42
        '
        Me.Button42.Image = My.Resources.Resources.help21
        Me.Button42.Location = New System.Drawing.Point(340, 0)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(32, 32)
        Me.Button42.TabIndex = 148
        Me.Button42.UseVisualStyleBackColor = True
        '
        'PictureBox72
        '
        Me.PictureBox72.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox72.Image = My.Resources.Resources.data_48_document
        Me.PictureBox72.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox72.Name = "PictureBox72"
        Me.PictureBox72.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox72.TabIndex = 147
        Me.PictureBox72.TabStop = False
        '
        'Label17A_B
        '
        Me.Label17A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label17A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label17A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label17A_B.Name = "Label17A_B"
        Me.Label17A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label17A_B.TabIndex = 146
        Me.Label17A_B.Text = "Label17A_B"
        Me.Label17A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormImposta_APW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1792, 866)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel43)
        Me.Controls.Add(Me.Panel44)
        Me.Controls.Add(Me.Panel45)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.Panel1B)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Button_Reload)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel21)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImposta_APW"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormImposta_APW"
        Me.Panel1.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel37.ResumeLayout(False)
        CType(Me.PictureBox74, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel41.ResumeLayout(False)
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1A.ResumeLayout(False)
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel42.ResumeLayout(False)
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel38.ResumeLayout(False)
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel39.ResumeLayout(False)
        CType(Me.PictureBox76, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_ftp_startTime.ResumeLayout(False)
        Me.GroupBox_ftp_startTime.PerformLayout()
        Me.GroupBox_ftp_periodico.ResumeLayout(False)
        Me.GroupBox_ftp_periodico.PerformLayout()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7B_2.ResumeLayout(False)
        Me.GroupBox7B_2.PerformLayout()
        CType(Me.PictureBox7B_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7B_1.ResumeLayout(False)
        Me.GroupBox7B_1.PerformLayout()
        CType(Me.PictureBox7B_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        CType(Me.IP_gat_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_gat_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_gat_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_gat_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel29.ResumeLayout(False)
        CType(Me.IP_sub_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_sub_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_sub_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_sub_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        CType(Me.IP_addr_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_addr_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_addr_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_addr_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        CType(Me.IP_dns2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_dns2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_dns2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_dns2_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        CType(Me.IP_dns1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_dns1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_dns1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP_dns1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        CType(Me.DataGridView_wifi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1B.ResumeLayout(False)
        Me.Panel1B.PerformLayout()
        CType(Me.NumericUpDown_N_IP_modbus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ping_url, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.Numeric_port_number_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_numero_socket_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.Numeric_numero_socket_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_port_number_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_modulo_ON.ResumeLayout(False)
        Me.GroupBox_modulo_ON.PerformLayout()
        CType(Me.PictureBox1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox_http_periodico.ResumeLayout(False)
        Me.GroupBox_http_periodico.PerformLayout()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox68, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.PictureBox72, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
