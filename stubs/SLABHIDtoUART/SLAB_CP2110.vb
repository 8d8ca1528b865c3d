' STAND-IN for the CP2110 HID-to-UART DLL (SLABHIDtoUART.dll, a Windows DLL) and the CP2110 device.
' One device is found at VID &H10C4 / PID &HEA80 while the environment variable CP2110_UART_PORT holds
' a TCP port: its UART is looped to 127.0.0.1:<port>, where a test or a user plays the instrument
' (for example `nc -lk 127.0.0.1 5000`). With no port set no device is found. The UART stays wired to
' the instrument while the device is closed and opened again. As on a UART, an instrument that has
' gone sends nothing (reads time out) and takes whatever is written; the next open links again, to
' the port set then.
' Only the calls and constants the programs use; values written from their callers.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Threading

Public Module SLAB_CP2110

    ' Status codes: 0 is success, 18 is a read that ended on its timeout (partial data allowed).
    Public Const HID_UART_SUCCESS As Integer = &H0
    Public Const HID_UART_DEVICE_NOT_FOUND As Integer = &H1
    Public Const HID_UART_INVALID_HANDLE As Integer = &H2
    Public Const HID_UART_INVALID_DEVICE_OBJECT As Integer = &H3
    Public Const HID_UART_INVALID_PARAMETER As Integer = &H4
    Public Const HID_UART_INVALID_REQUEST_LENGTH As Integer = &H5
    Public Const HID_UART_READ_ERROR As Integer = &H10
    Public Const HID_UART_WRITE_ERROR As Integer = &H11
    Public Const HID_UART_READ_TIMED_OUT As Integer = &H12
    Public Const HID_UART_WRITE_TIMED_OUT As Integer = &H13
    Public Const HID_UART_DEVICE_IO_FAILED As Integer = &H14
    Public Const HID_UART_DEVICE_ACCESS_ERROR As Integer = &H15
    Public Const HID_UART_DEVICE_NOT_SUPPORTED As Integer = &H16
    Public Const HID_UART_UNKNOWN_ERROR As Integer = &HFF

    ' String options of HidUart_GetString / HidUart_GetOpenedString (3 path, 4 serial, as the callers pass them).
    Public Const HID_UART_GET_SERIAL_STR As Integer = HidUartStringType.HID_UART_SERIAL_STR

    Public Enum HidUartStringType
        HID_UART_VID_STR = 1
        HID_UART_PID_STR = 2
        HID_UART_PATH_STR = 3
        HID_UART_SERIAL_STR = 4
        HID_UART_MFG_STR = 5
        HID_UART_PRODUCT_STR = 6
    End Enum

    Private Const STANDIN_VID As UShort = &H10C4
    Private Const STANDIN_PID As UShort = &HEA80
    Private Const PART_NUMBER As Byte = &HA
    Private Const VERSION As Byte = 1

    Private Class OpenDevice
        Public BaudRate As UInteger = 115200
        Public DataBits, Parity, StopBits, FlowControl As Byte
        Public ReadTimeout As UInteger = 1000
        Public WriteTimeout As UInteger = 1000
    End Class

    Private ReadOnly opened As New Dictionary(Of Long, OpenDevice)
    Private nextHandle As Long = 1
    Private link As TcpClient
    Private linkPort As Integer

    ''' <summary>The TCP port of the instrument, or 0 when no device is plugged.</summary>
    Private Function UartPort() As Integer
        Dim port As Integer
        Integer.TryParse(System.Environment.GetEnvironmentVariable("CP2110_UART_PORT"), port)
        Return port
    End Function

    Private Function StringOf(options As Integer) As String
        Select Case options
            Case HidUartStringType.HID_UART_VID_STR : Return STANDIN_VID.ToString("X4")
            Case HidUartStringType.HID_UART_PID_STR : Return STANDIN_PID.ToString("X4")
            Case HidUartStringType.HID_UART_PATH_STR : Return "tcp://127.0.0.1:" & UartPort()
            Case HidUartStringType.HID_UART_SERIAL_STR : Return "CP2110-" & UartPort()
            Case HidUartStringType.HID_UART_MFG_STR : Return "stand-in"
            Case HidUartStringType.HID_UART_PRODUCT_STR : Return "CP2110 stand-in, UART on TCP"
        End Select
        Return Nothing
    End Function

    Private Function PutString(s As String, buffer As Byte()) As Integer
        If s Is Nothing Then Return HID_UART_INVALID_PARAMETER
        Array.Clear(buffer, 0, buffer.Length)
        Dim b As Byte() = System.Text.Encoding.ASCII.GetBytes(s)
        Array.Copy(b, buffer, Math.Min(b.Length, buffer.Length - 1))
        Return HID_UART_SUCCESS
    End Function

    Private Function Find(device As IntPtr) As OpenDevice
        Dim d As OpenDevice = Nothing
        SyncLock opened
            opened.TryGetValue(device.ToInt64(), d)
        End SyncLock
        Return d
    End Function

    ''' <summary>False once the instrument has closed the link or another port is set.</summary>
    Private Function Wired() As Boolean
        Return link IsNot Nothing AndAlso link.Client IsNot Nothing AndAlso link.Connected AndAlso linkPort = UartPort()
    End Function

    Public Function HidUart_GetNumDevices(ByRef numDevices As UInteger, vid As UShort, pid As UShort) As Integer
        numDevices = If(vid = STANDIN_VID AndAlso pid = STANDIN_PID AndAlso UartPort() > 0, 1UI, 0UI)
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_GetString(deviceNum As UInteger, vid As UShort, pid As UShort, deviceString As Byte(), options As Integer) As Integer
        Dim n As UInteger
        HidUart_GetNumDevices(n, vid, pid)
        If deviceNum >= n Then Return HID_UART_DEVICE_NOT_FOUND
        Return PutString(StringOf(options), deviceString)
    End Function

    Public Function HidUart_Open(ByRef device As IntPtr, deviceNum As UInteger, vid As UShort, pid As UShort) As Integer
        Dim n As UInteger
        HidUart_GetNumDevices(n, vid, pid)
        If deviceNum >= n Then Return HID_UART_DEVICE_NOT_FOUND
        SyncLock opened
            If Not Wired() Then
                Try
                    If link IsNot Nothing Then link.Close()
                    link = New TcpClient()
                    link.NoDelay = True
                    linkPort = UartPort()
                    link.Connect("127.0.0.1", linkPort)
                Catch ex As SocketException
                    link = Nothing
                    Return HID_UART_DEVICE_ACCESS_ERROR
                End Try
            End If
            device = New IntPtr(nextHandle)
            opened(nextHandle) = New OpenDevice
            nextHandle += 1
        End SyncLock
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_IsOpened(device As IntPtr, ByRef isOpened As Integer) As Integer
        Dim d As OpenDevice = Find(device)
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        isOpened = 1
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_Close(device As IntPtr) As Integer
        Dim d As OpenDevice = Find(device)
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        SyncLock opened
            opened.Remove(device.ToInt64())
        End SyncLock
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_GetOpenedString(device As IntPtr, deviceString As Byte(), options As Integer) As Integer
        If Find(device) Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        Return PutString(StringOf(options), deviceString)
    End Function

    ''' <summary>
    ''' The part number and version are fixed here, whereas the real call reads them from the
    ''' attached device.
    ''' </summary>
    Public Function HidUart_GetPartNumber(device As IntPtr, ByRef partNumber As Byte, ByRef version As Byte) As Integer
        If Find(device) Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        partNumber = PART_NUMBER
        version = SLAB_CP2110.VERSION
        Return HID_UART_SUCCESS
    End Function

    ''' <summary>
    ''' The baud rate and framing are only stored for HidUart_GetUartConfig to return; reads and
    ''' writes go over the TCP link unchanged whatever they hold, whereas on the real device these
    ''' settings drive the UART line.
    ''' </summary>
    Public Function HidUart_SetUartConfig(device As IntPtr, baudRate As UInteger, dataBits As Byte, parity As Byte, stopBits As Byte, flowControl As Byte) As Integer
        Dim d As OpenDevice = Find(device)
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        If dataBits > C8051F3xx.HID_UART_EIGHT_DATA_BITS Or parity > C8051F3xx.HID_UART_SPACE_PARITY Or
           stopBits > C8051F3xx.HID_UART_LONG_STOP_BIT Or flowControl > C8051F3xx.HID_UART_RTS_CTS_FLOW_CONTROL Then Return HID_UART_INVALID_PARAMETER
        d.BaudRate = baudRate : d.DataBits = dataBits : d.Parity = parity : d.StopBits = stopBits : d.FlowControl = flowControl
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_GetUartConfig(device As IntPtr, ByRef baudRate As UInteger, ByRef dataBits As Byte, ByRef parity As Byte, ByRef stopBits As Byte, ByRef flowControl As Byte) As Integer
        Dim d As OpenDevice = Find(device)
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        baudRate = d.BaudRate : dataBits = d.DataBits : parity = d.Parity : stopBits = d.StopBits : flowControl = d.FlowControl
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_SetTimeouts(device As IntPtr, readTimeout As UInteger, writeTimeout As UInteger) As Integer
        Dim d As OpenDevice = Find(device)
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        d.ReadTimeout = readTimeout
        d.WriteTimeout = writeTimeout
        Return HID_UART_SUCCESS
    End Function

    ''' <summary>Waits up to the read timeout for numBytesToRead bytes; fewer give HID_UART_READ_TIMED_OUT.</summary>
    Public Function HidUart_Read(device As IntPtr, buffer As Byte(), numBytesToRead As UInteger, ByRef numBytesRead As UInteger) As Integer
        Dim d As OpenDevice = Find(device)
        numBytesRead = 0
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        If numBytesToRead > buffer.Length Then Return HID_UART_INVALID_REQUEST_LENGTH
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Try
            While numBytesRead < numBytesToRead AndAlso Wired()
                Dim left As Long = d.ReadTimeout - clock.ElapsedMilliseconds
                If left <= 0 OrElse Not link.Client.Poll(CInt(left * 1000), SelectMode.SelectRead) Then Exit While
                Dim got As Integer = link.Client.Receive(buffer, CInt(numBytesRead), CInt(numBytesToRead - numBytesRead), SocketFlags.None)
                If got = 0 Then link.Close()
                numBytesRead += CUInt(got)
            End While
        Catch ex As SocketException
            link.Close()
        End Try
        If numBytesRead < numBytesToRead Then Thread.Sleep(CInt(Math.Max(0, d.ReadTimeout - clock.ElapsedMilliseconds)))
        Return If(numBytesRead = numBytesToRead, HID_UART_SUCCESS, HID_UART_READ_TIMED_OUT)
    End Function

    Public Function HidUart_Write(device As IntPtr, buffer As Byte(), numBytesToWrite As UInteger, ByRef numBytesWritten As UInteger) As Integer
        Dim d As OpenDevice = Find(device)
        numBytesWritten = 0
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        If numBytesToWrite > buffer.Length Then Return HID_UART_INVALID_REQUEST_LENGTH
        Try
            If Wired() Then
                link.Client.SendTimeout = CInt(d.WriteTimeout)
                link.Client.Send(buffer, 0, CInt(numBytesToWrite), SocketFlags.None)
            End If
        Catch ex As SocketException When ex.SocketErrorCode = SocketError.TimedOut
            Return HID_UART_WRITE_TIMED_OUT
        Catch ex As SocketException
            link.Close()
        End Try
        numBytesWritten = numBytesToWrite
        Return HID_UART_SUCCESS
    End Function

    ''' <summary>Flushing the receive side drops what the instrument sent and nobody read yet.</summary>
    Public Function HidUart_FlushBuffers(device As IntPtr, flushTransmit As Boolean, flushReceive As Boolean) As Integer
        ' flushTransmit is ignored here, because writes go straight to the socket and nothing
        ' waits to be sent, while the real call clears the device's transmit buffer.
        Dim d As OpenDevice = Find(device)
        If d Is Nothing Then Return HID_UART_INVALID_DEVICE_OBJECT
        Try
            While flushReceive AndAlso Wired() AndAlso link.Available > 0
                link.Client.Receive(New Byte(link.Available - 1) {})
            End While
        Catch ex As SocketException
            link.Close()
        End Try
        Return HID_UART_SUCCESS
    End Function

    ''' <summary>Reads and writes here are synchronous, so there is never pending I/O to cancel.</summary>
    Public Function HidUart_CancelIo(device As IntPtr) As Integer
        Return If(Find(device) Is Nothing, HID_UART_INVALID_DEVICE_OBJECT, HID_UART_SUCCESS)
    End Function

    ''' <summary>The HID device interface class, the one that device-change notifications are filtered on.</summary>
    Public Sub HidUart_GetHidGuid(ByRef guid As Guid)
        guid = New Guid("4D1E55B2-F16F-11CF-88CB-001111000030")
    End Sub

End Module

''' <summary>The CP2110 UART settings, and the status/string codes under the device family's name.</summary>
Public Class C8051F3xx
    Public Const HID_UART_SUCCESS As Integer = SLAB_CP2110.HID_UART_SUCCESS
    Public Const HID_UART_GET_SERIAL_STR As Integer = SLAB_CP2110.HID_UART_GET_SERIAL_STR

    Public Const HID_UART_FIVE_DATA_BITS As Byte = 0
    Public Const HID_UART_SIX_DATA_BITS As Byte = 1
    Public Const HID_UART_SEVEN_DATA_BITS As Byte = 2
    Public Const HID_UART_EIGHT_DATA_BITS As Byte = 3

    Public Const HID_UART_NO_PARITY As Byte = 0
    Public Const HID_UART_ODD_PARITY As Byte = 1
    Public Const HID_UART_EVEN_PARITY As Byte = 2
    Public Const HID_UART_MARK_PARITY As Byte = 3
    Public Const HID_UART_SPACE_PARITY As Byte = 4

    Public Const HID_UART_SHORT_STOP_BIT As Byte = 0
    Public Const HID_UART_LONG_STOP_BIT As Byte = 1

    Public Const HID_UART_NO_FLOW_CONTROL As Byte = 0
    Public Const HID_UART_RTS_CTS_FLOW_CONTROL As Byte = 1
End Class
