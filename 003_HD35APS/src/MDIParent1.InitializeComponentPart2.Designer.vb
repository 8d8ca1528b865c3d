Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the MDI Form Designer
    'It can be modified using the MDI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SessionManagerMySQLToolStripMenuItem.Name = "SessionManagerMySQLToolStripMenuItem"
        Me.SessionManagerMySQLToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.SessionManagerMySQLToolStripMenuItem.Text = "SessionManager_MySQL"
        '
        'CfrkeyToolStripMenuItem
        '
        Me.CfrkeyToolStripMenuItem.Image = My.Resources.Resources.shield_red
        Me.CfrkeyToolStripMenuItem.Name = "CfrkeyToolStripMenuItem"
        Me.CfrkeyToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.CfrkeyToolStripMenuItem.Text = "cfr_key"
        Me.CfrkeyToolStripMenuItem.Visible = False
        '
        'ConnectionTypeToolStripMenuItem
        '
        Me.ConnectionTypeToolStripMenuItem.Image = My.Resources.Resources.replace1
        Me.ConnectionTypeToolStripMenuItem.Name = "ConnectionTypeToolStripMenuItem"
        Me.ConnectionTypeToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ConnectionTypeToolStripMenuItem.Text = "connectionType"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ConnectToolStripMenuItem.Text = "connect"
        '
        'ReteToolStripMenuItem
        '
        Me.ReteToolStripMenuItem.Image = My.Resources.Resources.clients2
        Me.ReteToolStripMenuItem.Name = "ReteToolStripMenuItem"
        Me.ReteToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ReteToolStripMenuItem.Text = "rete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(253, 6)
        '
        'UsercodeToolStripMenuItem
        '
        Me.UsercodeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.SetupAlarmToolStripMenuItem1, Me.SetupAPWToolStripMenuItem1, Me.SetupGSMToolStripMenuItem1, Me.SetupclockToolStripMenuItem1, Me.ToolStripSeparator17, Me.SetupLoggingToolStripMenuItem1, Me.SetupRFtimeToolStripMenuItem, Me.SetupSoglieToolStripMenuItem1, Me.ToolStripSeparator11, Me.SetupDataGridToolStripMenuItem2})
        Me.UsercodeToolStripMenuItem.Image = My.Resources.Resources.wrench4
        Me.UsercodeToolStripMenuItem.Name = "UsercodeToolStripMenuItem"
        Me.UsercodeToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.UsercodeToolStripMenuItem.Text = "Config"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources.home
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(158, 22)
        Me.ToolStripMenuItem9.Text = "config_AP"
        '
        'SetupAlarmToolStripMenuItem1
        '
        Me.SetupAlarmToolStripMenuItem1.Image = My.Resources.Resources.bell
        Me.SetupAlarmToolStripMenuItem1.Name = "SetupAlarmToolStripMenuItem1"
        Me.SetupAlarmToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupAlarmToolStripMenuItem1.Text = "setup_Alarm"
        '
        'SetupAPWToolStripMenuItem1
        '
        Me.SetupAPWToolStripMenuItem1.Image = My.Resources.Resources.client_network1
        Me.SetupAPWToolStripMenuItem1.Name = "SetupAPWToolStripMenuItem1"
        Me.SetupAPWToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupAPWToolStripMenuItem1.Text = "setupAPW"
        '
        'SetupGSMToolStripMenuItem1
        '
        Me.SetupGSMToolStripMenuItem1.Image = My.Resources.Resources.mobilephone1
        Me.SetupGSMToolStripMenuItem1.Name = "SetupGSMToolStripMenuItem1"
        Me.SetupGSMToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupGSMToolStripMenuItem1.Text = "setupGSM"
        '
        'SetupclockToolStripMenuItem1
        '
        Me.SetupclockToolStripMenuItem1.Image = My.Resources.Resources.alarmclock2
        Me.SetupclockToolStripMenuItem1.Name = "SetupclockToolStripMenuItem1"
        Me.SetupclockToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupclockToolStripMenuItem1.Text = "setup_clock"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(155, 6)
        '
        'SetupLoggingToolStripMenuItem1
        '
        Me.SetupLoggingToolStripMenuItem1.Image = My.Resources.Resources.remotecontrol_preferences1
        Me.SetupLoggingToolStripMenuItem1.Name = "SetupLoggingToolStripMenuItem1"
        Me.SetupLoggingToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupLoggingToolStripMenuItem1.Text = "setup_Logging"
        Me.SetupLoggingToolStripMenuItem1.Visible = False
        '
        'SetupRFtimeToolStripMenuItem
        '
        Me.SetupRFtimeToolStripMenuItem.Image = My.Resources.Resources.text_underlined1
        Me.SetupRFtimeToolStripMenuItem.Name = "SetupRFtimeToolStripMenuItem"
        Me.SetupRFtimeToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupRFtimeToolStripMenuItem.Text = "setup_userCode"
        Me.SetupRFtimeToolStripMenuItem.Visible = False
        '
        'SetupSoglieToolStripMenuItem1
        '
        Me.SetupSoglieToolStripMenuItem1.Image = My.Resources.Resources.line_chart1
        Me.SetupSoglieToolStripMenuItem1.Name = "SetupSoglieToolStripMenuItem1"
        Me.SetupSoglieToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupSoglieToolStripMenuItem1.Text = "setup_Soglie"
        Me.SetupSoglieToolStripMenuItem1.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(155, 6)
        Me.ToolStripSeparator11.Visible = False
        '
        'SetupDataGridToolStripMenuItem2
        '
        Me.SetupDataGridToolStripMenuItem2.Image = My.Resources.Resources.column
        Me.SetupDataGridToolStripMenuItem2.Name = "SetupDataGridToolStripMenuItem2"
        Me.SetupDataGridToolStripMenuItem2.Size = New System.Drawing.Size(158, 22)
        Me.SetupDataGridToolStripMenuItem2.Text = "SetupDataGrid"
        '
        'EnreqpasswordToolStripMenuItem
        '
        Me.EnreqpasswordToolStripMenuItem.Checked = True
        Me.EnreqpasswordToolStripMenuItem.CheckOnClick = True
        Me.EnreqpasswordToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnreqpasswordToolStripMenuItem.Name = "EnreqpasswordToolStripMenuItem"
        Me.EnreqpasswordToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.EnreqpasswordToolStripMenuItem.Text = "en_req_password"
        '
        'ScreensaverToolStripMenuItem
        '
        Me.ScreensaverToolStripMenuItem.Name = "ScreensaverToolStripMenuItem"
        Me.ScreensaverToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ScreensaverToolStripMenuItem.Text = "screensaver"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(253, 6)
        '
        'AttivitaToolStripMenuItem
        '
        Me.AttivitaToolStripMenuItem.Image = My.Resources.Resources.cabinet1
        Me.AttivitaToolStripMenuItem.Name = "AttivitaToolStripMenuItem"
        Me.AttivitaToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.AttivitaToolStripMenuItem.Text = "audit_trail"
        '
        'SetupUserToolStripMenuItem
        '
        Me.SetupUserToolStripMenuItem.Image = My.Resources.Resources.user11
        Me.SetupUserToolStripMenuItem.Name = "SetupUserToolStripMenuItem"
        Me.SetupUserToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.SetupUserToolStripMenuItem.Text = "setupUser"
        '
        'InstrumentsToolStripMenuItem
        '
        Me.InstrumentsToolStripMenuItem.Image = My.Resources.Resources.gears1
        Me.InstrumentsToolStripMenuItem.Name = "InstrumentsToolStripMenuItem"
        Me.InstrumentsToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.InstrumentsToolStripMenuItem.Text = "instruments"
        '
        'EmailSoftwareToolStripMenuItem2
        '
        Me.EmailSoftwareToolStripMenuItem2.Image = My.Resources.Resources.mail_server1
        Me.EmailSoftwareToolStripMenuItem2.Name = "EmailSoftwareToolStripMenuItem2"
        Me.EmailSoftwareToolStripMenuItem2.Size = New System.Drawing.Size(256, 22)
        Me.EmailSoftwareToolStripMenuItem2.Text = "EmailSoftwareToolStripMenuItem2"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(253, 6)
        '
        'CartellaDiLavoroToolStripMenuItem
        '
        Me.CartellaDiLavoroToolStripMenuItem.Image = My.Resources.Resources.edit1
        Me.CartellaDiLavoroToolStripMenuItem.Name = "CartellaDiLavoroToolStripMenuItem"
        Me.CartellaDiLavoroToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.CartellaDiLavoroToolStripMenuItem.Text = "Cartella di lavoro"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(253, 6)
        '
        'CheckupdatesToolStripMenuItem
        '
        Me.CheckupdatesToolStripMenuItem.Name = "CheckupdatesToolStripMenuItem"
        Me.CheckupdatesToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.CheckupdatesToolStripMenuItem.Text = "checkupdates"
        '
        'HIDterminalToolStripMenuItem
        '
        Me.HIDterminalToolStripMenuItem.Image = My.Resources.Resources.HID_terminal
        Me.HIDterminalToolStripMenuItem.Name = "HIDterminalToolStripMenuItem"
        Me.HIDterminalToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.HIDterminalToolStripMenuItem.Text = "HID_terminal"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = My.Resources.Resources.import22
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItem7.Text = "Firmware_Loader"
        '
        'MysqlbackupToolStripMenuItem
        '
        Me.MysqlbackupToolStripMenuItem.Image = My.Resources.Resources.data_disk
        Me.MysqlbackupToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MysqlbackupToolStripMenuItem.Name = "MysqlbackupToolStripMenuItem"
        Me.MysqlbackupToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.MysqlbackupToolStripMenuItem.Text = "mysql_backup"
        Me.MysqlbackupToolStripMenuItem.Visible = False
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.TreeviewToolStripMenuItem, Me.DettagliToolStripMenuItem, Me.IconeToolStripMenuItem, Me.ViewSerialCommandToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 23)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'TreeviewToolStripMenuItem
        '
        Me.TreeviewToolStripMenuItem.Checked = True
        Me.TreeviewToolStripMenuItem.CheckOnClick = True
        Me.TreeviewToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TreeviewToolStripMenuItem.Name = "TreeviewToolStripMenuItem"
        Me.TreeviewToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.TreeviewToolStripMenuItem.Text = "Tree &View"
        Me.TreeviewToolStripMenuItem.Visible = False
        '
        'DettagliToolStripMenuItem
        '
        Me.DettagliToolStripMenuItem.Checked = True
        Me.DettagliToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DettagliToolStripMenuItem.Name = "DettagliToolStripMenuItem"
        Me.DettagliToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DettagliToolStripMenuItem.Text = "dettagli"
        Me.DettagliToolStripMenuItem.Visible = False
        '
        'IconeToolStripMenuItem
        '
        Me.IconeToolStripMenuItem.Checked = True
        Me.IconeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IconeToolStripMenuItem.Name = "IconeToolStripMenuItem"
        Me.IconeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.IconeToolStripMenuItem.Text = "icone"
        Me.IconeToolStripMenuItem.Visible = False
        '
        'ViewSerialCommandToolStripMenuItem
        '
        Me.ViewSerialCommandToolStripMenuItem.Name = "ViewSerialCommandToolStripMenuItem"
        Me.ViewSerialCommandToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ViewSerialCommandToolStripMenuItem.Text = "View serial command"
        Me.ViewSerialCommandToolStripMenuItem.Visible = False
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.LicenzaToolStripMenuItem, Me.ToolStripSeparator21, Me.ReqlicPlusToolStripMenuItem, Me.AttivazioneprodottiToolStripMenuItem, Me.ToolStripMenuItem_CFR21, Me.ToolStripSeparator20, Me.ToolStripMenuItem3, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 23)
        Me.HelpMenu.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = My.Resources.Resources.book_open1
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ContentsToolStripMenuItem.Text = "Manuale"
        '
        'LicenzaToolStripMenuItem
        '
        Me.LicenzaToolStripMenuItem.Image = My.Resources.Resources.document_text1
        Me.LicenzaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.LicenzaToolStripMenuItem.Name = "LicenzaToolStripMenuItem"
        Me.LicenzaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.LicenzaToolStripMenuItem.Text = "licenza"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(178, 6)
        '
        'ReqlicPlusToolStripMenuItem
        '
        Me.ReqlicPlusToolStripMenuItem.Image = My.Resources.Resources.document_certificate1
        Me.ReqlicPlusToolStripMenuItem.Name = "ReqlicPlusToolStripMenuItem"
        Me.ReqlicPlusToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ReqlicPlusToolStripMenuItem.Text = "Req_licPlus"
        '
        'AttivazioneprodottiToolStripMenuItem
        '
        Me.AttivazioneprodottiToolStripMenuItem.Image = My.Resources.Resources.keys
        Me.AttivazioneprodottiToolStripMenuItem.Name = "AttivazioneprodottiToolStripMenuItem"
        Me.AttivazioneprodottiToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AttivazioneprodottiToolStripMenuItem.Text = "Attivazione_prodotti"
        '
        'ToolStripMenuItem_CFR21
        '
        Me.ToolStripMenuItem_CFR21.Image = My.Resources.Resources.flower_yellow
        Me.ToolStripMenuItem_CFR21.Name = "ToolStripMenuItem_CFR21"
        Me.ToolStripMenuItem_CFR21.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_CFR21.Text = "Attivazione_cfr21"
        Me.ToolStripMenuItem_CFR21.Visible = False
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(178, 6)
        Me.ToolStripSeparator20.Visible = False
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItalianToolStripMenuItem, Me.DeutchToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem1, Me.SpanishToolStripMenuItem, Me.JapanToolStripMenuItem, Me.UserlanguageToolStripMenuItem, Me.ToolStripSeparator18, Me.SetupUserLanguageToolStripMenuItem})
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.flag_italy1
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem3.Text = "Language"
        '
        'ItalianToolStripMenuItem
        '
        Me.ItalianToolStripMenuItem.Image = My.Resources.Resources.flag_italy1
        Me.ItalianToolStripMenuItem.Name = "ItalianToolStripMenuItem"
        Me.ItalianToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ItalianToolStripMenuItem.Text = "Italian"
        '
        'DeutchToolStripMenuItem
        '
        Me.DeutchToolStripMenuItem.Image = My.Resources.Resources.flag_germany
        Me.DeutchToolStripMenuItem.Name = "DeutchToolStripMenuItem"
        Me.DeutchToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DeutchToolStripMenuItem.Text = "German"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Image = My.Resources.Resources.flag_great_britain1
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'FrenchToolStripMenuItem1
        '
        Me.FrenchToolStripMenuItem1.Image = My.Resources.Resources.flag_france1
        Me.FrenchToolStripMenuItem1.Name = "FrenchToolStripMenuItem1"
        Me.FrenchToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.FrenchToolStripMenuItem1.Text = "French"
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Image = My.Resources.Resources.flag_spain1
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SpanishToolStripMenuItem.Text = "Spanish"
        '
        'JapanToolStripMenuItem
        '
        Me.JapanToolStripMenuItem.Image = My.Resources.Resources.flag_japan
        Me.JapanToolStripMenuItem.Name = "JapanToolStripMenuItem"
        Me.JapanToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.JapanToolStripMenuItem.Text = "Japanese"
        '
        'UserlanguageToolStripMenuItem
        '
        Me.UserlanguageToolStripMenuItem.Image = My.Resources.Resources.text_underlined2
        Me.UserlanguageToolStripMenuItem.Name = "UserlanguageToolStripMenuItem"
        Me.UserlanguageToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.UserlanguageToolStripMenuItem.Text = "Userlanguage"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(176, 6)
        '
        'SetupUserLanguageToolStripMenuItem
        '
        Me.SetupUserLanguageToolStripMenuItem.Name = "SetupUserLanguageToolStripMenuItem"
        Me.SetupUserLanguageToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SetupUserLanguageToolStripMenuItem.Text = "SetupUserLanguage"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.about1
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'Label_BK
        '
        Me.Label_BK.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label_BK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Label_BK.BackColor = System.Drawing.Color.Green
        Me.Label_BK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Label_BK.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label_BK.ForeColor = System.Drawing.Color.White
        Me.Label_BK.Image = My.Resources.Resources.cfr21_12
        Me.Label_BK.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Label_BK.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.Label_BK.Name = "Label_BK"
        Me.Label_BK.Padding = New System.Windows.Forms.Padding(0)
        Me.Label_BK.Size = New System.Drawing.Size(73, 23)
        Me.Label_BK.Text = "Label_BK"
        '
        'ToolStripMenuItem_logo_cfr21
        '
        Me.ToolStripMenuItem_logo_cfr21.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ToolStripMenuItem_logo_cfr21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem_logo_cfr21.BackColor = System.Drawing.Color.Green
        Me.ToolStripMenuItem_logo_cfr21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem_logo_cfr21.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.ToolStripMenuItem_logo_cfr21.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem_logo_cfr21.Image = My.Resources.Resources.cfr21_12
        Me.ToolStripMenuItem_logo_cfr21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem_logo_cfr21.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem_logo_cfr21.Name = "ToolStripMenuItem_logo_cfr21"
        Me.ToolStripMenuItem_logo_cfr21.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStripMenuItem_logo_cfr21.Size = New System.Drawing.Size(141, 23)
        Me.ToolStripMenuItem_logo_cfr21.Text = "FDA 21 CFR part 11"
        '
        'ToolStripLogout
        '
        Me.ToolStripLogout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLogout.Checked = True
        Me.ToolStripLogout.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripLogout.Image = My.Resources.Resources.delete24
        Me.ToolStripLogout.Name = "ToolStripLogout"
        Me.ToolStripLogout.Size = New System.Drawing.Size(73, 23)
        Me.ToolStripLogout.Text = "Logout"
        '
        'UtenteToolStripMenuItem
        '
        Me.UtenteToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UtenteToolStripMenuItem.Name = "UtenteToolStripMenuItem"
        Me.UtenteToolStripMenuItem.Size = New System.Drawing.Size(54, 23)
        Me.UtenteToolStripMenuItem.Text = "Utente"
        '
        'TS_TimeOut_ScreenSaver
        '
        Me.TS_TimeOut_ScreenSaver.Name = "TS_TimeOut_ScreenSaver"
        Me.TS_TimeOut_ScreenSaver.Size = New System.Drawing.Size(150, 23)
        Me.TS_TimeOut_ScreenSaver.Text = "TS_TimeOut_ScreenSaver"
        Me.TS_TimeOut_ScreenSaver.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStrip_L2_x
        '
        Me.ToolStrip_L2_x.AutoSize = False
        Me.ToolStrip_L2_x.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_L2_x.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Strip_Connet, Me.ToolStripLabel2, Me.ToolStripButton1, Me.Strip_Net, Me.ToolStripSeparator6, Me.Strip_View, Me.Strip_Monitor, Me.Strip_FTP, Me.Dumpdati_HD208, Me.Strip_Dumpdati, Me.ToolStripSeparator3, Me.Strip_Config, Me.ToolStripSeparator22, Me.Strip_Alarm, Me.Strip_Activity, Me.Strip_User, Me.ToolStripButton2, Me.EmailSoftwareToolMenuItem, Me.ToolStripSeparator15, Me.Strip_Exit, Me.Stri_Refresh, Me.Strip_Help, Me.ToolStripLabel1, Me.TStrip_ViewPDF, Me.TStrip_SW_NewVersion})
        Me.ToolStrip_L2_x.Location = New System.Drawing.Point(0, 27)
        Me.ToolStrip_L2_x.Name = "ToolStrip_L2_x"
        Me.ToolStrip_L2_x.Size = New System.Drawing.Size(1717, 60)
        Me.ToolStrip_L2_x.TabIndex = 35
        Me.ToolStrip_L2_x.Text = "ToolStrip1"
        '
        'Strip_Connet
        '
        Me.Strip_Connet.Image = My.Resources.Resources.refresh
        Me.Strip_Connet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Connet.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Connet.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Connet.Margin = New System.Windows.Forms.Padding(3)
        Me.Strip_Connet.Name = "Strip_Connet"
        Me.Strip_Connet.Padding = New System.Windows.Forms.Padding(3)
        Me.Strip_Connet.Size = New System.Drawing.Size(60, 54)
        Me.Strip_Connet.Text = "connect"
        Me.Strip_Connet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Connet.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(55, 57)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.data_refresh1
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 54)
        Me.ToolStripButton1.Text = "connect"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton1.Visible = False
        '
        'Strip_Net
        '
        Me.Strip_Net.Image = My.Resources.Resources.clients
        Me.Strip_Net.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Net.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Net.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Net.Margin = New System.Windows.Forms.Padding(3)
        Me.Strip_Net.Name = "Strip_Net"
        Me.Strip_Net.Padding = New System.Windows.Forms.Padding(3)
        Me.Strip_Net.Size = New System.Drawing.Size(42, 54)
        Me.Strip_Net.Text = "rete"
        Me.Strip_Net.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Net.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 60)
        '
        'Strip_View
        '
        Me.Strip_View.Image = My.Resources.Resources.data_view
        Me.Strip_View.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_View.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_View.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_View.Name = "Strip_View"
        Me.Strip_View.Size = New System.Drawing.Size(36, 57)
        Me.Strip_View.Text = "view"
        Me.Strip_View.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_View.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Strip_Monitor
        '
        Me.Strip_Monitor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonitorToolStripMenuItem1, Me.ToolStripSeparator1, Me.SetupToolStripMenuItem})
        Me.Strip_Monitor.Image = My.Resources.Resources.chart1
        Me.Strip_Monitor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Monitor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Monitor.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Monitor.Name = "Strip_Monitor"
        Me.Strip_Monitor.Size = New System.Drawing.Size(63, 57)
        Me.Strip_Monitor.Text = "monitor"
        Me.Strip_Monitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Monitor.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'MonitorToolStripMenuItem1
        '
        Me.MonitorToolStripMenuItem1.Image = My.Resources.Resources.media_play_green1
        Me.MonitorToolStripMenuItem1.Name = "MonitorToolStripMenuItem1"
        Me.MonitorToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.MonitorToolStripMenuItem1.Text = "monitor"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Image = My.Resources.Resources.graph_wrench
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SetupToolStripMenuItem.Text = "setupMonitor"
        '
        'Strip_FTP
        '
        Me.Strip_FTP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FtpstartstopToolStripMenuItem, Me.ToolStripSeparator12, Me.FtpserverToolStripMenuItem, Me.FtpsetupToolStripMenuItem})
        Me.Strip_FTP.Image = My.Resources.Resources.earth
        Me.Strip_FTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_FTP.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_FTP.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_FTP.Margin = New System.Windows.Forms.Padding(3)
        Me.Strip_FTP.Name = "Strip_FTP"
        Me.Strip_FTP.Padding = New System.Windows.Forms.Padding(3)
        Me.Strip_FTP.Size = New System.Drawing.Size(78, 54)
        Me.Strip_FTP.Text = "dump_ftp"
        Me.Strip_FTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_FTP.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'FtpstartstopToolStripMenuItem
        '
        Me.FtpstartstopToolStripMenuItem.Image = My.Resources.Resources.media_play_green1
        Me.FtpstartstopToolStripMenuItem.Name = "FtpstartstopToolStripMenuItem"
        Me.FtpstartstopToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.FtpstartstopToolStripMenuItem.Text = "ftp_dump_background"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(192, 6)
        '
        'FtpserverToolStripMenuItem
        '
        Me.FtpserverToolStripMenuItem.Image = My.Resources.Resources.earth_new
        Me.FtpserverToolStripMenuItem.Name = "FtpserverToolStripMenuItem"
        Me.FtpserverToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.FtpserverToolStripMenuItem.Text = "ftp_server"
        '
        'FtpsetupToolStripMenuItem
        '
        Me.FtpsetupToolStripMenuItem.Image = My.Resources.Resources.earth_add
        Me.FtpsetupToolStripMenuItem.Name = "FtpsetupToolStripMenuItem"
        Me.FtpsetupToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.FtpsetupToolStripMenuItem.Text = "ftp_setup"
        '
        'Dumpdati_HD208
        '
        Me.Dumpdati_HD208.Image = My.Resources.Resources.import2
        Me.Dumpdati_HD208.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Dumpdati_HD208.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Dumpdati_HD208.ImageTransparentColor = System.Drawing.Color.Black
        Me.Dumpdati_HD208.Margin = New System.Windows.Forms.Padding(3)
        Me.Dumpdati_HD208.Name = "Dumpdati_HD208"
        Me.Dumpdati_HD208.Padding = New System.Windows.Forms.Padding(3)
        Me.Dumpdati_HD208.Size = New System.Drawing.Size(89, 54)
        Me.Dumpdati_HD208.Text = "dump_HD208"
        Me.Dumpdati_HD208.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Dumpdati_HD208.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Strip_Dumpdati
        '
        Me.Strip_Dumpdati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScaricodatiToolStripMenuItem, Me.SetupscaricodatiToolStripMenuItem, Me.ToolStripSeparator7, Me.ScaricodatiAPToolStripMenuItem})
        Me.Strip_Dumpdati.Image = My.Resources.Resources.import2
        Me.Strip_Dumpdati.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Dumpdati.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Dumpdati.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Dumpdati.Name = "Strip_Dumpdati"
        Me.Strip_Dumpdati.Size = New System.Drawing.Size(70, 57)
        Me.Strip_Dumpdati.Text = "dump_ap"
        Me.Strip_Dumpdati.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Dumpdati.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ScaricodatiToolStripMenuItem
        '
        Me.ScaricodatiToolStripMenuItem.Image = My.Resources.Resources.stop1
        Me.ScaricodatiToolStripMenuItem.Name = "ScaricodatiToolStripMenuItem"
        Me.ScaricodatiToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ScaricodatiToolStripMenuItem.Text = "scarico_dati_background"
        '
        'SetupscaricodatiToolStripMenuItem
        '
        Me.SetupscaricodatiToolStripMenuItem.Image = My.Resources.Resources.wrench4
        Me.SetupscaricodatiToolStripMenuItem.Name = "SetupscaricodatiToolStripMenuItem"
        Me.SetupscaricodatiToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.SetupscaricodatiToolStripMenuItem.Text = "setup_scarico_dati"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(202, 6)
        '
        'ScaricodatiAPToolStripMenuItem
        '
        Me.ScaricodatiAPToolStripMenuItem.Image = My.Resources.Resources.import1
        Me.ScaricodatiAPToolStripMenuItem.Name = "ScaricodatiAPToolStripMenuItem"
        Me.ScaricodatiAPToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ScaricodatiAPToolStripMenuItem.Text = "scarico_dati_AP"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 60)
        '
        'Strip_Config
        '
        Me.Strip_Config.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigAPToolStripMenuItem, Me.SetupAlarmToolStripMenuItem, Me.SetupAPWToolStripMenuItem, Me.SetupGSMToolStripMenuItem, Me.SetupLORAToolStripMenuItem, Me.SetupclockToolStripMenuItem, Me.ToolStripSeparator16, Me.SetuploggingToolStripMenuItem, Me.SetupinputToolStripMenuItem1, Me.SetupSoglieToolStripMenuItem, Me.ToolStripSeparator9, Me.SetupDataGridToolStripMenuItem1})
        Me.Strip_Config.Image = My.Resources.Resources.wrench1
        Me.Strip_Config.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Config.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Config.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Config.Name = "Strip_Config"
        Me.Strip_Config.Size = New System.Drawing.Size(56, 57)
        Me.Strip_Config.Text = "Config"
        Me.Strip_Config.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Config.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ConfigAPToolStripMenuItem
        '
        Me.ConfigAPToolStripMenuItem.Image = My.Resources.Resources.home
        Me.ConfigAPToolStripMenuItem.Name = "ConfigAPToolStripMenuItem"
        Me.ConfigAPToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ConfigAPToolStripMenuItem.Text = "config_AP"
        '
        'SetupAlarmToolStripMenuItem
        '
        Me.SetupAlarmToolStripMenuItem.Image = My.Resources.Resources.bell
        Me.SetupAlarmToolStripMenuItem.Name = "SetupAlarmToolStripMenuItem"
        Me.SetupAlarmToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupAlarmToolStripMenuItem.Text = "setup_Alarm"
        '
        'SetupAPWToolStripMenuItem
        '
        Me.SetupAPWToolStripMenuItem.Image = My.Resources.Resources.client_network1
        Me.SetupAPWToolStripMenuItem.Name = "SetupAPWToolStripMenuItem"
        Me.SetupAPWToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupAPWToolStripMenuItem.Text = "setupAPW"
        '
        'SetupGSMToolStripMenuItem
        '
        Me.SetupGSMToolStripMenuItem.Image = My.Resources.Resources.mobilephone1
        Me.SetupGSMToolStripMenuItem.Name = "SetupGSMToolStripMenuItem"
        Me.SetupGSMToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupGSMToolStripMenuItem.Text = "setupGSM"
        '
        'SetupLORAToolStripMenuItem
        '
        Me.SetupLORAToolStripMenuItem.Image = My.Resources.Resources.Lora_Alliance
        Me.SetupLORAToolStripMenuItem.Name = "SetupLORAToolStripMenuItem"
        Me.SetupLORAToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupLORAToolStripMenuItem.Text = "setupLORA"
        '
        'SetupclockToolStripMenuItem
        '
        Me.SetupclockToolStripMenuItem.Image = My.Resources.Resources.alarmclock2
        Me.SetupclockToolStripMenuItem.Name = "SetupclockToolStripMenuItem"
        Me.SetupclockToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupclockToolStripMenuItem.Text = "setup_Clock"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(155, 6)
        '
        'SetuploggingToolStripMenuItem
        '
        Me.SetuploggingToolStripMenuItem.Image = My.Resources.Resources.remotecontrol_preferences1
        Me.SetuploggingToolStripMenuItem.Name = "SetuploggingToolStripMenuItem"
        Me.SetuploggingToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetuploggingToolStripMenuItem.Text = "setup_Logging"
        '
        'SetupinputToolStripMenuItem1
        '
        Me.SetupinputToolStripMenuItem1.Image = My.Resources.Resources.text_underlined1
        Me.SetupinputToolStripMenuItem1.Name = "SetupinputToolStripMenuItem1"
        Me.SetupinputToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupinputToolStripMenuItem1.Text = "setup_userCode"
        Me.SetupinputToolStripMenuItem1.Visible = False
        '
        'SetupSoglieToolStripMenuItem
        '
        Me.SetupSoglieToolStripMenuItem.Image = My.Resources.Resources.line_chart1
        Me.SetupSoglieToolStripMenuItem.Name = "SetupSoglieToolStripMenuItem"
        Me.SetupSoglieToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SetupSoglieToolStripMenuItem.Text = "setup_Soglie"
        Me.SetupSoglieToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(155, 6)
        Me.ToolStripSeparator9.Visible = False
        '
        'SetupDataGridToolStripMenuItem1
        '
        Me.SetupDataGridToolStripMenuItem1.Image = My.Resources.Resources.column
        Me.SetupDataGridToolStripMenuItem1.Name = "SetupDataGridToolStripMenuItem1"
        Me.SetupDataGridToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SetupDataGridToolStripMenuItem1.Text = "setupDataGrid"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 60)
        '
        'Strip_Alarm
        '
        Me.Strip_Alarm.Image = My.Resources.Resources.bell_gray1
        Me.Strip_Alarm.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Alarm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Alarm.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Alarm.Margin = New System.Windows.Forms.Padding(3)
        Me.Strip_Alarm.Name = "Strip_Alarm"
        Me.Strip_Alarm.Padding = New System.Windows.Forms.Padding(3)
        Me.Strip_Alarm.Size = New System.Drawing.Size(47, 54)
        Me.Strip_Alarm.Text = "alarm"
        Me.Strip_Alarm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Alarm.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Strip_Activity
        '
        Me.Strip_Activity.Image = My.Resources.Resources.cabinet
        Me.Strip_Activity.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Activity.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Activity.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Activity.Margin = New System.Windows.Forms.Padding(3)
        Me.Strip_Activity.Name = "Strip_Activity"
        Me.Strip_Activity.Padding = New System.Windows.Forms.Padding(3)
        Me.Strip_Activity.Size = New System.Drawing.Size(69, 54)
        Me.Strip_Activity.Text = "audit_trail"
        Me.Strip_Activity.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Activity.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Strip_User
        '
        Me.Strip_User.Image = My.Resources.Resources.user1
        Me.Strip_User.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_User.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_User.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_User.Margin = New System.Windows.Forms.Padding(3)
        Me.Strip_User.Name = "Strip_User"
        Me.Strip_User.Padding = New System.Windows.Forms.Padding(3)
        Me.Strip_User.Size = New System.Drawing.Size(42, 54)
        Me.Strip_User.Text = "user"
        Me.Strip_User.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_User.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.gears
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton2.Size = New System.Drawing.Size(80, 54)
        Me.ToolStripButton2.Text = "instruments"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'EmailSoftwareToolMenuItem
        '
        Me.EmailSoftwareToolMenuItem.Image = My.Resources.Resources.mail_server1
        Me.EmailSoftwareToolMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.EmailSoftwareToolMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EmailSoftwareToolMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.EmailSoftwareToolMenuItem.Margin = New System.Windows.Forms.Padding(3)
        Me.EmailSoftwareToolMenuItem.Name = "EmailSoftwareToolMenuItem"
        Me.EmailSoftwareToolMenuItem.Padding = New System.Windows.Forms.Padding(3)
        Me.EmailSoftwareToolMenuItem.Size = New System.Drawing.Size(46, 54)
        Me.EmailSoftwareToolMenuItem.Text = "Email"
        Me.EmailSoftwareToolMenuItem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.EmailSoftwareToolMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 60)
        '
        'Strip_Exit
        '
        Me.Strip_Exit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Strip_Exit.Image = My.Resources.Resources.exit1
        Me.Strip_Exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Exit.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Exit.Name = "Strip_Exit"
        Me.Strip_Exit.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Strip_Exit.Size = New System.Drawing.Size(40, 57)
        Me.Strip_Exit.Text = "exit"
        Me.Strip_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Stri_Refresh
        '
        Me.Stri_Refresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Stri_Refresh.Image = My.Resources.Resources.recycle
        Me.Stri_Refresh.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Stri_Refresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Stri_Refresh.ImageTransparentColor = System.Drawing.Color.Black
        Me.Stri_Refresh.Name = "Stri_Refresh"
        Me.Stri_Refresh.Size = New System.Drawing.Size(47, 57)
        Me.Stri_Refresh.Text = "refresh"
        Me.Stri_Refresh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Stri_Refresh.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Stri_Refresh.Visible = False
        '
        'Strip_Help
        '
        Me.Strip_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Strip_Help.Image = My.Resources.Resources.help1
        Me.Strip_Help.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Strip_Help.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Strip_Help.ImageTransparentColor = System.Drawing.Color.Black
        Me.Strip_Help.Name = "Strip_Help"
        Me.Strip_Help.Size = New System.Drawing.Size(36, 57)
        Me.Strip_Help.Text = "Help"
        Me.Strip_Help.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Strip_Help.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.Image = My.Resources.Resources.LOGO_MiriLia_H57
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(131, 60)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripLabel1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'TStrip_ViewPDF
        '
        Me.TStrip_ViewPDF.Image = My.Resources.Resources.cube_blue
        Me.TStrip_ViewPDF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TStrip_ViewPDF.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStrip_ViewPDF.ImageTransparentColor = System.Drawing.Color.Black
        Me.TStrip_ViewPDF.Margin = New System.Windows.Forms.Padding(3)
        Me.TStrip_ViewPDF.Name = "TStrip_ViewPDF"
        Me.TStrip_ViewPDF.Padding = New System.Windows.Forms.Padding(3)
        Me.TStrip_ViewPDF.Size = New System.Drawing.Size(76, 54)
        Me.TStrip_ViewPDF.Text = "PDF Viewer"
        Me.TStrip_ViewPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TStrip_ViewPDF.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TStrip_SW_NewVersion
        '
        Me.TStrip_SW_NewVersion.Image = My.Resources.Resources.cube_green_new
        Me.TStrip_SW_NewVersion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TStrip_SW_NewVersion.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStrip_SW_NewVersion.ImageTransparentColor = System.Drawing.Color.Black
        Me.TStrip_SW_NewVersion.Margin = New System.Windows.Forms.Padding(3)
        Me.TStrip_SW_NewVersion.Name = "TStrip_SW_NewVersion"
        Me.TStrip_SW_NewVersion.Padding = New System.Windows.Forms.Padding(3)
        Me.TStrip_SW_NewVersion.Size = New System.Drawing.Size(82, 54)
        Me.TStrip_SW_NewVersion.Text = "SW Upgrade"
        Me.TStrip_SW_NewVersion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TStrip_SW_NewVersion.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem5, Me.ToolStripSeparator8, Me.ToolStripMenuItem4})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(192, 76)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.document_view1
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.recycle1
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem5.Text = "ToolStripMenuItem5"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(188, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.delete2
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem4"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel20)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1Collapsed = True
        Me.SplitContainer1.Panel1MinSize = 4
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer1.Size = New System.Drawing.Size(1717, 25)
        Me.SplitContainer1.SplitterDistance = 363
        Me.SplitContainer1.TabIndex = 37
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.BackColor = System.Drawing.Color.Silver
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.Label77, 0, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel20.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.Padding = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(359, 28)
        Me.TableLayoutPanel20.TabIndex = 27
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Silver
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label77.ImageList = Me.ImageList1
        Me.Label77.Location = New System.Drawing.Point(1, 1)
        Me.Label77.Margin = New System.Windows.Forms.Padding(0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(357, 26)
        Me.Label77.TabIndex = 26
        Me.Label77.Text = "Label77"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "remotecontrol.png")
        Me.ImageList1.Images.SetKeyName(1, "remotecontrol2.png")
        Me.ImageList1.Images.SetKeyName(2, "replace2.png")
        Me.ImageList1.Images.SetKeyName(3, "replace2_gray.png")
        Me.ImageList1.Images.SetKeyName(4, "wrench.png")
        Me.ImageList1.Images.SetKeyName(5, "wrench_X.png")
        Me.ImageList1.Images.SetKeyName(6, "minibus_orange.png")
        Me.ImageList1.Images.SetKeyName(7, "wrench_C.png")
        Me.ImageList1.Images.SetKeyName(8, "battery_ok.png")
        Me.ImageList1.Images.SetKeyName(9, "battery_connection.png")
        Me.ImageList1.Images.SetKeyName(10, "battery_warning.png")
        Me.ImageList1.Images.SetKeyName(11, "battery.png")
        Me.ImageList1.Images.SetKeyName(12, "signal_strength_bar.png")
        Me.ImageList1.Images.SetKeyName(13, "blank.jpg")
        Me.ImageList1.Images.SetKeyName(14, "loudspeaker.png")
        Me.ImageList1.Images.SetKeyName(15, "disk_blue.png")
        Me.ImageList1.Images.SetKeyName(16, "disk_blue_cicular.png")
        Me.ImageList1.Images.SetKeyName(17, "shadow.png")
        Me.ImageList1.Images.SetKeyName(18, "loudspeaker_gray.png")
        Me.ImageList1.Images.SetKeyName(19, "warning.png")
        Me.ImageList1.Images.SetKeyName(20, "check2.png")
        Me.ImageList1.Images.SetKeyName(21, "check_gray.png")
        Me.ImageList1.Images.SetKeyName(22, "disk_gray.png")
        Me.ImageList1.Images.SetKeyName(23, "batt_lev_empty.png")
        Me.ImageList1.Images.SetKeyName(24, "batt_lev_half.png")
        Me.ImageList1.Images.SetKeyName(25, "batt_lev_full.png")
        Me.ImageList1.Images.SetKeyName(26, "remotecontrol3.png")
        Me.ImageList1.Images.SetKeyName(27, "current_plug.png")
        Me.ImageList1.Images.SetKeyName(28, "Current_plug_transparent.png")
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(359, 96)
        Me.TreeView1.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel4)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel19)
        Me.SplitContainer4.Size = New System.Drawing.Size(1717, 25)
        Me.SplitContainer4.SplitterDistance = 1387
        Me.SplitContainer4.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.SplitContainer5)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1383, 21)
        Me.Panel4.TabIndex = 0
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.DataGridView2)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.dataGridView_Principale)
        Me.SplitContainer5.Size = New System.Drawing.Size(1383, 0)
        Me.SplitContainer5.SplitterDistance = 287
        Me.SplitContainer5.TabIndex = 27
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C1, Me.C2, Me.C3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.GridColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    End Sub

End Class
