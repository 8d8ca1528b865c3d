''' <summary>
''' Plain stand-in for HD35RAP-S-EMAIL_SERVER.exe, the suite's e-mail server program (not in the
''' repository; only its login dialog is, in 004). 003 starts it from its folder in the IxteNix and
''' e-mail modes and kills it when it closes: this one only runs until then, and sends nothing.
''' </summary>
Public Module EmailServer

    Public Sub Main()
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
