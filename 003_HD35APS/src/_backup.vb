Imports HD35AP_S.ClassLibrary
Imports System.Drawing.Printing
Imports System.Xml
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports MimeKit
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports CabLib
Imports HidSharp
Imports System.Web


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    Dim cnt_onesec As Integer = 10


    Dim fg_OpenSocketForTransfer As Boolean = False

    Dim datoRx As String = Nothing
    Dim fg_show_msg As Integer = -1
#Region "FTP"
    Dim dato_ricevuto_tcpserver As String = ""
    Dim FTPSocket As Socket = Nothing
    Dim DataSock As Socket = Nothing
    Dim lstServerImages As ImageList = New ImageList
    Dim RnmOldName As String = ""
    Dim StatusMessage As String = ""
    Dim Result As String = ""
    'Command connection properties
    Dim Server As String = ""
    Dim UserName As String = ""
    Dim Password As String = ""
    Dim Path As String = "/"
    Dim ServerInfoRegedit As String = ""

    'Data connection properties
    Dim Buffer(32767) As Byte
    Dim Logged As Boolean = False

    'List formatting properties
    Dim Changed As Boolean = False
    Dim Binary As Boolean = False
    Dim Deleted As Boolean = False
    Dim indexScanDevice As Integer = 0
#End Region

    Dim nMIN As Integer = 39

    Dim fg_create_DB As Boolean = False
    Dim fg_new_YM As Boolean = False
    Dim From_DateMySQL As String = ""
    Dim To_DateMySQL As String = ""
    Dim From_DateMySQL_double As Double = 0
    Dim To_DateMySQL_double As Double = 0
    Dim Dump_RN As String = ""

    Dim oldaddress As String = ""
    Dim oldgroup As String = ""
    Dim newgroup As String = ""

    Dim fg_exit As Boolean = False
    Dim fg_load As Boolean = True
    Dim fg_blink As Boolean = True

    Dim listmsg As New List(Of String)

    Dim fg_rx As Boolean = False
    Dim fg_start As Boolean = False
    Dim clients As New List(Of ConnectedClient)
    Dim demoThread As Thread = Nothing

    Dim cntComandi As Integer = -1

    Dim fg_load_datagrid As Boolean = True
    Dim fg_change_GroupName As Boolean = False
    Dim GroupName_old As String = ""
    ''' <summary>
    ''' This holds 256 slots, indices 0 to 255.
    ''' </summary>
    Dim tb(255) As TextBox
    Dim strRX As String = ""
    Dim strHash As String = String.Empty
    ''' <summary>
    ''' Bound -1 creates an empty array with zero length rather than Nothing, so Length and For Each
    ''' work before the labels are created.
    ''' </summary>
    Dim laba(-1) As Label
    Dim labb(-1) As Label
    Dim labc(-1) As Label
    Dim existIni As Boolean = False
    Dim fg_avviomonitor As Boolean = False


    Dim fg_elab_tasti_setup As Boolean = True
    Dim fg_elab_tasti_download As Boolean = True
    Dim fg_elab_tasti_upload As Boolean = True
    Dim fg_req_end_upload As Boolean = False
    Dim fg_req_setup As Boolean = False

    Dim counter_connect As Integer = 3
    Dim fg_error As Boolean = False
    Dim startProcess As Boolean = True
    Dim testTime As New Date(1, 1, 1, 0, 0, 0)

    Dim fg_right_mouse_button As Boolean = False

    Private m_ChildFormNumber As Integer = 0

    Dim StrVolumeName As String = Space(255)

    Dim StrFileSystemName As String = Space(255)


    Dim sBuilder As String = ""
    Dim numeroTentativi As Integer = 0

#Disable Warning IDE1006 ' Stili di denominazione
    Private Sub CaricaDirectory()
#Enable Warning IDE1006 ' Stili di denominazione
        ' Only the "Desktop" marker is replaced, and any other folder is kept as it is.
        If Variabili.DirectoryDati = "Desktop" Then
            Dim voci() As String = GetAppDir().Split("\"c)
            ' The trailing backslash lets file names be appended directly, for example
            ' Documents\HD35AP-DATA\file.
            Variabili.DirectoryDati = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\HD35AP-DATA\"
        End If
    End Sub

    Public Function GetAppDir() As String
        Return AppDomain.CurrentDomain.SetupInformation.ApplicationBase
    End Function

    Friend Shared Sub ParseCommandLineArgs()
        ' specify the argument name we expect, include the "="
        Dim argName As String = "/input="
        Dim arg As String = String.Empty

        ' for each argument passed to this method...
        For Each s As String In My.Application.CommandLineArgs
            ' see if the argument begins with the expected argument name
            If s.ToLowerInvariant().StartsWith(argName) Then
                ' we found the right argument, now get the data
                ' i.e. remove the argument name
                arg = s.Remove(0, argName.Length)
            End If
        Next

        ' now do something with the value of the command line input
        ' arg (could be empty if /input= was not passed to the application)
        Variabili.RigaDiComando = arg.Trim
        ' Le modalità del programma, separate da ";" (es. /input=IxteNix;demo): IxteNix verifica gli
        ' utenti di members_rev1 (in FormUserPassw_ScreenSaver sotto il nome BurgerKing); demo blocca
        ' utenti, audit trail e alcune lingue.
        Dim modalita() As String = RigaDiComando.ToLowerInvariant.Split(";"c)
        fg_CFR21_IxteNix = modalita.Contains("ixtenix")
        fg_CFR21_BurgerKing = fg_CFR21_IxteNix
        demo_program = modalita.Contains("demo")
    End Sub

#Disable Warning IDE1006 ' Stili di denominazione
    Private Sub FlushInfoStrumento()
#Enable Warning IDE1006 ' Stili di denominazione
        ' The fields are set to empty strings rather than Nothing, so they can be concatenated or
        ' compared without a null check.
        Variabili.InfoStrumento.InstrDataCal = ""
        Variabili.InfoStrumento.InstrFirmVer = ""
        Variabili.InfoStrumento.InstrModel = ""
        Variabili.InfoStrumento.InstrSN = ""
        Variabili.InfoStrumento.InstrType = ""
        Variabili.InfoStrumento.UserID = ""
    End Sub

    Private Function GenerateGUID() As String
        ' The default format gives 36 characters, for example
        ' xxxxxxxx-xxxx-xxxx-xxxx-xxxxxxxxxxxx.
        Dim cryptocode As String = Guid.NewGuid().ToString()
        Return cryptocode
    End Function


    Public Sub New()

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' This must follow InitializeComponent, because SplitContainer3 is created there.
        SplitContainer3.Visible = False
        InitializeDialog()

        ' startMinimized must already be set when the form is constructed. The splitter layout is
        ' applied only to a window that is not minimized.
        If Variabili.startMinimized = False Then
            Me.WindowState = FormWindowState.Maximized
            SplitContainer3.Size = New Size(1016, 541)
            SplitContainer3.SplitterDistance = 164
            SplitContainer3.TabIndex = 40
            SplitContainer3.Panel2MinSize = 280
        Else
            Me.WindowState = FormWindowState.Minimized
        End If
        ' Aggiungere qualsiasi inizializzazione dopo la chiamata InitializeComponent().

    End Sub

    Private Sub Init_FlagED()
        Dim indice As Integer = 0
        ' The bound is inclusive, so indices 0 to 35 are reset and every one of these arrays needs
        ' at least 36 elements. The user code entry is reset to -1, not False.
        While (indice <= 35)
            Variabili.fg_req_ED_thu_x(indice) = False
            Variabili.fg_req_ED_thd_x(indice) = False
            Variabili.fg_req_ED_email_thd_x(indice) = False
            Variabili.fg_req_ED_email_thu_x(indice) = False
            Variabili.fg_req_ED_chx_userCode(indice) = -1
            Variabili.fg_req_ED_soglia_x(indice) = False
            Variabili.fg_req_ED_isteresi_x(indice) = False
            indice += 1
        End While

    End Sub

End Class
