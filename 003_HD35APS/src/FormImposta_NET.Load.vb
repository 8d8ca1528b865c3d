' Builds and runs a settings window with six sections, each made of a header (the …A panel and
' label) and a content panel (…B); Seleziona highlights one header and shows only its content
' panel. On load it disposes controls left from an earlier load, counts the present entries in row
' matr of Info_NET, and adds one row per entry to Panel2: a checkbox plus a small panel holding
' three radio buttons. CaricaLabel then sets captions and copies the current Info_AP(matr) values
' into the section controls. Next, Seleziona(1) opens the first section, and Abilitazioni_cfr may
' disable every content panel for the user's profile. fg_load is True only while this build runs.
' fg_modifyvalue_net is cleared on load and decides whether closing asks about unapplied changes.
Partial Public Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before the form closes and can veto the close through e.Cancel. The first check can
    ''' stop the close outright. The second can either let the close go ahead or replace it with a
    ''' reload of the parameters.
    ''' </summary>
    Private Sub FormImposta_NET_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As DialogResult


        ReinizializzaTimeoutScreenSaver()

        ' Any SetNET_state other than -1 gives a Yes/No warning. No is the default button, so
        ' pressing Enter keeps the form open.
        If SetNET_state <> -1 Then
            ' The prompt is the two et texts joined by a line break.
            result = MessageBox.Show(et(2713) & vbCrLf & et(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.No Then
                ' Setting Cancel and leaving at once skips the unapplied-changes check below, so
                ' the user is asked only one question.
                e.Cancel = True
                Exit Sub
            End If
        End If

        If fg_modifyvalue_net Then ' sono uscito dalla pagina di parametrizzazione ma ci sono parametri aperti modificati ma non chiusi con Apply e letti dal server e inviati al dispositivo	
            ' This uses three choices, with Cancel (Button3) as the default. Cancel keeps the form
            ' open. Yes reloads and also keeps it open. No lets the close continue.
            result = MessageBox.Show(et(2754), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If result = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
            If result = Windows.Forms.DialogResult.Yes Then
                ' Apply is disabled before the reload, so the values being read back cannot be
                ' applied halfway through.
                Button_Apply.Enabled = False
                ' Seleziona(4) shows Panel3B, not Panel4B, because cases 3 and 4 are crossed in
                ' Seleziona.
                Seleziona(4)
                ' Button3B_1 stays disabled for as long as LeggiFileRete_AP runs, so it cannot
                ' start a second read, and it is re-enabled afterwards.
                Button3B_1.Enabled = False
                LeggiFileRete_AP(False)
                Button3B_1.Enabled = True
                ' The close is cancelled even after Yes, so the user stays on the form to see the
                ' reloaded values.
                e.Cancel = True
            End If
            If result = Windows.Forms.DialogResult.No Then
                ' Leaving without setting Cancel lets the form close and discards the unapplied
                ' changes.
                Exit Sub
            End If
        End If


    End Sub

    ''' <summary>
    ''' Builds the dynamic rows and fills the form. The order matters: old controls are disposed
    ''' before the arrays are re-dimensioned, rows are built before CaricaLabel, and
    ''' Abilitazioni_cfr comes last.
    ''' </summary>
    Private Sub FormAddNewDevices_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim a As Integer
        Dim num_strumenti As Integer
        Dim i, J As Integer
        Dim x As Integer

        ReinizializzaTimeoutScreenSaver()

        ' This stays True until just before Abilitazioni_cfr, so it covers everything that
        ' CaricaLabel and Seleziona(1) change during the build.
        fg_load = True

        Button30.Visible = False
        If fg_CFR21_part11 Then
            ' Button30 is shown only when fg_CFR21_part11 is set; otherwise it stays hidden from
            ' the line above.
            Button30.Visible = True
        End If

        ' Clearing this on every load means a fresh window never triggers the unapplied-changes
        ' prompt in FormClosing until something sets the flag again.
        fg_modifyvalue_net = False

        Me.Text = et(2377)

        ' buttoni
        Button_Reload.Text = et(1543)
        Button_Apply.Text = et(73)
        Button_Exit.Text = et(1007)

        ' Apply starts disabled on every load.
        Button_Apply.Enabled = False

        ' All six content panels share one spot at (182, 9), so they overlap and only the one
        ' Seleziona makes visible can be seen.
        Panel1B.Location = New Point(91 * 2, 9)
        Panel2B.Location = New Point(91 * 2, 9)
        Panel4B.Location = New Point(91 * 2, 9)
        Panel3B.Location = New Point(91 * 2, 9)
        Panel5B.Location = New Point(91 * 2, 9)
        Panel6B.Location = New Point(91 * 2, 9)

        StatusStrip2.Location = New Point(0, 477)
        ' Equal client, minimum and maximum sizes lock the window at 704x533, which keeps the
        ' fixed positions used here in place.
        Me.ClientSize = New Size(704, 533)
        Me.MaximumSize = New Size(704, 533)
        Me.MinimumSize = New Size(704, 533)


        ' Disposes the controls left from a previous load before the arrays are re-dimensioned
        ' below. ChkBox is only disposed here and is not rebuilt in this method.
        If ChkBox.Length > 0 Then
            For J = 0 To ChkBox.Length - 1
                ChkBox(J).Dispose()
            Next
        End If

        'CHECKBOX

        If ChkBox1.Length > 0 Then
            ' Disposing removes each old row control from Panel2, so reopening the form does not
            ' stack new rows on top of the old ones.
            For J = 0 To ChkBox1.Length - 1
                ChkBox1(J).Dispose()
            Next
        End If

        ''RADIOBUTTON1
        If Rbutt1.Length > 0 Then
            For J = 0 To Rbutt1.Length - 1
                Rbutt1(J).Dispose()
            Next
        End If

        ''RADIOBUTTON2
        If Rbutt2.Length > 0 Then
            For J = 0 To Rbutt2.Length - 1
                Rbutt2(J).Dispose()
            Next
        End If

        ''RADIOBUTTON3

        If Rbutt3.Length > 0 Then
            For J = 0 To Rbutt3.Length - 1
                Rbutt3(J).Dispose()
            Next
        End If

        ' < PRIMA PARTE DELLA SCHERMATA

        ''checkbox

        a = 0
        ' The first pass only counts the slots marked Present among the 256 in row matr, so the
        ' arrays below can be sized exactly.
        For x = 0 To 255
            If Info_NET(matr, x).Present Then
                a += 1
            End If
        Next
        num_strumenti = a

        ' With no present entries this becomes ReDim (0 To -1), which gives empty arrays, and the
        ' loop below adds no rows.
        ReDim ChkBox1(0 To num_strumenti - 1)
        ReDim Pan1(0 To num_strumenti - 1)
        ReDim Rbutt1(0 To num_strumenti - 1)
        ReDim Rbutt2(0 To num_strumenti - 1)
        ReDim Rbutt3(0 To num_strumenti - 1)

        ' verifico se il controller è già presente
        i = 0
        ' The second pass walks the same 256 slots. x is the slot and i is the row number, so gaps
        ' in the slots give no gaps in the rows; for example, present slots 3 and 10 become rows 0
        ' and 1.
        For x = 0 To 255
            If Info_NET(matr, x).Present Then
                ' i is only incremented at the end of the Try. If a row throws, the exception is
                ' swallowed and the next present entry reuses the same index, so that row is
                ' rebuilt over it.
                Try
                    'checkbox
                    ChkBox1(i) = New System.Windows.Forms.CheckBox
                    With ChkBox1(i)
                        .AutoSize = True
                        ' Rows are 21 pixels apart starting at y=3; row 2 sits at y=3+42=45, in
                        ' line with its Pan1 at y=42.
                        .Location = New System.Drawing.Point(7, 3 + 21 * i)
                        ' The checkbox name holds the entry's AddrID, so a row can be matched back
                        ' to its Info_NET entry by name rather than by index.
                        .Name = Info_NET(matr, x).AddrID
                        .Size = New System.Drawing.Size(81, 17)
                        .TabIndex = 127
                        ' The caption reads "sn_" followed by InstrSN, two spaces, InstrType, an
                        ' underscore and MacAddress.
                        .Text = "sn_" & Info_NET(matr, x).InstrSN & "  " & Info_NET(matr, x).InstrType & "_" & Info_NET(matr, x).MacAddress
                        .UseVisualStyleBackColor = True
                        .Checked = False
                    End With

                    ''RADIOBUTTON1
                    Rbutt1(i) = New System.Windows.Forms.RadioButton
                    With Rbutt1(i)
                        .AutoSize = True
                        .Location = New System.Drawing.Point(10, 4)
                        ' The names use i*3+0, +1 and +2, so they are unique across all rows; for
                        ' example, row 2 gives Rbutt1_6, Rbutt2_7 and Rbutt3_8.
                        .Name = String.Concat("Rbutt1_", (i * 3 + 0).ToString)
                        .Size = New System.Drawing.Size(14, 13)
                        .TabIndex = 1
                        .TabStop = True
                        .Text = ""
                        .UseVisualStyleBackColor = True
                        .Checked = False
                        ' The first choice is created hidden and unchecked, so a row can only show
                        ' the second and third options.
                        .Visible = False
                    End With

                    ''RADIOBUTTON2
                    Rbutt2(i) = New System.Windows.Forms.RadioButton
                    With Rbutt2(i)
                        .AutoSize = True
                        .Location = New System.Drawing.Point(104, 4)
                        .Name = String.Concat("Rbutt2_", (i * 3 + 1).ToString)
                        .Size = New System.Drawing.Size(14, 13)
                        .TabIndex = 2
                        .TabStop = True
                        .Text = ""
                        .UseVisualStyleBackColor = True
                        ' The middle option is the one checked by default in every row.
                        .Checked = True
                    End With

                    ''RADIOBUTTON3
                    Rbutt3(i) = New System.Windows.Forms.RadioButton
                    With Rbutt3(i)
                        .AutoSize = True
                        .Location = New System.Drawing.Point(197, 4)
                        .Name = String.Concat("Rbutt3_", (i * 3 + 2).ToString)
                        .Size = New System.Drawing.Size(14, 13)
                        .TabIndex = 3
                        .TabStop = True
                        .Text = ""
                        .UseVisualStyleBackColor = True
                        .Checked = False
                    End With


                    ' Putting the three radio buttons in their own panel makes them one exclusive
                    ' group per row. Without it, all the rows' buttons in Panel2 would act as a
                    ' single group.
                    Pan1(i) = New System.Windows.Forms.Panel
                    With Pan1(i)
                        .Controls.Add(Rbutt1(i))
                        .Controls.Add(Rbutt2(i))
                        .Controls.Add(Rbutt3(i))
                        ' The panel sits at x=228, to the right of the checkbox at x=7, and at
                        ' y=21*i, so each row's options line up with its checkbox.
                        .Location = New System.Drawing.Point(114 * 2, 21 * i)
                        .Name = String.Concat("Pan1_", i.ToString)
                        .Size = New System.Drawing.Size(126 * 2, 21)
                        .TabIndex = 0
                    End With


                    ' -------------------------------------------------------------------------------------------------

                    'box e pannelli
                    Panel2.Controls.Add(Pan1(i))
                    Panel2.Controls.Add(ChkBox1(i))


                    i += 1
                Catch ex As Exception
                End Try

            End If
        Next

        ' The status label is cleared, and PictureBox55 gets the check image now but stays hidden
        ' until other code shows it.
        Label99.Text = ""
        PictureBox55.Image = My.Resources.check1
        PictureBox55.Visible = False

        CaricaLabel()

        ' Opens the first section each time the form loads.
        Seleziona(1)

        fg_load = False

        ' Runs last, so its Enabled settings apply after the panels have been positioned and
        ' filled.
        Abilitazioni_cfr()

    End Sub

    ''' <summary>
    ''' Does nothing unless fg_CFR21_part11 is set. Otherwise it enables or disables all six content
    ''' panels together, based on the user's profile.
    ''' </summary>
    Sub Abilitazioni_cfr()
        Dim abilitato As Boolean

        If Not fg_CFR21_part11 Then Return

        abilitato = True

        ' Profiles "0", "1" and "2" read column n12 from the first row of dt_user, dt_superuser
        ' and dt_admin. The chosen table needs at least one row. Any other profile value leaves
        ' the panels enabled.
        Select Case Info_USER.profile
            Case "0"
                ' Only the exact text "0" disables the panels; any other value, including an empty
                ' one, keeps them enabled.
                If dt_user.Rows(0).Item("n12").ToString = "0" Then
                    abilitato = False
                End If
            Case "1"
                If dt_superuser.Rows(0).Item("n12").ToString = "0" Then
                    abilitato = False
                End If
            Case "2"
                If dt_admin.Rows(0).Item("n12").ToString = "0" Then
                    abilitato = False
                End If
        End Select

        Panel1B.Enabled = abilitato
        Panel2B.Enabled = abilitato
        Panel4B.Enabled = abilitato
        Panel3B.Enabled = abilitato
        Panel5B.Enabled = abilitato

        Panel6B.Enabled = abilitato

    End Sub

    ''' <summary>
    ''' Only 1 to 6 change anything; other values leave the form as it is. Cases 3 and 4 are
    ''' crossed: 3 opens header 4 and Panel4B, and 4 opens header 3 and Panel3B.
    ''' </summary>
    Private Sub Seleziona(ByVal num As Integer)


        ReinizializzaTimeoutScreenSaver()

        Select Case num

            Case 1
                ' The chosen header gets caption colours and a bold font. Every other header is
                ' reset to control colours and a regular font, and the other five content panels
                ' are hidden, so exactly one section is shown.
                Panel1A.BackColor = SystemColors.ActiveCaption
                Label1A.ForeColor = SystemColors.ActiveCaptionText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel1B.Visible = True

                Panel2A.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel2B.Visible = False

                Panel3A.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3B.Visible = False

                Panel4A.BackColor = SystemColors.Control
                Label4A.ForeColor = SystemColors.ControlText
                Label4A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel4B.Visible = False

                Panel5A.BackColor = SystemColors.Control
                Label5A.ForeColor = SystemColors.ControlText
                Label5A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel5B.Visible = False

                Panel6A.BackColor = SystemColors.Control
                Label6A.ForeColor = SystemColors.ControlText
                Label6A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6B.Visible = False

            Case 2
                Panel2A.BackColor = SystemColors.ActiveCaption
                Label2A.ForeColor = SystemColors.ActiveCaptionText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel2B.Visible = True

                Panel1A.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel1B.Visible = False

                Panel3A.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3B.Visible = False

                Panel4A.BackColor = SystemColors.Control
                Label4A.ForeColor = SystemColors.ControlText
                Label4A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel4B.Visible = False

                Panel5A.BackColor = SystemColors.Control
                Label5A.ForeColor = SystemColors.ControlText
                Label5A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel5B.Visible = False

                Panel6A.BackColor = SystemColors.Control
                Label6A.ForeColor = SystemColors.ControlText
                Label6A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6B.Visible = False

            Case 3
                Panel4A.BackColor = SystemColors.ActiveCaption
                Label4A.ForeColor = SystemColors.ActiveCaptionText
                Label4A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel4B.Visible = True

                Panel1A.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel1B.Visible = False

                Panel2A.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel2B.Visible = False

                Panel3A.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3B.Visible = False

                Panel5A.BackColor = SystemColors.Control
                Label5A.ForeColor = SystemColors.ControlText
                Label5A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel5B.Visible = False

                Panel6A.BackColor = SystemColors.Control
                Label6A.ForeColor = SystemColors.ControlText
                Label6A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6B.Visible = False

            Case 4
                Panel3A.BackColor = SystemColors.ActiveCaption
                Label3A.ForeColor = SystemColors.ActiveCaptionText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel3B.Visible = True

                Panel1A.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel1B.Visible = False

                Panel2A.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel2B.Visible = False

                Panel4A.BackColor = SystemColors.Control
                Label4A.ForeColor = SystemColors.ControlText
                Label4A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel4B.Visible = False

                Panel5A.BackColor = SystemColors.Control
                Label5A.ForeColor = SystemColors.ControlText
                Label5A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel5B.Visible = False

                Panel6A.BackColor = SystemColors.Control
                Label6A.ForeColor = SystemColors.ControlText
                Label6A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6B.Visible = False

            Case 5
                Panel5A.BackColor = SystemColors.ActiveCaption
                Label5A.ForeColor = SystemColors.ActiveCaptionText
                Label5A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel5B.Visible = True

                Panel1A.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel1B.Visible = False

                Panel2A.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel2B.Visible = False

                Panel3A.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3B.Visible = False

                Panel4A.BackColor = SystemColors.Control
                Label4A.ForeColor = SystemColors.ControlText
                Label4A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel4B.Visible = False

                Panel6A.BackColor = SystemColors.Control
                Label6A.ForeColor = SystemColors.ControlText
                Label6A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel6B.Visible = False

            Case 6
                Panel6A.BackColor = SystemColors.ActiveCaption
                Label6A.ForeColor = SystemColors.ActiveCaptionText
                Label6A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Panel6B.Visible = True

                Panel1A.BackColor = SystemColors.Control
                Label1A.ForeColor = SystemColors.ControlText
                Label1A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel1B.Visible = False

                Panel2A.BackColor = SystemColors.Control
                Label2A.ForeColor = SystemColors.ControlText
                Label2A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel2B.Visible = False

                Panel3A.BackColor = SystemColors.Control
                Label3A.ForeColor = SystemColors.ControlText
                Label3A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel3B.Visible = False

                Panel4A.BackColor = SystemColors.Control
                Label4A.ForeColor = SystemColors.ControlText
                Label4A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel4B.Visible = False

                Panel5A.BackColor = SystemColors.Control
                Label5A.ForeColor = SystemColors.ControlText
                Label5A.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Panel5B.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this changes no colours; it only hides six picture boxes so the status
    ''' icons start hidden.
    ''' </summary>
    Sub Reset_BackColor()
        PictureBox4B_1W.Visible = False

        PictureBox6B_1.Visible = False
        PictureBox6B_2.Visible = False
        PictureBox6B_3.Visible = False

        PictureBox2.Visible = False
        PictureBox3.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the captions first, then copies the current Info_AP(matr) values into the controls. It
    ''' ends with Reset_BackColor and LeggiInfoNET, so those two run after the controls hold their
    ''' starting values.
    ''' </summary>
    Sub CaricaLabel()
        ' GroupBox2
        GroupBox2.Text = et(3233)
        RadioButton1.Text = et(3234)
        RadioButton2.Text = et(3235)
        Label10.Text = et(3236)
        ' GroupBox3
        GroupBox3.Text = et(3237)
        RadioButton3.Text = et(3238)
        RadioButton4.Text = et(3239)
        ' GroupBox1
        GroupBox1.Text = et(3225)
        btntest.Text = et(3226)

        ' Panel3B

        Label4.Visible = True
        Label4.Text = et(2180)
        Label5.Text = " - "

        Label1A.Text = et(2399)
        Label2A.Text = et(2400)
        Label4A.Text = et(2047)
        '
        ' Panel4B
        '
        ListView4B_1.Items.Clear()
        ' ToolStripStatusLabel1 is cleared here and again below for Panel4B.
        ToolStripStatusLabel1.Text = ""

        Label3A.Text = et(2447)
        Label5A.Text = et(2051)
        Label6A.Text = et(2752)

        Label1B.Text = et(2399)
        Label1B_1.Text = et(2385)
        Button1B_1.Text = et(2386)
        Label1B_2.Text = et(2389)
        Label1B_3.Text = et(2390)
        Label1B_4.Text = et(2391)
        Button1B_2.Text = et(2392)

        ToolStripStatusLabel1B_1.Text = ""
        ' Maximum and Step are both set to Number_RfLogicalChan, so a single step fills the bar;
        ' with 16 channels, one step moves it from 0 to 16.
        ToolStripProgressBar1B_1.Value = 0 : ToolStripProgressBar1B_1.Maximum = CInt(Info_AP(matr).Number_RfLogicalChan) : ToolStripProgressBar1B_1.Step = CInt(Info_AP(matr).Number_RfLogicalChan)

        Label2B.Text = et(2400)
        Button2B_1.Text = et(2400)
        Label2B_1.Text = et(2401)
        Label2B_2.Text = et(2402)
        Label2B_3.Text = et(2493)
        Label2B_4.Text = et(2494)
        Label2B_5.Text = et(2495)

        Label4B.Text = et(2047)
        ToolStripStatusLabel1.Text = ""
        Label4B_1.Text = et(2048)
        Label4B_2.Text = et(2062)
        Label4B_3.Text = et(2049)

        Dim i As Integer

        ComboBox4B_1.Items.Clear()
        ' Lists the channel numbers 0 to N-1, where N is Number_RfLogicalChan; with N = 0 the list
        ' stays empty.
        For i = 0 To CInt(Info_AP(matr).Number_RfLogicalChan) - 1
            ComboBox4B_1.Items.Add(i)
        Next i

        Button4B_1.Text = et(2050)
        Button4B_2.Text = et(2056)

        Label3B.Text = et(2447)
        Label3B_1.Text = et(2448)
        Button3B_1.Text = et(2449)
        Label5B.Text = et(2051)
        Label5B_4.Text = et(2063)

        Label5B_5.Text = et(2451)
        ' The three texts are joined into one label, with a blank line after the first and a
        ' single line break after the second.
        Label5B_5.Text &= vbCrLf & vbCrLf & et(2454)
        Label5B_5.Text &= vbCrLf & et(2456)

        TextBox5B_2.Text = ""

        Button5B_2.Text = et(2056)

        Label5B_6.Text = et(2745)


        Label6B.Text = et(2752)
        Label6B_1.Text = et(2030)
        Label6B_2.Text = et(2753)
        Label6B_3.Text = et(3261)

        ComboBox6B_1.Items.Clear()
        ' Offers every value in latenza_rf as a choice, in array order.
        For i = 0 To latenza_rf.Length - 1
            ComboBox6B_1.Items.Add(latenza_rf(i))
        Next i

        ' Only the text "0" disables the join token input; any other value enables it.
        If Info_AP(matr).JoinToken_Enable = "0" Then
            NumericUpDown6B_1.Enabled = False
        Else
            NumericUpDown6B_1.Enabled = True
        End If

        ' NumericUpDown.Value throws if the converted number lies outside the control's Minimum
        ' and Maximum, so those limits must cover the JoinToken and HopMax values.
        NumericUpDown6B_1.Value = Convert.ToDecimal(Info_AP(matr).JoinToken)
        NumericUpDown6B_2.Value = Convert.ToDecimal(Info_AP(matr).HopMax)

        'radiobuttons
        If Info_AP(matr).AutoSync_RW = "0" Then
            RadioButton1.Checked = True
            RadioButton2.Checked = False
        Else
            RadioButton1.Checked = False
            RadioButton2.Checked = True
        End If

        NumericUpDown1.Value = Convert.ToDecimal(Info_AP(matr).AutoSync_RW_soglia)

        'radiobuttons
        If Info_AP(matr).Affidabilita_RW = "0" Then
            RadioButton3.Checked = True
            RadioButton4.Checked = False
        Else
            RadioButton3.Checked = False
            RadioButton4.Checked = True
        End If

        Reset_BackColor()
        LeggiInfoNET()

    End Sub

    ''' <summary>
    ''' Me.Close raises FormClosing, so the exit button goes through the same prompts as closing the
    ''' window any other way.
    ''' </summary>
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
