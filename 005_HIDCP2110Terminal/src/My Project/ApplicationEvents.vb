Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The main program starts the terminal with its loader mode as the argument (GNT or DNT);
        ''' with none it is the plain terminal.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then Variabili.tipoFunzionamento = e.CommandLine(0)
        End Sub
    End Class
End Namespace
