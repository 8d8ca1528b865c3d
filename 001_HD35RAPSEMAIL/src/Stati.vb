''' <summary>
''' States the programs keep in Variabili. StatoConnessione is the type of
''' Variabili.statoConnessione: the field has the name of its type, so StatoConnessione.Connesso
''' and statoConnessione = 2 both resolve (values 0 to 3 and -1 are used).
''' </summary>
Public Class Stati
    Public Enum StatoConnessione
        Disconnesso = 0
        Connesso = 2
        StopScaricoDati = 3
    End Enum
End Class
