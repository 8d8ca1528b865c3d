Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' The reply to SN;address;new address;modbus member;recovery (the address change and Modbus
    ' membership steps of the end device, repeater and alarm unit setup: setED_Address,
    ' setED_Appartiene_Modbus, setED_recovery_data, SetRE_Address, SetAL_Address,
    ' SetAL_Appartiene_Modbus): <000>SN;exit code;address the device now answers at. The steps
    ' count exit codes 7 and 8 as done and move the device's Info_NET slot to the new address;
    ' "SN;?" (refused) ends them as a time-out (FlagImpostazioni).
    Private Sub RispostaIndirizzo(ByVal f() As String)
        codiceUscita = f(1)
        codiceNewAddr = If(f.Length > 2, f(2), "")
    End Sub
End Class
