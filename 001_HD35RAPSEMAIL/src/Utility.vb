''' <summary>
''' Helpers shared by the programs that reference this library (the main program, the e-mail
''' server and the MySQL backup, which links FormHelpView).
''' </summary>
Module Utility

    ''' <summary>
    ''' Seconds left before the screen saver locks the program. Every user action puts it back to
    ''' ATTESA (read from wait.txt at start); the main program's screen saver counts it down.
    ''' </summary>
    Public cnt_TimeoutScreenSaver As Integer

    ''' <summary>Restarts the screen saver countdown from ATTESA: called on every click, move or resize.</summary>
    Public Sub ReinizializzaTimeoutScreenSaver()
        cnt_TimeoutScreenSaver = ATTESA
    End Sub

    ''' <summary>The folder of the running program, ending with its separator.</summary>
    Public Function GetAppDir() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

End Module
