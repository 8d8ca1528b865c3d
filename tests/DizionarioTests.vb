Imports Xunit
Imports HD35RAP_S_EMAIL

' The tests open forms and share the program's globals (Module Variabili), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
' ... and in the same order at every run, so that a run here and a run in CI are alike.
<Assembly: TestCollectionOrderer("Tests.Ordine", "Tests")>
<Assembly: TestCaseOrderer("Tests.Ordine", "Tests")>

''' <summary>Orders the test classes, then the tests of each class, by name.</summary>
Public Class Ordine
    Implements ITestCollectionOrderer, Sdk.ITestCaseOrderer

    Public Function OrderTestCollections(collezioni As IEnumerable(Of Abstractions.ITestCollection)) As IEnumerable(Of Abstractions.ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return collezioni.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function

    Public Function OrderTestCases(Of T As Abstractions.ITestCase)(casi As IEnumerable(Of T)) As IEnumerable(Of T) Implements Sdk.ITestCaseOrderer.OrderTestCases
        Return casi.OrderBy(Function(c) c.TestMethod.TestClass.Class.Name & "." & c.TestMethod.Method.Name, StringComparer.Ordinal)
    End Function
End Class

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
