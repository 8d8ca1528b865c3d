' STAND-IN for the HD35AP access point (see ApDevice.vb): the reads of its own settings. Each is
' answered from the set command that pairs with it, as the program stores and echoes it (TZ read by
' HZ, TW by HW, TT/TP/TWS/Tr/TPD4/TPDD by HT/HP/HWS/Hr/HPD4/HPDD, MJD by NJD, MW by NW, SR by JR,
' DMA/DUM/DPWM/DWIP by GMA/GUM/GPWM/GWIP, SC's channel by NC), with the access point's value before any set;
' what no command sets is this access point's own: 16 radio channels, no memory cycle yet, a full
' battery, mains power, 868 MHz, and every unit can be chosen (JTxx).

Partial Public Class ApDevice

    ' Read command: the set command it reads back ("" for none), the value before any set, and
    ' the fields that go before it.
    Private Shared ReadOnly LettureAP As New Dictionary(Of String, String()) From {
        {"HZ", {"TZ", "1"}}, {"HW", {"TW", "0;25;0"}}, {"HT", {"TT", "0"}}, {"HP", {"TP", "5"}}, {"HWS", {"TWS", "17"}},
        {"Hr", {"Tr", "38"}}, {"HPD4", {"TPD4", "5"}}, {"HPDD", {"TPDD", "5"}}, {"NJD", {"MJD", "1"}}, {"NW", {"MW", "0"}},
        {"JR", {"SR", "2;247"}}, {"GMA", {"DMA", "1"}}, {"GUM", {"DUM", "0;0"}}, {"GPWM", {"DPWM", "0"}}, {"GWIP", {"DWIP", "1;;;;1;;"}},
        {"NC", {"SC", "0", "16;"}}, {"NE", {"", "0"}}, {"YB", {"", "1;100;24.0"}}, {"YP", {"", "0"}}, {"YF", {"", "868"}},
        {"JTT", {"", "1"}}, {"JTP", {"", "1"}}, {"JTWS", {"", "1"}}, {"JTr", {"", "1"}}, {"JTPD4", {"", "1"}}, {"JTPDD", {"", "1"}}}

    ''' <summary>
    ''' The reply line to a read of the access point's settings; Nothing for any other command. A unit
    ''' set for every device ("&lt;255&gt;TT;1") is the access point's too.
    ''' </summary>
    Private Function LetturaAP(ByVal pre As String, ByVal cmd As String, ByVal args() As String) As String
        If pre = "<255>" AndAlso args.Length > 0 AndAlso LettureAP.Values.Any(Function(x) x(0) = cmd) Then impostazioni("<000>" & cmd) = String.Join(";", args)
        If pre <> "<000>" OrElse args.Length > 0 OrElse Not LettureAP.ContainsKey(cmd) Then Return Nothing
        Dim l() As String = LettureAP(cmd)
        Dim v As String = Nothing
        If Not impostazioni.TryGetValue(pre & l(0), v) Then v = l(1)
        Return pre & cmd & ";" & If(l.Length > 2, l(2), "") & v & vbCrLf
    End Function

End Class
