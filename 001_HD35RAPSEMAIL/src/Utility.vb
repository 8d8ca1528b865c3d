''' <summary>
''' Helpers shared by the programs that reference this library (the main program, the e-mail
''' server and the MySQL backup, which links FormHelpView).
''' </summary>
Module Utility

    ''' <summary>
    ''' Restarts the inactivity time of the screen saver, called on every click, move or resize:
    ''' date1 and date2 are set to now, as when the program starts or the screen is unlocked; the
    ''' screen locks once ATTESA seconds (wait.txt) pass without this.
    ''' </summary>
    Public Sub ReinizializzaTimeoutScreenSaver()
        date1 = Now
        date2 = Now
    End Sub

    ''' <summary>The folder of the running program, ending with its separator.</summary>
    Public Function GetAppDir() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

End Module
