Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reply to a memory dump request: "&lt;000&gt;UT;start;end;1" from the access point
    ''' (FormScaricoDati_AP, SetAP_DumpLogAP) or "&lt;NNN&gt;UT;..." from an end device
    ''' (setED_DumpLogED). The dump's data come next (StatoDumpStrumento.RichiediDump). The access
    ''' point's range is read one day a step, "&lt;000&gt;UT;start;end", each step's data written
    ''' to Download_&lt;MAC&gt;.txt and closed by ";E4;2" (Req_scarico_dati_AP).
    ''' </summary>
    Private Sub DumpAccettato(ByVal f() As String)
        If f(0) <> addr_AP & "UT" Then
            If fg_dump_fromED = 1 Then fg_dump_fromED = StatoDumpStrumento.RichiediDump
            Exit Sub
        End If
        If fg_dump_fromAP <> 1 Then Exit Sub
        Dim formato As String = "yyMMddHHmmss"
        Dim inizio As Date = Date.ParseExact(dataInizioDumpAP, formato, Globalization.CultureInfo.InvariantCulture)
        Dim fine As Date = Date.ParseExact(dataFineDumpAP, formato, Globalization.CultureInfo.InvariantCulture)
        ListaDumpAP.Clear()
        Dim giorno As Date = inizio
        Do While giorno <= fine
            Dim fineGiorno As Date = giorno.Date.AddDays(1).AddSeconds(-1)
            If fineGiorno > fine Then fineGiorno = fine
            ListaDumpAP.Add(addr_AP & "UT;" & giorno.ToString(formato) & ";" & fineGiorno.ToString(formato))
            giorno = giorno.Date.AddDays(1)
        Loop
        FormScaricoDati_AP.ProgressBar1.Maximum = Math.Max(1, ListaDumpAP.Count)
        IndiceStepDumpAp = 0
        fg_dump_fromAP = StatoDumpStrumento.RichiediDump
    End Sub
End Class
