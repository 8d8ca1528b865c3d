' STAND-IN (part of the access point stand-in, see ApDevice.vb): the access point's alarm setup
' (FormSetup_Alarm), alarms 0 to 7, each set command echoed. Inputs: "DAC;alarm" empties an
' alarm's inputs, "DAB;alarm;device;measure;mask[;measure;mask]..." sets the thresholds of a
' device's measures that raise it (mask 1 lower, 2 upper, 3 both), "DAF;alarm;device;radio;battery"
' its radio and battery alarms. Outputs: "DAO;alarm;..." replaces what the alarm drives, kept as
' sent (relay;device, a notice 3 to 6 and an empty field, "0;" for nothing). The reads answer one
' line an alarm: "BO;alarm;outputs", "BI;alarm;(device;measure;mask)..." and
' "BH;alarm;(device;radio;battery)..."; BI and BH take a device address, 255 for every device.

Partial Public Class ApDevice

    ' "DAB;alarm;device" and "DAF;alarm;device": the fields that follow the device.
    Private ReadOnly ingressiAllarme As New Dictionary(Of String, String)

    Private Function SetupAllarmi(ByVal cmd As String, ByVal args() As String) As IEnumerable(Of String)
        Select Case cmd
            Case "DAC"
                For Each k As String In ingressiAllarme.Keys.Where(Function(c) c.Split(";"c)(1) = args(0)).ToList
                    ingressiAllarme.Remove(k)
                Next
            Case "DAB", "DAF" : ingressiAllarme(cmd & ";" & args(0) & ";" & CInt(args(1))) = String.Join(";", args.Skip(2))
            Case "DAO" : impostazioni("DAO;" & args(0)) = String.Join(";", args.Skip(1))
            Case "BO" : Return Enumerable.Range(0, 8).Select(Function(al) "BO;" & al & ";" & Valore("DAO;" & al, "0;"))
            Case Else   ' BI from DAB, BH from DAF: the device before each pair of its fields
                Dim righe As New List(Of String)
                For al As Integer = 0 To 7
                    Dim riga As String = cmd & ";" & al
                    For Each c In ingressiAllarme.Where(Function(k) k.Key.StartsWith(If(cmd = "BI", "DAB;", "DAF;") & al & ";"))
                        Dim dispositivo As String = c.Key.Split(";"c)(2)
                        If args(0) <> "255" AndAlso CInt(args(0)) <> CInt(dispositivo) Then Continue For
                        Dim v() As String = c.Value.Split(";"c)
                        For p As Integer = 0 To v.Length - 2 Step 2
                            riga &= ";" & dispositivo & ";" & v(p) & ";" & v(p + 1)
                        Next
                    Next
                    righe.Add(riga)
                Next
                Return righe
        End Select
        Return {cmd & ";" & String.Join(";", args)}
    End Function
End Class
