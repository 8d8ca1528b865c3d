''' <summary>
''' Holds the program's shared state as public module fields and constants, which VB makes reachable
''' from any code in the project without qualifying them by the module name. The mutable fields
''' carry values between whatever code sets them and whatever code reads them: connection settings,
''' flags, buffers, and file and log names. Each starts at its initializer, or at its type's
''' default, when the program loads. The Const members are fixed text codes and numbers: command
''' mnemonics, answer codes, access levels and timing values. Because each field is one shared copy,
''' a write from any place is seen by every reader.
''' </summary>
Module Variabili

    Public NomeProgramma As String = "Terminal"

    ''' <summary>
    ''' Starts and ends with a backslash, so placing it between a folder path and a file name by
    ''' plain concatenation gives single separators.
    ''' </summary>
    Public DirectoryIni As String = "\HD35AP-S\"

    ''' <summary>
    ''' Sequential values 0 to 11, each distinct. These are Public fields, not Const, so any code
    ''' can reassign them at run time. IDC_RadioButton_ASCII (9) and IDC_RADIO_ASCII (11) are
    ''' separate values.
    ''' </summary>
    Public IDC_EDIT_VID As Integer = 0
    Public IDC_EDIT_PID As Integer = 1
    Public IDC_EDIT_SERIAL As Integer = 2
    Public IDC_EDIT_PATH As Integer = 3
    Public IDC_EDIT_PART_NUMBER As Integer = 4
    Public IDC_EDIT_VERSION As Integer = 5
    Public IDC_EDIT_MFR As Integer = 6
    Public IDC_EDIT_PRODUCT As Integer = 7
    Public IDC_CHECK_CONNECT As Integer = 8
    Public IDC_RadioButton_ASCII As Integer = 9
    Public IDC_RADIO_HEX As Integer = 10
    Public IDC_RADIO_ASCII As Integer = 11
    ''' <summary>
    ''' Starts True, as fg_connect does; the two are separate fields and nothing in this module
    ''' keeps them in step.
    ''' </summary>
    Public fg_Not_connect As Boolean = True

    ''' <summary>
    ''' No initializer, so it starts at 0; the String fields that follow have none either and start
    ''' as Nothing, not as an empty string.
    ''' </summary>
    Public timeout_rx As Integer


    Public m_edit_baudrate As String

    Public m_comboDeviceList As String
    Public m_comboDataBits As String
    Public m_comboParity As String
    Public m_comboStopBits As String
    Public m_comboFlowControl As String
    ''' <summary>
    ''' Unsigned 32-bit fields, range 0 to 4294967295, starting at 0; under VB's default
    ''' integer-overflow checks, converting a negative value into them throws instead of wrapping.
    ''' </summary>
    Public m_baudRate As UInt32
    Public m_hidUart As UInt32
    Public m_edit_partNumber As UInt32
    Public m_edit_version As UInt32
    ''' <summary>
    ''' &amp;H10C4 is 4292 and &amp;HEA80 is 60032, both within UInt16's range of 0 to 65535, so
    ''' these hex literals convert without overflow.
    ''' </summary>
    Public VID As UInt16 = &H10C4
    Public PID As UInt16 = &HEA80

    Public Const TIMEOUT_loader As Integer = 10

    Public Const NOME_DELTALOG As String = "HID_CP2110_Terminal"
   
    Public soloNome As String


    Public Const CMD_FIW As String = "FIW"
    Public Const CMD_GNT As String = "GNT"
    Public Const CMD_DNT As String = "DNT"
    Public Const CMD_DWUPDATE As String = "DWUPDATE"
    ''' <summary>
    ''' Holds 134 bytes, indices 0 to 133, because a VB array declaration gives the last index
    ''' rather than the length. As module state, every caller reads and overwrites this one buffer.
    ''' </summary>
    Public xbuff(0 To 133) As Byte
    Public fg_abort_xmodem As Boolean = False
    Public transferProtocol As String = "Xmodem"
    Public fg_timeout As Boolean = False
    Public pathRicevoFile As String = ""
    Public fg_parsing_enable As Boolean = False
    Public fg_new_command As Boolean = False
    Public bit_error As Integer = 0
    Public strFileName As String
    Public fg_password_ok As Boolean = False

    ''' <summary>
    ''' One-character answer codes, none of which equals any other constant in this module.
    ''' </summary>
    Public Const ANS_PW_KO As String = "#"
    Public Const ANS_ACK As String = "&"
    Public Const ANS_NAK As String = "?"
    Public Const ANS_BUSY As String = "$"

    ''' <summary>
    ''' Command codes, mostly two letters, some three or four; as Const they are compiled into each
    ''' use and cannot change at run time.
    ''' </summary>
    Public Const CMD_VI As String = "VI"
    Public Const CMD_CC As String = "CC"
    Public Const CMD_C2 As String = "C2"
    Public Const CMD_C3 As String = "C3"
    Public Const CMD_QS As String = "QS"
    Public Const CMD_QP As String = "QP"
    Public Const CMD_PW As String = "PW"
    Public Const CMD_PU As String = "PU"
    Public Const CMD_P0 As String = "P0"
    Public Const CMD_P1 As String = "P1"
    Public Const CMD_P2 As String = "P2"
    Public Const CMD_DA As String = "DA"
    Public Const CMD_GA As String = "GA"
    Public Const CMD_D2 As String = "D2"
    Public Const CMD_G2 As String = "G2"
    Public Const CMD_D3 As String = "D3"
    Public Const CMD_G3 As String = "G3"
    Public Const CMD_G0 As String = "G0"
    Public Const CMD_G1 As String = "G1"
    Public Const CMD_G4 As String = "G4"
    Public Const CMD_G5 As String = "G5"
    Public Const CMD_G6 As String = "G6"
    Public Const CMD_D6 As String = "D6"
    Public Const CMD_G8 As String = "G8"
    Public Const CMD_GS As String = "GS"
    Public Const CMD_GG As String = "GG"
    Public Const CMD_DP As String = "DP"
    Public Const CMD_B2 As String = "B2"
    Public Const CMD_B3 As String = "B3"
    Public Const CMD_B0 As String = "B0"
    Public Const CMD_B1 As String = "B1"
    Public Const CMD_B4 As String = "B4"
    Public Const CMD_B5 As String = "B5"
    Public Const CMD_B8 As String = "B8"
    Public Const CMD_BT As String = "BT"
    Public Const CMD_BR As String = "BR"
    Public Const CMD_BD As String = "BD"
    Public Const CMD_BU As String = "BU"
    Public Const CMD_BL As String = "BL"
    Public Const CMD_BA As String = "BA"
    Public Const CMD_DF As String = "DF"
    Public Const CMD_GF As String = "GF"
    Public Const CMD_BS As String = "BS"
    Public Const CMD_BG As String = "BG"
    Public Const CMD_BB As String = "BB"
    Public Const CMD_BF As String = "BF"
    Public Const CMD_BM As String = "BM"
    Public Const CMD_GM As String = "GM"
    Public Const CMD_GO As String = "GO"
    Public Const CMD_DO As String = "DO"
    Public Const CMD_PB As String = "PB"
    Public Const CMD_SN As String = "SN"
    Public Const CMD_JN As String = "JN"
    Public Const CMD_SE As String = "SE"
    Public Const CMD_SF As String = "SF"
    Public Const CMD_JF As String = "JF"
    Public Const CMD_SC As String = "SC"
    Public Const CMD_JC As String = "JC"
    Public Const CMD_SD As String = "SD"
    Public Const CMD_SJ As String = "SJ"
    Public Const CMD_JJ As String = "JJ"

    Public Const CMD_HWS As String = "HWS"
    Public Const CMD_HZ As String = "HZ"
    Public Const CMD_HW As String = "HW"
    Public Const CMD_HT As String = "HT"
    Public Const CMD_HP As String = "HP"

    Public Const CMD_YM As String = "YM"

    Public Const CMD_RP As String = "RP"
    Public Const CMD_RT As String = "RT"
    Public Const CMD_RN As String = "RN"
    Public Const CMD_RS As String = "RS"
    Public Const CMD_RZ As String = "RZ"

    Public Const CMD_GZ As String = "GZ"
    Public Const CMD_UT As String = "UT"
    Public Const CMD_BZ As String = "BZ"
    Public Const CMD_B6 As String = "B6"
    Public Const CMD_WI As String = "WI"

    Public Const CMD_SS As String = "SS"
    Public Const CMD_LD As String = "LD"
    Public Const CMD_LA As String = "LA"
    Public Const CMD_UD As String = "UD"
    Public Const CMD_UA As String = "UA"
    Public Const CMD_LT As String = "LT"
    Public Const CMD_IT As String = "IT"
    Public Const CMD_LM As String = "LM"
    Public Const CMD_IM As String = "IM"
    Public Const CMD_LE As String = "LE"
    Public Const CMD_LS As String = "LS"
    Public Const CMD_IS As String = "IS"
    Public Const CMD_LI As String = "LI"
    Public Const CMD_IC As String = "IC"

    Public Const CMD_MA As String = "MA"
    Public Const CMD_NA As String = "NA"
    Public Const CMD_MC As String = "MC"
    Public Const CMD_NC As String = "NC"
    Public Const CMD_MD As String = "MD"
    Public Const CMD_ND As String = "ND"
    Public Const CMD_ME As String = "ME"
    Public Const CMD_NE As String = "NE"
    Public Const CMD_MG As String = "MG"
    Public Const CMD_NG As String = "NG"
    Public Const CMD_MH As String = "MH"
    Public Const CMD_NH As String = "NH"
    Public Const CMD_MT As String = "MT"
    Public Const CMD_NT As String = "NT"

    Public Const CMD_II As String = "II"
    Public Const CMD_HD As String = "HD"
    Public Const CMD_HU As String = "HU"
    Public Const CMD_IL As String = "IL"
    Public Const CMD_BC As String = "BC"
    Public Const CMD_GC As String = "GC"
    Public Const CMD_TD As String = "TD"
    Public Const CMD_TU As String = "TU"
    Public Const CMD_TZ As String = "TZ"
    Public Const CMD_SA As String = "SA"
    Public Const CMD_SP As String = "SP"

    Public Const CMD_GMA As String = "GMA"
    Public Const CMD_DMA As String = "DMA"
    Public Const CMD_GUM As String = "GUM"
    Public Const CMD_DUM As String = "DUM"
    Public Const CMD_NW As String = "NW"
    Public Const CMD_YG As String = "YG"
    Public Const CMD_YB As String = "YB"
    Public Const CMD_YP As String = "YP"
    Public Const CMD_JH As String = "JH"
    Public Const CMD_SR As String = "SR"
    Public Const CMD_JR As String = "JR"
    Public Const CMD_GRM As String = "GRM"
    Public Const CMD_SAP As String = "SAP"
    Public Const CMD_GPWM As String = "GPWM"
    Public Const CMD_DPWM As String = "DPWM"
    Public Const CMD_BE As String = "BE"

    ''' <summary>
    ''' Stored as the String "5", not a number, so a count must be converted from it first:
    ''' CInt(nTentativi) gives 5.
    ''' </summary>
    Public Const nTentativi As String = "5"
    Public Const ANS_ER As String = "ER"
    Public Const ANS_E0 As String = "E0"
    Public Const ANS_E1 As String = "E1"
    Public Const ANS_E3 As String = "E3"
    Public Const ANS_E4 As String = "E4"
    Public Const ANS_E5 As String = "E5"
    Public Const ANS_E6 As String = "E6"
    Public Const ANS_E7 As String = "E7"
    Public Const ANS_E8 As String = "E8"

    Public Const ANS_EU As String = "EU" 'non autorizzato
    Public Const ANS_EV As String = "EV" 'validazione prova
    Public Const ANS_EW As String = "EW" 'ok su validazione prova
    Public Const ANS_EA As String = "EA" 'correzione errore in corso
    Public Const ANS_EC As String = "EC" 'ok su correzione
    Public Const ANS_EL As String = "EL" 'blocco eeprom
    Public Const ANS_EI As String = "EI" 'inizializzazione eeprom
    Public Const ANS_ED As String = "ED" 'guasto dac
    Public Const ANS_ET As String = "ET" 'errore temperatura
    ''' <summary>
    ''' Some answer strings equal other constants: ANS_3 and AMBIENTE_FACTORY are both "3", and
    ''' ANS_SINC_0 and AMBIENTE_BASE are both "0". A bare string comparison therefore cannot tell
    ''' which of them a value came from.
    ''' </summary>
    Public Const ANS_1 As String = "1" ' messaggio DEBUG
    Public Const ANS_2 As String = "2"
    Public Const ANS_3 As String = "3"
    Public Const ANS_4 As String = "4"
    Public Const ANS_6 As String = "6"
    Public Const ANS_D As String = "D"
    Public Const ANS_W As String = "W"
    Public Const ANS_M As String = "M"

    ''' <summary>
    ''' Single-digit strings from "0" (base) to "3" (factory). Since each is one digit, ordinal
    ''' string comparison orders them the same as their numeric values; for example, "2" sorts after
    ''' "1".
    ''' </summary>
    Public Const AMBIENTE_FACTORY As String = "3"
    Public Const AMBIENTE_ADMIN As String = "2"
    Public Const AMBIENTE_USER As String = "1"
    Public Const AMBIENTE_BASE As String = "0"

    Public Const ANS_SINC_0 As String = "0"

    'funziona sino a 6.25mS con 3 char/byte = 47ms
    Public Const READ_TIMEOUT As UInt32 = 50
    ''' <summary>
    ''' 40 times READ_TIMEOUT (2000 / 50).
    ''' </summary>
    Public Const WRITE_TIMEOUT As UInt32 = 2000
    Public Const READ_TIMER_ID As UInt32 = 1
    ''' <summary>
    ''' Same value as READ_TIMEOUT, 50.
    ''' </summary>
    Public Const READ_TIMER_ELAPSE As UInt32 = 50
    Public Const READ_SIZE As UInt32 = 1000

    ''' <summary>
    ''' Inside this namespace, a bare Environment resolves to this field, so calls to the system
    ''' Environment class must use System.Environment. It holds the AMBIENTE_ code of the accepted
    ''' password, or the text "Wrong password".
    ''' </summary>
    Public Environment As String = AMBIENTE_BASE
    Public Language As String = "ENG"
    Public VerSW As String = ""
    ''' <summary>
    ''' Starts as String.Empty, unlike LocalFile, RemoteFile and the other uninitialized strings
    ''' below, which start as Nothing.
    ''' </summary>
    Public Radice As String = String.Empty
    Public deviceType As Integer = -1

    Public cntTimer2 As Integer = 15
    Public LocalFile As String
    Public RemoteFile As String

    Public fileReader As String
    Public lunghezza_fileReader As Integer
    ''' <summary>
    ''' Declared without bounds, so it is Nothing until an array is assigned, and reading its Length
    ''' before then throws. lunghezza_fileReader is a separate Integer that nothing here ties to
    ''' this array's size.
    ''' </summary>
    Public fileByteReader() As Byte
    Public cont_attesa As Long

    Public hid_enumerator As UInt32
    Public hid_name As String
    ''' <summary>
    ''' Starts as IntPtr.Zero, the type's default.
    ''' </summary>
    Public m_hNotifyDevNode As IntPtr
    ''' <summary>
    ''' 32767 is Int16.MaxValue, 2^15 - 1.
    ''' </summary>
    Public HEX_EDIT_LIMIT_SIZE As Integer = 32767

    ''' <summary>
    ''' Connection.txt's values: 0 CP2110 (HID), 1 TCP server, 2 TCP client, 3 HD208 (HID). The
    ''' form reads the address and port before Connection.txt is read, so they start at its defaults.
    ''' </summary>
    Public TipoConnessione As String = "0"
    ''' <summary>
    ''' Kept as text, so a numeric port must be converted from it: CInt("1470") gives 1470, within
    ''' the port range 0 to 65535.
    ''' </summary>
    Public TcpPort As String = "1470"
    Public TcpAddress As String = "127.0.0.1"
    ''' <summary>
    ''' True while nothing is connected.
    ''' </summary>
    Public fg_connect As Boolean = True
    ''' <summary>
    ''' An Integer starting at -1 rather than a Boolean, so it can hold more than the two states
    ''' fg_connect can.
    ''' </summary>
    Public fg_tcp_connect As Integer = -1
    Public LabelToView As String
    ''' <summary>
    ''' FIW (firmware upload), GNT or DNT (network file from or to the AP): the loader modes, set at
    ''' the start; empty for the plain terminal.
    ''' </summary>
    Public tipoFunzionamento As String = ""
    ''' <summary>
    ''' A bare file name with no folder. LogFilePath has no initializer and is Nothing until set.
    ''' </summary>
    Public LogFileName As String = "LogFile.txt"
    Public LogFilePath As String
End Module
