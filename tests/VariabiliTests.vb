Imports Xunit

Public Class VariabiliTests
    <Fact>
    Public Sub Libraries_Load()
        Assert.NotNull(GetType(HD35RAP_S_EMAIL.Variabili))
    End Sub
End Class
