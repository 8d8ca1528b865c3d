Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The HD208's own settings as it holds them, which AggiornaImpostaED_HD208 shows: the lines it
    ''' sends before its BA, and its echo of each set, in the fields of the set command that writes
    ''' them. TED and TEU ";channel;0|1" per channel (lower and upper limit enabled: en_D, en_U); from
    ''' the HD208 itself (&lt;000&gt;, connection type 3, the node being set up) PDF ";0|1" (the report
    ''' switch) and SLP ";start delay s;start mode;stop mode;logged channels;start;stop" (dates
    ''' yyMMddHHmmss; the logged channels are DL's, read with it). The temperature unit comes as the
    ''' reply to HT (MDIParent1.LetturaAP.vb).
    ''' </summary>
    Private Sub LetturaHD208(ByVal riga As String, ByVal f() As String)
        Dim a As Integer = CInt(riga.Substring(1, 3))
        Dim cmd As String = f(0).Substring(5)
        If cmd = "PDF" OrElse cmd = "SLP" Then
            If a <> 0 OrElse TipoConnessione <> "3" OrElse f.Length < If(cmd = "SLP", 7, 2) Then Exit Sub
            a = CInt(IndirizzoSetup)
        End If
        With Info_NET(matr, a)
            Select Case cmd
                Case "TED", "TEU"
                    For i As Integer = 1 To f.Length - 2 Step 2
                        If cmd = "TED" Then .ch_vect(CInt(f(i))).en_D = (f(i + 1) = "1") Else .ch_vect(CInt(f(i))).en_U = (f(i + 1) = "1")
                    Next
                Case "PDF" : .pdf_en = f(1)
                Case "SLP"
                    .start_delay_sec = CULng(f(1))
                    .start_mode = CInt(f(2))
                    .stop_mode = CInt(f(3))
                    .log_start_date = f(5)
                    .log_stop_date = f(6)
            End Select
        End With
    End Sub
End Class
