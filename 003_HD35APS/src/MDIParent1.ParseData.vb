Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' Reply parser of the access point. Each reply is one line "<NNN>CMD;field;field..." that
    ' echoes the address and the command it answers; a "?" in place of the fields means the
    ' command was refused. Record lines (RN, RA, BYM) carry the address alone: "<NNN>;...".
    ' The command's fg_CMD_xx flag goes from 1 (waiting) to 2 (done) or 3 (refused).
    Private Sub ParseData(ByVal s As String)
        For Each riga As String In s.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            riga = riga.Trim
            If riga.Length > 5 AndAlso riga.StartsWith("<") AndAlso riga.Chars(4) = ">" Then
                ParseRiga(CInt(riga.Substring(1, 3)), riga.Substring(5).Split(";"c))
            End If
        Next
    End Sub

    ' The flag of a command: a lower case letter is written "_x", so Bu is fg_CMD_B_u and Bmu
    ' is fg_CMD_B_m_u.
    Private Function FlagComando(ByVal cmd As String) As Reflection.FieldInfo
        Dim nome As String = ""
        For Each c As Char In cmd
            nome &= If(Char.IsLower(c), "_" & c, c)
        Next
        Return GetType(Variabili).GetField("fg_CMD_" & nome, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.IgnoreCase)
    End Function

    Private Sub ParseRiga(ByVal addr As Integer, ByVal f() As String)
        Dim cmd As String = f(0)
        Dim esito As Integer = If(f.Length > 1 AndAlso f(1) = "?", 3, 2)
        If esito = 2 Then
            Select Case cmd
                Case "ND"   ' ND;mac;model;type;serial;firmware version;firmware date;user code;group
                    Info_AP(matr).MacAddress = f(1)
                    Info_AP(matr).InstrModel = f(2)
                    Info_AP(matr).InstrType = f(3)
                    Info_AP(matr).InstrSN = f(4)
                    Info_AP(matr).InstrFirmVer = f(5)
                    Info_AP(matr).InstrFirmDate = f(6)
                    Info_AP(matr).UserCode = f(7)
                    Info_AP(matr).GroupName = f(8)
                Case "P1"   ' P1;level (0 standard, 1 plus)
                    Info_AP(matr).Level = f(1)
                Case "PC"   ' PC;0 wrong password, 1 registered, 2 database format
                    fg_activation = CInt(f(1))
            End Select
        End If
        Dim flag As Reflection.FieldInfo = FlagComando(cmd)
        If flag IsNot Nothing AndAlso CInt(flag.GetValue(Nothing)) = 1 Then
            flag.SetValue(Nothing, esito)
        End If
    End Sub
End Class
