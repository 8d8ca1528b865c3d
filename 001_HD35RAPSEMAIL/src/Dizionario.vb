Imports System.IO
Imports System.Text

''' <summary>
''' The program's string table: every text the forms show is looked up by its number in the current
''' Language (ENG, ITA, TED, FRA, ESP, USER). The texts are read from Dizionario.txt, which ships
''' beside the program: a header line "ID" followed by the language codes, then one line a text, the
''' columns separated by TAB. A language whose column is empty falls back to ENG; a number the file
''' lacks gives back "[number]".
''' </summary>
Module Dizionario
    Private testi As Dictionary(Of Integer, String)
    Private linguaCaricata As String

    ''' <summary>Reads the texts of the current Language from Dizionario.txt.</summary>
    Public Sub CaricaLabel_Dizionario()
        Dim lingua As String = If(String.IsNullOrEmpty(Language), "ENG", Language.Trim(ChrW(13), ChrW(10), " "c, ChrW(&HFEFF)).ToUpperInvariant())
        Dim tabella As New Dictionary(Of Integer, String)
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dizionario.txt")
        If IO.File.Exists(file) Then
            Dim righe() As String = IO.File.ReadAllLines(file, Encoding.UTF8)
            Dim colonne() As String = righe(0).Split(ControlChars.Tab)
            Dim colonna As Integer = Array.IndexOf(colonne, lingua)
            Dim colonnaEng As Integer = Array.IndexOf(colonne, "ENG")
            For r As Integer = 1 To righe.Length - 1
                Dim campi() As String = righe(r).Split(ControlChars.Tab)
                Dim numero As Integer
                If Not Integer.TryParse(campi(0), numero) Then Continue For
                Dim testo As String = If(colonna > 0 AndAlso colonna < campi.Length, campi(colonna), "")
                If testo = "" AndAlso colonnaEng > 0 AndAlso colonnaEng < campi.Length Then testo = campi(colonnaEng)
                tabella(numero) = testo.Replace("\n", vbCrLf)
            Next
        End If
        testi = tabella
        linguaCaricata = lingua
    End Sub

    ''' <summary>The text number <paramref name="numero"/> in the current Language.</summary>
    Public Function StringaTesto(ByVal numero As Integer) As String
        Dim lingua As String = If(String.IsNullOrEmpty(Language), "ENG", Language.Trim(ChrW(13), ChrW(10), " "c, ChrW(&HFEFF)).ToUpperInvariant())
        If testi Is Nothing OrElse lingua <> linguaCaricata Then CaricaLabel_Dizionario()
        Dim testo As String = Nothing
        If testi.TryGetValue(numero, testo) Then Return testo
        Return "[" & numero & "]"
    End Function

    ''' <summary>Short name of StringaTesto.</summary>
    Public Function et(ByVal numero As Integer) As String
        Return StringaTesto(numero)
    End Function
End Module
