' STAND-IN for user32's device-notification calls (RegisterDeviceNotification, UnregisterDeviceNotification)
' and the DEV_BROADCAST_* structures the programs marshal. Under Mono there is no user32 notification:
' registering hands back a token and no WM_DEVICECHANGE ever arrives, so the device lists are refreshed
' only where the code refreshes them itself (start, connect).
Imports System.Runtime.InteropServices
Imports System.Threading

Public Class Win32
    Public Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Public Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = 0

    <StructLayout(LayoutKind.Sequential)>
    Public Class DEV_BROADCAST_HDR
        Public dbch_size As Integer
        Public dbch_devicetype As Integer
        Public dbch_reserved As Integer
    End Class

    <StructLayout(LayoutKind.Sequential)>
    Public Class DEV_BROADCAST_DEVICEINTERFACE
        Public dbcc_size As Integer
        Public dbcc_devicetype As Integer
        Public dbcc_reserved As Integer
        Public dbcc_classguid As Guid
        Public dbcc_name As Short
    End Class

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Class DEV_BROADCAST_DEVICEINTERFACE_1
        Public dbcc_size As Integer
        Public dbcc_devicetype As Integer
        Public dbcc_reserved As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)>
        Public dbcc_classguid As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)>
        Public dbcc_name As Char()
    End Class

    Private Shared lastToken As Integer

    Public Shared Function RegisterDeviceNotification(hRecipient As IntPtr, NotificationFilter As IntPtr, Flags As Integer) As IntPtr
        Return New IntPtr(Interlocked.Increment(lastToken))
    End Function

    Public Shared Function UnregisterDeviceNotification(Handle As IntPtr) As Boolean
        Return Handle <> IntPtr.Zero
    End Function
End Class
