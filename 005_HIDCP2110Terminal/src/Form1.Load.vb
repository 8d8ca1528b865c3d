' Sets up the terminal window: the constructor creates missing default config and log files, then
' reads the connection mode, port and address from Connection.txt before InitializeDialog builds
' the UI. InitializeDialog reads the UART defaults, fills the device list and registers the window
' for HID device-change notifications, so WM_DEVICECHANGE messages later arrive in WndProc.
' WndProc passes them to OnDeviceChange, which disconnects when the open device is unplugged and
' then calls UpdateDeviceList again. Much of the behaviour depends on the shared
' Variabili.TipoConnessione string: "0" is CP2110 serial over HID, "1" is TCP server, "2" is TCP
' client and "3" is the HD208 HID device read through HidSharp.
Imports System
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading.Timer
Imports System.Text
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Collections
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Collections.Concurrent
Imports HidSharp
Imports HidSharp.Platform
Imports SLAB_CP2110
Imports SLAB_CP2110.HID_UART_DEVICE_STRUCT
Imports tcpServer
Imports System.Net.Mail

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared fields, so a single value is held for every Form1 instance rather than one per
    ''' window.
    ''' </summary>
    Public Shared preAnsw, postAnsw As String
    Public fg_inviaDato As Boolean = False
    Dim connected As Boolean

    '--TCP connection------------------
    'Inizializzo la classe SocketPermission al fine di poter aprire un socket.
    Dim permission As New SocketPermission(NetworkAccess.Accept, TransportType.Tcp, "", -1)
    ''' <summary>
    ''' These field initialisers run right after MyBase.New, before the constructor body reads
    ''' Connection.txt, so ipAddr and ipEndPoint use whatever Variabili.TcpAddress and TcpPort hold
    ''' at that moment; IPAddress.Parse and Convert.ToInt32 throw if those values are not valid.
    ''' </summary>
    Dim ipHost As IPHostEntry = Dns.GetHostEntry("")
    Dim ipAddr As IPAddress = IPAddress.Parse(Variabili.TcpAddress)
    Dim ipEndPoint As New IPEndPoint(ipAddr, Convert.ToInt32(Variabili.TcpPort))
    Dim senderSock As New Socket(ipAddr.AddressFamily, SocketType.Stream, ProtocolType.Tcp)
    Dim fg_connect_tcpServer1 As Boolean = False
    Dim clients As New List(Of ConnectedClient)

    ''' <summary>
    ''' HidSharp loader used only by UpdateDeviceList in mode "3" to enumerate the attached HID
    ''' devices.
    ''' </summary>
    Private loaderHID_HD208 As New HidDeviceLoader
    Private checkTimer As System.Threading.Timer

    Private fg_exit As Boolean = False       ' Se True esce dal loop di programma (TERMINA PROGRAMMA)
    Private FlagNak As Integer = 0
    Private cntComandi As Integer = -1
    Private usbBuffer As New ArrayList
    ''' <summary>
    ''' ConcurrentQueue is the .NET thread-safe FIFO, so bytes can be enqueued and dequeued from
    ''' different threads without extra locking.
    ''' </summary>
    Private memStream As New ConcurrentQueue(Of Byte)

    Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not File.Exists(My.Application.Info.DirectoryPath + "\UartConfig.txt") Then
            ' Default UART settings in the order InitUartSettings expects: baud;data
            ' bits;parity;stop bits;flow control.
            File.WriteAllText(My.Application.Info.DirectoryPath + "\UartConfig.txt", "115200;8;N;1;No")
        End If
        If Not Directory.Exists(My.Application.Info.DirectoryPath + "\Log") Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\Log")
        End If
        If Not File.Exists(My.Application.Info.DirectoryPath + "\Log\LogFile.txt") Then
            File.WriteAllText(My.Application.Info.DirectoryPath + "\Log\LogFile.txt", "")
        End If
        If Not File.Exists(My.Application.Info.DirectoryPath + "\Connection.txt") Then
            ' Default connection line in the format parsed just below: mode after "=", then port,
            ' then address, ending with CRLF.
            File.WriteAllText(My.Application.Info.DirectoryPath + "\Connection.txt", "CONN_MODE=0;1470;127.0.0.1" + Chr(13) + Chr(10), Encoding.ASCII)
        End If

        Try
            Dim ReadFile As String = File.ReadAllText(My.Application.Info.DirectoryPath + "\Connection.txt", Encoding.ASCII)
            Dim s1() As String = ReadFile.Split(";")
            Dim s2() As String = s1(0).Split("=")
            Variabili.TipoConnessione = s2(1).Trim
            Variabili.TcpPort = s1(1).Trim
            Variabili.TcpAddress = s1(2).Trim
        Catch ex As Exception
            Variabili.TipoConnessione = "0"
            Variabili.TcpPort = "1470"
            Variabili.TcpAddress = "127.0.0.1"
        End Try

        ' Must come after the connection values are loaded, because InitializeDialog chooses its
        ' controls and status text from TipoConnessione, TcpPort and TcpAddress.
        InitializeDialog()

        Dim RevNum As String
        RevNum = FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileMajorPart & _
                "." & FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileMinorPart & _
                "." & FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileBuildPart & _
                "." & FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FilePrivatePart

        ' The three transfer modes get their own title and turn local echo off; every other mode
        ' shows the program name with local echo on.
        Select Case Variabili.tipoFunzionamento
            Case "FIW"
                Me.Text = "Fimware Loader" & "  [" & RevNum & "]"
                local_echo.Checked = False
            Case "GNT"
                Me.Text = "Download network file from AP" & "  [" & RevNum & "]"
                local_echo.Checked = False
            Case "DNT"
                Me.Text = "Download network file to AP" & "  [" & RevNum & "]"
                local_echo.Checked = False
            Case Else
                Me.Text = Variabili.NomeProgramma + " [" & RevNum & "]"
                local_echo.Checked = True
        End Select

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes the TCP server only if it is open and clears the connect flag, so no listening
        ' socket stays alive after the window closes.
        If tcpServer1.IsOpen Then
            tcpServer1.Close()
            fg_connect_tcpServer1 = False
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Imposta visualizzazione default
        Panel_Terminal.Visible = True
        Panel_Terminal.Dock = DockStyle.Fill

        ' The Xmodem send and receive entries begin disabled.
        m_sendXmodem.Enabled = False
        m_receiveXmodem.Enabled = False

        ' The log path always points at the Log\LogFile.txt that the constructor made sure exists.
        Variabili.LogFilePath = My.Application.Info.DirectoryPath + "\Log\LogFile.txt"

        If LogToFileToolStripMenuItem.Checked Then
            m_LogFile.Text = Variabili.LogFileName
        Else
            m_LogFile.Text = "disable"
        End If
        m_LogFile.Visible = True

        ToolStripMenuItem2.Items.Add("Xmodem")
        ToolStripMenuItem2.Text = "Xmodem"
        ToolStripStatusLabel3.Text = Variabili.transferProtocol

        m_statusBar.BackColor = Color.Red
        m_statusBar.ForeColor = Color.White
        ConfigurationToolStripMenuItem.Enabled = True

        ToolStripStatusLabel4.Text = ""

        Dim tagheader As String = "<000>"
        Dim add_crc_value As String = ""
        ' In the three transfer modes, TextBox10 is pre-filled with the "<000>" tag followed by
        ' "PW;9876"; in other modes it is left unchanged.
        Select Case Variabili.tipoFunzionamento
            Case "FIW"
                TextBox10.Text = tagheader + "PW;9876"

            Case "GNT"
                TextBox10.Text = tagheader + "PW;9876"

            Case "DNT"
                TextBox10.Text = tagheader + "PW;9876"

            Case Else

        End Select
    End Sub

    Protected Overridable Sub OnDeviceArrived(args As EventArgs)
        RaiseEvent DeviceArrived(Me, args)
    End Sub
    Protected Overridable Sub OnDeviceRemoved(args As EventArgs)
        RaiseEvent DeviceRemoved(Me, args)
    End Sub

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' &H219 is the Windows WM_DEVICECHANGE message. It is handled first and then still passed
        ' to the base WndProc, so normal form message handling continues.
        If m.Msg = &H219 Then
            OnDeviceChange(m)
        End If
        MyBase.WndProc(m)
    End Sub

    Friend Sub OnDeviceChange(m As Message)
        If ((m.WParam.ToInt32() = &H8000) Or m.WParam.ToInt32() = &H8004) Then ' Device arrived or removed
            Dim dbh As New Win32.DEV_BROADCAST_DEVICEINTERFACE_1
            Dim hdr As New Win32.DEV_BROADCAST_HDR

            ' WParam: This parameter can be one of the following values.
            ' Value                        Meaning
            ' --------------------------------------------------------
            ' DBT_DEVICEARRIVAL &H8000     A device or piece of media has been inserted and is now available.
            ' DBT_DEVICEREMOVECOMPLETE &H8004     A device or piece of media has been removed.

            ' Get the device path name of the affected device.
            ' 
            ' LParam: Parameter for DBT_DEVICEARRIVAL and DBT_DEVICEREMOVECOMPLETE
            ' A pointer to a DEV_BROADCAST_HDR structure. The dbch_devicetype parameter indicates whether the lParam pointer is a pointer to a DEV_BROADCAST_DEVICEINTERFACE structure.

            Marshal.PtrToStructure(m.LParam, hdr)

            ' &H5 is the Windows DBT_DEVTYP_DEVICEINTERFACE type; only in that case does LParam
            ' point to a device-interface structure with a name.
            If hdr.dbch_devicetype = &H5 Then

                ' LParam: Parameter for DBT_DEVICEARRIVAL and DBT_DEVICEREMOVECOMPLETE
                ' A pointer to the DEV_BROADCAST_DEVICEINTERFACE structure that contains information about the device.
                ' Use the dbcc_name parameter to get the device path name of the device.

                Dim arrayLength As Integer = CInt((hdr.dbch_size - 32) / 2)
                ReDim dbh.dbcc_name(arrayLength)
                Marshal.PtrToStructure(m.LParam, dbh)

                Dim strName As String = New String(dbh.dbcc_name, 0, arrayLength)

                Dim sbufUSB(260) As Byte
                Dim opened_path As String = ""
                Dim status As Integer
                ' Only a removal can drop the open device; arrivals skip straight to refreshing
                ' the list.
                If m.WParam.ToInt32() = &H8004 Then
                    status = 0
                    ' In the CP2110 modes the library is asked for the path of the device opened
                    ' on m_hidUart. In mode "3" it is not queried: status keeps 0, and the HD208
                    ' path is used further down.
                    If (TipoConnessione <> "3") Then
                        status = HidUart_GetOpenedString(m_hidUart, sbufUSB, 3)
                    Else
                    End If
                    If (status = HID_UART_SUCCESS) Then
                        opened_path = convertToString(sbufUSB)
                        If (TipoConnessione = "3") Then
                            opened_path = SelectedDeviceHID_HD208.DevicePath
                        End If
                        ' Case-insensitive match between the removed device's path and the open
                        ' device's path. Only then is the session torn down and fg_connect set.
                        If (String.Compare(strName, opened_path, True) = 0) Then
                            Disconnect()
                            fg_connect = True
                        End If
                    End If
                End If
                ' Runs for every device-interface arrival or removal, whether or not it matched
                ' the open device.
                UpdateDeviceList()
            End If

        End If
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private Function UpdateDeviceList() As Boolean
        Dim devlist As New List(Of String)
        Dim targetdevlist As New List(Of String)
        Dim sbufUSB(260) As Byte
        Dim i As Integer
        Dim ndev As UInt32
        Dim opened As Integer
        Dim bFound As Boolean = False

        ' HD208 branch: list the serial numbers of HidSharp devices with VID_HD208 and either
        ' HD208 product ID. This branch always returns True.
        If TipoConnessione = "3" Then
            ' HD208
            m_comboHD208List.Items.Clear()
            arrDeviceHID_HD208 = loaderHID_HD208.GetDevices.ToArray
            Dim index As Short = 0
            For i = 0 To arrDeviceHID_HD208.Length - 1
                If (arrDeviceHID_HD208(i).ProductID = PID_HD208_B _
                    Or arrDeviceHID_HD208(i).ProductID = PID_HD208_C) _
                    And arrDeviceHID_HD208(i).VendorID = VID_HD208 Then
                    m_comboHD208List.Items.Add(arrDeviceHID_HD208(i).SerialNumber)
                    ' A device whose Manufacturer matches this string, compared in lower case,
                    ' becomes the selected entry; otherwise the selection stays at index 0.
                    If arrDeviceHID_HD208(i).Manufacturer.ToLower = "mirilia" Then ' To select just this manufacturer's product
                        index = m_comboHD208List.Items.Count - 1
                    End If
                    m_comboHD208List.SelectedIndex = index
                    ' index counts the list's entries, not the loader's devices: keep the device of the selected entry.
                    If index = m_comboHD208List.Items.Count - 1 Then SelectedDeviceHID_HD208 = arrDeviceHID_HD208(i)
                End If

            Next i
            Return True
        Else
            ' Snapshot of the current combo entries, used below only for its count.
            For i = 0 To m_comboDeviceList.Items.Count - 1

                devlist.Add(m_comboDeviceList.Items(i).ToString())
            Next

            If HidUart_GetNumDevices(ndev, VID, PID) = HID_UART_SUCCESS Then
                If CType(ndev, Long) > 0 Then

                    Dim index As Integer = 0
                    For i = 0 To CType(ndev, Long) - 1

                        ' While the handle answers IsOpened successfully and equals
                        ' hid_enumerator, hid_name is listed. Otherwise the serial string of
                        ' device number index is read for the current VID/PID. Either path
                        ' advances index, and the loop stops once index reaches ndev.
                        If HidUart_IsOpened(m_hidUart, opened) = HID_UART_SUCCESS Then
                            If (m_hidUart = hid_enumerator) Then
                                targetdevlist.Add(hid_name)
                                index = index + 1

                                If (index = CType(ndev, Long)) Then
                                    Exit For
                                End If
                            End If

                        ElseIf HidUart_GetString(index, VID, PID, sbufUSB, HID_UART_GET_SERIAL_STR) = HID_UART_SUCCESS Then
                            Dim ids As String = convertToString(sbufUSB)
                            targetdevlist.Add(ids)
                            index = index + 1

                            If (index = CType(ndev, Long)) Then
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If

            ' The combo is rebuilt only when the device count changes, so swapping one device for
            ' another with the same count leaves the old list shown.
            If (devlist.Count <> targetdevlist.Count) Then
                Dim strText_Renamed As String = m_comboDeviceList.Text
                m_comboDeviceList.Items.Clear()

                If (targetdevlist.Count > 0) Then

                    For i = 0 To targetdevlist.Count - 1
                        m_comboDeviceList.Items.Add(targetdevlist(i))
                    Next

                    ' Keeps the previous selection if its text is still in the new list; otherwise
                    ' the first device is selected.
                    For i = 0 To targetdevlist.Count - 1

                        If targetdevlist(i) = strText_Renamed Then
                            m_comboDeviceList.Text = strText_Renamed
                            bFound = True
                            Exit For
                        End If
                    Next

                    If Not bFound Then
                        m_comboDeviceList.Text = m_comboDeviceList.Items(0)
                    End If

                Else
                    m_comboDeviceList.Items.Clear()
                End If
            End If

            ' True only when the list was rebuilt and the previous selection was found again. An
            ' unchanged count, an empty list or a lost selection all give False.
            Return bFound

        End If


    End Function

    Private Sub InitializeDialog()
        Dim descr As String

        ' Order matters: UART settings must be loaded before the status label below uses them, and
        ' RegisterDeviceChange reads Me.Handle, which forces the window handle to exist during
        ' construction.
        ConfigurationToolStripMenuItem.Enabled = True
        ' Initialize UART settings
        InitUartSettings()

        ' Initialize Transfer settings
        InitTransferSettings()

        ' Initialize HexEdit control
        InitHexEditCtrl()

        ' Update available devices
        UpdateDeviceList()

        ' Register this App to receive connect/disconnect notifications
        RegisterDeviceChange()

        ' Set status line
        m_statusBar.BackColor = Color.Red
        m_statusBar.ForeColor = Color.White

        ' The suffix names the mode. An unknown TipoConnessione leaves "Not connected - " with no
        ' suffix and the control visibility unchanged.
        Dim buffer As String = "Not connected - "
        descr = TipoConnessione
        Select Case descr
            Case "0"    ' Serial (HID)
                buffer &= "serial (HID)"
                m_comboDeviceList.Visible = True
                m_comboHD208List.Visible = False
                ConfigurationToolStripMenuItem1.Enabled = True
                ToolStripMenuItem3.Visible = True

                ' With the default UartConfig.txt this gives "115200 8N1".
                ToolStripStatusLabel2.Text = m_edit_baudrate & " " & m_comboDataBits & m_comboParity & m_comboStopBits
                InfoToolStripMenuItem1.Visible = True
                'STATUS_SERIAL_Device
            Case "1"    '  TCP server
                buffer &= "TCP server"
                m_comboDeviceList.Visible = False
                m_comboHD208List.Visible = False
                ConfigurationToolStripMenuItem1.Enabled = False
                ToolStripMenuItem3.Visible = True

                ToolStripStatusLabel2.Text = TcpPort
                InfoToolStripMenuItem1.Visible = False
                'STATE_SERV_TCP
            Case "2"    ' TCP Client
                buffer &= "TCP client"
                m_comboDeviceList.Visible = False
                m_comboHD208List.Visible = False
                ConfigurationToolStripMenuItem1.Enabled = False
                ToolStripMenuItem3.Visible = True

                ToolStripStatusLabel2.Text = TcpAddress & ":" & TcpPort
                InfoToolStripMenuItem1.Visible = False
                'STATE_TCPIP_ASCII_Device
            Case "3"    ' HD208 (HID)
                buffer &= "HD208 (HID)"
                m_comboDeviceList.Visible = False
                m_comboHD208List.Visible = True
                ConfigurationToolStripMenuItem1.Enabled = False
                ToolStripMenuItem3.Visible = False

                ToolStripStatusLabel2.Text = "HD208"
                InfoToolStripMenuItem1.Visible = False
                'STATE_HID_HD208_Device
        End Select

        SetStatusText(buffer)
    End Sub

    Private Function GetHidUartStatusStr(status As Integer) As String
        ' Any code not listed below keeps "Unknown status", which is distinct from the library's
        ' own HID_UART_UNKNOWN_ERROR text "Unknown error".
        Dim str As String = "Unknown status"

        Select Case status
            Case HID_UART_SUCCESS
                str = "Success"
                Exit Select
            Case HID_UART_DEVICE_NOT_FOUND
                str = "Device not found"
                Exit Select
            Case HID_UART_INVALID_HANDLE
                str = "Invalid handle"
                Exit Select
            Case HID_UART_INVALID_DEVICE_OBJECT
                str = "Invalid device object"
                Exit Select
            Case HID_UART_INVALID_PARAMETER
                str = "Invalid parameter"
                Exit Select
            Case HID_UART_INVALID_REQUEST_LENGTH
                str = "Invalid request length"
                Exit Select
            Case HID_UART_READ_ERROR
                str = "Read error"
                Exit Select
            Case HID_UART_WRITE_ERROR
                str = "Write error"
                Exit Select
            Case HID_UART_READ_TIMED_OUT
                str = "Read timed out"
                Exit Select
            Case HID_UART_WRITE_TIMED_OUT
                str = "Write timed out"
                Exit Select
            Case HID_UART_DEVICE_IO_FAILED
                str = "Device I/O failed"
                Exit Select
            Case HID_UART_DEVICE_ACCESS_ERROR
                str = "Device access error"
                Exit Select
            Case HID_UART_DEVICE_NOT_SUPPORTED
                str = "Device not supported"
                Exit Select
            Case HID_UART_UNKNOWN_ERROR
                str = "Unknown error"
                Exit Select
            Case Else
                Exit Select
        End Select

        Return str
    End Function


    Private Function UpdateData(enable As Boolean) As Boolean
        Return enable
    End Function
    Public Sub InitUartSettings()
        Dim sectionSplit() As String

        UpdateData(True)
        'Legge il file  di configurazione che contiene i default
        Dim ReadFile As String = File.ReadAllText(My.Application.Info.DirectoryPath + "\UartConfig.txt")
        sectionSplit = ReadFile.Trim.Split(";")

        ' Example: "115200;8;N;1;No" gives baud 115200 (kept both as UInt32 and as text), data
        ' bits "8", parity "N", stop bits "1" and flow control "No".
        m_baudRate = CType(CInt(sectionSplit(0).Trim), UInt32)
        m_edit_baudrate = sectionSplit(0).Trim
        m_comboDataBits = sectionSplit(1).Trim
        m_comboParity = sectionSplit(2).Trim
        m_comboStopBits = sectionSplit(3).Trim
        m_comboFlowControl = sectionSplit(4).Trim

        UpdateData(False)
    End Sub
    Private Sub InitTransferSettings()
        CheckRadioButton(IDC_RadioButton_ASCII, IDC_RADIO_ASCII)
    End Sub

    ''' <summary>
    ''' Acts only for the ASCII/HEX radio group. It keeps the two buttons mutually exclusive, and
    ''' any other group or type value leaves both unchanged.
    ''' </summary>
    Private Sub CheckRadioButton(RBtype As Integer, type As Integer)
        Select Case RBtype

            Case IDC_RadioButton_ASCII
                Select Case type
                    Case IDC_RADIO_ASCII
                        RB_Ascii.Checked = True
                        RB_Hex.Checked = False
                    Case IDC_RADIO_HEX
                        RB_Ascii.Checked = False
                        RB_Hex.Checked = True
                End Select
        End Select
    End Sub

    Private Sub InitHexEditCtrl()
    End Sub

    Private Sub RegisterDeviceChange()
        ' Builds a notification filter for device interfaces of the HID class, using the GUID that
        ' the CP2110 library returns, so WM_DEVICECHANGE for HID devices is sent to this window.
        Dim dbi As New Win32.DEV_BROADCAST_DEVICEINTERFACE()
        Dim iSize As Integer
        Dim pIntPtrDBI As IntPtr
        Dim hNotifyDevNode As IntPtr
        iSize = Marshal.SizeOf(dbi)

        ' Set the structure size
        dbi.dbcc_size = iSize

        ' Set the device type
        dbi.dbcc_devicetype = Win32.DBT_DEVTYP_DEVICEINTERFACE

        ' Set reserved parameter to 0
        dbi.dbcc_reserved = 0

        ' Retrieve the HID GUID
        SLAB_CP2110.HidUart_GetHidGuid(dbi.dbcc_classguid)

        ' Allocate the memory
        pIntPtrDBI = Marshal.AllocHGlobal(iSize)
        ' Copy the structure into memory
        Marshal.StructureToPtr(dbi, pIntPtrDBI, True)

        ' Register the device for HID notifications
        hNotifyDevNode = Win32.RegisterDeviceNotification(Me.Handle, pIntPtrDBI, Win32.DEVICE_NOTIFY_WINDOW_HANDLE)
        ' The handle is kept so UnregisterDeviceChange can cancel the registration later.
        m_hNotifyDevNode = hNotifyDevNode
        Marshal.FreeHGlobal(pIntPtrDBI)
    End Sub

    Private Sub UnregisterDeviceChange()
        ' Does nothing when no registration is stored. The handle is reset afterwards, so a second
        ' call also does nothing.
        If (m_hNotifyDevNode <> 0) Then
            Win32.UnregisterDeviceNotification(m_hNotifyDevNode)
            m_hNotifyDevNode = Nothing
        End If
    End Sub

End Class
