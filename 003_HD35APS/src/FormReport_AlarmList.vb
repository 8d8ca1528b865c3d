''' <summary>
''' Declares the form class with no members or event handlers in this body.
''' </summary>
Public Class FormReport_AlarmList

End Class
