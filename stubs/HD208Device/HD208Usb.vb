' STAND-IN for the USB HID link to an HD208 (what HidSharp finds on Windows; this machine's kernel has
' no HID device to show it). Registered as HidSharp's device list (DeviceList.Local) by Collega while the environment variable HD208_PORT holds a TCP port: one HID device with
' the ids the program asks for, whose stream carries the program's reports to the HD208 stand-in on
' 127.0.0.1:<port> (HD208Device.exe). As the program writes and reads them, a report is byte 0 "?"
' (3F), byte 1 the text's length and then the text; each read gives one report of at most the
' input report length. A read with nothing to give waits its ReadTimeout, then throws TimeoutException.

Public Class HD208Usb
    Inherits DeviceList

    Private ReadOnly dispositivo As HD208Hid

    Public Sub New(porta As Integer, vid As Integer, pid As Integer)
        dispositivo = New HD208Hid(porta, vid, pid)
    End Sub

    ''' <summary>Plugs the stand-in in when HD208_PORT is set; True if it did.</summary>
    Public Shared Function Collega(vid As Integer, pid As Integer) As Boolean
        Dim porta As Integer
        If Not Integer.TryParse(Environment.GetEnvironmentVariable("HD208_PORT"), porta) Then Return False
        ' HidSharp keeps its list's setter private: it is the only way in for a device of no kernel.
        GetType(DeviceList).GetProperty("Local").GetSetMethod(True).Invoke(Nothing, {New HD208Usb(porta, vid, pid)})
        Return True
    End Function

    Public Overrides Function GetAllDevices() As IEnumerable(Of Device)
        Return {dispositivo}
    End Function

    Public Overrides ReadOnly Property AreDriversBeingInstalled As Boolean
        Get
            Return False
        End Get
    End Property
End Class

Public Class HD208Hid
    Inherits HidDevice

    Private ReadOnly porta, vid, pid As Integer

    Public Sub New(porta As Integer, vid As Integer, pid As Integer)
        Me.porta = porta : Me.vid = vid : Me.pid = pid
    End Sub

    Public Overrides ReadOnly Property DevicePath As String
        Get
            Return "hd208://127.0.0.1:" & porta
        End Get
    End Property
    Public Overrides ReadOnly Property VendorID As Integer
        Get
            Return vid
        End Get
    End Property
    Public Overrides ReadOnly Property ProductID As Integer
        Get
            Return pid
        End Get
    End Property
    Public Overrides ReadOnly Property ReleaseNumberBcd As Integer
        Get
            Return &H100
        End Get
    End Property
    Public Overrides Function GetManufacturer(flags As GetStringFlags) As String
        Return "HD208 stand-in"
    End Function
    Public Overrides Function GetProductName(flags As GetStringFlags) As String
        Return "HD208"
    End Function
    Public Overrides Function GetSerialNumber(flags As GetStringFlags) As String
        Return "HD208-" & porta
    End Function
    Public Overrides Function GetFileSystemName() As String
        Return DevicePath
    End Function
    Public Overrides Function GetMaxInputReportLength() As Integer
        Return 64
    End Function
    Public Overrides Function GetMaxOutputReportLength() As Integer
        Return 64
    End Function
    Public Overrides Function GetMaxFeatureReportLength() As Integer
        Return 0
    End Function
    Protected Overrides Function OpenDeviceDirectly(config As OpenConfiguration) As DeviceStream
        Return New HD208HidStream(Me, porta)
    End Function
End Class

Public Class HD208HidStream
    Inherits HidStream

    Private ReadOnly client As TcpClient
    Private ricevuti As New List(Of Byte)
    Private timeoutLettura As Integer = 3000, timeoutScrittura As Integer = 3000

    Public Sub New(d As HD208Hid, porta As Integer)
        MyBase.New(d)
        client = New TcpClient()
        client.Connect(IPAddress.Loopback, porta)
    End Sub

    Public Overrides Sub Write(buffer() As Byte, offset As Integer, count As Integer)
        If count < 2 Then Exit Sub
        Dim n As Integer = Math.Min(buffer(offset + 1), count - 2)
        client.GetStream.Write(buffer, offset + 2, n)
    End Sub

    Public Overrides Function Read(buffer() As Byte, offset As Integer, count As Integer) As Integer
        Dim s As NetworkStream = client.GetStream
        Dim fine As DateTime = Now.AddMilliseconds(timeoutLettura)
        While ricevuti.Count = 0
            If s.DataAvailable Then
                Dim b(4095) As Byte
                Dim n As Integer = s.Read(b, 0, b.Length)
                If n = 0 Then Throw New IOException("HD208 stand-in closed")
                ricevuti.AddRange(b.Take(n))
            ElseIf Now > fine Then
                Throw New TimeoutException()
            Else
                Thread.Sleep(5)
            End If
        End While
        Dim testo As Integer = Math.Min(ricevuti.Count, Math.Min(count, 64) - 2)
        Array.Clear(buffer, offset, count)
        buffer(offset) = &H3F
        buffer(offset + 1) = CByte(testo)
        ricevuti.CopyTo(0, buffer, offset + 2, testo)
        ricevuti.RemoveRange(0, testo)
        Return testo + 2
    End Function

    Public Overrides Sub GetFeature(buffer() As Byte, offset As Integer, count As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SetFeature(buffer() As Byte, offset As Integer, count As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Property ReadTimeout As Integer
        Get
            Return timeoutLettura
        End Get
        Set(value As Integer)
            timeoutLettura = value
        End Set
    End Property
    Public Overrides Property WriteTimeout As Integer
        Get
            Return timeoutScrittura
        End Get
        Set(value As Integer)
            timeoutScrittura = value
        End Set
    End Property
    Protected Overrides Sub Dispose(disposing As Boolean)
        client.Close()
        MyBase.Dispose(disposing)
    End Sub
End Class
