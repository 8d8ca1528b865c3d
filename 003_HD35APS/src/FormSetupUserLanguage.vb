Imports System.IO
Imports System.Text

''' <summary>
''' Help > Language > SetupUserLanguage: edits the USER column of Dizionario.txt (the texts shown
''' when the language is "USER"), next to the English text of each number. Save rewrites the file
''' beside the program and reloads the texts.
''' </summary>
Public Class FormSetupUserLanguage

    ''' <summary>
    ''' Save writes back to this same file, so it is both the source of the grid and the target of
    ''' the edits.
    ''' </summary>
    Private ReadOnly fileDizionario As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dizionario.txt")
    ''' <summary>
    ''' Every line of the file, header first; Save edits the USER field in place and rewrites all
    ''' lines, so lines the grid skipped come back unchanged.
    ''' </summary>
    Private righe() As String

    Private Sub FormSetupUserLanguage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(5610)
        Button_Save.Text = StringaTesto(2468)
        Button_Exit.Text = StringaTesto(1007)
        DataGridView1.Columns.Add("ID", "ID")
        DataGridView1.Columns.Add("ENG", "ENG")
        DataGridView1.Columns.Add("USER", "USER")
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True
        If Not File.Exists(fileDizionario) Then Exit Sub
        righe = File.ReadAllLines(fileDizionario, Encoding.UTF8)
        ' Columns are found by header name: a header ID, ENG, USER gives colEng 1 and colUser 2; a
        ' missing name gives -1, and the tests below then fill that cell with an empty string.
        Dim intestazione() As String = righe(0).Split(ControlChars.Tab)
        Dim colEng As Integer = Array.IndexOf(intestazione, "ENG")
        Dim colUser As Integer = Array.IndexOf(intestazione, "USER")
        For r As Integer = 1 To righe.Length - 1
            Dim campi() As String = righe(r).Split(ControlChars.Tab)
            If campi(0).Trim = "" Then Continue For
            DataGridView1.Rows.Add(campi(0), If(colEng > 0 AndAlso colEng < campi.Length, campi(colEng), ""), If(colUser > 0 AndAlso colUser < campi.Length, campi(colUser), ""))
            ' Tag keeps the line's index in righe so Save writes each row back to the line it came
            ' from.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Tag = r
        Next
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        If righe Is Nothing Then Exit Sub
        Dim colUser As Integer = Array.IndexOf(righe(0).Split(ControlChars.Tab), "USER")
        If colUser < 0 Then Exit Sub
        For Each riga As DataGridViewRow In DataGridView1.Rows
            Dim r As Integer = CInt(riga.Tag)
            Dim campi As New List(Of String)(righe(r).Split(ControlChars.Tab))
            ' A line with fewer fields than the header is padded so the USER field exists before
            ' it is set.
            While campi.Count <= colUser
                campi.Add("")
            End While
            ' Tabs become spaces so the text cannot split into extra columns; an empty cell, whose
            ' value is Nothing, is written as an empty field.
            campi(colUser) = CStr(If(riga.Cells(2).Value, "")).Replace(ControlChars.Tab, " ")
            righe(r) = String.Join(ControlChars.Tab, campi)
        Next
        File.WriteAllLines(fileDizionario, righe, Encoding.UTF8)
        ' Reloads the texts so the edited USER entries are read back in.
        CaricaLabel_Dizionario()
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
