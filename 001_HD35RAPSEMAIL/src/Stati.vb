''' <summary>
''' States the programs keep in Variabili. StatoConnessione is the type of
''' Variabili.statoConnessione: the field has the name of its type, so StatoConnessione.Connesso
''' and statoConnessione = 1 both resolve. 1: the link is up and the network is being read, every
''' menu but refresh, help and exit locked (enableTasti); 2: the network read, the device's menus
''' open (the connect sequence ends with statoConnessione = 2); -1 is also used.
''' </summary>
Public Class Stati
    Public Enum StatoConnessione
        Disconnesso = 0
        Connesso = 1
        StopScaricoDati = 2
    End Enum
End Class
