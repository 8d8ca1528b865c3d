Imports System.IO
Imports ZedGraph

''' <summary>Helpers of the main program's forms.</summary>
Module Utility

    ''' <summary>
    ''' Text typed by the user (alarm comments, template names) as it may be stored and sent on:
    ''' quotes, backslashes and the ";" that separates the fields of records and audit remarks are
    ''' dropped, line breaks become spaces, and the result is trimmed.
    ''' </summary>
    Public Function ControlloCaratteriSpeciali(ByVal testo As String) As String
        Dim risultato As New System.Text.StringBuilder
        For Each c As Char In If(testo, "")
            Select Case c
                Case "'"c, """"c, "\"c, ";"c, "`"c
                Case ControlChars.Cr, ControlChars.Lf, ControlChars.Tab
                    risultato.Append(" "c)
                Case Else
                    If Not Char.IsControl(c) Then risultato.Append(c)
            End Select
        Next
        Return risultato.ToString.Trim
    End Function

    ''' <summary>
    ''' Activation code of a module file (.act). The code is made with the maker's key, which this
    ''' program does not hold, so no code is produced here: the answer never equals the code stored
    ''' in the file, and every activation is refused.
    ''' </summary>
    Public Function InserisciCodice(ByVal dati As DataTable) As String
        Return dati.Rows(0).Item(13).ToString & "#"
    End Function

    ''' <summary>
    ''' Reads the PDF report settings saved by DocumentPdf_Setup: one "name=value" line per
    ''' setting, named as the Variabili fields (TextBox_titolo=..., fg_CheckBox_titolo=True ...).
    ''' Without the file the values the dialog left stay as they are.
    ''' </summary>
    Public Sub Load_configuration(ByVal percorso As String)
        If Not File.Exists(percorso) Then Exit Sub
        Dim modulo As Type = GetType(HD35RAP_S_EMAIL.Variabili)
        For Each riga As String In File.ReadAllLines(percorso)
            Dim pos As Integer = riga.IndexOf("="c)
            If pos <= 0 Then Continue For
            Dim campo As Reflection.FieldInfo = modulo.GetField(riga.Substring(0, pos).Trim, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.IgnoreCase)
            If campo Is Nothing Then Continue For
            Dim valore As String = riga.Substring(pos + 1)
            If campo.FieldType Is GetType(Boolean) Then
                campo.SetValue(Nothing, valore.Trim.Equals("True", StringComparison.OrdinalIgnoreCase))
            ElseIf campo.FieldType Is GetType(String) Then
                campo.SetValue(Nothing, valore)
            End If
        Next
    End Sub

    ''' <summary>Deletes every file in the folder (not its subfolders).</summary>
    Public Sub DeleteFilesFromFolder(ByVal cartella As String)
        For Each nomeFile As String In Directory.GetFiles(cartella)
            File.Delete(nomeFile)
        Next
    End Sub

    ''' <summary>Indexes of the curves drawn on the Y axis with this tag: Chart_new_SQL gives each curve the Tag of its axis.</summary>
    Public Function TrovaIndiciPerTag(ByVal tag As Object, ByVal curve() As LineItem) As List(Of Integer)
        Dim indici As New List(Of Integer)
        For i As Integer = 0 To curve.Length - 1
            If curve(i) IsNot Nothing AndAlso Object.Equals(curve(i).Tag, tag) Then indici.Add(i)
        Next
        Return indici
    End Function

    ''' <summary>True when the file opens as an image; an unreadable or non-image file gives False.</summary>
    Public Function IsValidImage(ByVal filename As String) As Boolean
        Try
            Using img As Image = Image.FromFile(filename)
            End Using
            Return True
        Catch ex As OutOfMemoryException
            Return False
        Catch ex As IOException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the report just written in the system's PDF viewer. In 21 CFR Part 11 mode, with a
    ''' drafter chosen in DocumentPdf_Setup (rdt, vfc, apr: the logins that draft, verify and
    ''' approve it), the report is first registered in hd35ap_s.documents, unsigned, where
    ''' FormViewPDF lists it to those users for their signatures.
    ''' </summary>
    Public Sub VisualizzaReport(ByVal percorso As String, ByVal nomeReport As String, ByVal dataReport As String)
        If fg_CFR21_part11 AndAlso fg_MySQL_Connect AndAlso Not String.IsNullOrEmpty(rdt) Then
            Try
                Dim colonne As String = ""
                For Each passo As String In {"red", "ver", "app"}
                    colonne &= String.Format("fg_{0} INT NOT NULL DEFAULT 0, date_{0} DATETIME NULL, login_{0} TEXT, note_{0} TEXT, nomeCognome_{0} TEXT, ", passo)
                Next
                Call New MySql.Data.MySqlClient.MySqlCommand("CREATE TABLE IF NOT EXISTS hd35ap_s.documents (id INT NOT NULL AUTO_INCREMENT, name TEXT, date_report TEXT, " & colonne & "status INT NOT NULL DEFAULT 0, PRIMARY KEY (id)) ENGINE = InnoDB;", MySQL_Connection).ExecuteNonQuery()
                Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO hd35ap_s.documents (name, date_report, login_red, login_ver, login_app) VALUES (@name, @date_report, @red, @ver, @app);", MySQL_Connection)
                cmd.Parameters.AddWithValue("@name", nomeReport)
                cmd.Parameters.AddWithValue("@date_report", dataReport)
                cmd.Parameters.AddWithValue("@red", rdt)
                cmd.Parameters.AddWithValue("@ver", vfc)
                cmd.Parameters.AddWithValue("@app", apr)
                cmd.ExecuteNonQuery()
            Catch ex As MySql.Data.MySqlClient.MySqlException
                MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        Try
            Process.Start(New ProcessStartInfo(percorso) With {.UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(nomeReport & " (" & dataReport & ")" & vbCrLf & ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Left-menu selection of the setup forms: entry num of voci (menu panel, its label, page
    ''' panel, by control name) is highlighted and its page shown, every other entry is drawn plain
    ''' and its page hidden. Names of controls the form lacks, and empty rows, are skipped; a num
    ''' outside the table changes nothing.
    ''' </summary>
    Public Sub SelezionaVoce(ByVal f As Form, ByVal voci(,) As String, ByVal num As Integer)
        If num < 0 OrElse num > voci.GetUpperBound(0) OrElse voci(num, 0) Is Nothing Then Exit Sub
        Dim trova = Function(nome As String) If(nome Is Nothing, Nothing, f.Controls.Find(nome, True).FirstOrDefault)
        For i As Integer = 0 To voci.GetUpperBound(0)
            If voci(i, 0) Is Nothing Then Continue For
            Dim scelta As Boolean = (i = num)
            Dim voce As Control = trova(voci(i, 0))
            If voce IsNot Nothing Then voce.BackColor = If(scelta, SystemColors.ActiveCaption, SystemColors.Control)
            Dim etichetta As Control = trova(voci(i, 1))
            If etichetta IsNot Nothing Then
                etichetta.ForeColor = If(scelta, SystemColors.ActiveCaptionText, SystemColors.ControlText)
                etichetta.Font = New Font("Microsoft Sans Serif", 8.25!, If(scelta, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Point, CType(0, Byte))
            End If
            Dim pagina As Control = trova(voci(i, 2))
            If pagina IsNot Nothing AndAlso voci(i, 2) <> voci(num, 2) Then pagina.Visible = False
        Next
        Dim selezionata As Control = trova(voci(num, 2))
        If selezionata IsNot Nothing Then selezionata.Visible = True
    End Sub

    ''' <summary>Stores a dump or log text in MySQL: see MDIParent1.Parsing_DumpMemory.</summary>
    Public Function Parsing_DumpMemory(ByVal testo As String, ByVal fg_database As Boolean, ByVal fg_file As Boolean, ByVal matricola As String) As Boolean
        Return MDIParent1.Parsing_DumpMemory(testo, fg_database, fg_file, matricola)
    End Function

End Module
