Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one step of the repeater setup per call, as ImpostazioniAL does for the alarm module.
    ''' Each SetRE_* step moves SetRE_state on to the next one, also when it has nothing pending
    ''' (-1); the test, battery, refresh and register list steps end at -1. After the last step
    ''' the repeater's info is read again (Reload).
    ''' </summary>
    Private Sub ImpostazioniRE()
        With FormImposta_RE
            .Label4.Visible = True
            .Label5.Visible = True
            Select Case Variabili.SetRE_state
                Case 0
                    SetRE_Address()
                Case 1
                    SetRE_UserCode()
                Case 2
                    SetRE_Group()
                Case 3
                    SetRE_BuzzerTest()
                Case 4
                    SetRE_Rst_batteria()
                Case 5
                    SetRE_refresh()
                Case 6
                    SetRE_dump_lista_Modbus()
                Case 7
                    Variabili.fg_leggiInfoED = True
                    Variabili.SetRE_state = -1
            End Select
        End With
    End Sub

End Class
