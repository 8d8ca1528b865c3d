''' <summary>
''' FormAdd_IP for the priority addresses of FormImposta_APW (ListBox3, sent through
''' Config_all_IPaddr_prioritari).
''' </summary>
Public Class Form_Add_IP_prioritario
    Inherits FormAdd_IP

    Protected Overrides Function ListaIndirizzi() As ListBox
        Return FormImposta_APW.ListBox3
    End Function

End Class
