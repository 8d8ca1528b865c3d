''' <summary>
''' Lists the instruments stored in a MySQL table and lets the operator switch CFR 21 activation for
''' the instrument that is currently connected. On load the grid columns are built in code.
''' CaricaStrumenti then makes sure the database and table exist, reads every row into the grid
''' through AddAP, and colours or locks rows according to Variabili.statoConnessione and the
''' connected serial in Info_AP(matr). Clicking a row's button can first ask for a password. It then
''' either stores a newly encrypted password (activation) or blanks it (deactivation), reloads the
''' grid and rebuilds the parent window's info label. Activation and deactivation also set shared
''' flags such as SetAP_state and fg_current_CFR, and most user actions reset the screen-saver
''' timeout.
''' </summary>
Public Class FormInstrumentsManagement
    ''' <summary>
    ''' Raised while the Load handler runs and cleared once the grid has been filled.
    ''' </summary>
    Dim fg_load As Boolean = True

#Region "Test Form Resize"
    ''' <summary>
    ''' Handles both Resize and Move, so dragging the window also counts as user activity for the
    ''' screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
#End Region

    Private Sub FormInstrumentsManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        fg_load = True

        Me.Text = StringaTesto(3453) 'Gestione macchine

        Label14.Text = StringaTesto(3454) 'ELENCO macchine registrate al CFR 21 

        ' Removing rows and columns first means each load rebuilds the grid from scratch rather
        ' than appending a second set of columns.
        dataGridView1.Rows.Clear()
        dataGridView1.Columns.Clear()

        ' Column order matters: AddAP writes its array by position, so indices 0 to 4 must stay
        ' date, model, mac, serial and password; the button column lands at index 5 and is filled
        ' by name.
        Col_Date_reg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Date_reg})
        Col_Date_reg.HeaderText = StringaTesto(3390) 'Data di Registrazione
        Col_Date_reg.Name = "Col_Date_reg"
        Col_Date_reg.ReadOnly = True

        Col_Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Model})
        Col_Model.HeaderText = StringaTesto(3455) 'Model
        Col_Model.Name = "Col_Model"
        Col_Model.ReadOnly = True

        Col_Mac = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Mac})
        Col_Mac.HeaderText = StringaTesto(3456) 'Mac
        Col_Mac.Name = "Col_Mac"
        Col_Mac.ReadOnly = True

        Col_Serial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Serial})
        Col_Serial.HeaderText = StringaTesto(3457) 'Serial Number
        Col_Serial.Name = "Col_Serial"
        Col_Serial.ReadOnly = True

        Col_Password = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Password})
        Col_Password.HeaderText = StringaTesto(3461) 'Password per attivare la macchina
        Col_Password.Name = "Col_Password"
        Col_Password.ReadOnly = True
        ' Hidden from view, but its value decides the button caption in AddAP and whether a click
        ' activates or deactivates.
        Col_Password.Visible = False

        Col_Activ = New System.Windows.Forms.DataGridViewButtonColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Activ})
        Col_Activ.HeaderText = StringaTesto(3459) 'Activ
        Col_Activ.Name = "Col_Activ"
        ' The button column stays editable so that clicks on it raise CellContentClick.
        Col_Activ.ReadOnly = False

        Col_Dummy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Dummy})
        Col_Dummy.HeaderText = ""
        Col_Dummy.Name = "Col_Dummy"
        Col_Dummy.ReadOnly = True
        ' This empty filler column takes up the remaining width, so the real columns keep their
        ' natural size.
        Me.dataGridView1.Columns("Col_Dummy").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Call CaricaStrumenti()

        fg_load = False

    End Sub
    ''' <summary>
    ''' Fills the grid from the table, then applies per-row state. If the read throws, the message
    ''' is shown and the method returns with the grid empty and no state styling applied; with no
    ''' MySQL connection the read yields an empty table, so no rows are added.
    ''' </summary>
    Private Sub CaricaStrumenti()

        Call CreoDataBase_Instrument_cfr21_MySQL()

        Dim Dt_Source_Instrument As New DataTable
        Try
            Dt_Source_Instrument = Read_DataBase_Instrument_cfr21_MySQL()
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        With Dt_Source_Instrument
            If .Rows.Count > 0 Then

                For index As Integer = 0 To .Rows.Count - 1
                    ' Visual Basic declares arrays by upper bound, so arr(4) holds five strings,
                    ' one for each visible data column plus the password.
                    Dim arr(4) As String
                    arr(0) = .Rows(index)("date_reg").ToString()
                    arr(1) = .Rows(index)("model").ToString()
                    arr(2) = .Rows(index)("mac").ToString()
                    arr(3) = .Rows(index)("serial").ToString()
                    arr(4) = .Rows(index)("password").ToString()

                    AddAP(arr)

                Next
            End If

        End With

        ' Drops the grid's default selection so that the only row left highlighted is the one
        ' marked Selected below.
        dataGridView1.ClearSelection()

        ' State 0 makes every row read-only and grey. In states 1 and 2 only the row whose serial
        ' equals the connected instrument's serial is editable, green and selected. The grid is
        ' enabled in states 0 and 1 only when fg_resul_cfr is 1, and always in state 2.
        Select Case Variabili.statoConnessione
            Case 0
                dataGridView1.Enabled = False
                If fg_resul_cfr = 1 Then
                    dataGridView1.Enabled = True
                End If
                If dataGridView1.Rows.Count > 0 Then
                    For Line As Integer = 0 To dataGridView1.Rows.Count - 1
                        dataGridView1.Rows(Line).ReadOnly = True
                        dataGridView1.Rows(Line).DefaultCellStyle.ForeColor = Color.LightGray
                    Next
                End If
            Case 1
                dataGridView1.Enabled = False
                If fg_resul_cfr = 1 Then
                    dataGridView1.Enabled = True
                End If
                If dataGridView1.Rows.Count > 0 Then
                    For Line As Integer = 0 To dataGridView1.Rows.Count - 1
                        ' If no row matches the connected serial, every row is greyed and nothing
                        ' is selected; Genera_password and Disattiva_cfr21_dispositivo read
                        ' SelectedRows(0) when they run.
                        If dataGridView1.Rows(Line).Cells("Col_Serial").Value = Info_AP(matr).InstrSN Then
                            dataGridView1.Rows(Line).ReadOnly = False
                            dataGridView1.Rows(Line).DefaultCellStyle.ForeColor = Color.Green
                            dataGridView1.Rows(Line).Selected = True
                        Else
                            dataGridView1.Rows(Line).ReadOnly = True
                            dataGridView1.Rows(Line).DefaultCellStyle.ForeColor = Color.LightGray
                        End If
                    Next
                End If
            Case 2
                dataGridView1.Enabled = True
                If fg_resul_cfr = 1 Then
                    dataGridView1.Enabled = True
                End If

                If dataGridView1.Rows.Count > 0 Then
                    For Line As Integer = 0 To dataGridView1.Rows.Count - 1
                        If dataGridView1.Rows(Line).Cells("Col_Serial").Value = Info_AP(matr).InstrSN Then
                            dataGridView1.Rows(Line).ReadOnly = False
                            dataGridView1.Rows(Line).DefaultCellStyle.ForeColor = Color.Green
                            dataGridView1.Rows(Line).Selected = True
                        Else
                            dataGridView1.Rows(Line).ReadOnly = True
                            dataGridView1.Rows(Line).DefaultCellStyle.ForeColor = Color.LightGray
                        End If
                    Next
                End If
        End Select
    End Sub
    ''' <summary>
    ''' These initial instances are replaced by fresh ones in the Load handler before being added to
    ''' the grid.
    ''' </summary>
    Dim Col_Date_reg As New System.Windows.Forms.DataGridViewTextBoxColumn
    Dim Col_Model As New System.Windows.Forms.DataGridViewTextBoxColumn
    Dim Col_Mac As New System.Windows.Forms.DataGridViewTextBoxColumn
    Dim Col_Serial As New System.Windows.Forms.DataGridViewTextBoxColumn
    Dim Col_Password As New System.Windows.Forms.DataGridViewTextBoxColumn
    Dim Col_Activ As New System.Windows.Forms.DataGridViewButtonColumn
    Dim Col_Dummy As New System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Appends one row, copies par into cells 0 to par.Length - 1 by position, and sets the button
    ''' caption. For example, a row with an empty password gets text 3459; any other value gets text
    ''' 3460. An array longer than five would write into the button and filler columns.
    ''' </summary>
    Public Sub AddAP(ByVal par() As String)
        ' Read before Rows.Add, this is the index of the new row: with 3 rows already present the
        ' new row is index 3.
        Dim nR As Integer = dataGridView1.Rows.Count

        dataGridView1.Rows.Add()
        For index As Integer = 0 To par.Length - 1
            dataGridView1.Rows(nR).Cells(index).Value = par(index)
        Next

        ' In Visual Basic a Nothing cell value also compares equal to an empty string, and DBNull
        ' passwords arrive as empty strings through ToString, so both count as not activated.
        If dataGridView1.Rows(nR).Cells("Col_Password").Value = "" Then
            dataGridView1.Rows(nR).Cells("Col_Activ").Value = StringaTesto(3459) 'Attiva
        Else
            dataGridView1.Rows(nR).Cells("Col_Activ").Value = StringaTesto(3460) 'Disattiva
        End If

    End Sub

#Region "DATABASE INSTRUMENTS CFR21 MYSQL"
    ''' <summary>
    ''' Returns an empty table without touching the server when not connected. A MySqlException is
    ''' rethrown unchanged to the caller: CaricaStrumenti shows it, and Disattiva_cfr21_dispositivo
    ''' turns it into False.
    ''' </summary>
    Private Function Read_DataBase_Instrument_cfr21_MySQL() As DataTable
        Read_DataBase_Instrument_cfr21_MySQL = New DataTable

        If Variabili.fg_MySQL_Connect = False Then Return Read_DataBase_Instrument_cfr21_MySQL

        Try
            Dim MySQL_dataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT * FROM hd35ap_s.ap_cfr21", Variabili.MySQL_Connection)
            Dim sqlBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(MySQL_dataAdapter)
            MySQL_dataAdapter.Fill(Read_DataBase_Instrument_cfr21_MySQL)
        Catch ex As MySql.Data.MySqlClient.MySqlException
            Throw
        End Try

        Return Read_DataBase_Instrument_cfr21_MySQL
    End Function


    ''' <summary>
    ''' Creates the database and the table if they are absent. A failure while creating or selecting
    ''' the database ends the method silently, and a failure creating the table is swallowed, so the
    ''' following read reports any real problem.
    ''' </summary>
    Private Sub CreoDataBase_Instrument_cfr21_MySQL()
        Dim MySQL_MySqlCommand As MySql.Data.MySqlClient.MySqlCommand

        If Variabili.fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim MySQL_Name_dataBase As String
            MySQL_Name_dataBase = "hd35ap_s"

            'create new database
            MySQL_MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand("create database if not exists " & MySQL_Name_dataBase & ";", Variabili.MySQL_Connection)
            MySQL_MySqlCommand.ExecuteNonQuery()
            'aprire database
            MySQL_MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand("use " & MySQL_Name_dataBase & ";", Variabili.MySQL_Connection)
            MySQL_MySqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Exit Sub
        End Try

        Try
            Dim Sqltext As String = ""
            Sqltext += "create table if not exists hd35ap_s.ap_cfr21 (" & vbCrLf
            Sqltext += "date_reg datetime," & vbCrLf
            Sqltext += "model text not null," & vbCrLf
            Sqltext += "mac text not null," & vbCrLf
            ' Serial is the primary key, so there is at most one row per serial, and both updates
            ' in this form locate the instrument by it. MySQL needs a bounded length for an
            ' indexed key, hence varchar rather than text.
            Sqltext += "serial varchar(50) not null," & vbCrLf
            Sqltext += "password text, PRIMARY KEY (serial))" & vbCrLf
            Sqltext += ";"

            MySQL_MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(Sqltext, Variabili.MySQL_Connection)
            MySQL_MySqlCommand.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sets fg_resul_cfr to -1 on close so other code that reads the flag can tell the form was
    ''' left through this button.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call ReinizializzaTimeoutScreenSaver()
        Variabili.fg_resul_cfr = -1
        Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridView1.CellContentClick

        Call ReinizializzaTimeoutScreenSaver()

        Try
            ' Header clicks arrive with RowIndex -1 and are ignored.
            If e.RowIndex < 0 Then Exit Sub
            Dim q As Integer = 0
            Dim nomecol As String = ""
            Dim col As Integer = -1

            col = e.ColumnIndex
            If col < 0 Then col = 0
            q = e.RowIndex
            If q < 0 Then q = 0

            Select Case dataGridView1.Columns(col).Name
                Case "Col_Activ"
                    ' Each of the two optional gates first sets fg_verify_Password to -2, so only
                    ' a dialog that writes 0 lets the click proceed. Any other value, including an
                    ' untouched -2 after cancelling, shows text 2742 and stops.
                    If fg_CFR21_IxteNix Then
                        fg_verify_Password = -2
                        FormUserPassw_ScreenSaver.ShowDialog()
                        Select Case fg_verify_Password
                            Case 0
                            Case Else
                                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub 'annullato
                        End Select
                    End If

                    If fg_CFR21_part11 Then
                        fg_verify_Password = -2
                        Form_Req_Password.ShowDialog()
                        Select Case fg_verify_Password
                            Case 0
                            Case Else
                                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub 'annullato
                        End Select
                    End If

                    Try
                        ' Only the row of the instrument currently connected can be toggled;
                        ' clicking any other row shows text 3480 and does nothing.
                        If dataGridView1.Rows(q).Cells("Col_Serial").Value <> Info_AP(matr).InstrSN Then
                            MessageBox.Show(StringaTesto(3480), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        Dim dr As DialogResult

                        ' An empty stored password means the instrument is not activated, so this
                        ' path offers activation; the default button is No.
                        If dataGridView1.Rows(q).Cells("Col_Password").Value = "" Then
                            dr = MessageBox.Show(StringaTesto(3476), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            If dr = DialogResult.Yes Then

                                Call Attiva_cfr21_dispositivo()

                                ' After a successful activation the grid is reloaded and the form
                                ' asked to close.
                                If fg_resul_cfr = 1 Then
                                    dataGridView1.Rows.Clear()
                                    CaricaStrumenti()
                                    Close()
                                End If
                            End If

                        Else
                            dr = MessageBox.Show(StringaTesto(3477), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            If dr = DialogResult.Yes Then
                                Call Disattiva_cfr21_dispositivo()
                            End If
                        End If
                        ' Reloading from the table refreshes button captions and row colours after
                        ' either action, or after the user answers No.
                        dataGridView1.Rows.Clear()
                        CaricaStrumenti()

                        ' Rebuilds the parent window's instrument label. Level "0" shows the plain
                        ' model, and level "1" adds " Plus ". The CFR tag appears only when
                        ' fg_CFR21_part11 is set, and for level 1 it follows the fg_current_CFR
                        ' just changed. For example, level "1" with CFR active gives "AP_<mac>  [
                        ' <model><LowPower> Plus [CFR] SN:<sn>  -  <user> ]". Any other level
                        ' leaves the label as it was.
                        With MDIParent1
                            Select Case Info_AP(matr).Level
                                Case "0"
                                    If fg_CFR21_part11 Then
                                        Label1Txt = "[NO CFR]"
                                    Else
                                        Label1Txt = ""
                                    End If
                                    .Label_InfoAP.Text = "AP_" & Info_AP(matr).MacAddress & "  [ " & Info_AP(matr).InstrModel & LowPower & " " & Label1Txt & " SN:" & Info_AP(matr).InstrSN & "  -  " & Info_AP(matr).UserCode & " ]"
                                Case "1"
                                    If fg_CFR21_part11 Then
                                        If fg_current_CFR = False Then
                                            Label1Txt = "[NO CFR]"
                                        Else
                                            Label1Txt = "[CFR]"
                                        End If
                                        .Label_InfoAP.Text = "AP_" & Info_AP(matr).MacAddress & "  [ " & Info_AP(matr).InstrModel & LowPower & " Plus " & Label1Txt & " SN:" & Info_AP(matr).InstrSN & "  -  " & Info_AP(matr).UserCode & " ]"
                                    Else
                                        Label1Txt = ""
                                        .Label_InfoAP.Text = "AP_" & Info_AP(matr).MacAddress & "  [ " & Info_AP(matr).InstrModel & LowPower & " Plus " & " SN:" & Info_AP(matr).InstrSN & "  -  " & Info_AP(matr).UserCode & " ]"
                                    End If

                            End Select

                        End With
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the table row whose serial matches the selected grid row and sets its stored
    ''' password to an empty string. It then sets SetAP_state to 31, clears fg_disattiva_cfr_21 and
    ''' marks CFR as inactive. A read failure returns False before any flag changes; an update
    ''' failure is swallowed and the flags are still set.
    ''' </summary>
    Private Function Disattiva_cfr21_dispositivo() As Boolean
        Dim str_cmd As String

        Try
            str_cmd = ""

            Dim dt_instr As New DataTable
            dt_instr = Read_DataBase_Instrument_cfr21_MySQL()

            If dt_instr.Rows.Count > 0 Then
                For index As Integer = 0 To dt_instr.Rows.Count - 1
                    ' Index 3 is the serial in both the table, by its create order, and the grid,
                    ' by its column order.
                    If dt_instr.Rows(index)(3) = dataGridView1.SelectedRows(0).Cells(3).Value Then
                        str_cmd = dt_instr.Rows(index)(3)

                        Try
                            str_cmd = ""
                            str_cmd = str_cmd & "update hd35ap_s.ap_cfr21 set password='' where serial=@serial;"
                            Dim mysqlcommand As New MySql.Data.MySqlClient.MySqlCommand(str_cmd, Variabili.MySQL_Connection)
                            mysqlcommand.Parameters.AddWithValue("@serial", dataGridView1.Rows(index).Cells("Col_Serial").Value)
                            mysqlcommand.ExecuteNonQuery()
                            MessageBox.Show(StringaTesto(3479), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Catch ex As Exception
                        End Try
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            Return False
        End Try

        SetAP_state = 31
        fg_disattiva_cfr_21 = 0

        fg_current_CFR = False
        Return True
    End Function
    ''' <summary>
    ''' Generates and stores the password for the selected instrument, then sets SetAP_state to 30,
    ''' clears fg_attiva_cfr_21 and marks CFR as active. The Boolean returned by Genera_password is
    ''' not read here, so the flags and confirmation follow whatever it returns.
    ''' </summary>
    Private Function Attiva_cfr21_dispositivo() As Boolean

        Try
            Call Genera_password("1")
        Catch ex As Exception
            Return False
        End Try

        SetAP_state = 30
        fg_attiva_cfr_21 = 0

        MessageBox.Show(StringaTesto(3478), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        fg_current_CFR = True

        Return True
    End Function

    ''' <summary>
    ''' Encrypts the selected row's MAC address followed by num (activation passes "1"). It writes
    ''' the result together with the current timestamp to that serial's row. On success it stores
    ''' the encrypted value in Variabili.str_password_cfr_21; any exception returns False and leaves
    ''' that variable unchanged.
    ''' </summary>
    Private Function Genera_password(num As String) As Boolean
        Dim pass As String = ""
        Try

            Dim Str_Dev_Mac_Address As String = dataGridView1.SelectedRows(0).Cells("Col_Mac").Value
            pass = Cripta_password(Str_Dev_Mac_Address & num)

            Dim date_creat As String = ""

            Dim time_app As Date = Now
            ' Builds a 14-digit year-month-day-hour-minute-second string. "{0:00}" pads single
            ' digits, so month 3 becomes "03", while the four-digit year is unchanged. MySQL
            ' accepts this digit-only form for a datetime column.
            date_creat = String.Format("{0:00}", time_app.Year) & _
                         String.Format("{0:00}", time_app.Month) & _
                         String.Format("{0:00}", time_app.Day) & _
                         String.Format("{0:00}", time_app.Hour) & _
                         String.Format("{0:00}", time_app.Minute) & _
                         String.Format("{0:00}", time_app.Second)

            Dim str_cmd = "update hd35ap_s.ap_cfr21 set "
            str_cmd = str_cmd & "date_reg=@date_reg,"
            str_cmd = str_cmd & "password=@password"
            str_cmd = str_cmd & " where serial=@serial;"

            Dim mysqlcommand As New MySql.Data.MySqlClient.MySqlCommand(str_cmd, Variabili.MySQL_Connection)
            mysqlcommand.Parameters.AddWithValue("@date_reg", date_creat)
            mysqlcommand.Parameters.AddWithValue("@password", pass)
            mysqlcommand.Parameters.AddWithValue("@serial", dataGridView1.SelectedRows(0).Cells("Col_Serial").Value)
            mysqlcommand.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        Variabili.str_password_cfr_21 = pass

        Return True
    End Function
    ''' <summary>
    ''' Prefixes fixed text before encrypting. With the key and iv also fixed, the same MAC and
    ''' suffix always produce the same stored password.
    ''' </summary>
    Private Function Cripta_password(pass As String) As String
        Dim str As String = "<SALT_PLACEHOLDER>" & pass

        Return Cripta(str)
    End Function
    ''' <summary>
    ''' Assembles a 24-byte Triple DES key in the shared Variabili.key: bytes 0 to 7 from the first
    ''' string's UTF-8 and bytes 8 to 23 from the second, overwriting whatever the array held. It
    ''' then encrypts with the shared iv and returns Base64 text. If either string yields too few
    ''' bytes, or encryption fails, it shows the error and returns Nothing.
    ''' </summary>
    Private Function Cripta(ByVal sData As String) As String
        Dim str As String

        Try
            Dim textBytes As Byte()
            Dim keyBytes As Byte()
            Dim iv As Byte()

            textBytes = New System.Text.UTF8Encoding().GetBytes("<KEY_PART_1>") 'password
            keyBytes = New System.Text.UTF8Encoding().GetBytes("<KEY_PART_2_PLACEHOLDER>")

            Dim i As Integer = 0
            For i = 0 To 7
                Variabili.key(i) = textBytes(i)
            Next i
            For i = 8 To 24 - 1
                Variabili.key(i) = keyBytes(i - 8)
            Next i
            ' The byte array named iv here receives the ciphertext. Base64 turns it into text that
            ' fits the password column.
            iv = ModuleTripleDES.EncryptTextToMemory(sData, Variabili.key, Variabili.iv)
            str = Convert.ToBase64String(iv)

        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try

        Return str
    End Function

    ''' <summary>
    ''' Clicks on the panel, the close button, the grid or the heading label all count as user
    ''' activity for the screen-saver timeout.
    ''' </summary>
    Private Sub Panel2_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel2.MouseClick, Button4.MouseClick, dataGridView1.MouseClick, Label14.MouseClick
        Call ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
