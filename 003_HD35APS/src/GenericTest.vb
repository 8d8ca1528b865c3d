''' <summary>Base of the PDF report builders: ManipulatePdf writes the report to the file dest.</summary>
Public MustInherit Class GenericTest

    Public MustOverride Sub ManipulatePdf(ByVal dest As String)

End Class
