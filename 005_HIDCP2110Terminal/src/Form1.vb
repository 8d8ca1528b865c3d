' Holds the form's shared state: the menu items, a TCP listener with its thread, the HID device
' list, the selected device and its open stream, XMODEM control bytes and block sizes, and the
' line delimiters, receive buffer and index for incoming text.
Imports System
Imports System.Text.ASCIIEncoding
Imports System.Collections
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.ComponentModel

Imports HidSharp
Imports HidSharp.Reports
Imports HidSharp.Utility
Imports System.Collections.Concurrent

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripMenuItem2 As ToolStripComboBox
    Friend WithEvents ConfigurationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConfigurationToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ConnectionTypeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SendCRLFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip

    Private datoRx As String

    Dim listener As TcpListener
    Dim listenThread As Thread

    ''' <summary>
    ''' Each of these three fields is an HidSharp type, and the stream is distinct from the device
    ''' it is opened on.
    ''' </summary>
    Private arrDeviceHID_HD208 As HidSharp.HidDevice()
    Private SelectedDeviceHID_HD208 As HidSharp.HidDevice
    Private currentDeviceStreamHID_HD208 As HidStream

    ' control byte
    Public Const SOH As Byte = 1
    ''' <summary>
    ''' These are standard ASCII control codes used by XMODEM, in decimal: NAK 21 is 0x15, CAN 24 is
    ''' 0x18 and CTRLZ 26 is 0x1A, the usual padding byte for a short final block.
    ''' </summary>
    Public Const EOT As Byte = 4
    Public Const ACK As Byte = 6
    Public Const NAK As Byte = 21
    Public Const CAN As Byte = 24
    Public Const CTRLZ As Byte = 26

    ' sizes
    Public Const BUFFER_XMODEM_loader As Byte = 132
    ''' <summary>
    ''' The 132 is one XMODEM packet: 1 SOH, 1 block number, 1 complement of the block number, 128
    ''' data bytes and 1 checksum byte.
    ''' </summary>
    Public Const BYTE_RX_XMODEM_loader As Byte = 128

    ''' <summary>
    ''' Because the type is Byte, any new limit must stay at or below 255.
    ''' </summary>
    Public Const MAXRETRANS As Byte = 100

    Public Const StrUPDATE_FIRMWARE As String = "<000>FIW"

    Public InizioTrasmettoFile As Boolean

#Region "UART HID Device Event"
    Public Event DeviceArrived As EventHandler
    Public Event DeviceRemoved As EventHandler
#End Region

    Private connClient As ConnectedClient

    ''' <summary>
    ''' LF and CR, so text lines may end in either character.
    ''' </summary>
    Const MESSAGE_DELIMITER As Char = Chr(10)
    Const MESSAGE_DELIMITER1 As Char = Chr(13)

    Private sBuilder As String
    Private stringa As String

    Private buffer() As Byte
    ''' <summary>
    ''' Being UInteger, this index cannot go below zero.
    ''' </summary>
    Private rxIdx As UInteger
End Class
