Imports Xunit
Imports HD35RAP_S_EMAIL

' The tests open forms and share the program's globals (Module Variabili), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<Collection("Variabili")>
Public Class DizionarioTests
    <Fact>
    Public Sub StringaTesto_FollowsTheLanguage_FallsBackToEnglish_AndMarksAMissingNumber()
        Dim prima As String = Variabili.Language
        Try
            Variabili.Language = "ITA" & vbCr
            Assert.Equal("Backup completato", Dizionario.StringaTesto(2840))
            Variabili.Language = "TED"
            Assert.Equal("Sicherung abgeschlossen", Dizionario.et(2840))
            Variabili.Language = "USER"
            Assert.Equal("Backup completed", Dizionario.StringaTesto(2840))
            Assert.Equal("[999999]", Dizionario.StringaTesto(999999))
        Finally
            Variabili.Language = prima
        End Try
    End Sub
End Class
