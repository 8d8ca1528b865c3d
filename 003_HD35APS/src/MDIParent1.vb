' Declares one part of the MDI parent form: the designer-generated gauge panels, labels, buttons
' and tray icon, plus the form's working state. That state covers ZedGraph curves, MySQL adapter
' objects, a TCP listener with its thread, timeout timestamps, status flags and the two Windows
' INI-file functions. The code here declares fields, constants, events and API entry points only.
' Other parts of the partial class must create, assign and use these members.
Imports MySql.Data.MySqlClient
Imports System
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.ReportingServices
Imports Microsoft.Reporting.WinForms
Imports ZedGraph

Imports PdfSharp.Charting
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Imports Microsoft.Win32
Imports System.Web.UI


Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.MyServices

'Importazione LIBRERIE ITEXT
Imports iText.Kernel
Imports iText.Kernel.Pdf
Imports iText.Layout
Imports iText.Layout.Element

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Net.Sockets

Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls come in repeating sets per numbered gauge (30, 31): a table panel, a caption label,
    ''' a button and H/L/M labels whose numeric suffix ties them to the matching gauge container.
    ''' </summary>
    Friend WithEvents TableLayoutPanel46 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Lb_H30 As System.Windows.Forms.Label
    Friend WithEvents Lb_L30 As System.Windows.Forms.Label
    Friend WithEvents Lb_M30 As System.Windows.Forms.Label
    Friend WithEvents Panel_M31 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Dundas GaugeContainer hosts the gauge drawn inside Panel_M31; gauge content is configured
    ''' elsewhere.
    ''' </summary>
    Friend WithEvents GaugeContainer_M31 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents TableLayoutPanel47 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Lb_H31 As System.Windows.Forms.Label
    Friend WithEvents Lb_L31 As System.Windows.Forms.Label
    Friend WithEvents Lb_M31 As System.Windows.Forms.Label
    Friend WithEvents Panel_OneMeasure_TabPage3 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' The M3_x group adds auto and marker check boxes and min/max Y text boxes; their contents are
    ''' plain text, so any numeric use must parse them first.
    ''' </summary>
    Friend WithEvents GaugeContainer_M3_x As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents TableLayoutPanel48 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents ChkAuto_M3_x As System.Windows.Forms.CheckBox
    Friend WithEvents Lb_H3_x As System.Windows.Forms.Label
    Friend WithEvents Lb_L3_x As System.Windows.Forms.Label
    Friend WithEvents Lb_M3_x As System.Windows.Forms.Label
    Friend WithEvents ChkMarker_M3_x As System.Windows.Forms.CheckBox
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents TextBoxMinY3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMaxY3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_BK As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' NotifyIcon shows the application in the Windows notification area while the form runs.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents EmailSoftwareToolMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents EmailSoftwareToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem


    '##################################################################
    'SMART APM
    '##################################################################
    ' Look for device changes in Windows Messages

    Private Const WM_DEVICECHANGE As Integer = 537
    ''' <summary>
    ''' 32768 (&amp;H8000) and 2 match the Windows device-arrival event code and the volume device
    ''' type carried with the 537 (&amp;H219) device-change message.
    ''' </summary>
    Private Const DBT_DEVICEARRIVAL As Integer = 32768
    Private Const DBT_DEVTYP_VOLUME As Integer = 2

    Private ListaAllarmiRicevuti As List(Of String)

    'dichiarazione FTP
    'Dichiarazione oggetti FIle 


    Private fi As System.IO.FileInfo
    Private fi2 As System.IO.FileInfo

    ''' <summary>
    ''' One statement declares three Integer fields; each starts at 0 until assigned.
    ''' </summary>
    Private StatusCode, Bytes, Port As Integer
    Private Msg() As String

    '##################################################################


    Private Lista_stampaYM As List(Of String())
    ''' <summary>
    ''' These LineItem arrays have no size, so they are Nothing until ReDim'd or assigned, and
    ''' indexing them earlier throws NullReferenceException.
    ''' </summary>
    Private myCurve_M1() As LineItem
    Private myCurve_M2() As LineItem
    Private myCurve_M3() As LineItem

    ''' <summary>
    ''' A StreamWriter buffers its output, so text reaches the file only after Flush or Close.
    ''' </summary>
    Private StreamWrite_Download As System.IO.StreamWriter

    ''' <summary>
    ''' Both the array and each List element inside it must be created before items can be added.
    ''' </summary>
    Private ListaDevice() As List(Of Integer)

    Private ListaStartBackgroundDownload As List(Of String)
    Private ListaStartBackgroundAlarmList As List(Of String)

    ''' <summary>
    ''' A class-level Dim is Private, like the neighbouring fields; until assigned, the value is the
    ''' default DateTime.
    ''' </summary>
    Dim TimingReadAllDataNet As DateTime

    Private MonitorTime_out As DateTime
    Private AlarmListTime_out As DateTime
    Private DumpAPTime_out As DateTime

    ''' <summary>
    ''' A MySqlCommandBuilder generates insert, update and delete commands from the SelectCommand of
    ''' the adapter it is attached to.
    ''' </summary>
    Dim dam As MySqlDataAdapter
    Private cb As MySqlCommandBuilder


    '##################################################################
    ' Dichiarazioni per server TCP SMART APM
    Private listener As TcpListener
    ''' <summary>
    ''' TcpListener.AcceptTcpClient blocks, so accepting connections on a separate thread keeps the
    ''' form's UI thread responsive.
    ''' </summary>
    Private listenThread As Thread

    '##################################################################

    Private fg_zoom_in As Boolean

    ''' <summary>
    ''' Boolean flags start False.
    ''' </summary>
    Private fg_GSM_OK As Boolean
    Private fg_ERR_11 As Boolean

    ''' <summary>
    ''' Although it carries the fg prefix, this flag is an Integer and starts at 0.
    ''' </summary>
    Private fg_unisci_file As Integer
    Private fg_error_download As Boolean

    Private lvwColumnSorter As ListViewColumnSorter
    Private TestoDisplay As String
    Private strCod As String

    Private listDevices As List(Of String)

    '#################### COSTANTI PER GESTIONE LETTER DRIVE USB ################################

    Private IntRes As Integer
    Private IntSerialNum As Integer


    '#################################################################################################################################

    Private Declare Auto Function GetPrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Declare Auto selects the Unicode entry points. GetPrivateProfileString fills
    ''' lpReturnedString in place, so callers must pass a string already nSize characters long, for
    ''' example Space(255). It returns the number of characters copied, without the terminating
    ''' null. WritePrivateProfileString returns nonzero on success.
    ''' </summary>
    Private Declare Auto Function WritePrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Handlers attach with AddHandler, and RaiseEvent inside this class triggers them; raising
    ''' with no handlers attached does nothing.
    ''' </summary>
    Public Event DeviceArrived As EventHandler
    Public Event DeviceRemoved As EventHandler

    '###########################################################################################################
    Dim _newaddr As Integer
    '--------------------------------------------------------------------------------------------------------------------------------------------
    Private Const MESSAGE_DELIMITER As Char = ControlChars.Lf
    ''' <summary>
    ''' These are LF and CR, the two halves of a CR/LF line ending, kept as separate delimiters.
    ''' </summary>
    Private Const MESSAGE_DELIMITER1 As Char = Chr(13)

    '############################################################################################################################################
    '############################################################################################################################################
    ' DECLARATIONS FOR CONNETION EXPIRES
    Dim stringa As String
    '############################################################################################################################################

End Class
