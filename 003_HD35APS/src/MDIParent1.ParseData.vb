Imports System.Reflection

Partial Public Class MDIParent1

    Private Shared ReadOnly CampiVariabili As FieldInfo() = GetType(HD35RAP_S_EMAIL.Variabili).GetFields(BindingFlags.Public Or BindingFlags.Static)

    ''' <summary>
    ''' Dispatches the answers in the text received (ElaboraDato). Each line "&lt;NNN&gt;CMD;..."
    ''' answers the command CMD sent to address NNN; an answer whose first field is "?" means the
    ''' command was refused, as "GRM;?" in ReceiveData. For each answer:
    ''' - the monitor poll waiting for CMD (fg_MonitorState_NET = 1) is answered (2);
    ''' - the flag of the command in the connection and polling sequences, fg_CMD_CMD, when it is
    '''   waiting (1), becomes 2 (answered) or 3 (refused). A lower-case letter of the command is
    '''   written "_x" in the flag's name (Bmu gives fg_CMD_B_m_u), since names ignore case;
    ''' - otherwise, when CMD is the command last sent (the last line of ListBoxTx), the setting
    '''   waiting for its answer, the one fg_req_ flag at 1, becomes 2 or 3;
    ''' - a monitor record (YM) is shown and stored by StampaYM.
    ''' The values the other answers carry are not read here.
    ''' </summary>
    Private Sub ParseData(ByVal testo As String)
        For Each riga As String In testo.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            riga = riga.Trim
            If riga.Length < 6 OrElse riga(0) <> "<"c OrElse riga(4) <> ">"c Then Continue For
            Dim campi() As String = riga.Split(";"c)
            Dim comando As String = campi(0).Substring(5).Trim
            If comando = "" Then Continue For
            Dim esito As Integer = If(campi.Length > 1 AndAlso campi(1).Trim = "?", 3, 2)

            If comando = "YM" AndAlso esito = 2 Then StampaYM(campi)

            Dim risposto As Boolean = False
            If fg_MonitorState_NET = 1 AndAlso ListaMonitor_YM IsNot Nothing AndAlso MonitorState_NET < ListaMonitor_YM.Count AndAlso NomeComando(ListaMonitor_YM(MonitorState_NET)) = comando Then
                fg_MonitorState_NET = 2
                risposto = True
            End If

            Dim nome As String = "fg_CMD_" & String.Concat(comando.Select(Function(c) If(Char.IsLower(c), "_" & c, c.ToString)))
            Dim flagComando As FieldInfo = CampiVariabili.FirstOrDefault(Function(f) f.Name.Equals(nome, StringComparison.OrdinalIgnoreCase))
            If flagComando IsNot Nothing AndAlso flagComando.FieldType Is GetType(Integer) AndAlso CInt(flagComando.GetValue(Nothing)) = 1 Then
                flagComando.SetValue(Nothing, esito)
                risposto = True
            End If

            If risposto OrElse ListBoxTx.Items.Count = 0 OrElse NomeComando(ListBoxTx.Items(ListBoxTx.Items.Count - 1).ToString) <> comando Then Continue For
            Dim inAttesa As List(Of FieldInfo) = CampiVariabili.Where(Function(f) f.Name.StartsWith("fg_req_", StringComparison.OrdinalIgnoreCase) AndAlso f.FieldType Is GetType(Integer) AndAlso CInt(f.GetValue(Nothing)) = 1).ToList
            If inAttesa.Count = 1 Then inAttesa(0).SetValue(Nothing, esito)
        Next
    End Sub

    ''' <summary>The command of a line sent: "&lt;000&gt;DGLA;1" gives "DGLA".</summary>
    Private Shared Function NomeComando(ByVal inviato As String) As String
        Dim testa As String = inviato.Split(";"c)(0).Trim
        Return testa.Substring(testa.IndexOf(">"c) + 1)
    End Function

End Class
