''' <summary>
''' What FormImposta_GSM and FormImposta_ED_HD208 share: the CFR21 password dialogs asked before a
''' setting is sent, and the highlight of the fields edited since the last load.
''' </summary>
Friend Module ImpostazioniComuni

    ''' <summary>
    ''' True when the password dialogs of the CFR21 modes are passed (IxteNix: the user's password,
    ''' Part 11: the request dialog), or when neither mode is on.
    ''' </summary>
    Function PasswordCFR21Accettata() As Boolean
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>Highlights an edited field and keeps it in the form's list of edited fields.</summary>
    Sub EvidenziaModificato(campo As Object, modificati As List(Of Control))
        Dim c As Control = CType(campo, Control)
        c.BackColor = Color.Khaki
        If Not modificati.Contains(c) Then modificati.Add(c)
    End Sub

    ''' <summary>Gives every edited field its normal colour back and empties the list.</summary>
    Sub AnnullaEvidenziazione(modificati As List(Of Control))
        For Each c As Control In modificati
            c.ResetBackColor()
        Next
        modificati.Clear()
    End Sub

End Module
