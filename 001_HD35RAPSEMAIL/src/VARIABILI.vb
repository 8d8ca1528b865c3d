Imports System.Net
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' Module shared by the whole program: every member is a single process-wide instance, so a write
''' from any form, timer or thread is seen by every reader. Until something assigns them, fields
''' keep the language defaults. Numbers are 0, Booleans are False, and Strings are Nothing rather
''' than empty. Arrays declared without a size, Lists, StringBuilders, DataTables and sockets are
''' also Nothing, so they must be created or ReDim'd before first use.
''' </summary>
Module Variabili
    '********Variabili gestione cfr21 part 11***********************************
    Public fg_CFR21_part11 As Boolean
    ''' <summary>
    ''' NOME_DELTALOG and NOME_EVTAVIA have no initializer. Joining Nothing with &amp; gives just
    ''' the other operand, so a path built from them before assignment quietly loses that part.
    ''' Calling a String method such as Length on them at that point throws NullReferenceException
    ''' instead.
    ''' </summary>
    Public NOME_DELTALOG As String
    Public NOME_EVTAVIA As String
    'variabile che abilita la richiesta di inserimento chiave hardware
    Public fg_bypass_cfr21_hwkey As Boolean
    Public Mostro_CheckEmail As Boolean
    Public fg_CFR21_IxteNix As Boolean
    Public NomeDelMioPC As String
    ''' <summary>
    ''' Every field is a String, including the checkbox and combo values. old_user and new_user hold
    ''' two copies of this shape side by side.
    ''' </summary>
    Public Structure UserDescription
        ''' <summary>
        ''' The Label_, TextBox_, ComboBox_ and CheckBox_ prefixes are only part of the field names.
        ''' The structure holds no reference to any control, so once filled its text stays fixed
        ''' until the fields are written again.
        ''' </summary>
        Public Label_ExpirationDate As String
        Public Label_numero_retry As String
        Public TextBox_Login As String
        Public TextBox_Password As String
        Public TextBox_ConfirmPassword As String
        Public TextBox_Description As String
        Public ComboBox_stato As String
        Public TextBox_Nome As String
        Public TextBox_Cognome As String
        Public TextBox_Email As String
        Public TextBox_profile As String
        Public TextBox_id As String
        ''' <summary>
        ''' The three CheckBox_en_ fields are text, so a check state must be converted both ways.
        ''' CStr(True) gives "True", and comparing the field with the Boolean True instead of a
        ''' String relies on implicit conversion.
        ''' </summary>
        Public CheckBox_en_redatto As String
        Public CheckBox_en_verificato As String
        Public CheckBox_en_approvato As String
    End Structure
    ''' <summary>
    ''' Structures are value types. Copying Info_Activity (or any Structure global) into a local
    ''' copies every field, so changing the local leaves the global untouched until it is assigned
    ''' back.
    ''' </summary>
    Public Structure VarAuditTrail
        ''' <summary>
        ''' login and user are separate fields, and nothing in the structure ties them together.
        ''' Code filling an audit record must set each one itself.
        ''' </summary>
        Public login As String
        ''' <summary>
        ''' dateActivity is the only non-String field. Until it is assigned it holds Date.MinValue
        ''' rather than Nothing, so an unset record still shows a date.
        ''' </summary>
        Public dateActivity As Date
        Public computer As String
        Public user As String
        Public category As String
        Public remark As String
        ''' <summary>
        ''' old_data and new_data are independent Strings. The structure neither checks that they
        ''' differ nor requires both to be set.
        ''' </summary>
        Public old_data As String
        Public new_data As String
    End Structure


    '********************************************************
    Public Structure Struct_PDF
        ''' <summary>
        ''' Three parallel groups of five fields, suffixed _red, _ver and _app, each with a flag,
        ''' date, login, note and name. Keep the groups in step when adding a field. Dates are kept
        ''' as text, not Date.
        ''' </summary>
        Public id As Long
        ''' <summary>
        ''' fg_red, fg_ver and fg_app are Integers, not Booleans, so each can carry more than two
        ''' states. The structure puts no limit on their values.
        ''' </summary>
        Public fg_red As Integer
        Public date_red As String
        Public login_red As String
        Public note_red As String
        Public nomeCognome_red As String
        Public fg_ver As Integer
        Public date_ver As String
        Public login_ver As String
        Public note_ver As String
        Public nomeCognome_ver As String
        Public fg_app As Integer
        Public date_app As String
        Public login_app As String
        Public note_app As String
        Public nomeCognome_app As String
        ''' <summary>
        ''' status sits outside the three groups. Like the group flags it is an Integer, while id
        ''' above is a Long that reaches 9,223,372,036,854,775,807.
        ''' </summary>
        Public status As Integer
        Public name As String
    End Structure

    Public numeroDecimali As Integer
    ''' <summary>
    ''' The same number 35 is written as a literal upper bound in arrays such as dump_meas(35)(),
    ''' fg_req_ED_chx_userCode(35) and fg_req_ED_thu_x(35), which therefore hold 36 entries, 0 to
    ''' 35. Changing this constant does not resize any of them.
    ''' </summary>
    Public Const NUMERO_MISURE As Integer = 35


    '********Variabili nome del computer***************************************
    Public PC_Name_SerialNumber As String


    '********Variabili per timeout comunicazione porta com**********************
    Public comandoInviato As String


    ''' <summary>
    ''' ProgrammaAggiornato is an Integer rather than a Boolean, so it can carry several states. It
    ''' reads 0 until assigned.
    ''' </summary>
    Public ProgrammaAggiornato As Integer
    ''' <summary>
    ''' matr, matrTx and matrView are three separate Integers, and writing one leaves the other two
    ''' unchanged.
    ''' </summary>
    Public matr As Integer
    Public matrTx As Integer
    Public matrView As Integer
    Public demo_program As Boolean


    ''' <summary>
    ''' The explicit = 0 gives the value the language default would give anyway. The field shares
    ''' its suffix with CMD_SJ, whose value is "SJ".
    ''' </summary>
    Public Time_SJ As Integer = 0
    ''' <summary>
    ''' abortDump, fg_Abort_Dump, fg_dumpAbort_fromAP, fg_dumpAbort_fromED and
    ''' fg_dump_abort_fromHD208 are five separate fields, and setting one sets none of the others.
    ''' The last of them is an Integer, not a Boolean.
    ''' </summary>
    Public abortDump As Boolean


    ''' <summary>
    ''' Const values are copied into every place that uses them when the code is compiled. Any other
    ''' assembly that reads numero_digit (11) or numero_digit_grande (16) must be rebuilt to see a
    ''' new value.
    ''' </summary>
    Public Const numero_digit As Integer = 11
    Public Const numero_digit_grande As Integer = 16

    ''' <summary>
    ''' Unlike FULL_BATTERY and the other battery texts, which are variables set per language, this
    ''' caption is a constant and reads the same in every language.
    ''' </summary>
    Public Const caption_cfr21 As String = "FDA 21CFR11"

    Public fg_bypass_cfr21_password As Boolean
    'codici di ritorno
    Public Const MESSAGGIO_0 As String = "? Location is Blank!"
    ''' <summary>
    ''' Every reply text, like MESSAGGIO_0, starts with "?" for a failure or "&amp;" for a success.
    ''' These are the same characters as ANS_NAK and ANS_ACK, so the first character alone tells the
    ''' outcome. MESSAGGIO_11 to MESSAGGIO_17 also carry their own numbers 1 to 7 after the "?".
    ''' </summary>
    Public Const MESSAGGIO_1 As String = "? Bad command!"
    ''' <summary>
    ''' MESSAGGIO_2 starts with ANS_ACK like every "&amp;" reply, so a check on the first character
    ''' alone cannot tell it from MESSAGGIO_6 to MESSAGGIO_10 or MESSAGGIO_18. A full-text
    ''' comparison is needed for that.
    ''' </summary>
    Public Const MESSAGGIO_2 As String = "& Command Executed"
    Public Const MESSAGGIO_3 As String = "? Wrong number of arguments!"
    Public Const MESSAGGIO_4 As String = "? Wrong Address!"
    Public Const MESSAGGIO_5 As String = "? String Too Long!"
    ''' <summary>
    ''' After "&amp; ", MESSAGGIO_6 to MESSAGGIO_9 carry the values of CMD_G0 to CMD_G3 in order,
    ''' from "G0" in MESSAGGIO_6 to "G3" in MESSAGGIO_9.
    ''' </summary>
    Public Const MESSAGGIO_6 As String = "& G0 TunnelMode Off"
    Public Const MESSAGGIO_7 As String = "& G1 TunnelMode 1 SETUP ON, gsm cycle off"
    Public Const MESSAGGIO_8 As String = "& G2 TunnelMode 2 gsm On sms off"
    Public Const MESSAGGIO_9 As String = "& G3 TunnelMode 3 gsm+sms On"
    Public Const MESSAGGIO_10 As String = "& SMS success"
    ''' <summary>
    ''' In MESSAGGIO_11 to MESSAGGIO_17 the number is the third character, after "?" and a space. In
    ''' "? 4 CMGF" the "4" sits at zero-based index 2.
    ''' </summary>
    Public Const MESSAGGIO_11 As String = "? 1 GSM not responding"
    Public Const MESSAGGIO_12 As String = "? 2 GSM PIN ERROR"
    Public Const MESSAGGIO_13 As String = "? 3 GSM NOT REGISTERED"
    Public Const MESSAGGIO_14 As String = "? 4 CMGF"
    Public Const MESSAGGIO_15 As String = "? 5 CSCS"
    Public Const MESSAGGIO_16 As String = "? 6 CMGS open"
    Public Const MESSAGGIO_17 As String = "? 7 CMGS close"
    ''' <summary>
    ''' MESSAGGIO_18 is the only success reply numbered above 10. It is upper case throughout, so a
    ''' case-sensitive comparison must match that case exactly.
    ''' </summary>
    Public Const MESSAGGIO_18 As String = "& EMAIL START"


    ''' <summary>
    ''' TimerEnableGSM is an Integer, not a Timer object. It reads 0 until assigned.
    ''' </summary>
    Public TimerEnableGSM As Integer
    ''' <summary>
    ''' statoEmail, statoSms and statoFtp are three independent Integer states, each 0 until
    ''' assigned. No named constants for their values are declared beside them.
    ''' </summary>
    Public statoEmail As Integer
    Public statoSms As Integer
    Public statoFtp As Integer
    Public fg_ConnectArm As Boolean


    '---------------------------------------------------------------------


    Public fg_GSM_busy As Boolean
    ''' <summary>
    ''' The explicit 0 matches the Integer default. The retry constant nTentativi further down is
    ''' the String "5", so comparing the two needs a conversion: CInt(nTentativi) gives 5.
    ''' </summary>
    Public tentativiGSM As Integer = 0
    Public fg_eeW_GSM_req As Boolean
    Public fg_GSM_abort As Boolean
    Public Req_end_gsm As Boolean
    ''' <summary>
    ''' The four fg_invia_ flags are independent. Several can be True at the same moment, and
    ''' nothing here makes them exclusive.
    ''' </summary>
    Public fg_invia_sms_test As Boolean
    Public fg_invia_email_test As Boolean
    Public fg_invia_clock_sync As Boolean
    Public fg_invia_ftp_test As Boolean
    Public VariabileModificata As Boolean
    Public fg_setup_inout_alarm As Boolean

    ''' <summary>
    ''' Info_Activity is a VarAuditTrail value, so its fields can be read at once without a New. Its
    ''' Strings are still Nothing and dateActivity is still Date.MinValue until they are filled.
    ''' </summary>
    Public Info_Activity As VarAuditTrail
    ''' <summary>
    ''' ViewAlarmPopUp is declared before the AlarmPopUp structure it uses. Visual Basic resolves
    ''' type names across the whole module, so the order of the two declarations does not matter.
    ''' </summary>
    Public ViewAlarmPopUp As AlarmPopUp
    Public Structure AlarmPopUp
        Public title_form As String
        Public alarm_flag As String
        Public channel_index As String
        Public title_meas As String
        Public title_unitmeas As String
        ''' <summary>
        ''' val_meas is a Double and resolution an Integer, but channel_index above is text. Using
        ''' channel_index as an array index needs a conversion first: CInt("3") gives 3.
        ''' </summary>
        Public val_meas As Double
        Public resolution As Integer
        ''' <summary>
        ''' qualificatore is free text. The QUAL_ constants further down are also plain Strings, but
        ''' nothing in this structure restricts the field to them.
        ''' </summary>
        Public qualificatore As String
    End Structure
    ''' <summary>
    ''' Every setting is a String, including ports and counts. testoSms_0 to testoSms_31 are 32
    ''' numbered text slots. letturaGSM below holds one instance.
    ''' </summary>
    Public Structure VarGSM
        Public UserNameConnessione As String
        Public PasswordConnessione As String
        Public ReportsEmailFTP As String
        Public KeywordSMS As String
        Public pinSim As String
        Public providerAPN As String
        Public userEmail As String
        Public indirizzoSmtp As String
        Public passwordEmail As String
        Public indirizzoEmailRitorno As String
        Public indirizzoEmailPrimo As String
        Public indirizzoEmailSecondo As String
        Public indirizzoEmailTerzo As String
        Public indirizzoEmailOccultato As String
        Public oggettoEmail As String
        Public telefonoSmsPrimo As String
        Public telefonoSmsSecondo As String
        Public telefonoSmsTerzo As String
        Public telefonoSmsQuarto As String
        Public serverFtp As String
        Public userFtp As String
        Public passwordFtp As String
        Public directoryFtpAccesso As String
        ''' <summary>
        ''' portaFtp and portaSmtp are text, so a socket needs them converted. CInt("21") gives 21,
        ''' while text that is not a number makes CInt throw InvalidCastException.
        ''' </summary>
        Public portaFtp As String
        Public portaSmtp As String
        Public opzioneAutenticazioneEmail As String
        Public identificatoreDatalogger As String
        Public NumeroFileConcatenare As String
        Public listaTabelleFtp As String
        Public listaTabelleEmail As String
        ''' <summary>
        ''' presenzaGsm is a String, so a test on it must compare its exact text or convert it
        ''' first.
        ''' </summary>
        Public presenzaGsm As String
        ''' <summary>
        ''' The 32 slots are separate named fields, not an array, so code cannot loop over them by
        ''' index. Reaching slot n needs a Select Case over the names or reflection.
        ''' </summary>
        Public testoSms_0 As String
        Public testoSms_1 As String
        Public testoSms_2 As String
        Public testoSms_3 As String
        Public testoSms_4 As String
        Public testoSms_5 As String
        Public testoSms_6 As String
        Public testoSms_7 As String
        Public testoSms_8 As String
        Public testoSms_9 As String
        Public testoSms_10 As String
        Public testoSms_11 As String
        Public testoSms_12 As String
        Public testoSms_13 As String
        Public testoSms_14 As String
        Public testoSms_15 As String
        Public testoSms_16 As String
        Public testoSms_17 As String
        Public testoSms_18 As String
        Public testoSms_19 As String
        Public testoSms_20 As String
        Public testoSms_21 As String
        Public testoSms_22 As String
        Public testoSms_23 As String
        Public testoSms_24 As String
        Public testoSms_25 As String
        Public testoSms_26 As String
        Public testoSms_27 As String
        Public testoSms_28 As String
        Public testoSms_29 As String
        Public testoSms_30 As String
        Public testoSms_31 As String
    End Structure
    ''' <summary>
    ''' Only this one VarGSM instance exists in the module, so settings for two devices cannot be
    ''' held here at the same time. A second set needs its own variable.
    ''' </summary>
    Public letturaGSM As VarGSM

    Public Const STEP_DUMP_AP As Integer = 100

    Public fg_dump_ED As Boolean
    ''' <summary>
    ''' fg_dump_ED and fg_dump_AP are Booleans, while fg_dump_fromED and fg_dump_fromAP further down
    ''' are Integers. They are four distinct fields.
    ''' </summary>
    Public fg_dump_AP As Boolean

    ''' <summary>
    ''' A Visual Basic name may start with an underscore as long as another valid character follows
    ''' it, so _Debug is an ordinary public Boolean.
    ''' </summary>
    Public _Debug As Boolean
    ''' <summary>
    ''' fromDate and toDate are text. Comparing two of them with &lt; or &gt; compares characters,
    ''' not points in time, so a text starting with 9 sorts after one starting with 10.
    ''' </summary>
    Public fromDate As String
    Public toDate As String

    ' The access point's network address: its commands go out as "<000>CMD".
    Public addr_AP As String = "<000>"
    ''' <summary>
    ''' The default 0 matters in loops: For i = 0 To indice_MAX_PAG_MEMORIA_AP runs once, for index
    ''' 0, before any assignment, rather than not at all.
    ''' </summary>
    Public indice_MAX_PAG_MEMORIA_AP As Integer
    Public startWithSN As String

    '***Tabella delta rf******************
    ' The device code of each option list of the setup windows is its position in the list.
    Public table_RFTime() As String = {"1 s", "2 s", "5 s", "10 s", "15 s", "30 s", "1 min", "2 min", "5 min", "10 min", "15 min", "30 min", "1 h"}
    ''' <summary>
    ''' Each text field has a Boolean fg_ partner with the same suffix. Set or clear both together.
    ''' </summary>
    Public Structure Struct_RF_LOG_time
        ''' <summary>
        ''' InstrName has no fg_ partner. Only the four setting texts that follow pair with the four
        ''' flags.
        ''' </summary>
        Public InstrName As String
        Public RF_Log_Time As String
        Public Meas_Time As String
        Public LogStatus As String
        Public LogMode As String
        Public fg_RF_Log_Time As Boolean
        Public fg_Meas_Time As Boolean
        Public fg_LogStatus As Boolean
        Public fg_LogMode As Boolean
    End Structure
    ''' <summary>
    ''' Each entry holds, in seconds, the time written at the same position of table_RFTime: "1 min"
    ''' at index 6 is 60, "10 min" at index 9 is 600, and "1 h" at index 12 is 3600. Both arrays
    ''' hold 13 entries, so a new option must go into both at the same position.
    ''' </summary>
    Public table_RFTime_sec() As Integer = {1, 2, 5, 10, 15, 30, 60, 120, 300, 600, 900, 1800, 3600}
    ''' <summary>
    ''' table_Logging has neither a size nor values, so unlike the two tables above it stays Nothing
    ''' until it is assigned or ReDim'd.
    ''' </summary>
    Public table_Logging() As String


    Public IndirizzoSetup As String
    Public AddrSelect As String
    Public DataOraAP As String
    Public umTemp As String
    Public umPress As String
    ''' <summary>
    ''' ListaComandi refers to a Windows Forms ListBox. Like any control it must be read and changed
    ''' only on the thread that created it, so a worker thread has to reach it through Invoke.
    ''' </summary>
    Public ListaComandi As ListBox
    Public fg_setup_instruments As Boolean
    ''' <summary>
    ''' Server_MySQL, UserId_MySQL and Password_MySQL are a different set of fields from
    ''' Server_MySQL_Text, UserId_MySQL_Text and Password_MySQL_Text further down. Writing one set
    ''' leaves the other unchanged.
    ''' </summary>
    Public Server_MySQL As String
    Public UserId_MySQL As String
    Public Password_MySQL As String

    ''' <summary>
    ''' READ_TIMEOUT and READ_TIMER_ELAPSE both hold 50 but are separate constants, so changing one
    ''' leaves the other as it is.
    ''' </summary>
    Public Const READ_TIMEOUT As UInteger = 50
    Public Const WRITE_TIMEOUT As UInteger = 2000
    ''' <summary>
    ''' All five READ_ and WRITE_ constants here are UInteger, so none of them can hold a negative
    ''' value.
    ''' </summary>
    Public Const READ_TIMER_ID As UInteger = 1
    Public Const READ_TIMER_ELAPSE As UInteger = 50
    Public Const READ_SIZE As UInteger = 10000

    ''' <summary>
    ''' These are plain Integer fields, not constants, so each one is 0 until assigned.
    ''' </summary>
    Public IDC_EDIT_VID As Integer
    Public IDC_EDIT_PID As Integer
    Public IDC_EDIT_SERIAL As Integer
    Public IDC_EDIT_PATH As Integer
    Public IDC_EDIT_PART_NUMBER As Integer
    Public IDC_EDIT_VERSION As Integer
    Public IDC_EDIT_MFR As Integer
    Public IDC_EDIT_PRODUCT As Integer
    Public IDC_CHECK_CONNECT As Integer
    Public IDC_RadioButton_ASCII As Integer
    Public IDC_RADIO_HEX As Integer
    Public IDC_RADIO_ASCII As Integer
    Public HEX_EDIT_LIMIT_SIZE As Integer
    ''' <summary>
    ''' fg_connect is separate from fg_connesso, fg_StrumentoConnesso and the Integer connect
    ''' further down. Each of them must be set on its own.
    ''' </summary>
    Public fg_connect As Boolean
    Public fg_sinc_Clock As Boolean
    Public fg_ping As Boolean
    ''' <summary>
    ''' rn_ack and ra_ack are separate Booleans. Their names echo CMD_RN ("RN") and CMD_RA ("RA"),
    ''' but nothing in this module links the flags to those constants.
    ''' </summary>
    Public rn_ack As Boolean
    Public ra_ack As Boolean
    ''' <summary>
    ''' hid_enumerator is unsigned and reads 0 until set.
    ''' </summary>
    Public hid_enumerator As UInteger
    ''' <summary>CP2110 (HID-to-UART) device handle, baud rate and part number/version of the open device.</summary>
    Public m_hidUart As UInt32
    Public m_baudRate As UInt32
    Public m_edit_partNumber As UInt32
    Public m_edit_version As UInt32
    ''' <summary>Options of HidUart_GetOpenedString: which descriptor string of the open device to read.</summary>
    Public Const HID_UART_GET_VID_STRING As Byte = &H1
    Public Const HID_UART_GET_PID_STRING As Byte = &H2
    Public Const HID_UART_GET_DEVICE_PATH_STRING As Byte = &H3
    Public Const HID_UART_GET_DEVICE_SERIAL_STRING As Byte = &H4
    Public Const HID_UART_GET_MANUFACTURER_STRING As Byte = &H5
    Public Const HID_UART_GET_PRODUCT_STRING As Byte = &H6
    ''' <summary>HD208 receivers on plain USB HID: the loader lists them, SelectedDevice is the one in use and currentDeviceStream its open stream.</summary>
    Public loaderHID_HD208 As New HidSharp.HidDeviceLoader
    Public arrDeviceHID_HD208() As HidSharp.HidDevice
    Public SelectedDeviceHID_HD208 As HidSharp.HidDevice
    ''' <summary>
    ''' HidSharp.HidStream is a Stream and therefore IDisposable. A stream stored here stays open
    ''' until some code closes or disposes it, and replacing the reference does not close the old
    ''' one.
    ''' </summary>
    Public currentDeviceStreamHID_HD208 As HidSharp.HidStream
    ''' <summary>Demanded before each TCP connection to the access points.</summary>
    Public permission As New System.Net.SocketPermission(NetworkAccess.Connect, TransportType.Tcp, "", System.Net.SocketPermission.AllPorts)
    ''' <summary>The e-mail server program (HD35RAP-S-EMAIL_SERVER.exe), started with the main program and killed when it closes.</summary>
    Public myProcess As New Process
    ''' <summary>Module options: e-mail sending, MySQL 5.7 or later (ControlloVersioneMySQL), BurgerKing login with members_rev1.</summary>
    Public fg_Email_send As Boolean
    Public fg_MySQL_Version57 As Boolean
    Public fg_CFR21_BurgerKing As Boolean
    ''' <summary>Set before FormUserPassw_ScreenSaver is shown: check the user type too, or create a new user.</summary>
    Public fg_verify_userType As Boolean
    Public fg_crea_nuovo_utente As Boolean
    Public fg_email_daDevice As Boolean
    ''' <summary>Same cycle as the other fg_req_ED_ flags: -1 idle, 0 to send, 1 sent, 2 done, 3 failed.</summary>
    Public fg_SetAlarm_measuresEmail As Integer
    ''' <summary>
    ''' These two fields have no initializer, so they start at 0. Other request fields, such as
    ''' SetNET_state and fg_req_NET_SearchDevices, are given -1 explicitly.
    ''' </summary>
    Public fg_req_ED_Set_email_device_list As Integer
    Public fg_req_ED_email_thdu As Integer
    ''' <summary>RF log times of the instruments before and after FormRF_LOG_time; the audit trail logs each pair.</summary>
    ''' <summary>Battery level texts in the user's language (CaricaStringhe_MDI sets them), shown for the battery measure.</summary>
    Public FULL_BATTERY As String
    Public HALF_BATTERY As String
    Public LOW_BATTERY As String
    ''' <summary>
    ''' Both arrays are Nothing until ReDim'd, and they are sized independently. Walking them entry
    ''' by entry to compare old and new values needs both to have the same length.
    ''' </summary>
    Public old_save_RF_LOG_time() As Struct_RF_LOG_time
    Public new_save_RF_LOG_time() As Struct_RF_LOG_time
    Public hid_name As String
    Public fg_auto As Boolean

    ''' <summary>
    ''' An = comparison under the default Option Compare Binary is exact and case-sensitive. A value
    ''' that differs from one of these constants only in letter case does not match it.
    ''' </summary>
    Public Const MODEL_HD35EDMNWTC As String = "HD35EDMNWTC"
    Public Const MODEL_HD35EDLMNWTC As String = "HD35EDLMNWTC"
    Public Const MODEL_HD35EDT As String = "HD35EDT"
    Public Const MODEL_HD35EDLT As String = "HD35EDLT"
    ''' <summary>
    ''' The value of MODEL_HD33T is a prefix of the value of MODEL_HD33T4b, so a StartsWith test for
    ''' MODEL_HD33T also accepts the 4b model. When matching by prefix, test the longer value first.
    ''' </summary>
    Public Const MODEL_HD33T As String = "HD33T"
    Public Const MODEL_HD33LT As String = "HD33LT"
    Public Const MODEL_HD33T4b As String = "HD33T4b"
    Public Const MODEL_HD33LT4b As String = "HD33LT4b"
    ''' <summary>
    ''' MODEL_HD501NTC, MODEL_HD50L1NTC and MODEL_HD50G1NTC differ by one letter after the first
    ''' four characters. A substring match on their common ending hits all three and other constants
    ''' that end the same way.
    ''' </summary>
    Public Const MODEL_HD501NTC As String = "HD501NTC"
    Public Const MODEL_HD50L1NTC As String = "HD50L1NTC"
    Public Const MODEL_HD50G1NTC As String = "HD50G1NTC"
    Public Const MODEL_HD5017PTC As String = "HD5017PTC"
    Public Const MODEL_HD50L17PTC As String = "HD50L17PTC"
    Public Const MODEL_HD50G17PTC As String = "HD50G17PTC"
    Public Const MODEL_HD5014bNTC As String = "HD5014bNTC"
    Public Const MODEL_HD50L14bNTC As String = "HD50L14bNTC"
    Public Const MODEL_HD50G14bNTC As String = "HD50G14bNTC"
    Public Const MODEL_HD5014b7PTC As String = "HD5014b7PTC"
    Public Const MODEL_HD50L14b7PTC As String = "HD50L14b7PTC"
    Public Const MODEL_HD50G14b7PTC As String = "HD50G14b7PTC"
    Public Const MODEL_HD35EDW1NLTC As String = "HD35EDW1NLTC"
    Public Const MODEL_HD35EDLW1NLTC As String = "HD35EDLW1NLTC"
    Public Const MODEL_HD35ED1NTC As String = "HD35ED1NTC"
    Public Const MODEL_HD35EDL1NTC As String = "HD35EDL1NTC"
    Public Const MODEL_LR351NTC As String = "LR351NTC"
    Public Const MODEL_LR35L1NTC As String = "LR35L1NTC"
    Public Const MODEL_HD35ED14bNTC As String = "HD35ED14bNTC"
    Public Const MODEL_HD35EDL14bNTC As String = "HD35EDL14bNTC"
    Public Const MODEL_HD35EDW1NTC As String = "HD35EDW1NTC"
    Public Const MODEL_HD35EDLW1NTC As String = "HD35EDLW1NTC"
    Public Const MODEL_LR35W1NTC As String = "LR35W1NTC"
    Public Const MODEL_LR35LW1NTC As String = "LR35LW1NTC"
    Public Const MODEL_HD35EDW14bNTC As String = "HD35EDW14bNTC"
    Public Const MODEL_HD35EDLW14bNTC As String = "HD35EDLW14bNTC"
    Public Const MODEL_HD35EDWRTC As String = "HD35EDWRTC"
    Public Const MODEL_HD35EDLWRTC As String = "HD35EDLWRTC"
    Public Const MODEL_HD35EDW1NRTC As String = "HD35EDW1NRTC"
    Public Const MODEL_HD35EDW7PRTC As String = "HD35EDW7PRTC"
    Public Const MODEL_HD35EDLW7PRTC As String = "HD35EDLW7PRTC"
    ''' <summary>
    ''' "/" cannot appear in a Visual Basic name, so the name uses "_" where the value has "/".
    ''' MODEL_HD35EDL1N_2TC holds "HD35EDL1N/2TC". Compare against the value, never the name.
    ''' </summary>
    Public Const MODEL_HD35EDL1N_2TC As String = "HD35EDL1N/2TC"
    ''' <summary>
    ''' Only the value carries the "/". Stripping "/" from a device string will not make it equal
    ''' any of these constants.
    ''' </summary>
    Public Const MODEL_HD35ED1N_2TC As String = "HD35ED1N/2TC"
    Public Const MODEL_HD35EDL1N_2TCV As String = "HD35EDL1N/2TCV"
    Public Const MODEL_HD35ED1N_2TCV As String = "HD35ED1N/2TCV"
    Public Const MODEL_HD35ED14b7PTC As String = "HD35ED14b7PTC"
    Public Const MODEL_HD35EDL14b7PTC As String = "HD35EDL14b7PTC"
    Public Const MODEL_HD35ED17PTC As String = "HD35ED17PTC"
    Public Const MODEL_HD35EDL17PTC As String = "HD35EDL17PTC"
    Public Const MODEL_HD35EDW17PTC As String = "HD35EDW17PTC"
    Public Const MODEL_HD35EDLW17PTC As String = "HD35EDLW17PTC"
    Public Const MODEL_HD35EDW1N7GTC As String = "HD35EDW1N7GTC"
    Public Const MODEL_HD35EDLW1N7GTC As String = "HD35EDLW1N7GTC"
    Public Const MODEL_HD35EDW1N_2TC As String = "HD35EDW1N/2TC"
    Public Const MODEL_HD35EDLW1N_2TC As String = "HD35EDLW1N/2TC"
    Public Const MODEL_HD35EDW1N7PRTC As String = "HD35EDW1N7PRTC"
    Public Const MODEL_HD35ED1NTV As String = "HD35ED1NTV"
    Public Const MODEL_HD35EDL1NTV As String = "HD35EDL1NTV"
    Public Const MODEL_LR351NTV As String = "LR351NTV"
    Public Const MODEL_LR35L1NTV As String = "LR35L1NTV"
    Public Const MODEL_HD35EDLW1NB As String = "HD35EDLW1NB"
    Public Const MODEL_HD501NTV As String = "HD501NTV"
    Public Const MODEL_HD50L1NTV As String = "HD50L1NTV"
    Public Const MODEL_HD50G1NTV As String = "HD50G1NTV"
    Public Const MODEL_HD5014bNTV As String = "HD5014bNTV"
    Public Const MODEL_HD50L14bNTV As String = "HD50L14bNTV"
    Public Const MODEL_HD50G14bNTV As String = "HD50G14bNTV"
    Public Const MODEL_HD35ED1NTVI As String = "HD35ED1NTVI"
    Public Const MODEL_HD35EDL1NTVI As String = "HD35EDL1NTVI"
    Public Const MODEL_LR351NTVI As String = "LR351NTVI"
    Public Const MODEL_LR35L1NTVI As String = "LR35L1NTVI"
    Public Const MODEL_HD35EDG1NTVI As String = "HD35EDG1NTVI"
    Public Const MODEL_HD35EDW1NTVI As String = "HD35EDW1NTVI"
    Public Const MODEL_HD35EDLW1NTVI As String = "HD35EDLW1NTVI"
    Public Const MODEL_LR35W1NTVI As String = "LR35W1NTVI"
    Public Const MODEL_LR35LW1NTVI As String = "LR35LW1NTVI"
    Public Const MODEL_HD35ED14bNTVI As String = "HD35ED14bNTVI"
    Public Const MODEL_HD35EDG14bNTVI As String = "HD35EDG14bNTVI"
    Public Const MODEL_HD35ED1NB As String = "HD35ED1NB"
    Public Const MODEL_HD35EDG1NB As String = "HD35EDG1NB"
    Public Const MODEL_LR351NB As String = "LR351NB"
    Public Const MODEL_LR35G1NB As String = "LR35G1NB"
    Public Const MODEL_HD35EDW1NBTV As String = "HD35EDW1NBTV"
    Public Const MODEL_HD35EDLW1NBTV As String = "HD35EDLW1NBTV"
    Public Const MODEL_HD35EDW1NB2TV As String = "HD35EDW1NB2TV"
    Public Const MODEL_HD35EDLW1NB2TV As String = "HD35EDLW1NB2TV"
    Public Const MODEL_HD501NBTV As String = "HD501NBTV"
    Public Const MODEL_HD50L1NBTV As String = "HD50L1NBTV"
    Public Const MODEL_HD501NB2TV As String = "HD501NB2TV"
    Public Const MODEL_HD50L1NB2TV As String = "HD50L1NB2TV"
    Public Const MODEL_HD50G1NBTV As String = "HD50G1NBTV"
    Public Const MODEL_HD50G1NB2TV As String = "HD50G1NB2TV"
    Public Const MODEL_HD5014bNBTV As String = "HD5014bNBTV"
    Public Const MODEL_HD50L14bNBTV As String = "HD50L14bNBTV"
    Public Const MODEL_HD5014bNB2TV As String = "HD5014bNB2TV"
    Public Const MODEL_HD50L14bNB2TV As String = "HD50L14bNB2TV"
    Public Const MODEL_HD50G14bNBTV As String = "HD50G14bNBTV"
    Public Const MODEL_HD50G14bNB2TV As String = "HD50G14bNB2TV"
    Public Const MODEL_HD35ED1N4r5TV As String = "HD35ED1N4r5TV"
    Public Const MODEL_HD35EDL1N4r5TV As String = "HD35EDL1N4r5TV"
    Public Const MODEL_HD35ED14bNTV As String = "HD35ED14bNTV"
    Public Const MODEL_HD35EDL14bNTV As String = "HD35EDL14bNTV"
    Public Const MODEL_HD35ED1N4r1TV As String = "HD35ED1N4r1TV"
    Public Const MODEL_HD35ED1N4r2TV As String = "HD35ED1N4r2TV"
    Public Const MODEL_HD35ED1N4r3TV As String = "HD35ED1N4r3TV"
    Public Const MODEL_HD35ED1N4r4TV As String = "HD35ED1N4r4TV"
    Public Const MODEL_HD35EDL1N4r1TV As String = "HD35EDL1N4r1TV"
    Public Const MODEL_HD35EDL1N4r2TV As String = "HD35EDL1N4r2TV"
    Public Const MODEL_HD35EDL1N4r3TV As String = "HD35EDL1N4r3TV"
    Public Const MODEL_HD35EDL1N4r4TV As String = "HD35EDL1N4r4TV"
    Public Const MODEL_HD35ED1N4r1ZTV As String = "HD35ED1N4r1ZTV"
    Public Const MODEL_HD35EDL1N4r1ZTV As String = "HD35EDL1N4r1ZTV"
    Public Const MODEL_HD501N4r1ZTV As String = "HD501N4r1ZTV"
    Public Const MODEL_HD50L1N4r1ZTV As String = "HD50L1N4r1ZTV"
    Public Const MODEL_HD50G1N4r1ZTV As String = "HD50G1N4r1ZTV"
    Public Const MODEL_HD501N4r1ZTC As String = "HD501N4r1ZTC"
    Public Const MODEL_HD50L1N4r1ZTC As String = "HD50L1N4r1ZTC"
    Public Const MODEL_HD50G1N4r1ZTC As String = "HD50G1N4r1ZTC"
    Public Const MODEL_HD501N4r1TV As String = "HD501N4r1TV"
    Public Const MODEL_HD50L1N4r1TV As String = "HD50L1N4r1TV"
    Public Const MODEL_HD50G1N4r1TV As String = "HD50G1N4r1TV"
    Public Const MODEL_HD501N4r1TC As String = "HD501N4r1TC"
    Public Const MODEL_HD50L1N4r1TC As String = "HD50L1N4r1TC"
    Public Const MODEL_HD50G1N4r1TC As String = "HD50G1N4r1TC"
    Public Const MODEL_HD501N4r4TV As String = "HD501N4r4TV"
    Public Const MODEL_HD50L1N4r4TV As String = "HD50L1N4r4TV"
    Public Const MODEL_HD50G1N4r4TV As String = "HD50G1N4r4TV"
    Public Const MODEL_HD501N4r4TC As String = "HD501N4r4TC"
    Public Const MODEL_HD50L1N4r4TC As String = "HD50L1N4r4TC"
    Public Const MODEL_HD50G1N4r4TC As String = "HD50G1N4r4TC"
    Public Const MODEL_LR351N4r1ZTV As String = "LR351N4r1ZTV"
    Public Const MODEL_LR35L1N4r1ZTV As String = "LR35L1N4r1ZTV"
    Public Const MODEL_LR351N4r1TV As String = "LR351N4r1TV"
    Public Const MODEL_LR351N4r2TV As String = "LR351N4r2TV"
    Public Const MODEL_LR351N4r3TV As String = "LR351N4r3TV"
    Public Const MODEL_LR351N4r4TV As String = "LR351N4r4TV"
    Public Const MODEL_LR35L1N4r1TV As String = "LR35L1N4r1TV"
    Public Const MODEL_LR35L1N4r2TV As String = "LR35L1N4r2TV"
    Public Const MODEL_LR35L1N4r3TV As String = "LR35L1N4r3TV"
    Public Const MODEL_LR35L1N4r4TV As String = "LR35L1N4r4TV"
    Public Const MODEL_HD35ED1NITV As String = "HD35ED1NITV"
    Public Const MODEL_HD35EDL1NITV As String = "HD35EDL1NITV"
    Public Const MODEL_HD35ED1NIUTV As String = "HD35ED1NIUTV"
    Public Const MODEL_HD35EDL1NIUTV As String = "HD35EDL1NIUTV"
    Public Const MODEL_HD35ED14bNITV As String = "HD35ED14bNITV"
    Public Const MODEL_HD35EDL14bNITV As String = "HD35EDL14bNITV"
    Public Const MODEL_HD35ED14bNIUTV As String = "HD35ED14bNIUTV"
    Public Const MODEL_HD35EDL14bNIUTV As String = "HD35EDL14bNIUTV"
    Public Const MODEL_HD35EDW1NTV As String = "HD35EDW1NTV"
    Public Const MODEL_HD35EDLW1NTV As String = "HD35EDLW1NTV"
    Public Const MODEL_LR35W1NTV As String = "LR35W1NTV"
    Public Const MODEL_LR35LW1NTV As String = "LR35LW1NTV"
    Public Const MODEL_HD35ED1NITCV As String = "HD35ED1NITCV"
    Public Const MODEL_HD35EDL1NITCV As String = "HD35EDL1NITCV"
    Public Const MODEL_HD35ED1NIUTCV As String = "HD35ED1NIUTCV"
    Public Const MODEL_HD35EDL1NIUTCV As String = "HD35EDL1NIUTCV"
    Public Const MODEL_HD35ED14bNITCV As String = "HD35ED14bNITCV"
    Public Const MODEL_HD35EDL14bNITCV As String = "HD35EDL14bNITCV"
    Public Const MODEL_HD35ED14bNIUTCV As String = "HD35ED14bNIUTCV"
    Public Const MODEL_HD35EDL14bNIUTCV As String = "HD35EDL14bNIUTCV"
    Public Const MODEL_HD35ED1NI2TCV As String = "HD35ED1NI2TCV"
    Public Const MODEL_HD35EDL1NI2TCV As String = "HD35EDL1NI2TCV"
    Public Const MODEL_HD35ED1NI2UTCV As String = "HD35ED1NI2UTCV"
    Public Const MODEL_HD35EDL1NI2UTCV As String = "HD35EDL1NI2UTCV"
    Public Const MODEL_HD35ED14bNI2TCV As String = "HD35ED14bNI2TCV"
    Public Const MODEL_HD35EDL14bNI2TCV As String = "HD35EDL14bNI2TCV"
    Public Const MODEL_HD35ED14bNI2UTCV As String = "HD35ED14bNI2UTCV"
    Public Const MODEL_HD35EDL14bNI2UTCV As String = "HD35EDL14bNI2UTCV"
    Public Const MODEL_HD35EDW1NI2TCV As String = "HD35EDW1NI2TCV"
    Public Const MODEL_HD35EDLW1NI2TCV As String = "HD35EDLW1NI2TCV"
    Public Const MODEL_HD35EDW1NBI2TCV As String = "HD35EDW1NBI2TCV"
    Public Const MODEL_HD35EDLW1NBI2TCV As String = "HD35EDLW1NBI2TCV"
    Public Const MODEL_HD35EDW1NBITCV As String = "HD35EDW1NBITCV"
    Public Const MODEL_HD35EDLW1NBITCV As String = "HD35EDLW1NBITCV"
    Public Const MODEL_HD35EDW1NB2I2TCV As String = "HD35EDW1NB2I2TCV"
    Public Const MODEL_HD35EDLW1NB2I2TCV As String = "HD35EDLW1NB2I2TCV"
    Public Const MODEL_HD35EDW1NB2ITCV As String = "HD35EDW1NB2ITCV"
    Public Const MODEL_HD35EDLW1NB2ITCV As String = "HD35EDLW1NB2ITCV"
    Public Const MODEL_HD501NI2TCV As String = "HD501NI2TCV"
    Public Const MODEL_HD50L1NI2TCV As String = "HD50L1NI2TCV"
    Public Const MODEL_HD50G1NI2TCV As String = "HD50G1NI2TCV"
    Public Const MODEL_HD501NITCV As String = "HD501NITCV"
    Public Const MODEL_HD50L1NITCV As String = "HD50L1NITCV"
    Public Const MODEL_HD50G1NITCV As String = "HD50G1NITCV"
    Public Const MODEL_HD5014bNI2TCV As String = "HD5014bNI2TCV"
    Public Const MODEL_HD50L14bNI2TCV As String = "HD50L14bNI2TCV"
    Public Const MODEL_HD50G14bNI2TCV As String = "HD50G14bNI2TCV"
    Public Const MODEL_HD5014bNITCV As String = "HD5014bNITCV"
    Public Const MODEL_HD50L14bNITCV As String = "HD50L14bNITCV"
    Public Const MODEL_HD50G14bNITCV As String = "HD50G14bNITCV"
    Public Const MODEL_HD501NBI2TCV As String = "HD501NBI2TCV"
    Public Const MODEL_HD50L1NBI2TCV As String = "HD50L1NBI2TCV"
    Public Const MODEL_HD50G1NBI2TCV As String = "HD50G1NBI2TCV"
    Public Const MODEL_HD501NBITCV As String = "HD501NBITCV"
    Public Const MODEL_HD50L1NBITCV As String = "HD50L1NBITCV"
    Public Const MODEL_HD50G1NBITCV As String = "HD50G1NBITCV"
    Public Const MODEL_HD501NB2I2TCV As String = "HD501NB2I2TCV"
    Public Const MODEL_HD50L1NB2I2TCV As String = "HD50L1NB2I2TCV"
    Public Const MODEL_HD50G1NB2I2TCV As String = "HD50G1NB2I2TCV"
    Public Const MODEL_HD501NB2ITCV As String = "HD501NB2ITCV"
    Public Const MODEL_HD50L1NB2ITCV As String = "HD50L1NB2ITCV"
    Public Const MODEL_HD50G1NB2ITCV As String = "HD50G1NB2ITCV"
    Public Const MODEL_HD5014bNBI2TCV As String = "HD5014bNBI2TCV"
    Public Const MODEL_HD50L14bNBI2TCV As String = "HD50L14bNBI2TCV"
    Public Const MODEL_HD50G14bNBI2TCV As String = "HD50G14bNBI2TCV"
    Public Const MODEL_HD5014bNBITCV As String = "HD5014bNBITCV"
    Public Const MODEL_HD50L14bNBITCV As String = "HD50L14bNBITCV"
    Public Const MODEL_HD50G14bNBITCV As String = "HD50G14bNBITCV"
    Public Const MODEL_HD5014bNB2I2TCV As String = "HD5014bNB2I2TCV"
    Public Const MODEL_HD50L14bNB2I2TCV As String = "HD50L14bNB2I2TCV"
    Public Const MODEL_HD50G14bNB2I2TCV As String = "HD50G14bNB2I2TCV"
    Public Const MODEL_HD5014bNB2ITCV As String = "HD5014bNB2ITCV"
    Public Const MODEL_HD50L14bNB2ITCV As String = "HD50L14bNB2ITCV"
    Public Const MODEL_HD50G14bNB2ITCV As String = "HD50G14bNB2ITCV"
    Public Const MODEL_HD35ED1NAB As String = "HD35ED1NAB"
    Public Const MODEL_HD35EDG1NAB As String = "HD35EDG1NAB"
    Public Const MODEL_HD35ED14bNAB As String = "HD35ED14bNAB"
    Public Const MODEL_HD35EDG14bNAB As String = "HD35EDG14bNAB"
    Public Const MODEL_HD35EDN_3TC As String = "HD35EDN/3TC"
    Public Const MODEL_HD35EDLN_3TC As String = "HD35EDLN/3TC"
    Public Const MODEL_HD35EDWN_3TC As String = "HD35EDWN/3TC"
    Public Const MODEL_HD35EDLWN_3TC As String = "HD35EDLWN/3TC"
    Public Const MODEL_HD35ED7P_1TC As String = "HD35ED7P/1TC"
    Public Const MODEL_HD35EDG7P_1TC As String = "HD35EDG7P/1TC"
    Public Const MODEL_HD35EDW7P_1TC As String = "HD35EDW7P/1TC"
    Public Const MODEL_HD35EDLW7P_1TC As String = "HD35EDLW7P/1TC"
    Public Const MODEL_HD35ED7P_2TC As String = "HD35ED7P/2TC"
    Public Const MODEL_HD35EDG7P_2TC As String = "HD35EDG7P/2TC"
    Public Const MODEL_HD35EDW7P_2TC As String = "HD35EDW7P/2TC"
    Public Const MODEL_HD35EDLW7P_2TC As String = "HD35EDLW7P/2TC"
    Public Const MODEL_HD35ED7P_3TC As String = "HD35ED7P/3TC"
    Public Const MODEL_HD35EDG7P_3TC As String = "HD35EDG7P/3TC"
    Public Const MODEL_HD35EDW7P_3TC As String = "HD35EDW7P/3TC"
    Public Const MODEL_HD35EDLW7P_3TC As String = "HD35EDLW7P/3TC"
    Public Const MODEL_LR357P_1TC As String = "LR357P/1TC"
    Public Const MODEL_LR35G7P_1TC As String = "LR35G7P/1TC"
    Public Const MODEL_LR357P_2TC As String = "LR357P/2TC"
    Public Const MODEL_LR35G7P_2TC As String = "LR35G7P/2TC"
    Public Const MODEL_LR357P_3TC As String = "LR357P/3TC"
    Public Const MODEL_LR35G7P_3TC As String = "LR35G7P/3TC"
    ''' <summary>
    ''' MODEL_HD35EDNTV lacks the "1" of MODEL_HD35ED1NTV, so an equality test cannot confuse them.
    ''' A test that ignores digits would merge them.
    ''' </summary>
    Public Const MODEL_HD35EDNTV As String = "HD35EDNTV"
    Public Const MODEL_HD35EDLNTV As String = "HD35EDLNTV"
    Public Const MODEL_HD35ED1TVI As String = "HD35ED1TVI"
    Public Const MODEL_HD35EDL1TVI As String = "HD35EDL1TVI"
    Public Const MODEL_HD35EDWNTV As String = "HD35EDWNTV"
    Public Const MODEL_HD35EDLWNTV As String = "HD35EDLWNTV"
    Public Const MODEL_LR35WNTV As String = "LR35WNTV"
    Public Const MODEL_LR35LWNTV As String = "LR35LWNTV"
    Public Const MODEL_HD35EDW1TVI As String = "HD35EDW1TVI"
    Public Const MODEL_HD35EDLW1TVI As String = "HD35EDLW1TVI"
    Public Const MODEL_HD35EDLW1NRTC As String = "HD35EDLW1NRTC"
    Public Const MODEL_HD35EDLW1N7PRTC As String = "HD35EDLW1N7PRTC"
    Public Const MODEL_HD35ED1N7PTC As String = "HD35ED1N7PTC"
    Public Const MODEL_HD35EDL1N7PTC As String = "HD35EDL1N7PTC"
    Public Const MODEL_HD35EDW1N7PTC As String = "HD35EDW1N7PTC"
    Public Const MODEL_HD35EDLW1N7PTC As String = "HD35EDLW1N7PTC"
    Public Const MODEL_HD35EDW14b7PTC As String = "HD35EDW14b7PTC"
    Public Const MODEL_HD35EDLW14b7PTC As String = "HD35EDLW14b7PTC"
    Public Const MODEL_HD35ED4r1TV As String = "HD35ED4r1TV"
    Public Const MODEL_HD35ED4r2TV As String = "HD35ED4r2TV"
    Public Const MODEL_HD35ED4r3TV As String = "HD35ED4r3TV"
    Public Const MODEL_HD35ED4r4TV As String = "HD35ED4r4TV"
    Public Const MODEL_HD35EDL4r1TV As String = "HD35EDL4r1TV"
    Public Const MODEL_HD35EDL4r2TV As String = "HD35EDL4r2TV"
    Public Const MODEL_HD35EDL4r3TV As String = "HD35EDL4r3TV"
    Public Const MODEL_HD35EDL4r4TV As String = "HD35EDL4r4TV"
    Public Const MODEL_HD35ED4r1ZTV As String = "HD35ED4r1ZTV"
    Public Const MODEL_HD35EDL4r1ZTV As String = "HD35EDL4r1ZTV"
    ''' <summary>
    ''' The value of MODEL_LR354r1Z starts with the whole value of MODEL_LR354R1, so a StartsWith
    ''' test on the shorter one matches both.
    ''' </summary>
    Public Const MODEL_LR354r1Z As String = "LR354r1Z"
    Public Const MODEL_LR35L4r1Z As String = "LR35L4r1Z"
    ''' <summary>
    ''' The name is written with an upper-case R and the value with a lower-case r. Visual Basic
    ''' names ignore case, but the value does not, so comparisons must use the constant and not a
    ''' re-typed copy.
    ''' </summary>
    Public Const MODEL_LR354R1 As String = "LR354r1"
    Public Const MODEL_LR354R2 As String = "LR354r2"
    Public Const MODEL_LR354R3 As String = "LR354r3"
    Public Const MODEL_LR354R4 As String = "LR354r4"
    Public Const MODEL_LR35L4R1 As String = "LR35L4r1"
    Public Const MODEL_LR35L4R2 As String = "LR35L4r2"
    Public Const MODEL_LR35L4R3 As String = "LR35L4r3"
    Public Const MODEL_LR35L4R4 As String = "LR35L4r4"
    Public Const MODEL_HD35EDW1TV As String = "HD35EDW1TV"
    Public Const MODEL_HD35EDLW1TV As String = "HD35EDLW1TV"
    Public Const MODEL_HD35ED1TV As String = "HD35ED1TV"
    Public Const MODEL_HD35EDL1TV As String = "HD35EDL1TV"
    Public Const MODEL_HD35EDWRPTC As String = "HD35EDWRPTC"
    Public Const MODEL_HD35EDLWRPTC As String = "HD35EDLWRPTC"
    ''' <summary>
    ''' Likewise "-" in a value becomes "_" in the name. MODEL_HD35EDWPTC_ALM holds
    ''' "HD35EDWPTC-ALM".
    ''' </summary>
    Public Const MODEL_HD35EDWPTC_ALM As String = "HD35EDWPTC-ALM"
    Public Const MODEL_HD35EDLWPTC_ALM As String = "HD35EDLWPTC-ALM"
    Public Const MODEL_HD35EDWNPTC As String = "HD35EDWNPTC"
    Public Const MODEL_HD35EDLWNPTC As String = "HD35EDLWNPTC"
    Public Const MODEL_HD35EDWPTC As String = "HD35EDWPTC"
    Public Const MODEL_HD35EDLWPTC As String = "HD35EDLWPTC"
    Public Const MODEL_LR35WPTC As String = "LR35WPTC"
    Public Const MODEL_LR35LWPTC As String = "LR35LWPTC"
    ''' <summary>
    ''' "-MB" becomes "_MB" in these names. The values keep the dash.
    ''' </summary>
    Public Const MODEL_HD35EDW_MB As String = "HD35EDW-MB"
    Public Const MODEL_HD35EDLW_MB As String = "HD35EDLW-MB"
    Public Const MODEL_LR35W_MB As String = "LR35W-MB"
    Public Const MODEL_LR35LW_MB As String = "LR35LW-MB"
    Public Const MODEL_HD50R_MB As String = "HD50R-MB"
    Public Const MODEL_HD33M_MB As String = "HD33M-MB"
    Public Const MODEL_HD33LM_MB As String = "HD33LM-MB"
    ''' <summary>
    ''' MODEL_HD35EDMP is one of several values that begin with the value of MODEL_HD35EDM, declared
    ''' further down. A prefix test on MODEL_HD35EDM also matches MODEL_HD35EDMT and
    ''' MODEL_HD35EDM1NRP.
    ''' </summary>
    Public Const MODEL_HD35EDMP As String = "HD35EDMP"
    Public Const MODEL_HD35EDLMP As String = "HD35EDLMP"
    Public Const MODEL_HD35EDLM1NRP As String = "HD35EDLM1NRP"
    Public Const MODEL_HD35EDM1NRP As String = "HD35EDM1NRP"
    Public Const MODEL_HD35EDLW1NPTC As String = "HD35EDLW1NPTC"
    Public Const MODEL_HD35EDW1NPTC As String = "HD35EDW1NPTC"
    Public Const MODEL_HD35EDLM1NP As String = "HD35EDLM1NP"
    Public Const MODEL_HD35EDM1NP As String = "HD35EDM1NP"
    Public Const MODEL_HD35EDM14bNRWD As String = "HD35EDM14bNRWD"
    Public Const MODEL_HD35EDLM14bNRWD As String = "HD35EDLM14bNRWD"
    Public Const MODEL_HD35EDM14bNRPWD As String = "HD35EDM14bNRPWD"
    Public Const MODEL_HD35EDLM14bNRPWD As String = "HD35EDLM14bNRPWD"
    Public Const MODEL_HD35EDH As String = "HD35EDH"
    Public Const MODEL_HD35EDGH As String = "HD35EDGH"
    Public Const MODEL_LR35H As String = "LR35H"
    Public Const MODEL_LR35GH As String = "LR35GH"
    Public Const MODEL_HD35EDW1NV As String = "HD35EDW1NV"
    Public Const MODEL_HD35EDLW1NV As String = "HD35EDLW1NV"
    Public Const MODEL_HD35EDWHE As String = "HD35EDWHE"
    Public Const MODEL_HD35EDLWHE As String = "HD35EDLWHE"
    ''' <summary>
    ''' The value of MODEL_HD35EDWH is a prefix of MODEL_HD35EDWHE's, and MODEL_HD35EDLWH's of
    ''' MODEL_HD35EDLWHE's.
    ''' </summary>
    Public Const MODEL_HD35EDWH As String = "HD35EDWH"
    Public Const MODEL_HD35EDLWH As String = "HD35EDLWH"
    Public Const MODEL_LR35WH As String = "LR35WH"
    Public Const MODEL_LR35LWH As String = "LR35LWH"
    Public Const MODEL_HD35EDLWK_4TC As String = "HD35EDLWK/4TC"
    Public Const MODEL_HD35EDWK_4TC As String = "HD35EDWK/4TC"

    ''' <summary>
    ''' The access-point names drop the "HD35" prefix that their values carry. MODEL_APW holds
    ''' "HD35APW".
    ''' </summary>
    Public Const MODEL_AP As String = "HD35AP"
    ''' <summary>
    ''' The value of MODEL_AP is a prefix of every other value in this group, and MODEL_APG's is a
    ''' prefix of MODEL_APGS's. A StartsWith test must try the longer values first.
    ''' </summary>
    Public Const MODEL_APG As String = "HD35APG"
    Public Const MODEL_AP3G As String = "HD35AP3G"
    Public Const MODEL_AP4G As String = "HD35AP4G"
    Public Const MODEL_APGS As String = "HD35APGS"
    Public Const MODEL_AP3GS As String = "HD35AP3GS"
    Public Const MODEL_AP4GS As String = "HD35AP4GS"
    Public Const MODEL_APW As String = "HD35APW"

    Public Const MODEL_APS As String = "HD35APS"
    Public Const MODEL_APR As String = "HD35APR"

    ''' <summary>
    ''' MODEL_RE shares only its first four characters with the MODEL_AP group, so a test on that
    ''' four-character prefix alone cannot tell the two families apart.
    ''' </summary>
    Public Const MODEL_RE As String = "HD35RE"


    ''' <summary>
    ''' The name is shorter than the value. The value has a dash and ends in ALM, and neither shows
    ''' in the name.
    ''' </summary>
    Public Const MODEL_HD35EDAL As String = "HD35ED-ALM"


    Public Const MODEL_HD35EDLWDPTC As String = "HD35EDLWDPTC"
    Public Const MODEL_HD35EDWDPTC As String = "HD35EDWDPTC"
    Public Const MODEL_LR35WDPTC As String = "LR35WDPTC"
    Public Const MODEL_LR35LWDPTC As String = "LR35LWDPTC"

    ''' <summary>
    ''' MODEL_HD35EDM's value begins MODEL_HD35EDMT, MODEL_HD35EDMP, MODEL_HD35EDMNWTC and several
    ''' more. With StartsWith, put it last.
    ''' </summary>
    Public Const MODEL_HD35EDM As String = "HD35EDM"
    Public Const MODEL_HD35EDLM As String = "HD35EDLM"
    Public Const MODEL_HD35EDMT As String = "HD35EDMT"
    Public Const MODEL_HD35EDLMT As String = "HD35EDLMT"
    Public Const MODEL_HD33MT As String = "HD33MT"
    Public Const MODEL_HD33LMT As String = "HD33LMT"

    Public Const MODEL_HD33MT4b As String = "HD33MT4b"
    Public Const MODEL_HD33LMT4b As String = "HD33LMT4b"

    Public Const MODEL_HD50GH As String = "HD50GH"
    Public Const MODEL_HD33LM As String = "HD33LM"
    ''' <summary>
    ''' MODEL_HD33M's value is a prefix of MODEL_HD33MT, MODEL_HD33M4b, MODEL_HD33MT4b and
    ''' MODEL_HD33M_MB ("HD33M-MB"), so only an exact comparison picks it alone.
    ''' </summary>
    Public Const MODEL_HD33M As String = "HD33M"
    Public Const MODEL_HD33LM4b As String = "HD33LM4b"
    Public Const MODEL_HD33M4b As String = "HD33M4b"

    ''' <summary>
    ''' HD208_TYPE has an underscore, while every HD208 model value further down has a dot after
    ''' HD208. The type text is therefore not a prefix of any model value.
    ''' </summary>
    Public Const HD208_TYPE As String = "HD_208"
    Public Const SD_TYPE As String = "SD"
    Public Const ED_TYPE As String = "ED"
    Public Const AL_TYPE As String = "AL"
    Public Const RE_TYPE As String = "RE"
    Public Const RW_TYPE As String = "RW"
    ''' <summary>
    ''' AP_TYPE "AP" is a prefix of APS_TYPE, APG_TYPE, APGS_TYPE, APW_TYPE and APR_TYPE, and "APG"
    ''' is a prefix of "APGS". ED_TYPE has the same text "ED" as the reply code ANS_ED.
    ''' </summary>
    Public Const AP_TYPE As String = "AP"
    Public Const APS_TYPE As String = "APS"
    Public Const APG_TYPE As String = "APG"
    Public Const APGS_TYPE As String = "APGS"
    Public Const APW_TYPE As String = "APW"
    Public Const APR_TYPE As String = "APR"

    ''' <summary>
    ''' The QUAL_ texts are upper case and QUAL_NAV contains a space, so trimming or splitting on
    ''' spaces changes it.
    ''' </summary>
    Public Const QUAL_ERR As String = "ERROR"
    Public Const QUAL_OVR As String = "OVERFLOW"
    Public Const QUAL_UND As String = "UNDERFLOW"
    Public Const QUAL_NAV As String = "NOT AVAILABLE"

    ''' <summary>
    ''' Both alarm texts end in " ALARM", so an EndsWith test cannot tell low from high. Only the
    ''' first word differs.
    ''' </summary>
    Public Const LOW_ALARM As String = "LOW ALARM"
    Public Const HIGH_ALARM As String = "HIGH ALARM"

    ''' <summary>
    ''' Each HD208 model has an _ABBREVIATO partner equal to the part after "HD208.".
    ''' MODEL_HD208_7PTC "HD208.7PTC" pairs with "7PTC". Add new models as a pair.
    ''' </summary>
    Public Const MODEL_HD208_N As String = "HD208.N"
    ''' <summary>
    ''' "HD208.N" is a prefix of the NTV, NTS, NTC and NTCI model values, and the abbreviation "N"
    ''' is a prefix of every abbreviation that starts with N. Prefix matching must test the longer
    ''' forms first.
    ''' </summary>
    Public Const MODEL_HD208_N_ABBREVIATO As String = "N"
    Public Const MODEL_HD208_NTV As String = "HD208.NTV"
    Public Const MODEL_HD208_NTV_ABBREVIATO As String = "NTV"
    Public Const MODEL_HD208_NTS As String = "HD208.NTS"
    Public Const MODEL_HD208_NTS_ABBREVIATO As String = "NTS"
    Public Const MODEL_HD208_NTC As String = "HD208.NTC"
    Public Const MODEL_HD208_NTC_ABBREVIATO As String = "NTC"
    Public Const MODEL_HD208_7PTC As String = "HD208.7PTC"
    Public Const MODEL_HD208_7PTC_ABBREVIATO As String = "7PTC"
    Public Const MODEL_HD208_1NTS As String = "HD208.1NTS"
    Public Const MODEL_HD208_1NTS_ABBREVIATO As String = "1NTS"
    Public Const MODEL_HD208_6PTC As String = "HD208.6PTC"
    Public Const MODEL_HD208_6PTC_ABBREVIATO As String = "6PTC"

    Public Const MODEL_HD208_6PTCI As String = "HD208.6PTCI"
    Public Const MODEL_HD208_6PTCI_ABBREVIATO As String = "6PTCI"
    Public Const MODEL_HD208_NTCI As String = "HD208.NTCI"
    Public Const MODEL_HD208_NTCI_ABBREVIATO As String = "NTCI"
    Public Const MODEL_HD208_7PTCI As String = "HD208.7PTCI"
    Public Const MODEL_HD208_7PTCI_ABBREVIATO As String = "7PTCI"
    Public Const MODEL_HD208_1NTV As String = "HD208.1NTV"
    Public Const MODEL_HD208_1NTV_ABBREVIATO As String = "1NTV"
    Public Const MODEL_HD208_1NTC As String = "HD208.1NTC"
    Public Const MODEL_HD208_1NTC_ABBREVIATO As String = "1NTC"
    Public Const MODEL_HD208_17PTC As String = "HD208.17PTC"
    Public Const MODEL_HD208_17PTC_ABBREVIATO As String = "17PTC"
    Public Const MODEL_HD208_1NTCI As String = "HD208.1NTCI"
    Public Const MODEL_HD208_1NTCI_ABBREVIATO As String = "1NTCI"
    Public Const MODEL_HD208_17PTCI As String = "HD208.17PTCI"
    Public Const MODEL_HD208_17PTCI_ABBREVIATO As String = "17PTCI"

    ''' <summary>
    ''' The three channel indexes are Strings, so array access needs a conversion first: CInt("2")
    ''' gives 2, while Nothing converts to 0.
    ''' </summary>
    Public indice_canale_rh As String
    Public indice_canale_temp_interna As String
    Public indice_canale_temp_esterna As String

    ''' <summary>
    ''' Several models carry a capacity of 0. Any code that divides by, or loops up to, one of these
    ''' values must handle zero.
    ''' </summary>
    Public Const MODEL_HD35EDMNWTC_flash_capacity As Integer = 0
    Public Const MODEL_HD35EDLMNWTC_flash_capacity As Integer = 0
    ''' <summary>
    ''' Several pairs drop from 22000 to 20000 when the name has 14b, such as ED1NTC and ED14bNTC or
    ''' EDW1NTC and EDW14bNTC. ED1NITV (20000) and ED14bNITV (36000) go the other way, so the name
    ''' does not predict the number.
    ''' </summary>
    Public Const MODEL_HD35ED1NTC_flash_capacity As Integer = 22000
    Public Const MODEL_HD35ED14bNTC_flash_capacity As Integer = 20000
    Public Const MODEL_HD35EDW1NTC_flash_capacity As Integer = 22000
    Public Const MODEL_HD35EDW14bNTC_flash_capacity As Integer = 20000
    Public Const MODEL_HD35EDWRTC_flash_capacity As Integer = 44000
    Public Const MODEL_HD35EDW1NRTC_flash_capacity As Integer = 22000
    Public Const MODEL_HD35EDW7PRTC_flash_capacity As Integer = 36000
    Public Const MODEL_HD35ED1N_2TC_flash_capacity As Integer = 20000
    Public Const MODEL_HD35EDW1N_2TC_flash_capacity As Integer = 20000
    Public Const MODEL_HD35EDW1N7PRTC_flash_capacity As Integer = 20000
    Public Const MODEL_HD35ED1NTV_flash_capacity As Integer = 22000
    Public Const MODEL_HD35ED14bNTV_flash_capacity As Integer = 20000

    Public Const MODEL_HD35ED1N4r1TV_flash_capacity As Integer = 20000
    Public Const MODEL_HD35ED1N4r2TV_flash_capacity As Integer = 20000
    Public Const MODEL_HD35ED1N4r3TV_flash_capacity As Integer = 20000
    Public Const MODEL_HD35ED1N4r4TV_flash_capacity As Integer = 20000

    Public Const MODEL_HD35ED1NITV_flash_capacity As Integer = 20000
    Public Const MODEL_HD35ED1NIUTV_flash_capacity As Integer = 32000
    Public Const MODEL_HD35ED14bNITV_flash_capacity As Integer = 36000
    Public Const MODEL_HD35ED14bNIUTV_flash_capacity As Integer = 28000

    Public Const MODEL_HD35EDW1NTV_flash_capacity As Integer = 22000
    Public Const MODEL_HD35ED1NAB_flash_capacity As Integer = 36000
    Public Const MODEL_HD35ED14bNAB_flash_capacity As Integer = 32000

    ''' <summary>
    ''' Three capacities in this group are 0, while MODEL_HD35EDWN_3TC_flash_capacity is 44000. The
    ''' group's values are not uniform.
    ''' </summary>
    Public Const MODEL_HD35ED7P_3TC_flash_capacity As Integer = 0
    Public Const MODEL_HD35EDN_3TC_flash_capacity As Integer = 0
    Public Const MODEL_HD35EDWN_3TC_flash_capacity As Integer = 44000
    Public Const MODEL_HD35EDW7P_3TC_flash_capacity As Integer = 0

    Public Const MODEL_HD35ED1NTVI_flash_capacity As Integer = 22000
    Public Const MODEL_HD35ED14bNTVI_flash_capacity As Integer = 20000
    Public Const MODEL_HD35EDW1NTVI_flash_capacity As Integer = 22000


    ''' <summary>
    ''' The HD35EDH capacities fall from 74000 to 36000 as the suffix lists more AN and CNT parts.
    ''' </summary>
    Public Const MODEL_HD35EDH_1AN_flash_capacity As Integer = 74000 '2h
    ''' <summary>
    ''' One CNT part costs as much as one more AN part here: 1CNT equals 2AN at 56000, 1AN_1CNT
    ''' equals 3AN at 44000, and 2AN_1CNT drops to 36000.
    ''' </summary>
    Public Const MODEL_HD35EDH_2AN_flash_capacity As Integer = 56000 '2h
    Public Const MODEL_HD35EDH_3AN_flash_capacity As Integer = 44000 '2h
    Public Const MODEL_HD35EDH_1CNT_flash_capacity As Integer = 56000 '2h
    Public Const MODEL_HD35EDH_1AN_1CNT_flash_capacity As Integer = 44000 '2h
    Public Const MODEL_HD35EDH_2AN_1CNT_flash_capacity As Integer = 36000 '2h

    ''' <summary>
    ''' Another 0 capacity, so the zero rule above applies to it too.
    ''' </summary>
    Public Const MODEL_HD35EDW1NV_flash_capacity As Integer = 0
    Public Const MODEL_HD35EDMETEO_flash_capacity As Integer = 28000


    Public TimeServer As String

    ''' <summary>
    ''' N_MISURE_X_RECORD is 10, while NUMERO_MISURE above is 35. They are separate constants.
    ''' </summary>
    Public Const N_MISURE_X_RECORD As Integer = 10
    Public Structure IntestazioneStruct
        ''' <summary>
        ''' IntestazioneStruct has eight String fields and IntestStruct below has five. The names
        ''' are close, so check which shape an array is declared with.
        ''' </summary>
        Public nomeTavola As String
        Public freqAcq As String
        Public timeBase As String
        Public tipoMisura As String
        Public nomeVar As String
        Public famAppartenenza As String
        Public chanInput As String
        Public unitaMisVar As String
    End Structure

    Public Structure IntestStruct
        ''' <summary>
        ''' The five header slots are fixed fields. varIntestazione, varIntestazioneMAX and
        ''' varIntestazioneMIN further down are arrays of this shape.
        ''' </summary>
        Public HeaderFirst As String
        Public HeaderSecond As String
        Public HeaderThird As String
        Public HeaderFourth As String
        Public HeaderFifth As String
    End Structure

    Public Structure Info
        ''' <summary>
        ''' InstrCode is the one numeric field of Info. The calibration date InstrDataCal is text.
        ''' InfoStrumento further down holds one instance.
        ''' </summary>
        Public InstrCode As Integer
        Public InstrModel As String
        Public InstrType As String
        Public InstrSN As String
        Public InstrFirmVer As String
        Public InstrDataCal As String
        Public UserID As String
    End Structure

    Public Structure InfoS
        ''' <summary>
        ''' InfoS has no model field, unlike Info above. Strumento further down holds one instance
        ''' of it.
        ''' </summary>
        Public Tipo As String
        Public FW_VerData As String
        Public CAL_Data_Fab As String
        Public CAL_Data_Ut As String
        Public SN As String
        Public UserID As String
    End Structure

    Public Structure InfoStato
        ''' <summary>
        ''' InfoStato has four Booleans, all False until set. The global stato holds one instance.
        ''' </summary>
        Public temp_corr As Boolean
        Public user_corr As Boolean
        Public log_act As Boolean
        Public log_dil As Boolean
    End Structure

    Public Structure Info_stat
        ''' <summary>
        ''' Info_stat has fourteen fields, and the statistics s_max to s_mkt are all text. Sorting
        ''' or summing them needs conversion, because "10" sorts before "9" as text.
        ''' </summary>
        Public s_name As String
        Public s_label As String
        Public s_datetime As String
        Public s_type As String
        Public s_um As String
        Public s_res As String
        Public s_max As String
        Public s_min As String
        Public s_avg As String
        Public s_std As String
        Public s_max_min As String
        Public s_max_avg As String
        Public s_avg_min As String
        Public s_mkt As String
    End Structure

    Public Structure Rec1
        ''' <summary>
        ''' Rec1 pairs a Double value with a text qualifier. A value of 0 looks the same whether it
        ''' was measured or never set, so the qualifier is the only place to tell them apart.
        ''' </summary>
        Public meas_val As Double
        Public meas_qual As String
    End Structure

    Public Structure RecT
        ''' <summary>
        ''' present is False by default, so a RecT that was never filled reads as not present.
        ''' RecordMonitor further down is an array of this shape.
        ''' </summary>
        Public present As Boolean
        Public label As String
        Public unitMeas As String
        Public val As Double
        Public qual As String
    End Structure

    Public Structure StringChek
        ''' <summary>
        ''' StringChek pairs a text with a flag. FileNameLogo further down holds one.
        ''' </summary>
        Public nome As String
        Public flag As Boolean
    End Structure


    ''' <summary>
    ''' ERRORCODE "Error Code" and the firmware tag ERRCODE "Err Code" below are different texts. Do
    ''' not substitute one for the other.
    ''' </summary>
    Public Const ERRORCODE As String = "Error Code"
    Public Const SAMPLEONE As String = "sampleone"
    Public Const SAMPLEAVG As String = "sampleavg"
    ''' <summary>
    ''' "samplemax" is a prefix of SAMPLEMAX_Instant's "samplemax instant", and "samplemin" of
    ''' SAMPLEMIN_Instant's. StartsWith must test the instant forms first.
    ''' </summary>
    Public Const SAMPLEMAX As String = "samplemax"
    Public Const SAMPLEMIN As String = "samplemin"
    Public Const SAMPLETOT As String = "sampletot"
    Public Const SAMPLESTD As String = "samplestd"
    Public Const SAMPLEMAX_Instant As String = "samplemax instant"
    Public Const SAMPLEMIN_Instant As String = "samplemin instant"
    Public Const SAMPLEALMHL As String = "samplealmhl"
    ''' <summary>
    ''' THERMOCOUPLES is a prefix of every THERMOCOUPLES_ value below, so StartsWith(THERMOCOUPLES)
    ''' matches all eight types.
    ''' </summary>
    Public Const THERMOCOUPLES As String = "Thermocouples"
    ''' <summary>
    ''' GENERICO is capitalized, unlike the lower-case sample tags above. A case-sensitive match
    ''' must keep the capital G.
    ''' </summary>
    Public Const GENERICO As String = "Generico" 'configurabile NTC PT100 HYT RH
    Public Const NTCBETA As String = "NTC beta"
    ''' <summary>
    ''' NTCBETA and ntc_BETA differ only in letter case, so both spellings are kept as separate
    ''' constants.
    ''' </summary>
    Public Const ntc_BETA As String = "ntc beta"
    ''' <summary>
    ''' Each thermocouple text has two spaces before the type letter ("Thermocouples  K"). A lookup
    ''' built with a single space will not match.
    ''' </summary>
    Public Const THERMOCOUPLES_K As String = "Thermocouples  K"
    Public Const THERMOCOUPLES_J As String = "Thermocouples  J"
    Public Const THERMOCOUPLES_T As String = "Thermocouples  T"
    Public Const THERMOCOUPLES_N As String = "Thermocouples  N"
    Public Const THERMOCOUPLES_R As String = "Thermocouples  R"
    Public Const THERMOCOUPLES_S As String = "Thermocouples  S"
    Public Const THERMOCOUPLES_B As String = "Thermocouples  B"
    Public Const THERMOCOUPLES_E As String = "Thermocouples  E"
    ''' <summary>
    ''' Each Pt100 value has a space before the slash, as in "Pt100 /1". A text built without that
    ''' space will not match.
    ''' </summary>
    Public Const PT100_1 As String = "Pt100 /1"
    Public Const PT100_2 As String = "Pt100 /2"
    Public Const PT100_3 As String = "Pt100 /3"
    ''' <summary>
    ''' HD2003SPEED and HD2003_1SPEED share the characters up to their model digits. A prefix test
    ''' on the shorter model text matches both, and only the whole value separates them.
    ''' </summary>
    Public Const HD2003SPEED As String = "HD2003 SpeedWind"
    Public Const HD2003DIREC As String = "HD2003 Direction"
    Public Const HD2003PRESS As String = "HD2003 Pressure"
    Public Const HD2003TEMPE As String = "HD2003 Temperature"
    Public Const HD2003RHUM As String = "HD2003 R. Humidity"
    Public Const HD2003_1SPEED As String = "HD2003.1 SpeedWind"
    Public Const HD2003_1DIREC As String = "HD2003.1 Direction"
    Public Const RAINGAUGES As String = "Rain Gauges"
    ''' <summary>
    ''' The HD523D147 values and HD523DSPEED and HD523DDIREC begin with the same six characters.
    ''' Only the full value separates the two groups.
    ''' </summary>
    Public Const HD523D147SPEED As String = "HD523D147 SpeedWind"
    Public Const HD523D147DIREC As String = "HD523D147 Direction"
    Public Const HD523D147PRESS As String = "HD523D147 Pressure"
    Public Const HD523D147TEMPE As String = "HD523D147 Temperature"
    Public Const HD523D147RHUM As String = "HD523D147 R. Humidity"
    Public Const HD523DSPEED As String = "HD523D SpeedWind"
    Public Const HD523DDIREC As String = "HD523D Direction"

    ''' <summary>
    ''' "UNI1" is a prefix of "UNI10" to "UNI16", so StartsWith(UNI1) matches seven values. Use an
    ''' exact comparison here.
    ''' </summary>
    Public Const UNI1 As String = "UNI1"
    Public Const UNI2 As String = "UNI2"
    Public Const UNI3 As String = "UNI3"
    Public Const UNI4 As String = "UNI4"
    Public Const UNI5 As String = "UNI5"
    Public Const UNI6 As String = "UNI6"
    Public Const UNI7 As String = "UNI7"
    Public Const UNI8 As String = "UNI8"
    Public Const UNI9 As String = "UNI9"
    Public Const UNI10 As String = "UNI10"
    Public Const UNI11 As String = "UNI11"
    Public Const UNI12 As String = "UNI12"
    Public Const UNI13 As String = "UNI13"
    Public Const UNI14 As String = "UNI14"
    Public Const UNI15 As String = "UNI15"
    Public Const UNI16 As String = "UNI16"
    Public Const BIP1 As String = "BIP1"
    Public Const BIP2 As String = "BIP2"
    Public Const BIP3 As String = "BIP3"
    Public Const BIP4 As String = "BIP4"
    Public Const BIP5 As String = "BIP5"
    Public Const BIP6 As String = "BIP6"
    Public Const BIP7 As String = "BIP7"
    Public Const BIP8 As String = "BIP8"
    ''' <summary>
    ''' The values have spaces that the names lack: "PULSE 1", "SW IN 1", "COM AUX", "COM 485".
    ''' </summary>
    Public Const PULSE1 As String = "PULSE 1"
    Public Const PULSE2 As String = "PULSE 2"
    Public Const SWIN1 As String = "SW IN 1"
    Public Const SWIN2 As String = "SW IN 2"
    Public Const COMAUX As String = "COM AUX"
    Public Const COM485 As String = "COM 485"


    ''' <summary>
    ''' Each cod_ value is the string code for the text constant of the same name above.
    ''' cod_SAMPLEONE "1" pairs with SAMPLEONE "sampleone". The two max/min-instant entries are the
    ''' exception by name: SAMPLEMAX_Instant pairs with cod_SAMPLEMAX_ConIstante "7", and
    ''' SAMPLEMIN_Instant with "8".
    ''' </summary>
    Public Const cod_SAMPLEONE As String = "1"
    Public Const cod_SAMPLEAVG As String = "2"
    Public Const cod_SAMPLEMAX As String = "3"
    Public Const cod_SAMPLEMIN As String = "4"
    Public Const cod_SAMPLETOT As String = "5"
    Public Const cod_SAMPLESTD As String = "6"
    Public Const cod_SAMPLEMAX_ConIstante As String = "7"
    Public Const cod_SAMPLEMIN_ConIstante As String = "8"
    Public Const cod_SAMPLEALMHL As String = "9"

    ''' <summary>
    ''' Input codes are two characters, and the first one groups the family. "2x" covers the
    ''' thermocouples K through E (21 to 28) and "3x" the Pt100 variants. UNI1 to UNI16 run from
    ''' "71" to "86", so UNI10 is "80", not "7A". BIP1 to BIP8 are "91" to "98", and letters start
    ''' the last groups ("A1", "B1", "C1"). All codes are Strings, so "00" and "0" are different.
    ''' </summary>
    Public Const cod_GENERICO As String = "00"
    Public Const cod_NTCBETA As String = "11"
    Public Const cod_THERMOCOUPLES_K As String = "21"
    Public Const cod_THERMOCOUPLES_J As String = "22"
    Public Const cod_THERMOCOUPLES_T As String = "23"
    Public Const cod_THERMOCOUPLES_N As String = "24"
    Public Const cod_THERMOCOUPLES_R As String = "25"
    Public Const cod_THERMOCOUPLES_S As String = "26"
    Public Const cod_THERMOCOUPLES_B As String = "27"
    Public Const cod_THERMOCOUPLES_E As String = "28"
    Public Const cod_PT100_1 As String = "31"
    Public Const cod_PT100_2 As String = "32"
    Public Const cod_PT100_3 As String = "33"
    ''' <summary>
    ''' The "4x" codes go to the HD2003 texts and "5x" to the HD2003_1 texts. The "6x" family mixes
    ''' RAINGAUGES ("61") with the HD523D147 and HD523D texts ("62" to "68").
    ''' </summary>
    Public Const cod_HD2003SPEED As String = "41"
    Public Const cod_HD2003DIREC As String = "42"
    Public Const cod_HD2003PRESS As String = "43"
    Public Const cod_HD2003TEMPE As String = "44"
    Public Const cod_HD2003RHUM As String = "45"
    Public Const cod_HD2003_1SPEED As String = "51"
    Public Const cod_HD2003_1DIREC As String = "52"
    Public Const cod_RAINGAUGES As String = "61"
    Public Const cod_HD523D147SPEED As String = "62"
    Public Const cod_HD523D147DIREC As String = "63"
    Public Const cod_HD523D147PRESS As String = "64"
    Public Const cod_HD523D147TEMPE As String = "65"
    Public Const cod_HD523D147RHUM As String = "66"
    Public Const cod_HD523DSPEED As String = "67"
    Public Const cod_HD523DDIREC As String = "68"

    Public Const cod_UNI1 As String = "71"
    Public Const cod_UNI2 As String = "72"
    Public Const cod_UNI3 As String = "73"
    Public Const cod_UNI4 As String = "74"
    Public Const cod_UNI5 As String = "75"
    Public Const cod_UNI6 As String = "76"
    Public Const cod_UNI7 As String = "77"
    Public Const cod_UNI8 As String = "78"
    Public Const cod_UNI9 As String = "79"
    Public Const cod_UNI10 As String = "80"
    Public Const cod_UNI11 As String = "81"
    Public Const cod_UNI12 As String = "82"
    Public Const cod_UNI13 As String = "83"
    Public Const cod_UNI14 As String = "84"
    Public Const cod_UNI15 As String = "85"
    Public Const cod_UNI16 As String = "86"
    Public Const cod_BIP1 As String = "91"
    Public Const cod_BIP2 As String = "92"
    Public Const cod_BIP3 As String = "93"
    Public Const cod_BIP4 As String = "94"
    Public Const cod_BIP5 As String = "95"
    Public Const cod_BIP6 As String = "96"
    Public Const cod_BIP7 As String = "97"
    Public Const cod_BIP8 As String = "98"
    Public Const cod_PULSE1 As String = "A1"
    Public Const cod_PULSE2 As String = "A2"
    Public Const cod_SWIN1 As String = "B1"
    Public Const cod_SWIN2 As String = "B2"
    Public Const cod_COMAUX As String = "C1"
    Public Const cod_COM485 As String = "C2"


    ''' <summary>
    ''' Serial speeds in bits per second: 115200 and 38400.
    ''' </summary>
    Public Const HIGH_BAUDRATE As Integer = 115200
    Public Const LOW_BAUDRATE As Integer = 38400


    ' Tag per file SetupLab
    Public Const DLTYPE As String = "[DLType:"
    ''' <summary>
    ''' SCARTA is a complete tag, brackets included, in lower case.
    ''' </summary>
    Public Const SCARTA As String = "[scarta]"
    ' Tag del firmware con traduzione
    Public Const ERRCODE As String = "Err Code"
    ''' <summary>
    ''' Square brackets let a reserved Visual Basic word (Date, Loop, End, If, Then, GoTo, For, To,
    ''' Next, GoSub, Return, Const) be used as a constant name. The values themselves are plain
    ''' lower-case tag words, apart from "Date".
    ''' </summary>
    Public Const [DATE] As String = "Date"
    ''' <summary>
    ''' The info tags are the single characters "{" and "}", so a text search for them also hits any
    ''' brace elsewhere in the same line.
    ''' </summary>
    Public Const TAG_START_INFO As String = "{"
    Public Const TAG_END_INFO As String = "}"
    Public Const [LOOP] As String = "loop"
    ''' <summary>
    ''' ENDLOOP "endloop" starts with [END] "end" and ends with [LOOP] "loop". ENDCOLLECTION
    ''' contains COLLECTION. A StartsWith or Contains test must try the longer tags first.
    ''' </summary>
    Public Const ENDLOOP As String = "endloop"
    Public Const DELAY As String = "delay"
    Public Const TIMESPEND As String = "timespend"
    Public Const MEMORYTABLE As String = "memorytable"
    Public Const UNIVOLT As String = "univolt"
    Public Const BIPVOLT As String = "bipvolt"
    Public Const BATTERY As String = "battery"
    Public Const PORTIO As String = "portio"
    Public Const ADDPULSE As String = "addpulse"
    Public Const RES2WDIV As String = "res2wdiv"
    Public Const RES4WDIV As String = "res4wdiv"
    Public Const PTX As String = "ptx"
    Public Const TC As String = "tc"
    Public Const COLLECTION As String = "collection"
    Public Const ENDCOLLECTION As String = "endcollection"
    Public Const LEGGIFLASH As String = "leggiflash"
    Public Const MONITORING As String = "monitoring"
    Public Const SERIALCHANNEL As String = "serialchannel"
    ''' <summary>
    ''' NTC "ntc" is a prefix of ntc_BETA "ntc beta", so the beta tag must be tested first.
    ''' </summary>
    Public Const NTC As String = "ntc"
    Public Const [END] As String = "end"
    Public Const [IF] As String = "if"
    Public Const [THEN] As String = "then"
    ''' <summary>
    ''' [GOTO] "goto" contains [TO] "to", so a Contains test for "to" also fires on every goto.
    ''' </summary>
    Public Const [GOTO] As String = "goto"
    Public Const [FOR] As String = "for"
    Public Const [TO] As String = "to"
    Public Const [NEXT] As String = "next"
    Public Const [GOSUB] As String = "gosub"
    Public Const [RETURN] As String = "return"
    ''' <summary>
    ''' These tags keep their leading "#", so a match against "const" without the "#" will not hit.
    ''' </summary>
    Public Const [CONST] As String = "#const"
    Public Const UNIT As String = "#unit"
    ''' <summary>
    ''' NONE is four hyphens, not a word, so it does not pair with any of the tags above.
    ''' </summary>
    Public Const NONE As String = "----"
    ''' <summary>
    ''' UNIT, CHANNEL and [CONST] all start with "#", so a test for "#" alone cannot tell them
    ''' apart.
    ''' </summary>
    Public Const CHANNEL As String = "#ch"


    ''' <summary>
    ''' model is an array with no size, so it is Nothing until assigned.
    ''' </summary>
    Public model() As String

    ''' <summary>
    ''' TIMEOUT (180) and CONST_TIMEOUT (10) are separate constants, and SerialTimeOut is a variable
    ''' that starts at 0.
    ''' </summary>
    Public Const TIMEOUT As Integer = 180
    ''' <summary>
    ''' 250 lies inside Info_NET's second bound of 255, so indexes 0 to 250 taken from this limit
    ''' are valid there.
    ''' </summary>
    Public Const ADDRESS_ULTIMO_DISPOSITIVO As Integer = 250
    ''' <summary>
    ''' Integer state values 0 to 3. An Integer that has not been assigned starts at 0, which equals
    ''' NON_CONNESSO.
    ''' </summary>
    Public Const NON_CONNESSO As Integer = 0
    Public Const IN_CONNESSIONE As Integer = 1
    Public Const CONNESSO As Integer = 2
    Public Const WAIT As Integer = 3

    ''' <summary>
    ''' Despite the upper-case names these are variables, not constants, and they read 0 until
    ''' assigned. A value multiplied by either before then becomes 0.
    ''' </summary>
    Public FATTORE_CONVERSIONE_PRESSIONE As Double
    Public FATTORE_CONVERSIONE_ALTEZZA As Double
    Public ValCO2 As Double
    ''' <summary>
    ''' Declared without New, so this is Nothing until created. Calling Append before that throws
    ''' NullReferenceException.
    ''' </summary>
    Public stringRx As Text.StringBuilder
    Public Radice As String
    ''' <summary>
    ''' Kept as text ("20"). Convert it before any arithmetic or numeric comparison.
    ''' </summary>
    Public Const DELTA_MINIMO_AUTOSTART As String = "20"
    Public model_name_high As String
    Public model_name_low As String
    Public firmware_ver As String
    Public factoryCalDate As String
    Public userCalDate As String
    Public sernum_rx As String
    Public UserId As String
    Public Language As String
    Public NomeFile As String
    Public NomeFileReport As String
    Public tipoForm As Integer
    Public Agg_SW_Eseguito As Boolean
    Public fg_about As Boolean
    Public FileNomeReportVisualizza As String
    Public TipoRichiesta As Integer
    Public devNum As Integer
    Public hUSBDevice As Integer
    Public hUSBDevice2 As Integer
    Public Status As Integer
    Public SpeedDevice As Integer
    Public SpeedLock As Integer
    Public DeviceNum As Integer
    Public SerialLength2 As Integer
    Public SerialLingthProduct As Integer
    Public NewSerialNumber As String
    Public NewSerialProduct As String
    Public NewPid As Integer
    Public Pid2 As Integer
    ''' <summary>
    ''' CodTex is typed As Object. Member calls on it are late-bound, compile only with Option
    ''' Strict Off, and are resolved at run time.
    ''' </summary>
    Public CodTex As Object
    Public numDevices As Integer
    Public MenuHelp As Integer
    Public CR As String
    ''' <summary>
    ''' encoding is Nothing until created. An ASCIIEncoding turns every character above code 127
    ''' into "?", so DEG_C's "°C" becomes "?C".
    ''' </summary>
    Public encoding As Text.ASCIIEncoding
    Public ProductNameString As String
    Public SerialNumberString As String
    Public Intestazione As String
    Public strPressDiff As String
    Public strWindSpeed As String
    Public strWindAzimuth As String
    Public strT As String
    Public strRH As String
    Public strAtmPressure As String
    Public strPyranometer As String
    Public strLuxmeter As String
    Public strCO As String
    Public strCO2 As String
    Public strFrequency As String
    Public strIntLux As String
    Public strWindSpeed_AVG As String
    Public strWindAzimuth_AVG As String
    Public strAH As String
    Public strDP As String
    Public strWindWrapAround As String
    Public strPvp As String
    Public strMR As String
    Public strTwet As String
    Public strSonicTempX As String
    Public strSonicTempY As String
    Public strSonicSpeed As String
    Public strCompass As String
    Public umW As String
    Public umT As String
    Public umP As String
    Public um_WindAzimuth As String
    Public um_SonicTempX As String
    Public um_SonicTempY As String
    Public um_RH As String
    Public um_Pyranometer As String
    Public um_AH As String
    ''' <summary>
    ''' CONST_TIMEOUT is a fixed 10. SerialTimeOut next to it is a variable that starts at 0 and is
    ''' not set from the constant.
    ''' </summary>
    Public Const CONST_TIMEOUT As Integer = 10
    Public SerialTimeOut As Integer

    Public fg_FreqMonitor_RA As Boolean
    Public fg_StartMonitor_S2 As Boolean
    Public fg_StopMonitor_S0 As Boolean
    Public fg_leggiClock_FA As Boolean
    Public fg_scriviClock_FA As Boolean
    Public fg_dump_KS As Boolean
    Public fg_dump_KST As Boolean
    Public fg_avvioDump_KR As Boolean
    Public fg_eraseMemory_KE As Boolean
    Public fg_stato_RS As Boolean
    Public fg_leggiAutoStart_FS As Boolean
    Public fg_Info_Connessione As Boolean
    Public fg_StopAutoStart_KZ As Boolean
    Public fg_taratura_33 As Boolean
    Public fg_taratura_75 As Boolean
    Public fg_taratura_CO2_400 As Boolean
    Public fg_taratura_CO2_0 As Boolean
    Public SensibilitaCO_Letta As String
    ''' <summary>
    ''' fg_RichiestaCampione_S1 is an Integer among Booleans, so a test against True does not fit
    ''' it.
    ''' </summary>
    Public fg_RichiestaCampione_S1 As Integer
    Public fg_tasto_rapido As Boolean
    Public fg_rich_LogON As Boolean
    Public fg_rich_LogOFF As Boolean
    Public fg_CAL As Boolean
    Public fg_FACTORY As Boolean
    Public fg_info As Boolean
    Public fg_Abort_Dump As Boolean
    Public fg_Rx_KS As Boolean
    Public fg_Rx_KR As Boolean
    Public fg_SaveMonitor As Boolean
    Public monitorON As Boolean
    Public fg_StrumentoConnesso As Boolean
    Public fg_clockSet As Boolean
    ''' <summary>
    ''' fg_Rx is an Integer, unlike the fg_Rx_KS and fg_Rx_KR Booleans above.
    ''' </summary>
    Public fg_Rx As Integer
    Public aprFileAutomatico As Integer
    Public IndiceSessioniDump As Integer
    Public ElencoFileDump As String
    Public DirectoryIni As String
    Public DirectoryDati As String
    Public DirectorySaveLogging As String
    Public DataAutoStart As String
    Public DurataLogging As String
    Public Pressione As String
    Public avvia_pressione As Boolean
    Public avvia_log As Boolean
    Public fg_logDil As Boolean
    Public fg_compTemperatura As Boolean
    Public fg_user_corr As Boolean
    Public fg_scriviSetup_DS As Boolean
    Public dataLogDil As String
    Public scriviUserID As String
    Public TextLogDil As String
    Public pathGRAPH As String
    Public pathXML As String
    Public pathTabellaXML As String
    Public nCurveG As Integer
    ''' <summary>
    ''' fg_graph and the three strNameG, strVarG, strUnitG arrays are Nothing and are each sized on
    ''' their own. Setting nCurveG does not resize them.
    ''' </summary>
    Public fg_graph() As Boolean
    Public strNameG() As String
    Public strVarG() As String
    Public strUnitG() As String
    ''' <summary>
    ''' stato and Strumento are structure values, so their fields exist at once with default values
    ''' and no New is needed.
    ''' </summary>
    Public stato As InfoStato
    Public Strumento As InfoS
    Public TipoStrumento As String
    Public TipoUserCal As Integer
    Public vect_sec() As Integer
    ''' <summary>
    ''' vect_durata_log(0) holds one element, at index 0. Growing it with ReDim drops that element
    ''' unless Preserve is used.
    ''' </summary>
    Public vect_durata_log(0) As String
    Public strDurata As String
    Public TextInfoStrumento As String
    Public fg_setup As Boolean
    Public fg_monitor As Boolean
    Public SetupPressione As String
    ''' <summary>
    ''' SetupFrequenzaAcquisizione and SetupDurataLogging are Integers, while DurataLogging and
    ''' SetupPressione are Strings. Copying between them needs conversion.
    ''' </summary>
    Public SetupFrequenzaAcquisizione As Integer
    Public SetupDurataLogging As Integer
    Public SetupUserID As String
    Public VettoreNomeFileDump() As String
    Public VisualizzazioneFabbrica As Boolean
    Public RigaDiComando As String
    Public DatiCalibrazione As String
    ''' <summary>
    ''' fg_req_connect and fg_req_disconnect are Booleans, while fg_conn_req and fg_disconn_req a
    ''' few lines down are Integers. The pairs are separate.
    ''' </summary>
    Public fg_req_connect As Boolean
    Public fg_req_disconnect As Boolean
    Public connectInstrument As Boolean
    ''' <summary>
    ''' connect is an Integer whose default 0 equals NON_CONNESSO.
    ''' </summary>
    Public connect As Integer
    Public nomeFileDataLogger As String
    Public nomeDataLogger As String
    Public numeroDiSerieDataLogger As String
    Public versioneFW_DataLogger As String
    Public dataFW_DataLogger As String
    Public counterCloseMonitor As Integer
    Public usercodeDataLogger As String
    Public Ver_FW_Date As String
    Public fg_req_monitor As Boolean
    Public fg_req_end_monitor As Boolean
    Public fg_Form_Monitor_Attivo As Boolean
    Public fg_dump_req As Integer
    Public fg_conn_req As Integer
    Public fg_disconn_req As Integer
    Public fg_req_clock As Boolean
    Public fg_unreq_clock As Boolean
    Public fg_unreq_user_code As Boolean
    Public FirmVer As String
    Public tavola_selezionata As String
    Public pathFileUpload As String
    Public nameFileUpload As String
    Public pathFileDownload As String
    Public nameFileDownload As String
    Public pathFileDump As String
    Public nameFileDump As String
    Public statoConnessione As Stati.StatoConnessione
    Public ScanPeriod As Integer
    Public UnitPeriod As Integer
    Public NroTable As Integer
    Public scanLogger As String
    Public unitaLogger As String
    Public nroTavLogger As String
    Public elenco As String
    ''' <summary>
    ''' tavole is Nothing until sized, and nTavole is a separate count that does not follow its
    ''' length.
    ''' </summary>
    Public tavole() As String
    Public nTavole As Integer
    Public fg_dump_all_data As Boolean
    Public chiudiChildForm As Boolean
    ''' <summary>
    ''' fg_panel_data_monitor is a UShort, so it holds 0 to 65535. Converting a negative value into
    ''' it raises OverflowException under Visual Basic's default overflow checks.
    ''' </summary>
    Public fg_panel_data_monitor As UShort
    Public fg_ViewGraphs_monitor As Boolean
    Public data_oraDatalogger As String
    Public fg_start_background_ftp As Boolean
    ''' <summary>
    ''' varMonitor, varMonitorMIN and varMonitorMAX are sized independently, so a ReDim on one
    ''' leaves the others as they were.
    ''' </summary>
    Public varMonitor() As Double
    Public varMonitorMIN() As Double
    Public varMonitorMAX() As Double
    Public varErrore() As String
    Public varNameMonitor() As String
    Public varTestoMonitor() As String
    Public indiceMonitor As Integer
    Public counter() As Double
    Public varDecimali() As Integer
    Public varIntestazione() As IntestStruct
    Public varIntestazioneMAX() As IntestStruct
    Public varIntestazioneMIN() As IntestStruct
    Public varUnitMeas() As String
    Public varMonitorAuto() As Boolean
    Public varMonitorScalaMin() As Double
    Public varMonitorScalaMax() As Double
    ''' <summary>
    ''' RecordMonitor is Nothing until sized. Once ReDim'd, each RecT entry exists with present
    ''' False.
    ''' </summary>
    Public RecordMonitor() As RecT
    Public fg_FormSecondario As Boolean
    Public fg_serialPort As Boolean
    Public nomeFileExport As String
    Public tableBaudRate() As String
    ''' <summary>
    ''' InfoStrumento holds one Info value, and Strumento above holds one InfoS value. They are
    ''' distinct shapes and distinct globals.
    ''' </summary>
    Public InfoStrumento As Info
    Public RemoteFile As String
    Public LocalFile As String
    Public fg_req_ini_upload As Boolean
    Public codiceErrore As Integer
    Public IntestazioneFile As String
    Public CampiIntestazioneFile() As String
    ''' <summary>
    ''' Enumerable.Range(-12, 27) yields -12 to 14. The format "+00;-00;+00" gives "-05" for -5,
    ''' "+05" for 5 and "+00" for 0, so index 0 is "UTC-12:00", index 12 is "UTC+00:00", and index
    ''' 26 is "UTC+14:00".
    ''' </summary>
    Public fusi() As String = Enumerable.Range(-12, 27).Select(Function(h) "UTC" & h.ToString("+00;-00;+00") & ":00").ToArray()
    ''' <summary>
    ''' fusi_secondi is Nothing until sized, while fusi above already holds 27 entries.
    ''' </summary>
    Public fusi_secondi() As Integer
    Public IntestazioneExcel As String
    Public UserCode_setup As String
    Public SerialNumber_setup As String
    Public fg_tabella_allarmi As Boolean
    Public fg_connect_upload As Boolean
    Public fg_OK_Upload As Boolean
    Public fg_OK_Download As Boolean
    Public NomeGrafico As String
    Public fg_upload As Boolean
    Public fg_download As Boolean
    Public fg_beep_monitor As Boolean
    Public fg_RainGauge As Integer
    Public fg_Anemometer_Speed_Direction As Integer
    Public newDataMonitor As String
    Public oldDataMonitor As String
    Public NewRecord As String
    ''' <summary>Separators of the user's regional settings, read when the program starts.</summary>
    Public SeparatoreDecimale As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    ''' <summary>
    ''' Each separator is read once, when the module initializes, and is not refreshed if the
    ''' regional settings change during the run. In an Italian culture the decimal separator is ","
    ''' and the group separator ".".
    ''' </summary>
    Public RaggruppamentoCifre As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator
    Public SeparatoreElenco As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
    Public SeparatoreOre As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator
    Public SeparatoreData As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator
    Public TestoFileMonitor As String
    Public DirCollection As String
    Public fg_radioModem As Boolean
    ''' <summary>
    ''' The high part is signed (-128 to 127) and the low part unsigned (0 to 255), so only
    ''' TimeOffsetH can hold a negative value.
    ''' </summary>
    Public TimeOffsetH As SByte
    Public TimeOffsetL As Byte
    Public fg_newData As Boolean
    ''' <summary>
    ''' tempoLoadGraph holds Date.MinValue until assigned, so time measured against it before then
    ''' is very large.
    ''' </summary>
    Public tempoLoadGraph As Date
    Public S_portname As String
    ''' <summary>
    ''' S_baudrate is text, while HIGH_BAUDRATE and LOW_BAUDRATE are Integers. Comparing them needs
    ''' a conversion: CInt("38400") gives 38400.
    ''' </summary>
    Public S_baudrate As String
    Public fg_error_view As Boolean
    Public fg_dump_periodico As Boolean

    Public baud_RS485() As String
    Public baud_RS232() As String
    Public str_RS485_232() As String
    Public addrRS485() As String
    Public baud_NMEA() As String
    Public interfaccia_NMEA() As String
    Public parita_NMEA() As String
    Public baud_MODBUS() As String
    Public interfaccia_MODBUS() As String
    ''' <summary>
    ''' parita_MODBUS(5) holds 6 entries, 0 to 5, and attesa_MODBUS(1) holds 2. The other lists in
    ''' this block are Nothing until sized.
    ''' </summary>
    Public parita_MODBUS(5) As String
    Public attesa_MODBUS(1) As String
    Public addrSDI12() As String
    Public IntestazioneFileConfig As String
    Public IntestazioneFileMonitor As String
    Public listString() As String
    Public TimeMonitor As Integer
    Public cntMonitor As Integer
    ''' <summary>
    ''' campiTx and campiR are separate arrays, Nothing until filled.
    ''' </summary>
    Public campiTx() As String
    Public campiR() As String
    Public fg_invioSetup As Boolean
    Public fg_leggiSetup As Boolean
    Public fg_busy As Boolean
    Public freqsavedata() As String
    Public freqsavefile() As String
    Public freqMemoRec As Integer
    Public freqMemoFile As Integer
    Public iniMemoFile_Hour As Integer
    Public iniMemoFile_Min As Integer
    Public DataFile As String
    ''' <summary>
    ''' There is one AirSpeedMaxOut array per unit, each sized and filled on its own.
    ''' </summary>
    Public AirSpeedMaxOut_ms() As String
    Public AirSpeedMaxOut_cms() As String
    Public AirSpeedMaxOut_kmh() As String
    Public AirSpeedMaxOut_knots() As String
    Public AirSpeedMaxOut_mph() As String
    ''' <summary>
    ''' Both symbols contain "°", a character outside ASCII, so they survive only in encodings that
    ''' can represent it.
    ''' </summary>
    Public Const DEG_C As String = "°C"
    Public Const DEG_F As String = "°F"

    Public Const NUM_PING As Integer = 1
    Public Const NUM_MEDIA As Integer = 3
    ''' <summary>
    ''' RX_PWR_LOW is text, so comparing it as text gives the wrong order. "-100" sorts before
    ''' "-101" as text, yet -100 is the higher number. Convert it first: CInt("-101") gives -101.
    ''' </summary>
    Public Const RX_PWR_LOW As String = "-101"
    Public fg_password_ok As Boolean
    Public fg_parsing_enable As Boolean
    Public fg_new_command As Boolean

    ''' <summary>
    ''' ANS_ values are the one-character markers a reply can start with: "#", "&amp;", "?" and "$".
    ''' A new marker must not clash with the first character of any existing reply.
    ''' </summary>
    Public Const CMD_APLEV As String = "APLEV"
    ''' <summary>
    ''' ANS_PW_KO "#" and ANS_BUSY "$" cannot appear as the first character of any MESSAGGIO_ text,
    ''' since all of those start with "?" or "&amp;".
    ''' </summary>
    Public Const ANS_PW_KO As String = "#"
    Public Const ANS_ACK As String = "&"
    Public Const ANS_NAK As String = "?"
    Public Const ANS_BUSY As String = "$"
    Public Const CMD_VI As String = "VI"
    ''' <summary>
    ''' Each lower-case letter of "Cop" gets an underscore before it in the name, as in CMD_C_o_p.
    ''' </summary>
    Public Const CMD_C_o_p As String = "Cop"
    Public Const CMD_ZS As String = "ZS"
    Public Const CMD_CS As String = "CS"
    ''' <summary>
    ''' Visual Basic names ignore letter case, so a command that differs from another only by a
    ''' lower-case letter puts "_" before that letter in its constant name. For example, CMD_Z_s
    ''' holds "Zs" and cannot share the name CMD_ZS, which holds "ZS". The value string is what gets
    ''' sent, and its exact case matters.
    ''' </summary>
    Public Const CMD_Z_o As String = "Zo"
    Public Const CMD_Z_s As String = "Zs"
    ''' <summary>
    ''' CMD_C_s "Cs" and CMD_CS "CS" differ only in letter case, as do CMD_C_s and CMD_CS's
    ''' neighbours CMD_Z_s and CMD_ZS.
    ''' </summary>
    Public Const CMD_C_s As String = "Cs"
    Public Const CMD_CC As String = "CC"
    Public Const CMD_C2 As String = "C2"
    Public Const CMD_C3 As String = "C3"
    Public Const CMD_FCAL As String = "FCAL"
    Public Const CMD_CAL As String = "CAL"
    ''' <summary>
    ''' In CMD_z_i "zi" and CMD_c_i "ci" the first letter of the value is also lower case, so the
    ''' name starts with a lower-case letter too.
    ''' </summary>
    Public Const CMD_z_i As String = "zi"
    Public Const CMD_c_i As String = "ci"
    Public Const CMD_PC As String = "PC"
    Public Const CMD_APDB As String = "APDB"
    Public Const CMD_PDF As String = "PDF"
    Public Const CMD_GPDF As String = "GPDF"
    Public Const CMD_SAE As String = "SAE"
    ''' <summary>
    ''' SAE and GAE, and GLP and SLP, form pairs whose values differ only in the first letter.
    ''' </summary>
    Public Const CMD_GAE As String = "GAE"
    Public Const CMD_GLP As String = "GLP"
    Public Const CMD_SLP As String = "SLP"
    ''' <summary>
    ''' "DAA" is a prefix of "DAAC" and "DAAS". A prefix parser must try the four-letter commands
    ''' first.
    ''' </summary>
    Public Const CMD_DAA As String = "DAA"
    Public Const CMD_DAAC As String = "DAAC"
    Public Const CMD_DAAS As String = "DAAS"
    Public Const CMD_QS As String = "QS"
    Public Const CMD_QP As String = "QP"
    Public Const CMD_PW As String = "PW"
    Public Const CMD_PU As String = "PU"
    Public Const CMD_P0 As String = "P0"
    Public Const CMD_P1 As String = "P1"
    Public Const CMD_P2 As String = "P2"
    ''' <summary>
    ''' "DA" is a prefix of DAA, DAAC, DAAS, DAf, DAb, DAF, DAB, DAC, DAO and DAP, so
    ''' StartsWith(CMD_DA) matches all of them.
    ''' </summary>
    Public Const CMD_DA As String = "DA"
    Public Const CMD_GA As String = "GA"
    Public Const CMD_D2 As String = "D2"
    Public Const CMD_G2 As String = "G2"
    Public Const CMD_D3 As String = "D3"
    Public Const CMD_G3 As String = "G3"
    Public Const CMD_G0 As String = "G0"
    ''' <summary>
    ''' CMD_GI is G followed by the letter I, while CMD_G1 next to it is G followed by the digit 1.
    ''' Misreading one for the other sends a different command.
    ''' </summary>
    Public Const CMD_GI As String = "GI"
    Public Const CMD_G1 As String = "G1"
    Public Const CMD_G4 As String = "G4"
    Public Const CMD_G5 As String = "G5"
    Public Const CMD_G6 As String = "G6"
    Public Const CMD_D6 As String = "D6"
    Public Const CMD_D8 As String = "D8"
    ''' <summary>
    ''' "G8" is a prefix of G8M, G8m and G8S. CMD_g_8 "g8" differs from CMD_G8 only by the case of
    ''' its first letter.
    ''' </summary>
    Public Const CMD_G8 As String = "G8"
    Public Const CMD_g_8 As String = "g8"
    Public Const CMD_GS As String = "GS"
    ''' <summary>
    ''' "GG" is a prefix of every GG command, from GGS and GGH to GGSMSENCODE and GGTCPSERVER.
    ''' </summary>
    Public Const CMD_GG As String = "GG"
    Public Const CMD_G8M As String = "G8M"
    Public Const CMD_G8_m As String = "G8m"
    Public Const CMD_G8S As String = "G8S"
    Public Const CMD_DM As String = "DM"
    Public Const CMD_YD As String = "YD"
    Public Const CMD_UC As String = "UC"
    Public Const CMD_GW_w As String = "GWw"
    Public Const CMD_J_l As String = "Jl"
    Public Const CMD_S_l As String = "Sl"
    Public Const CMD_BX As String = "BX"
    Public Const CMD_BK As String = "BK"
    ''' <summary>
    ''' CMD_M_t "Mt" and CMD_MT "MT" differ only by letter case.
    ''' </summary>
    Public Const CMD_M_t As String = "Mt"
    Public Const CMD_ZM As String = "ZM"
    Public Const CMD_DP As String = "DP"
    Public Const CMD_B2 As String = "B2"
    Public Const CMD_B3 As String = "B3"
    Public Const CMD_B0 As String = "B0"
    Public Const CMD_B1 As String = "B1"
    Public Const CMD_B4 As String = "B4"
    Public Const CMD_B5 As String = "B5"
    Public Const CMD_B8 As String = "B8"
    Public Const CMD_BT As String = "BT"
    ''' <summary>
    ''' CMD_W_d follows the same underscore rule: the value is "Wd".
    ''' </summary>
    Public Const CMD_W_d As String = "Wd"
    Public Const CMD_RWN As String = "RWN"
    Public Const CMD_RWE As String = "RWE"
    Public Const CMD_JRW As String = "JRW"
    Public Const CMD_SRW As String = "SRW"
    ''' <summary>
    ''' CMD_B_t "Bt" and CMD_BT "BT", and CMD_B_i "Bi" and CMD_BI "BI", differ only by letter case.
    ''' </summary>
    Public Const CMD_B_t As String = "Bt"
    Public Const CMD_B_i As String = "Bi"
    Public Const CMD_HH As String = "HH"
    ''' <summary>
    ''' CMD_H_d "Hd" and CMD_HD "HD" differ only by case, and so do CMD_T_d and CMD_TD two lines
    ''' down.
    ''' </summary>
    Public Const CMD_H_d As String = "Hd"
    Public Const CMD_TH As String = "TH"
    Public Const CMD_T_d As String = "Td"
    Public Const CMD_NL As String = "NL"
    Public Const CMD_ML As String = "ML"
    Public Const CMD_GCT As String = "GCT"
    Public Const CMD_BR As String = "BR"
    Public Const CMD_BD As String = "BD"
    Public Const CMD_BU As String = "BU"
    Public Const CMD_BL As String = "BL"
    Public Const CMD_BA As String = "BA"
    Public Const CMD_BI As String = "BI"
    Public Const CMD_BH As String = "BH"
    Public Const CMD_GAF As String = "GAF"
    Public Const CMD_GAB As String = "GAB"
    Public Const CMD_BYM As String = "BYM"
    ''' <summary>
    ''' CMD_Y_t "Yt" and CMD_YT "YT" differ only by case.
    ''' </summary>
    Public Const CMD_Y_t As String = "Yt"
    Public Const CMD_YI As String = "YI"
    Public Const CMD_YT As String = "YT"
    ''' <summary>
    ''' Same case rule: CMD_DA_f is "DAf" and CMD_DAF is "DAF". Both must stay distinct constants
    ''' even though their names differ only by the underscore.
    ''' </summary>
    Public Const CMD_DA_f As String = "DAf"
    Public Const CMD_DA_b As String = "DAb"
    Public Const CMD_DAF As String = "DAF"
    Public Const CMD_DAB As String = "DAB"
    Public Const CMD_DAC As String = "DAC"
    Public Const CMD_DAO As String = "DAO"
    ''' <summary>
    ''' Several commands pair a D form with a G form that has the same ending: DAO and GAO, DAP and
    ''' GAP, DGH and GGH, DL and GL, DW1 and GW1, and above them DAF and GAF, DAB and GAB.
    ''' </summary>
    Public Const CMD_GAO As String = "GAO"
    Public Const CMD_BO As String = "BO"
    Public Const CMD_DAP As String = "DAP"
    Public Const CMD_GAP As String = "GAP"
    Public Const CMD_BP As String = "BP"
    Public Const CMD_DGH As String = "DGH"
    Public Const CMD_GGH As String = "GGH"
    Public Const CMD_GL As String = "GL"
    Public Const CMD_DL As String = "DL"
    Public Const CMD_DW1 As String = "DW1"
    Public Const CMD_GW1 As String = "GW1"
    ''' <summary>
    ''' "GWMA" is a prefix of "GWMAA". "DWMa" matches the start of "DWMAA" only when case is
    ''' ignored, so a case-insensitive prefix test confuses CMD_DWM_a with CMD_DWMAA.
    ''' </summary>
    Public Const CMD_GWMAA As String = "GWMAA"
    Public Const CMD_BMA As String = "BMA"
    Public Const CMD_BMP As String = "BMP"
    Public Const CMD_GWMA As String = "GWMA"
    Public Const CMD_GWMP As String = "GWMP"
    Public Const CMD_DWM_a As String = "DWMa"
    Public Const CMD_DWM_p As String = "DWMp"
    Public Const CMD_DWMAA As String = "DWMAA"
    Public Const CMD_DWIP As String = "DWIP"
    ''' <summary>
    ''' Here the "-" of the value becomes "_" in the name, as in the model names.
    ''' </summary>
    Public Const CMD_GWR_RP20 As String = "GWR-RP20"
    ''' <summary>
    ''' The value contains "-!", which cannot appear in a name, so the constant name drops those
    ''' characters. Send the value exactly as written.
    ''' </summary>
    Public Const CMD_GW_RP10 As String = "GW-!RP10"
    ''' <summary>
    ''' "GWN" is a prefix of "GWNI", so test GWNI first when matching by prefix.
    ''' </summary>
    Public Const CMD_GWRN As String = "GWRN"
    Public Const CMD_GWN As String = "GWN"
    Public Const CMD_GWNI As String = "GWNI"
    Public Const CMD_GWS As String = "GWS"
    Public Const CMD_GWTLSP As String = "GWTLSP"
    ''' <summary>
    ''' CMD_DW_s "DWs" and CMD_DWS "DWS" differ only by case.
    ''' </summary>
    Public Const CMD_DW_s As String = "DWs"
    Public Const CMD_DWN As String = "DWN"
    Public Const CMD_DWE As String = "DWE"
    ''' <summary>
    ''' "DWC" is a prefix of "DWCN".
    ''' </summary>
    Public Const CMD_DWC As String = "DWC"
    Public Const CMD_DWCN As String = "DWCN"
    Public Const CMD_DWNN As String = "DWNN"
    ''' <summary>
    ''' DGTCPSERVER is a prefix of DGTCPSERVERPORT, and GGTCPSERVER of GGTCPSERVERPORT. Try the PORT
    ''' forms first.
    ''' </summary>
    Public Const CMD_DGTCPSERVER As String = "DGTCPSERVER"
    Public Const CMD_GGTCPSERVER As String = "GGTCPSERVER"
    Public Const CMD_DGTCPSERVERPORT As String = "DGTCPSERVERPORT"
    Public Const CMD_GGTCPSERVERPORT As String = "GGTCPSERVERPORT"
    Public Const CMD_DWS As String = "DWS"
    Public Const CMD_DWTLSP As String = "DWTLSP"
    Public Const CMD_DWRST As String = "DWRST"
    Public Const CMD_DWHRST As String = "DWHRST"
    Public Const CMD_DWPING As String = "DWPING"
    Public Const CMD_YF As String = "YF"
    ''' <summary>
    ''' B8M, B8m and B8S repeat the G8 pattern with B. "B8" is a prefix of all three.
    ''' </summary>
    Public Const CMD_B8M As String = "B8M"
    Public Const CMD_B8_m As String = "B8m"
    Public Const CMD_B8S As String = "B8S"
    Public Const CMD_H_r As String = "Hr"
    ''' <summary>
    ''' "HPD" begins both HPDD and HPD4. The same holds for TPDD and TPD4, and for JTPDD and JTPD4.
    ''' </summary>
    Public Const CMD_HPDD As String = "HPDD"
    Public Const CMD_HPD4 As String = "HPD4"
    ''' <summary>
    ''' DF and GF, and DO and GO, form further D and G pairs.
    ''' </summary>
    Public Const CMD_DF As String = "DF"
    Public Const CMD_GF As String = "GF"
    Public Const CMD_BS As String = "BS"
    Public Const CMD_BG As String = "BG"
    Public Const CMD_BF As String = "BF"
    Public Const CMD_BM As String = "BM"
    Public Const CMD_GM As String = "GM"
    Public Const CMD_GO As String = "GO"
    Public Const CMD_DO As String = "DO"
    Public Const CMD_PB As String = "PB"
    ''' <summary>
    ''' These form S and J pairs: SN and JN, SF and JF, SC and JC, SJ and JJ.
    ''' </summary>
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
    ''' <summary>
    ''' "SE" is a prefix of "SEE".
    ''' </summary>
    Public Const CMD_SEE As String = "SEE"
    Public Const CMD_ES As String = "ES"
    Public Const CMD_EF As String = "EF"
    Public Const CMD_SW As String = "SW"
    Public Const CMD_DB2 As String = "DB2"
    Public Const CMD_HWS As String = "HWS"
    Public Const CMD_HZ As String = "HZ"
    ''' <summary>
    ''' "HW" is a prefix of HWS and HWP, and "TW" likewise of TWS and TWP.
    ''' </summary>
    Public Const CMD_HW As String = "HW"
    Public Const CMD_HT As String = "HT"
    Public Const CMD_HP As String = "HP"
    ''' <summary>
    ''' YM and GYM, YS and GYS, YA and GYA, Ym and GYm pair a bare form with a G-prefixed one.
    ''' </summary>
    Public Const CMD_YM As String = "YM"
    Public Const CMD_GYS As String = "GYS"
    Public Const CMD_YS As String = "YS"
    Public Const CMD_GYM As String = "GYM"
    Public Const CMD_NJ As String = "NJ"
    ''' <summary>
    ''' "EN" is a prefix of CMD_ENN further down.
    ''' </summary>
    Public Const CMD_EN As String = "EN"
    Public Const CMD_EMT As String = "EMT"
    Public Const CMD_GYA As String = "GYA"
    Public Const CMD_GY_m As String = "GYm"
    Public Const CMD_YA As String = "YA"
    Public Const CMD_Y_m As String = "Ym"
    ''' <summary>
    ''' CMD_G_p "Gp" has no upper-case twin, but CMD_D_p "Dp" does: CMD_DP "DP".
    ''' </summary>
    Public Const CMD_G_p As String = "Gp"
    Public Const CMD_D_p As String = "Dp"
    Public Const CMD_SZ As String = "SZ"
    Public Const CMD_TW As String = "TW"
    Public Const CMD_MJD As String = "MJD"
    Public Const CMD_T_r As String = "Tr"
    Public Const CMD_TT As String = "TT"
    Public Const CMD_TP As String = "TP"
    Public Const CMD_TPD4 As String = "TPD4"
    Public Const CMD_TPDD As String = "TPDD"
    Public Const CMD_TWS As String = "TWS"
    Public Const CMD_CT As String = "CT"
    Public Const CMD_CZ As String = "CZ"
    ''' <summary>
    ''' "RT" is a prefix of RTA, RTGF, RTGE, RTGH and RTGs.
    ''' </summary>
    Public Const CMD_RP As String = "RP"
    Public Const CMD_RT As String = "RT"
    Public Const CMD_RN As String = "RN"
    Public Const CMD_RS As String = "RS"
    Public Const CMD_GZ As String = "GZ"
    Public Const CMD_RA As String = "RA"
    Public Const CMD_RTA As String = "RTA"
    Public Const CMD_HSS As String = "HSS"
    Public Const CMD_TSS As String = "TSS"
    Public Const CMD_UT As String = "UT"
    Public Const CMD_BZ As String = "BZ"
    Public Const CMD_B6 As String = "B6"
    Public Const CMD_WI As String = "WI"
    Public Const CMD_SS As String = "SS"
    Public Const CMD_LD As String = "LD"
    Public Const CMD_LB As String = "LB"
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
    ''' <summary>
    ''' MA and NA, MC and NC, MD and ND, MG and NG, MH and NH, MT and NT pair an M form with an N
    ''' form.
    ''' </summary>
    Public Const CMD_MA As String = "MA"
    Public Const CMD_NA As String = "NA"
    Public Const CMD_MC As String = "MC"
    Public Const CMD_NC As String = "NC"
    Public Const CMD_MD As String = "MD"
    Public Const CMD_ND As String = "ND"
    Public Const CMD_NE As String = "NE"
    Public Const CMD_MG As String = "MG"
    Public Const CMD_NG As String = "NG"
    Public Const CMD_MH As String = "MH"
    Public Const CMD_NH As String = "NH"
    Public Const CMD_MT As String = "MT"
    Public Const CMD_NT As String = "NT"
    Public Const CMD_II As String = "II"
    ''' <summary>
    ''' CMD_HD is just "HD", which is also how many MODEL_ values begin, so a prefix test with it
    ''' cannot tell a command from a model name.
    ''' </summary>
    Public Const CMD_HD As String = "HD"
    Public Const CMD_HU As String = "HU"
    Public Const CMD_IL As String = "IL"
    Public Const CMD_BC As String = "BC"
    Public Const CMD_GC As String = "GC"
    ''' <summary>
    ''' TD and TU, HD and HU, HED and HEU, TED and TEU come as D and U pairs.
    ''' </summary>
    Public Const CMD_TD As String = "TD"
    Public Const CMD_TU As String = "TU"
    Public Const CMD_TZ As String = "TZ"
    ''' <summary>
    ''' "NJ" is a prefix of "NJD".
    ''' </summary>
    Public Const CMD_NJD As String = "NJD"
    Public Const CMD_SH As String = "SH"
    Public Const CMD_EP As String = "EP"
    Public Const CMD_HED As String = "HED"
    Public Const CMD_HEU As String = "HEU"
    Public Const CMD_TED As String = "TED"
    Public Const CMD_TEU As String = "TEU"
    Public Const CMD_SA As String = "SA"
    Public Const CMD_SP As String = "SP"
    ''' <summary>
    ''' GMA and DMA, GUM and DUM, GNR and DNR, GNT and DNT, GRS and DRS, GPWM and DPWM are further G
    ''' and D pairs.
    ''' </summary>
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
    Public Const CMD_GNR As String = "GNR"
    Public Const CMD_DNR As String = "DNR"
    Public Const CMD_GNT As String = "GNT"
    Public Const CMD_DNT As String = "DNT"
    Public Const CMD_CSAP As String = "CSAP"
    Public Const CMD_GPWM As String = "GPWM"
    Public Const CMD_DPWM As String = "DPWM"
    Public Const CMD_MW As String = "MW"
    Public Const CMD_JW As String = "JW"
    Public Const CMD_JE As String = "JE"
    Public Const CMD_HB As String = "HB"
    Public Const CMD_NTM As String = "NTM"
    Public Const CMD_ILD As String = "ILD"
    Public Const CMD_GUC As String = "GUC"
    ''' <summary>
    ''' CMD_Gu and CMD_Gr keep their lower-case letter without an underscore. Because names ignore
    ''' case, a future CMD_GU or CMD_GR would clash with them.
    ''' </summary>
    Public Const CMD_Gu As String = "Gu"
    Public Const CMD_Gr As String = "Gr"
    ''' <summary>
    ''' CMD_B_u "Bu", CMD_B_r "Br", CMD_B_m_u "Bmu", CMD_G_m_u "Gmu" and CMD_D_m "Dm" follow the
    ''' underscore rule, and CMD_D_m differs from CMD_DM only by case.
    ''' </summary>
    Public Const CMD_B_u As String = "Bu"
    Public Const CMD_B_r As String = "Br"
    Public Const CMD_B_m_u As String = "Bmu"
    Public Const CMD_G_m_u As String = "Gmu"
    Public Const CMD_D_m As String = "Dm"
    Public Const CMD_JZ As String = "JZ"
    ''' <summary>
    ''' The JT commands repeat TWS, TT, TP, TPD4, TPDD and Tr with a leading J: CMD_JTWS is "J"
    ''' followed by CMD_TWS.
    ''' </summary>
    Public Const CMD_JTWS As String = "JTWS"
    Public Const CMD_JTT As String = "JTT"
    Public Const CMD_JTP As String = "JTP"
    Public Const CMD_JTPD4 As String = "JTPD4"
    Public Const CMD_JTPDD As String = "JTPDD"
    Public Const CMD_JT_r As String = "JTr"
    ''' <summary>
    ''' CMD_EW has the same text "EW" as the reply code ANS_EW, so a received "EW" alone does not
    ''' say which of the two it stands for.
    ''' </summary>
    Public Const CMD_EW As String = "EW"
    Public Const CMD_BW As String = "BW"
    ''' <summary>
    ''' "BT" is a prefix of BTM, and "BY" begins BYP, BYB and BYM.
    ''' </summary>
    Public Const CMD_BTM As String = "BTM"
    Public Const CMD_BLD As String = "BLD"
    Public Const CMD_BWP As String = "BWP"
    Public Const CMD_BRS As String = "BRS"
    Public Const CMD_BYP As String = "BYP"
    Public Const CMD_BYB As String = "BYB"
    ''' <summary>
    ''' CMD_B_d "Bd", CMD_B_c "Bc" and CMD_B_p "Bp" differ only by case from CMD_BD, CMD_BC and
    ''' CMD_BP.
    ''' </summary>
    Public Const CMD_B_d As String = "Bd"
    Public Const CMD_B_c As String = "Bc"
    Public Const CMD_B_p As String = "Bp"
    Public Const CMD_BE As String = "BE"
    Public Const CMD_BB As String = "BB"
    Public Const CMD_HWP As String = "HWP"
    Public Const CMD_TWP As String = "TWP"
    Public Const CMD_GRS As String = "GRS"
    Public Const CMD_ZY As String = "ZY"
    Public Const CMD_CY As String = "CY"
    Public Const CMD_DRS As String = "DRS"
    ''' <summary>
    ''' "DR" is a prefix of DRS and DRA.
    ''' </summary>
    Public Const CMD_DR As String = "DR"
    Public Const CMD_DRA As String = "DRA"
    Public Const CMD_GGS As String = "GGS"
    ''' <summary>
    ''' Each GG command from GGPRSUSER to GGSMSENCODE has a DG twin further down with the same
    ''' ending, such as GGPIN and DGPIN. Adding a setting means adding both.
    ''' </summary>
    Public Const CMD_GGPRSUSER As String = "GGPRSUSER"
    Public Const CMD_GGPRSPSW As String = "GGPRSPSW"
    Public Const CMD_GGPIN As String = "GGPIN"
    Public Const CMD_GGAPN As String = "GGAPN"
    Public Const CMD_GGRETEMAIL As String = "GGRETEMAIL"
    Public Const CMD_GGSMTPUSER As String = "GGSMTPUSER"
    Public Const CMD_GGSMTPPSW As String = "GGSMTPPSW"
    Public Const CMD_GGSMTPSERVER As String = "GGSMTPSERVER"
    Public Const CMD_GGSMTPPORT As String = "GGSMTPPORT"
    Public Const CMD_GGSMTPCFG As String = "GGSMTPCFG"
    Public Const CMD_GGFTPSERVER As String = "GGFTPSERVER"
    Public Const CMD_GGFTPUSER As String = "GGFTPUSER"
    Public Const CMD_GGFTPPSW As String = "GGFTPPSW"
    Public Const CMD_GGFTPFILEDEST As String = "GGFTPFILEDEST"
    Public Const CMD_GGFTPPORT As String = "GGFTPPORT"
    Public Const CMD_GGEMAIL As String = "GGEMAIL"
    Public Const CMD_GGNUM As String = "GGNUM"
    Public Const CMD_GGSMSENCODE As String = "GGSMSENCODE"
    ''' <summary>
    ''' DGEMAIL, further down, is a prefix of DGEMAILTEST, so prefix matching must try the TEST form
    ''' first.
    ''' </summary>
    Public Const CMD_DGEMAILTEST As String = "DGEMAILTEST"
    Public Const CMD_DGFTPTEST As String = "DGFTPTEST"
    Public Const CMD_DGSMSTEST As String = "DGSMSTEST"
    ''' <summary>
    ''' The TRY, COM and TEST endings come in triplets for the E, F, S, TC, TS, s and H prefixes.
    ''' </summary>
    Public Const CMD_ETRY As String = "ETRY"
    Public Const CMD_ECOM As String = "ECOM"
    Public Const CMD_ETEST As String = "ETEST"
    Public Const CMD_FTRY As String = "FTRY"
    Public Const CMD_FCOM As String = "FCOM"
    Public Const CMD_FTEST As String = "FTEST"
    Public Const CMD_STRY As String = "STRY"
    Public Const CMD_SCOM As String = "SCOM"
    Public Const CMD_STEST As String = "STEST"
    Public Const CMD_TCTRY As String = "TCTRY"
    Public Const CMD_TCCOM As String = "TCCOM"
    Public Const CMD_TCTEST As String = "TCTEST"
    Public Const CMD_TSTRY As String = "TSTRY"
    Public Const CMD_TSCOM As String = "TSCOM"
    Public Const CMD_TSTEST As String = "TSTEST"
    ''' <summary>
    ''' CMD_S_TRY "sTRY" and CMD_STRY "STRY" differ only by the case of the first letter, and the
    ''' same holds for the COM and TEST forms.
    ''' </summary>
    Public Const CMD_S_TRY As String = "sTRY"
    Public Const CMD_S_COM As String = "sCOM"
    Public Const CMD_S_TEST As String = "sTEST"
    Public Const CMD_DGPRSUSER As String = "DGPRSUSER"
    Public Const CMD_DGPRSPSW As String = "DGPRSPSW"
    Public Const CMD_DGPIN As String = "DGPIN"
    Public Const CMD_DGAPN As String = "DGAPN"
    Public Const CMD_DGRETEMAIL As String = "DGRETEMAIL"
    Public Const CMD_DGSMTPUSER As String = "DGSMTPUSER"
    Public Const CMD_DGSMTPPSW As String = "DGSMTPPSW"
    Public Const CMD_DGSMTPSERVER As String = "DGSMTPSERVER"
    Public Const CMD_DGSMTPPORT As String = "DGSMTPPORT"
    Public Const CMD_DGSMTPCFG As String = "DGSMTPCFG"
    Public Const CMD_DGFTPSERVER As String = "DGFTPSERVER"
    Public Const CMD_DGFTPUSER As String = "DGFTPUSER"
    Public Const CMD_DGFTPPSW As String = "DGFTPPSW"
    Public Const CMD_DGFTPFILEDEST As String = "DGFTPFILEDEST"
    Public Const CMD_DGFTPPORT As String = "DGFTPPORT"
    Public Const CMD_DGEMAIL As String = "DGEMAIL"
    Public Const CMD_DGNUM As String = "DGNUM"
    Public Const CMD_DGSMSENCODE As String = "DGSMSENCODE"
    ''' <summary>
    ''' DGLA and GGLA, DGFP and GGFP, DGEP and GGEP are further DG and GG pairs.
    ''' </summary>
    Public Const CMD_DGLA As String = "DGLA"
    Public Const CMD_GGLA As String = "GGLA"
    Public Const CMD_DGFP As String = "DGFP"
    Public Const CMD_GGFP As String = "GGFP"
    ''' <summary>
    ''' RTGF and UTGF, RTGE and UTGE, and further down RTGH and UTGH and RTGs and UTGs pair an RT
    ''' form with a UT form.
    ''' </summary>
    Public Const CMD_RTGF As String = "RTGF"
    Public Const CMD_UTGF As String = "UTGF"
    Public Const CMD_DGEP As String = "DGEP"
    Public Const CMD_GGEP As String = "GGEP"
    Public Const CMD_RTGE As String = "RTGE"
    Public Const CMD_UTGE As String = "UTGE"
    ''' <summary>
    ''' CMD_GWIP pairs with CMD_DWIP declared further up.
    ''' </summary>
    Public Const CMD_GWIP As String = "GWIP"
    ''' <summary>
    ''' "DGTC" is a prefix of "DGTCPSERVER", and "GGTC" of "GGTCPSERVER", so these short forms must
    ''' be tested last.
    ''' </summary>
    Public Const CMD_DGTC As String = "DGTC"
    Public Const CMD_GGTC As String = "GGTC"
    Public Const CMD_DGSMTPSTYLE As String = "DGSMTPSTYLE"
    Public Const CMD_GGSMTPSTYLE As String = "GGSMTPSTYLE"
    ''' <summary>
    ''' The retry count is a String, not an Integer, so it must be converted before any arithmetic.
    ''' </summary>
    Public Const nTentativi As String = "5"
    ''' <summary>
    ''' CMD_ENN starts with CMD_EN's "EN".
    ''' </summary>
    Public Const CMD_ENN As String = "ENN"
    ''' <summary>
    ''' The E-codes run E0, E1, E3 to E8. ANS_ED has the same text as ED_TYPE, and ANS_EW the same
    ''' as CMD_EW.
    ''' </summary>
    Public Const ANS_ER As String = "ER"
    Public Const ANS_E0 As String = "E0"
    Public Const ANS_E1 As String = "E1"
    Public Const ANS_E3 As String = "E3"
    Public Const ANS_E4 As String = "E4"
    Public Const ANS_E5 As String = "E5"
    Public Const ANS_E6 As String = "E6"
    Public Const ANS_E7 As String = "E7"
    Public Const ANS_E8 As String = "E8"
    Public Const ANS_EU As String = "EU"
    Public Const ANS_EV As String = "EV"
    Public Const ANS_EW As String = "EW"
    Public Const ANS_EA As String = "EA"
    Public Const ANS_EC As String = "EC"
    Public Const ANS_EL As String = "EL"
    Public Const ANS_EI As String = "EI"
    Public Const ANS_ED As String = "ED"
    Public Const ANS_ET As String = "ET"
    ''' <summary>
    ''' The numeric answers are ANS_1 to ANS_4 and ANS_6. ANS_1 has the same text "1" as
    ''' cod_SAMPLEONE and AMBIENTE_USER, so a bare "1" does not say which constant was meant.
    ''' </summary>
    Public Const ANS_1 As String = "1"
    Public Const ANS_2 As String = "2"
    Public Const ANS_3 As String = "3"
    Public Const ANS_4 As String = "4"
    Public Const ANS_6 As String = "6"
    ''' <summary>
    ''' The single letters D, W and M are prefixes of many commands, so a StartsWith test with them
    ''' matches far more than one reply.
    ''' </summary>
    Public Const ANS_D As String = "D"
    Public Const ANS_W As String = "W"
    Public Const ANS_M As String = "M"
    ''' <summary>
    ''' Access levels are single-character strings from "0" (base) to "3" (factory). Compare them as
    ''' text or convert them first. Their order only holds while they stay single digits.
    ''' </summary>
    Public Const AMBIENTE_FACTORY As String = "3"
    Public Const AMBIENTE_ADMIN As String = "2"
    Public Const AMBIENTE_USER As String = "1"
    Public Const AMBIENTE_BASE As String = "0"
    ''' <summary>
    ''' ANS_SINC_0 has the same text "0" as AMBIENTE_BASE.
    ''' </summary>
    Public Const ANS_SINC_0 As String = "0"
    ''' <summary>
    ''' The lower-case "l" that starts these values appears in the names as "l_" so they stay
    ''' separate from any upper-case command names.
    ''' </summary>
    Public Const CMD_l_DEG As String = "lDEG"
    ''' <summary>
    ''' Each of these G commands has an S twin with the same middle, such as lJEG and lJES or lR2DRG
    ''' and lR2DRS. lREG has no S twin.
    ''' </summary>
    Public Const CMD_l_JEG As String = "lJEG"
    Public Const CMD_l_JTG As String = "lJTG"
    Public Const CMD_l_AKG As String = "lAKG"
    Public Const CMD_l_DAG As String = "lDAG"
    Public Const CMD_l_NSKG As String = "lNSKG"
    Public Const CMD_l_ASKG As String = "lASKG"
    Public Const CMD_l_REG As String = "lREG"
    Public Const CMD_l_PG As String = "lPG"
    Public Const CMD_l_ING As String = "lING"
    Public Const CMD_l_ATG As String = "lATG"
    Public Const CMD_l_CMG As String = "lCMG"
    Public Const CMD_l_R1DG As String = "lR1DG"
    Public Const CMD_l_R2DG As String = "lR2DG"
    Public Const CMD_l_R2DRG As String = "lR2DRG"
    Public Const CMD_l_R2FG As String = "lR2FG"
    Public Const CMD_l_PS As String = "lPS"
    Public Const CMD_l_INS As String = "lINS"
    Public Const CMD_l_ATS As String = "lATS"
    Public Const CMD_l_CMS As String = "lCMS"
    Public Const CMD_l_R1DS As String = "lR1DS"
    Public Const CMD_l_R2DS As String = "lR2DS"
    Public Const CMD_l_R2DRS As String = "lR2DRS"
    Public Const CMD_l_R2FS As String = "lR2FS"
    ''' <summary>
    ''' CMD_l_DFLT and CMD_l_JS stand outside the G and S pairs.
    ''' </summary>
    Public Const CMD_l_DFLT As String = "lDFLT"
    Public Const CMD_l_DES As String = "lDES"
    Public Const CMD_l_JES As String = "lJES"
    Public Const CMD_l_JTS As String = "lJTS"
    Public Const CMD_l_AKS As String = "lAKS"
    Public Const CMD_l_DAS As String = "lDAS"
    Public Const CMD_l_NSKS As String = "lNSKS"
    Public Const CMD_l_ASKS As String = "lASKS"
    Public Const CMD_l_JS As String = "lJS"
    Public Const CMD_GURL As String = "GURL"
    ''' <summary>
    ''' DURLHOST, DURLPORTNUM and DURLABSLINK share the "DURL" start, so a four-letter prefix test
    ''' cannot separate them.
    ''' </summary>
    Public Const CMD_DURLHOST As String = "DURLHOST"
    Public Const CMD_DURLPORTNUM As String = "DURLPORTNUM"
    Public Const CMD_DURLABSLINK As String = "DURLABSLINK"
    Public Const CMD_DGHTTPTEST As String = "DGHTTPTEST"
    Public Const CMD_GGHP As String = "GGHP"
    Public Const CMD_DGHP As String = "DGHP"
    Public Const CMD_RTGH As String = "RTGH"
    Public Const CMD_UTGH As String = "UTGH"
    ''' <summary>
    ''' Lower-case letters are marked differently in these two names: "_S_" for a single "s" in
    ''' "DGsWSERVER", and "_SW_" for "sw" in "DGswTEST".
    ''' </summary>
    Public Const CMD_DG_S_WSERVER As String = "DGsWSERVER"
    Public Const CMD_DG_SW_TEST As String = "DGswTEST"
    Public Const CMD_GG_S_P As String = "GGsP"
    Public Const CMD_DG_S_P As String = "DGsP"
    Public Const CMD_RTG_S As String = "RTGs"
    Public Const CMD_UTG_S As String = "UTGs"
    Public Const CMD_GG_S_WSERVER As String = "GGsWSERVER"
    Public Const CMD_HTRY As String = "HTRY"
    Public Const CMD_HCOM As String = "HCOM"
    Public Const CMD_HTEST As String = "HTEST"

    ''' <summary>
    ''' Threshold and alarm data for one channel. L_Al0 to L_Al7 and H_Al0 to H_Al7 are eight
    ''' Booleans each. en_D and en_U, and DwTh and UpTh, come in lower and upper pairs.
    ''' </summary>
    Public Structure Soglia
        ''' <summary>
        ''' fgUserCode is a Boolean beside the UserCode text, and fgChPresent is a separate Boolean.
        ''' </summary>
        Public fgUserCode As Boolean
        Public UserCode As String
        Public fgChPresent As Boolean
        ''' <summary>
        ''' Despite the fg prefix, fgTipoMeas, fgUnitMeas and fgResolution are Strings, while fgTh
        ''' is a Boolean and fgCheck an Integer.
        ''' </summary>
        Public fgTipoMeas As String
        Public fgUnitMeas As String
        Public fgResolution As String
        Public fgTh As Boolean
        Public fgCheck As Integer
        ''' <summary>
        ''' DwTh and UpTh default to 0, and nothing here keeps DwTh below UpTh.
        ''' </summary>
        Public DwTh As Double
        Public UpTh As Double
        ''' <summary>
        ''' MaxTh and MinTh are separate from Max and Min further down. Each pair is set on its own.
        ''' </summary>
        Public MaxTh As Double
        Public MinTh As Double
        Public Increment As Double
        Public Min As Double
        Public MinQualif As String
        Public MinAlarm As Integer
        Public Max As Double
        Public MaxQualif As String
        Public MaxAlarm As Integer
        Public Meas As Double
        Public Qualif As String
        Public Alarm As Integer
        ''' <summary>
        ''' The sixteen L_Al and H_Al flags are separate fields, not an array or a bit mask. Setting
        ''' all of them takes sixteen assignments.
        ''' </summary>
        Public L_Al0 As Boolean
        Public L_Al1 As Boolean
        Public L_Al2 As Boolean
        Public L_Al3 As Boolean
        Public L_Al4 As Boolean
        Public L_Al5 As Boolean
        Public L_Al6 As Boolean
        Public L_Al7 As Boolean
        Public H_Al0 As Boolean
        Public H_Al1 As Boolean
        Public H_Al2 As Boolean
        Public H_Al3 As Boolean
        Public H_Al4 As Boolean
        Public H_Al5 As Boolean
        Public H_Al6 As Boolean
        Public H_Al7 As Boolean
        Public en_D As Boolean
        Public en_U As Boolean
        ''' <summary>
        ''' Both isteresi fields are Integers.
        ''' </summary>
        Public isteresi_temporale As Integer
        Public isteresi_soglia As Integer
        Public fg_cal_factory_user As Integer
        ''' <summary>
        ''' indice_misura_correlata defaults to 0, which is also a valid first index, so an unset
        ''' value cannot be told from a chosen index 0.
        ''' </summary>
        Public indice_misura_correlata As Integer
        Public tipo_calibrazione As Integer
    End Structure

    ''' <summary>
    ''' Settings of one access point. The GSM_ and APW_ groups mirror each other field for field.
    ''' APW_0_ to APW_9_ are ten numbered slot groups. The two List(Of String) fields are Nothing
    ''' until created.
    ''' </summary>
    Public Structure Struct_info_AP
        Public InstrModel As String
        Public InstrType As String
        Public InstrSN As String
        Public UserCode As String
        Public GroupName As String
        Public InstrFirmVer As String
        Public InstrFirmDate As String
        Public Environment As String
        Public Frequency As String
        Public JoinToken As String
        Public Number_RfLogicalChan As String
        Public RfLogicalChan As String
        Public UmPress As String
        Public UmTemp As String
        Public UmWind As String
        Public RfBuzzStatus As String
        Public RfBuzzTime As String
        Public AlarmBuzzStatus As String
        Public BatteryPresence As String
        Public BatteryPercentage As String
        Public BatteryLife As String
        Public BatteryLevelThld As String
        Public Power As String
        Public MacAddress As String
        ''' <summary>
        ''' HopMax is an Integer among mostly String fields. The global num_maxhop is a different
        ''' field.
        ''' </summary>
        Public HopMax As Integer

        Public PasswordEnable As String
        Public EnableReconn As String
        Public Memory_cycle As String

        'modbus AP
        Public latenza As String
        Public Modbus_baudrate As String
        Public Modbus_paritystop As String
        Public Modbus_connessione As String
        Public Modbus_attesa As String
        ''' <summary>
        ''' Modbus_Addr, Modbus_startAddr and Modbus_endAddr are Integers, and nothing here keeps
        ''' the start at or below the end.
        ''' </summary>
        Public Modbus_Addr As Integer
        Public Modbus_startAddr As Integer
        Public Modbus_endAddr As Integer
        Public Modbus_numero_pacchetti_coda As String

        Public Modbus_all_IP As String
        Public Modbus_elencoIP As String
        Public Modbus_prioritariIP As String


        'net
        Public JoinToken_Enable As String

        ''' <summary>
        ''' Each _Enable text pairs with a unit text below it that has the same stem.
        ''' </summary>
        Public UmWind_Enable As String
        Public UmTemp_Enable As String
        Public UmPress_Enable As String
        Public UmPressDiff_r4_Enable As String
        Public UmPressDiff_r1_r2_r3_r5_Enable As String
        Public UmPioggia_Enable As String

        Public UmPressDiff_r4 As String
        Public UmPressDiff_r1_r2_r3_r5 As String
        Public UmPioggia As String
        Public network_ID As String
        ''' <summary>
        ''' Some GSM_ fields have no APW_ twin, among them GSM_sicurezza_email, GSM_sslVersion and
        ''' GSM_smtpOption.
        ''' </summary>
        Public GSM_user_code As String
        Public GSM_psw As String
        Public GSM_pin As String
        Public GSM_apn As String
        Public GSM_ret_email As String
        Public GSM_smtp_user As String
        Public GSM_smtp_psw As String
        Public GSM_smtp_server As String
        Public GSM_smtp_port As String
        Public GSM_smtp_cfg As String
        Public GSM_ftp_server As String
        Public GSM_ftp_user As String
        Public GSM_ftp_psw As String
        Public GSM_ftp_file_dest As String
        Public GSM_ftp_port As String
        ''' <summary>
        ''' Struct_info_AP numbers its addresses 0 to 3, while VarGSM names them Primo to Terzo plus
        ''' Occultato and its phones Primo to Quarto. Copying between the two shapes must map each
        ''' field by hand.
        ''' </summary>
        Public GSM_email_0 As String
        Public GSM_email_1 As String
        Public GSM_email_2 As String
        Public GSM_email_3 As String
        Public GSM_num_0 As String
        Public GSM_num_1 As String
        Public GSM_num_2 As String
        Public GSM_num_3 As String
        Public GSM_sms_encode As String
        Public GSM_ftp_enable As String
        Public GSM_ftp_period As String
        Public GSM_ftp_startdate As String
        Public GSM_ftp_startstopdate As String
        Public GSM_emailstatus As String
        Public GSM_emailperiod As String
        Public GSM_email_startdate As String
        Public GSM_email_startstopdate As String

        Public GSM_sms_test As String
        Public GSM_email_test As String
        Public GSM_ftp_test As String

        Public GSM_language As String


        Public GSM_ftpstatus As String
        Public GSM_ftpperiod As String
        Public GSM_status As String
        Public GSM_level As String

        Public GSM_ftp_modo_trasmissione As String
        Public GSM_email_modo_trasmissione As String

        Public GSM_sicurezza_email As String
        Public GSM_sslVersion As String
        Public GSM_smtpOption As String

        'server wfm
        Public serveraddress As String
        ''' <summary>
        ''' serverport and server_timeout are Integers, while APW_ServerPort further down is a
        ''' String.
        ''' </summary>
        Public serverport As Integer
        Public server_active As String
        Public server_timeout As Integer


        '************************info apw
        Public APW_user_code As String
        Public APW_psw As String
        Public APW_pin As String
        Public APW_apn As String
        Public APW_ret_email As String
        Public APW_smtp_user As String
        Public APW_smtp_psw As String
        Public APW_smtp_server As String
        Public APW_smtp_port As String
        Public APW_smtp_cfg As String
        Public APW_ftp_server As String
        Public APW_ftp_user As String
        Public APW_ftp_psw As String
        Public APW_ftp_file_dest As String
        Public APW_ftp_port As String
        Public APW_email_0 As String
        Public APW_email_1 As String
        Public APW_email_2 As String
        Public APW_email_3 As String
        Public APW_num_0 As String
        Public APW_num_1 As String
        Public APW_num_2 As String
        Public APW_num_3 As String
        Public APW_sms_encode As String
        Public APW_ftp_enable As String
        Public APW_ftp_period As String
        Public APW_ftp_startdate As String
        Public APW_ftp_startstopdate As String
        Public APW_emailstatus As String
        Public APW_emailperiod As String
        Public APW_email_startdate As String
        Public APW_email_startstopdate As String

        Public APW_sms_test As String
        Public APW_email_test As String
        Public APW_ftp_test As String

        Public APW_language As String


        Public APW_ftpstatus As String
        Public APW_ftpperiod As String
        Public APW_status As String
        Public APW_level As String

        Public APW_ftp_modo_trasmissione As String
        Public APW_email_modo_trasmissione As String


        Public APW_dhcp_on_IP As String
        Public APW_address_IP As String
        Public APW_subnet_IP As String
        Public APW_gateway_IP As String
        Public APW_dns_on_IP As String
        Public APW_dns1_IP As String
        Public APW_dns2_IP As String
        Public APW_info_discovery As List(Of String)
        Public APW_info_discovery_ssid As List(Of String)
        Public APW_wifi_ssid As String
        Public APW_wifi_security_type As String
        Public APW_wifi_connection_status As String
        ''' <summary>
        ''' APW_wifi_rssi is an Integer, while the global wifi_discovery_rssi is a List(Of String).
        ''' </summary>
        Public APW_wifi_rssi As Integer
        Public APW_fg_ping_internet As Boolean
        ''' <summary>
        ''' The ten slot groups are separate fields, not arrays, so no loop can walk them by index.
        ''' </summary>
        Public APW_0_present As Boolean
        Public APW_1_present As Boolean
        Public APW_2_present As Boolean
        Public APW_3_present As Boolean
        Public APW_4_present As Boolean
        Public APW_5_present As Boolean
        Public APW_6_present As Boolean
        Public APW_7_present As Boolean
        Public APW_8_present As Boolean
        Public APW_9_present As Boolean
        Public APW_0_fuoriPortata As Boolean
        Public APW_1_fuoriPortata As Boolean
        Public APW_2_fuoriPortata As Boolean
        Public APW_3_fuoriPortata As Boolean
        Public APW_4_fuoriPortata As Boolean
        Public APW_5_fuoriPortata As Boolean
        Public APW_6_fuoriPortata As Boolean
        Public APW_7_fuoriPortata As Boolean
        Public APW_8_fuoriPortata As Boolean
        Public APW_9_fuoriPortata As Boolean
        Public APW_0_ap_adhoc As String
        Public APW_1_ap_adhoc As String
        Public APW_2_ap_adhoc As String
        Public APW_3_ap_adhoc As String
        Public APW_4_ap_adhoc As String
        Public APW_5_ap_adhoc As String
        Public APW_6_ap_adhoc As String
        Public APW_7_ap_adhoc As String
        Public APW_8_ap_adhoc As String
        Public APW_9_ap_adhoc As String
        Public APW_0_ssid As String
        Public APW_1_ssid As String
        Public APW_2_ssid As String
        Public APW_3_ssid As String
        Public APW_4_ssid As String
        Public APW_5_ssid As String
        Public APW_6_ssid As String
        Public APW_7_ssid As String
        Public APW_8_ssid As String
        Public APW_9_ssid As String
        Public APW_0_security_type As String
        Public APW_1_security_type As String
        Public APW_2_security_type As String
        Public APW_3_security_type As String
        Public APW_4_security_type As String
        Public APW_5_security_type As String
        Public APW_6_security_type As String
        Public APW_7_security_type As String
        Public APW_8_security_type As String
        Public APW_9_security_type As String

        Public APW_stato_corrente As String
        Public APW_livello_segnale_corrente As String
        Public APW_connettivita_internet_corrente As String
        Public APW_modulo_on_off As String
        Public APW_on_off_wifi_ethernet As String
        Public APW_porta1_protocollo As String
        Public APW_porta1_porta_numero As String
        Public APW_porta1_numero_socket As String
        Public APW_porta2_protocollo As String
        Public APW_porta2_porta_numero As String
        Public APW_porta2_numero_socket As String


        Public APW_modbus_numero_ip_prioritari As String

        Public Level As String
        Public ViewStatistics As Boolean

        Public en_sms_al_meas As Boolean
        Public en_sms_al_rf As Boolean
        Public en_email_al_meas As Boolean
        Public en_email_al_rf As Boolean


        ''' <summary>
        ''' The net_ settings are Integers, unlike most fields of this structure.
        ''' </summary>
        Public net_auto_time_sync As Integer
        Public net_auto_time_zone As Integer
        Public net_offset_id As Integer
        Public net_last_time_res_sync As Integer
        Public net_last_time_offset As Integer
        Public net_time_wait_next As Integer

        Public AutoSync_RW As String
        Public AutoSync_RW_soglia As String
        Public Affidabilita_RW As String

        Public fg_msd_attivo As String


        Public LORA_DeviceEui As String
        Public LORA_AppEui As String
        Public LORA_JoinType As String
        Public LORA_ApplicationKey As String
        Public LORA_DeviceAddress As String
        Public LORA_NetworkSessionKey As String
        Public LORA_ApplicationSessionKey As String
        Public LORA_Region As String
        Public LORA_Protocol As String
        Public LORA_InfoNotification As String
        Public LORA_TimeSync As String
        Public LORA_AckRequest As String
        ''' <summary>
        ''' Each LORA_Enable_ field pairs with the LORA_RxWindow field of the same ending, four
        ''' pairs in all.
        ''' </summary>
        Public LORA_Enable_RxWindow1_Delay As String
        Public LORA_Enable_RxWindow2_Delay As String
        Public LORA_Enable_RxWindow2_DataRate As String
        Public LORA_Enable_RxWindow2_Frequency As String
        Public LORA_RxWindow1_Delay As String
        Public LORA_RxWindow2_Delay As String
        Public LORA_RxWindow2_DataRate As String
        Public LORA_RxWindow2_Frequency As String

        ''' <summary>
        ''' GSM_HTTP_ and APW_HTTP_ have five fields each with matching endings.
        ''' </summary>
        Public GSM_HTTP_host As String
        Public GSM_HTTP_port As String
        Public GSM_HTTP_absLink As String
        Public GSM_httpstatus As String
        Public GSM_httpperiod As String

        Public APW_HTTP_host As String
        Public APW_HTTP_port As String
        Public APW_HTTP_absLink As String
        Public APW_httpstatus As String
        Public APW_httpperiod As String

        Public APW_ServerAddress As String
        Public APW_ServerPort As String
        Public APW_Server_enable_period_upload As String
        Public APW_Server_period_upload As String

    End Structure


    ''' <summary>
    ''' Description of one device. ch_vect is an array of Soglia and is Nothing until ReDim'd.
    ''' ch_RSSI and ch_PER reuse the Soglia shape outside that array. The CH_INDEX_n, X_1_n, Y_1_n,
    ''' X_2_n, Y_2_n and ZERO_OFFSET_n groups repeat for n = 0 to 3. RL_1_ and RL_2_ repeat the same
    ''' six fields.
    ''' </summary>
    Public Structure Struct_info_NET
        Public ExtendedMeasures As Boolean
        Public Present As Boolean
        ''' <summary>
        ''' AddrID is text, while Info_NET's second index is an Integer.
        ''' </summary>
        Public AddrID As String
        Public NLogPage As String
        ''' <summary>
        ''' FlashCapacity is an Integer and can be 0, since several _flash_capacity constants are 0.
        ''' </summary>
        Public FlashCapacity As Integer
        Public InstrModel As String
        Public InstrType As String
        Public InstrSN As String
        Public ProbeSN As String
        Public GroupName As String
        Public UserCode As String
        Public InstrFirmVer As String
        Public InstrFirmDate As String
        Public RF_Log_Time As String
        Public RFTime_MIN As String
        Public Frequency As String
        Public ConnMode As String
        Public LogicalChannel As String
        Public ConnStatus As String
        Public RecStruct As String
        Public Date_Time As String

        ''' <summary>
        ''' Because Struct_info_NET is a Structure, copying it copies only the reference to ch_vect.
        ''' Both copies then share the same Soglia array.
        ''' </summary>
        Public ch_vect() As Soglia
        ''' <summary>
        ''' ch_RSSI and ch_PER are Soglia values held inside the structure, so a copy of
        ''' Struct_info_NET copies them in full, unlike the shared ch_vect array.
        ''' </summary>
        Public ch_RSSI As Soglia
        Public ch_PER As Soglia

        Public Meas_Time As String
        Public LogMode As String
        Public LogStatus As String
        Public Layout As String
        Public Size As String
        Public Last_RF_Packet As String
        Public Time_Elapsed As String
        Public Rx_PWR As String
        Public Multi_Hop As String
        Public Battery_Lev As String
        Public per_MAC As String
        Public RFTimeProblem As String
        Public RE_Interference As String
        Public Sign_Level As String
        Public Device_Off As String
        Public RF_Alarm As String
        Public Meas_Alarm As String
        Public ActiveBuzzer As String
        Public CalFactDate As String
        Public CalUserDate As String
        Public TypeCal As String
        Public MacAddress As String
        Public ErrStatus As String
        Public nMeasure As Integer
        Public deviceInit As Integer
        Public AnemoPosition As String
        Public AnemoAvgCalc As String
        Public AnemoWrapAround As String
        Public AnemoFgZero As String
        Public PluvioBucket As String
        ''' <summary>
        ''' AnemoGain and AnemoOffset are Integers, while the other Anemo fields are text.
        ''' </summary>
        Public AnemoGain As Integer
        Public AnemoOffset As Integer
        Public Power As String
        Public BatteryPresence As String
        Public BatteryPercentage As String
        Public BatteryLife As String
        Public memberModbus As String
        Public recoveryData As String
        Public pdf_en As String

        ''' <summary>
        ''' The RF_Al and BAT_Al flags are separate Booleans, eight of each.
        ''' </summary>
        Public RF_Al0 As Boolean
        Public RF_Al1 As Boolean
        Public RF_Al2 As Boolean
        Public RF_Al3 As Boolean
        Public RF_Al4 As Boolean
        Public RF_Al5 As Boolean
        Public RF_Al6 As Boolean
        Public RF_Al7 As Boolean
        Public BAT_Al0 As Boolean
        Public BAT_Al1 As Boolean
        Public BAT_Al2 As Boolean
        Public BAT_Al3 As Boolean
        Public BAT_Al4 As Boolean
        Public BAT_Al5 As Boolean
        Public BAT_Al6 As Boolean
        Public BAT_Al7 As Boolean

        Public RL_1_en_meas As Boolean
        Public RL_1_en_rf As Boolean
        Public RL_1_always_act As Boolean
        Public RL_1_act As Integer
        Public RL_1_deact As Integer
        Public RL_1_n_cicli As Integer

        Public RL_2_en_meas As Boolean
        Public RL_2_en_rf As Boolean
        Public RL_2_always_act As Boolean
        Public RL_2_act As Integer
        Public RL_2_deact As Integer
        Public RL_2_n_cicli As Integer


        Public sens_pyra As Integer
        Public sens_lux As Integer
        Public sens_uva As Integer
        Public sens_CO As Integer

        ''' <summary>
        ''' AutoCalCO2_en is a Boolean and the four AutoCalCO2 settings after it are Integers.
        ''' </summary>
        Public AutoCalCO2_en As Boolean
        Public AutoCalCO2_period As Integer
        Public AutoCalCO2_first_period As Integer
        Public AutoCalCO2_background_value As Integer
        Public AutoCalCO2_delta_max As Integer

        Public CH_INDEX_0 As Integer
        Public X_1_0 As Integer
        Public Y_1_0 As Integer
        Public X_2_0 As Integer
        Public Y_2_0 As Integer
        Public ZERO_OFFSET_0 As Integer

        Public CH_INDEX_1 As Integer
        Public X_1_1 As Integer
        Public Y_1_1 As Integer
        Public X_2_1 As Integer
        Public Y_2_1 As Integer
        Public ZERO_OFFSET_1 As Integer

        Public CH_INDEX_2 As Integer
        Public X_1_2 As Integer
        Public Y_1_2 As Integer
        Public X_2_2 As Integer
        Public Y_2_2 As Integer
        Public ZERO_OFFSET_2 As Integer

        Public CH_INDEX_3 As Integer
        Public X_1_3 As Integer
        Public Y_1_3 As Integer
        Public X_2_3 As Integer
        Public Y_2_3 As Integer
        Public ZERO_OFFSET_3 As Integer

        ''' <summary>
        ''' CH_NR_INDEX_0 to CH_NR_INDEX_3 are separate from CH_INDEX_0 to CH_INDEX_3 above.
        ''' </summary>
        Public CH_NR_INDEX_0 As Integer
        Public CH_NR_INDEX_1 As Integer
        Public CH_NR_INDEX_2 As Integer
        Public CH_NR_INDEX_3 As Integer

        ''' <summary>
        ''' This Boolean shares its name with the Windows Forms control class. x.DataGridView reads
        ''' the field, while the bare name outside the structure still means the class.
        ''' </summary>
        Public DataGridView As Boolean
        Public fg_presenza_isteresi As Boolean

        Public ListaMisure As String


        ''' <summary>
        ''' NumeroMisureAttuali and NumeroMaxMisureSupportabili are separate Integers, and nothing
        ''' here keeps the first at or below the second.
        ''' </summary>
        Public NumeroMisureAttuali As Integer
        ''' <summary>
        ''' start_delay_sec is a ULong, from 0 to 18,446,744,073,709,551,615. A subtraction that
        ''' would go below 0 raises OverflowException under the default checks.
        ''' </summary>
        Public start_delay_sec As ULong
        Public start_mode As Integer
        Public stop_mode As Integer
        ''' <summary>
        ''' meas_log_bitmask is a 32-bit Integer whose bit 31 is the sign bit, so a mask with that
        ''' bit set is negative.
        ''' </summary>
        Public meas_log_bitmask As Integer
        ''' <summary>
        ''' log_start_date and log_stop_date are text.
        ''' </summary>
        Public log_start_date As String
        Public log_stop_date As String
        Public act_energy_T1 As Integer
        Public act_energy_T2 As Integer
        Public act_energy_T3 As Integer
        Public dflt_status As Integer
        Public delta_time_percent As Integer

        Public min_range_press As Integer
        Public max_range_press As Integer
        Public denisty As Integer
        Public level_offset As Integer
        Public NumeroMaxMisureSupportabili As Integer
    End Structure


    ''' <summary>
    ''' MonitorLogBuilder and dumpLogBuilder are arrays of references. After a ReDim each element is
    ''' still Nothing until a New StringBuilder is stored in it.
    ''' </summary>
    Public MonitorLog() As String
    Public MonitorLogBuilder() As Text.StringBuilder

    Public dumpLogBuilder() As Text.StringBuilder

    ''' <summary>
    ''' datoOld, datoOld_nID and datoOld_ED are three separate InfoRealTime values. The structure
    ''' itself is declared further down.
    ''' </summary>
    Public datoOld As InfoRealTime
    Public datoOld_nID As InfoRealTime

    Public datoOld_ED As InfoRealTime

    Public nID As String
    ''' <summary>
    ''' Jagged array: each inner row must be allocated on its own before it is indexed, and rows may
    ''' have different lengths.
    ''' </summary>
    Public dump_meas(35)() As String
    ''' <summary>
    ''' Info_AP(9) allocates 10 structures, 0 to 9. Each exists with default fields, but its two
    ''' List fields are Nothing.
    ''' </summary>
    Public Info_AP(9) As Struct_info_AP
    ''' <summary>
    ''' Two-dimensional array of device descriptions. It is Nothing until ReDim'd, and ReDim without
    ''' Preserve clears every entry.
    ''' </summary>
    Public Info_NET(9, 255) As Struct_info_NET
    Public TableCh() As Boolean

    ''' <summary>
    ''' Each var field here except varADDR shares its ending with a CMD_ constant, such as varB_u
    ''' and CMD_B_u "Bu".
    ''' </summary>
    Public varB_m_u As Integer
    Public varBMA As Integer
    Public varBMP As Integer
    Public varBX As Integer
    Public varBK As Integer
    Public varRA As Integer
    Public varGWN As Integer
    Public varBP As Integer
    Public varB0 As Integer
    Public varB1 As Integer
    Public varB2 As Integer
    Public varB3 As Integer
    Public varB4 As Integer
    Public varB5 As Integer
    Public varB6 As Integer
    Public varBZ As Integer
    Public varB8 As Integer
    Public varB_u As Integer
    Public varB_r As Integer
    Public varB_i As Integer
    Public varB_t As Integer
    Public varBB As Integer
    Public varBYP As Integer
    Public varBYB As Integer
    Public varB_d As Integer
    Public varB_c As Integer
    Public varBE As Integer
    Public varBT As Integer
    Public varBD As Integer
    Public varBU As Integer
    Public varBL As Integer
    Public varBA As Integer
    Public varGI As Integer
    Public varRN As Integer
    Public varLD As Integer
    Public varBO As Integer
    Public varBYM As Integer
    Public varBF As Integer
    Public varBS As Integer
    Public varBG As Integer
    Public varBI As Integer
    Public varBH As Integer
    Public varBC As Integer
    Public varBW As Integer
    Public varBM As Integer
    Public varWI As Integer
    Public varADDR As Integer
    Public varB8M As Integer
    Public varB8_m As Integer
    Public varB8S As Integer
    Public varGYM As Integer
    Public varBTM As Integer
    Public varBLD As Integer
    Public varB_p As Integer
    Public varBWP As Integer
    Public varBRS As Integer

    Public Structure InfoRealTime
        ''' <summary>
        ''' pag and dateTime are both text.
        ''' </summary>
        Public pag As String
        Public dateTime As String
    End Structure

    Public Const MINUTI As Integer = 5

    'variabile quantita di dati nel monitor
    Public Const NUMERO_CAMPIONI As Integer = 900
    Public FrequenzaAcquisizione As Integer

    ''' <summary>
    ''' dmonitor is Nothing until created. A DataTable allows reads from several threads at once,
    ''' but its writes must be synchronized.
    ''' </summary>
    Public dmonitor As DataTable

    Public pathFileMonitor As String
    Public nomeFileMonitor As String

    ''' <summary>
    ''' firstSampleDate holds Date.MinValue until assigned.
    ''' </summary>
    Public firstSampleDate As Date

    'riferimenti grafico smooth
    Public ValueMin As Double
    Public ValueMax As Double


    ''' <summary>
    ''' GraphIndex starts at 0, which is also the first array index, so an unassigned value looks
    ''' like a chosen first entry.
    ''' </summary>
    Public GraphIndex As Integer

    Public fg_lampeggio As Boolean
    Public colorButton As Boolean

    Public fg_connesso As Boolean
    Public fg_serial_busy As Boolean

    Public DatoRicevuto As String
    Public DatoSpedito As String

    'Elenchi variabili
    Public dataTable_Info(9) As DataTable
    Public dataTable_Data(9) As DataTable
    Public tcp_connection_status() As Integer
    Public fg_view_ALL_measure As Boolean
    ''' <summary>
    ''' fg_ViewVar(2) holds three Integers, 0 to 2.
    ''' </summary>
    Public fg_ViewVar(2) As Integer
    ''' <summary>
    ''' The main grid's columns in their order (MDIParent1_Load), each as "StringaTesto(n)" of its
    ''' header text: the lines SetupView(MAC).txt lists to choose the columns shown.
    ''' </summary>
    Public table_field As String() = Array.ConvertAll(("1836 1837 1838 1839 1840 2036 1841 1842 1843 1844 1845 1846 1847 1848 1849 1850 1851 1852 1853 1854 1855 1856 1857 1858 " &
        "1859 1860 1861 1862 1863 1864 1865 1866 1867 1868 1869 1870 1871 1872 1873 1874 1875 1876 1877 1878 1879 1880 1881 1882 1883 1884 2102 2103 2104 2105 2106 2107 2108 2109 2110 2111 1885 1886 1887 2168").Split(" "c), Function(n) "StringaTesto(" & n & ")")
    ''' <summary>
    ''' table_field above holds 64 texts of the form "StringaTesto(1836)". They are plain Strings
    ''' and nothing is called to build them. table_field_alarms has no initializer and is Nothing.
    ''' </summary>
    Public table_field_alarms As String()

    ' Stati autorefresh USB_device_change
    Public stato_autorefresh_device As Integer

    'Handler per gestione Autorefresh del dispositivo
    Public m_hNotifyDevNode As IntPtr

    ' Rinominabile come ConnectionParam (dovrebbe essere passato da una classe)
    Public TipoConnessione As String
    ''' <summary>
    ''' TcpPort is text, so a socket needs it converted: CInt("502") gives 502.
    ''' </summary>
    Public TcpPort As String
    Public TcpAddress As String

    Public elencoTcpMultiAddress As String
    ''' <summary>
    ''' TcpMultiAddress and TcpMultiPort are separate arrays, Nothing until filled.
    ''' elencoTcpMultiAddress above is a single String.
    ''' </summary>
    Public TcpMultiAddress() As String
    Public TcpMultiPort() As String

    ''' <summary>
    ''' fg_tcp_serial_connect and fg_tcp_connect further down are separate Integers.
    ''' </summary>
    Public fg_tcp_serial_connect As Integer

    Public sn_deviceHID As String


    Public winStart As Boolean
    Public startWithProg As Boolean
    Public startRNFrom As String
    Public startRN_FromDate As String
    Public startMinimized As Boolean
    Public speedRN As Integer

    Public fg_view_YM As Boolean

    Public fg_dumpMemory As Boolean
    Public fg_ListaAllarmi As Boolean
    Public fg_Aggiornamenti As Boolean
    Public LabelToView As String

    ''' <summary>
    ''' Info_USER is a structure value whose firma array is Nothing and whose date_reg is
    ''' Date.MinValue until filled.
    ''' </summary>
    Public Info_USER As InfoUser
    ''' <summary>
    ''' Info_User_Firma is a System.Drawing.Image and therefore IDisposable.
    ''' </summary>
    Public Info_User_Firma As Image

    ''' <summary>
    ''' Each check_ Boolean enables the value_ Integer that follows it. check_cfr_raccomandazioni
    ''' has no value of its own.
    ''' </summary>
    Public Structure InfoCfr21
        Public check_cfr_raccomandazioni As Boolean
        Public check_psw_scadenza As Boolean
        Public value_psw_scadenza As Integer
        Public check_psw_corretta_tentativi As Boolean
        Public value_psw_corretta_tentativi As Integer
        Public check_psw_lunghezza_minima As Boolean
        Public value_psw_lunghezza_minima As Integer
        Public check_psw_delay_riutilizzo As Boolean
        Public value_psw_delay_riutilizzo As Integer
    End Structure
    Public Info_CFR21 As InfoCfr21



    Public Structure InfoUser
        Public date_reg As Date
        Public login As String
        ''' <summary>
        ''' password is plain text in this structure.
        ''' </summary>
        Public password As String
        Public description As String
        Public inactive As String
        Public firstname As String
        Public surname As String
        Public email As String
        Public profile As String
        Public changePasswordAtLogon As String
        Public batch As String
        Public defaultView As String
        ''' <summary>
        ''' id is an Integer here but a Long in Struct_PDF, and id_guid is a separate text field.
        ''' </summary>
        Public id As Integer
        Public id_guid As String
        Public lastWriteTime As String
        Public en_redatto As String
        Public en_verificato As String
        Public en_approvato As String
        Public firma As Byte()
        ''' <summary>
        ''' retry is an Integer here, while UserDescription keeps Label_numero_retry as text.
        ''' </summary>
        Public retry As Integer
    End Structure

    Public dsMis As DataSet

    Public fg_newUser As Boolean

    Public fg_close_app As Boolean


    ' variabile utilizzate per la Gestione errore CRC nella costruzione della Key da inviare
    '(il valore deve essere piu alto per crittografie che sforano)
    Public bit_error As Integer
    ''' <summary>
    ''' fg_devices is an Integer.
    ''' </summary>
    Public fg_devices As Integer

    ''' <summary>
    ''' Device-list operation codes 1 to 3. An Integer that has not been assigned holds 0, which
    ''' matches none of them.
    ''' </summary>
    Public Const NEW_NETWORK As Integer = 1
    Public Const ADD_DEVICE As Integer = 2
    Public Const DEL_DEVICE As Integer = 3

    ''' <summary>
    ''' join_type_list has index 0 "ABP" and 1 "OTAA". protocol_list has index 0 "LoRaWAN 1.0" and 1
    ''' "LoRaWAN 1.1".
    ''' </summary>
    Public join_type_list() As String = {"ABP", "OTAA"}
    Public protocol_list() As String = {"LoRaWAN 1.0", "LoRaWAN 1.1"}

    ''' <summary>
    ''' Each unit array has a _japan twin, and all eight are Nothing until filled.
    ''' </summary>
    Public strUmTemperature() As String
    Public strUmAirSpeed() As String
    Public strUmPressure() As String
    Public strUmRain() As String
    Public strUmTemperature_japan() As String
    Public strUmAirSpeed_japan() As String
    Public strUmPressure_japan() As String
    Public strUmRain_japan() As String

    ''' <summary>
    ''' Unit labels by device code. InitUnitMeas (MDIParent1) fills unitMeas_HD35 and unitMeas_HD31
    ''' up to code 255, then unitMeas: positions 0 to 255 mirror the HD35 codes and 256 to 352 hold
    ''' selected HD31 labels. unitMeas_Length is the number of positions the unit searches scan.
    ''' </summary>
    Public Const unitMeas_Length As Integer = 353
    ''' <summary>
    ''' Visual Basic declares an array by its upper index, so unitMeas_Length - 1 gives 353 entries,
    ''' 0 to 352.
    ''' </summary>
    Public unitMeas(unitMeas_Length - 1) As String
    ''' <summary>
    ''' 256 entries, 0 to 255, so any Byte code fits as an index.
    ''' </summary>
    Public unitMeas_HD35(255) As String
    Public unitMeas_HD31(255) As String
    Public unitMeas_japan() As String
    ''' <summary>
    ''' StringaMisura(301) holds 302 entries, 0 to 301.
    ''' </summary>
    Public StringaMisura(301) As String

    Public fg_panel_monitor_monitor As Boolean
    ''' <summary>
    ''' campi(-1) is an empty array, not Nothing. Its Length is 0, and a For Each over it runs zero
    ''' times.
    ''' </summary>
    Public campi(-1) As String

    Public fg_modifyvalue_Setup_Alarm As Boolean
    Public fg_leggiInfo_SetupAlarm As Integer
    ''' <summary>
    ''' Lista_set_input_output_alarm is Nothing until a New List is stored.
    ''' </summary>
    Public Lista_set_input_output_alarm As List(Of String)
    Public fg_load_setupCLOCK As Boolean

    Public fg_load_setupAP As Boolean
    Public fg_modifyvalue_AP As Boolean
    Public fg_invio_setupAP As Boolean
    Public fg_leggiInfoAP As Boolean
    Public fg_leggiInfoED As Boolean
    ''' <summary>
    ''' Starts at -1, unlike the many request Integers here that have no initializer and so start at
    ''' 0.
    ''' </summary>
    Public fg_scriviNetFileAP As Integer = -1
    Public fg_leggiNetFileAP As Integer = -1
    Public fg_verify_Password As Integer
    Public fg_verify_ConnectionPassword As Integer


    Public fg_modifyvalue_RE As Boolean
    Public fg_load_setupRE As Boolean
    Public fg_invio_setupRE As Boolean
    Public fg_leggiInfoRE As Boolean

    Public fg_modifyvalue_ED As Boolean
    Public fg_modifyvalue_ED_error As Boolean
    Public fg_load_setupED As Boolean
    Public fg_invio_setupED As Boolean

    ''' <summary>
    ''' The rain and wind values are Doubles that read 0 until assigned.
    ''' </summary>
    Public rain_hour As Double
    Public rain_today As Double
    Public rain_yesterday As Double
    Public rain_week As Double
    Public rain_month As Double
    Public rain_year As Double
    Public rain_counter_partial As Double
    Public wind_gust As Double
    Public wind_dir_dom As Double


    ''' <summary>
    ''' fg_dump_fromAP and fg_SUB_dump_fromAP are Integers, while fg_dumpAbort_fromAP is a Boolean.
    ''' </summary>
    Public fg_dump_fromAP As Integer
    Public fg_SUB_dump_fromAP As Integer
    Public fg_dumpAbort_fromAP As Boolean
    ''' <summary>
    ''' The dates and pages of the dump range are all text.
    ''' </summary>
    Public dataInizioDumpAP As String
    Public dataFineDumpAP As String
    Public paginaInizioDumpAP As String
    Public paginaFineDumpAP As String


    Public fg_buzzer As Boolean
    Public fg_viewERR As Boolean
    Public fg_dump_lista_Modbus As Integer

    Public nameDevice_ListaModbus As String

    Public received_optimal_channel As String
    Public optimal_ch_analizzato As String


    '************xmodem*********
    Public fileReader As String
    Public fileByteReader() As Byte
    Public soloNome As String
    Public strFileName As String
    Public lunghezza_fileReader As Integer

    Public cont_attesa As Long
    ''' <summary>
    ''' 132 bytes, 0 to 131, hold one XMODEM block: SOH, the block number and its complement, 128
    ''' data bytes and a one-byte checksum.
    ''' </summary>
    Public xbuff(131) As Byte
    ''' <summary>
    ''' Control bytes of the XMODEM file-transfer protocol. SOH (0x01) starts a block, EOT (0x04)
    ''' ends the transfer, ACK (0x06) and NAK (0x15) accept or reject a block, and CAN (0x18)
    ''' cancels. CTRLZ (0x1A) is the byte used to pad the last block.
    ''' </summary>
    Public Const SOH As Byte = 1
    Public Const EOT As Byte = 4
    Public Const ACK As Byte = 6
    ''' <summary>
    ''' NAK here is the Byte 21, while ANS_NAK is the text "?". The same split holds for ACK and
    ''' ANS_ACK, so compare bytes with these constants and text with those.
    ''' </summary>
    Public Const NAK As Byte = 21
    Public Const CAN As Byte = 24
    Public Const CTRLZ As Byte = 26
    ''' <summary>
    ''' MAXRETRANS is a Byte, so any retry limit held here cannot exceed 255.
    ''' </summary>
    Public Const MAXRETRANS As Byte = 100
    ''' <summary>
    ''' FlagNak is an Integer starting at 0.
    ''' </summary>
    Public FlagNak As Integer

    Public fg_abort_xmodem As Boolean
    Public InizioTrasmettoFile As Boolean

    Public numeroVariabile As Integer
    Public nuovoValore As String
    Public maxChar As Integer
    Public TimeoutComandoSeriale As Integer

    Public codiceUscita As String
    Public codiceNewAddr As String
    Public Download_RegisterModbusAddr As String

    'variabili da richiedere
    Public fg_req_ED_Appartiene_Modbus As Integer
    Public fg_req_ED_cambio_Addr As Integer
    Public fg_req_ED_rf_log_interval As Integer
    Public fg_req_ED_meas_interval As Integer
    Public fg_req_ED_user_code As Integer
    Public fg_req_ED_group As Integer
    Public fg_req_ED_buzzer_test As Integer
    Public fg_req_ED_buzzer_meas As Integer
    Public fg_req_ED_mode_func As Integer
    Public fg_req_ED_log_activ As Integer
    Public fg_req_ED_log_cicl As Integer
    Public fg_req_ED_thd As Integer
    Public fg_req_ED_thu As Integer
    Public fg_req_ED_log_oldest As Integer
    Public fg_req_ED_en_D As Integer
    Public fg_req_ED_en_U As Integer
    Public fg_req_ED_sens_piranometro As Integer
    Public fg_req_ED_sens_CO As Integer
    Public fg_req_ED_rh75 As Integer
    Public fg_req_ED_rh33 As Integer
    Public fg_req_ED_cal_fact_user As Integer

    Public fg_dump_fromED As Integer
    Public fg_dumpAbort_fromED As Boolean
    Public dataInizioDumpED As String
    Public dataFineDumpED As String
    Public paginaInizioDumpED As String
    Public paginaFineDumpED As String

    ''' <summary>
    ''' SetED_state starts at 0, while SetNET_state below is set to -1.
    ''' </summary>
    Public SetED_state As Integer
    Public Sub_SetED_state As Integer
    Public SetHD208_state As Integer

    ''' <summary>
    ''' These six start at -1 by their initializer.
    ''' </summary>
    Public SetNET_state As Integer = -1
    Public fg_req_NET_SearchDevices As Integer = -1
    Public fg_req_NET_AddDevices As Integer = -1
    Public fg_req_NET_DeleteDevices As Integer = -1
    Public fg_req_NET_SearchOptimalChannel As Integer = -1
    Public fg_req_NET_changechRF As Integer = -1


    Public SetRE_state As Integer
    Public fg_req_RE_reload As Integer
    Public fg_req_RE_cambio_Addr As Integer
    Public fg_req_RE_user_code As Integer
    Public fg_req_RE_group As Integer
    Public fg_req_RE_buzzer_test As Integer
    Public fg_req_RE_reset_batteria As Integer

    Public fg_refresh_RE As Integer

    ''' <summary>
    ''' 36 entries, 0 to 35, separate from the twelve named fg_req_ED_chNN_userCode fields that
    ''' follow. Writing one does not change the other.
    ''' </summary>
    Public fg_req_ED_chx_userCode(35) As Integer


    ''' <summary>
    ''' The named fields are numbered from 01 while the array above starts at 0, and nothing here
    ''' links the two.
    ''' </summary>
    Public fg_req_ED_ch01_userCode As Integer
    Public fg_req_ED_ch02_userCode As Integer
    Public fg_req_ED_ch03_userCode As Integer
    Public fg_req_ED_ch04_userCode As Integer
    Public fg_req_ED_ch05_userCode As Integer
    Public fg_req_ED_ch06_userCode As Integer
    Public fg_req_ED_ch07_userCode As Integer
    Public fg_req_ED_ch08_userCode As Integer
    Public fg_req_ED_ch09_userCode As Integer
    Public fg_req_ED_ch10_userCode As Integer
    Public fg_req_ED_ch11_userCode As Integer
    Public fg_req_ED_ch12_userCode As Integer

    Public fg_req_ED_del_memory As Integer
    Public fg_req_ED_new_probe_sn As Integer
    Public fg_req_ED_soglia As Integer
    Public fg_req_ED_isteresi As Integer
    Public fg_req_ED_sense_pluviobucket As Integer
    Public fg_req_ED_reset_pluviototale As Integer
    Public fg_req_ED_reset_pluviogiornaliero As Integer
    Public fg_req_ED_reset_allpluvio As Integer
    Public fg_req_ED_set_senspyra As Integer

    Public SetAL_state As Integer
    ''' <summary>
    ''' SetCLOCK_state starts at -1 while SetAL_state above starts at 0.
    ''' </summary>
    Public SetCLOCK_state As Integer = -1

    Public fg_req_new_Clock As Integer = -1
    ''' <summary>
    ''' ClockImpostato is text.
    ''' </summary>
    Public ClockImpostato As String


    Public SetGSM_state As Integer
    ''' <summary>
    ''' Many of these share their ending with a GSM_ field of Struct_info_AP, such as fg_req_GSM_pin
    ''' and GSM_pin, but not all: fg_req_GSM_email_enable has no GSM_email_enable field.
    ''' </summary>
    Public fg_req_GSM_user_code As Integer
    Public fg_req_GSM_psw As Integer
    Public fg_req_GSM_pin As Integer
    Public fg_req_GSM_apn As Integer
    Public fg_req_GSM_ret_email As Integer
    Public fg_req_GSM_smtp_user As Integer
    Public fg_req_GSM_smtp_psw As Integer
    Public fg_req_GSM_smtp_server As Integer
    Public fg_req_GSM_smtp_port As Integer
    Public fg_req_GSM_smtp_cfg As Integer
    Public fg_req_GSM_ftp_server As Integer
    Public fg_req_GSM_ftp_user As Integer
    Public fg_req_GSM_ftp_psw As Integer
    Public fg_req_GSM_ftp_file_dest As Integer
    Public fg_req_GSM_ftp_port As Integer
    Public fg_req_GSM_email_0 As Integer
    Public fg_req_GSM_email_1 As Integer
    Public fg_req_GSM_email_2 As Integer
    Public fg_req_GSM_email_3 As Integer
    Public fg_req_GSM_num_0 As Integer
    Public fg_req_GSM_num_1 As Integer
    Public fg_req_GSM_num_2 As Integer
    Public fg_req_GSM_num_3 As Integer
    Public fg_req_GSM_sms_encode As Integer
    Public fg_req_GSM_ftp_enable As Integer
    Public fg_req_GSM_ftp_period As Integer
    Public fg_req_GSM_ftp_startdate As Integer
    Public fg_req_GSM_ftp_startstopdate As Integer
    Public fg_req_GSM_email_enable As Integer
    Public fg_req_GSM_email_period As Integer
    Public fg_req_GSM_email_startdate As Integer
    Public fg_req_GSM_email_startstopdate As Integer
    Public fg_req_GSM_sms_test As Integer
    Public fg_req_GSM_email_test As Integer
    Public fg_req_GSM_ftp_test As Integer
    Public fg_req_GSM_language As Integer


    Public fg_leggiInfoGSM As Boolean
    Public fg_invio_setupGSM As Boolean
    Public fg_load_setupGSM As Boolean
    Public fg_modifyvalue_GSM As Boolean
    Public fg_leggiInfoLORA As Boolean
    Public fg_invio_setupLORA As Boolean
    Public fg_load_setupLORA As Boolean
    Public fg_modifyvalue_LORA As Boolean

    ''' <summary>
    ''' statoLeggiInfoLORA is an Integer, while fgLeggiInfoLORA_inviato below is a Boolean.
    ''' </summary>
    Public statoLeggiInfoLORA As Integer
    Public fg_req_LORA_status As Integer
    Public fgLeggiInfoLORA_inviato As Boolean

    Public SetLORA_state As Integer
    Public fg_req_LORA_DeviceEUI As Integer
    Public fg_req_LORA_AppEUI As Integer
    Public fg_req_LORA_JOIN_Type As Integer
    Public fg_req_LORA_ApplicationKey As Integer
    Public fg_req_LORA_DeviceAddress As Integer
    Public fg_req_LORA_NetworkSessionKey As Integer
    Public fg_req_LORA_ApplicationSessionKey As Integer
    Public fg_req_LORA_Join As Integer
    Public fg_req_LORA_UnJoin As Integer
    Public fg_req_LORA_Protocol As Integer
    Public fg_req_LORA_InfoNotification As Integer
    Public fg_req_LORA_TimeSync As Integer
    Public fg_req_LORA_AckRequest As Integer
    Public fg_req_LORA_RxWindow1_Delay As Integer
    Public fg_req_LORA_RxWindow2_Delay As Integer
    Public fg_req_LORA_RxWindow2_DataRate As Integer
    Public fg_req_LORA_RxWindow2_Frequency As Integer
    Public fg_req_LORA_SetToDefault As Integer
    Public fg_LORA_device_presente As Boolean

    ''' <summary>
    ''' Starts at -1.
    ''' </summary>
    Public SetAL_In_Out_state As Integer = -1

    Public SetAP_state As Integer
    Public fg_req_AP_user_code As Integer
    Public fg_req_AP_group As Integer
    Public fg_req_AP_autoReconn As Integer
    Public fg_req_AP_Rst_batt As Integer
    Public fg_req_AP_buzzer_meas As Integer
    Public fg_req_AP_buzzer_RF As Integer
    Public fg_req_AP_sogliaPER As Integer
    Public fg_req_AP_BatteryLevel As Integer

    'Modbus Variables
    Public fg_req_AP_cambio_ModAddr As Integer
    Public fg_req_AP_cambio_ModBaud As Integer
    Public fg_req_AP_cambio_ModInterfaccia As Integer
    Public fg_req_AP_cambio_ModParStop As Integer
    Public fg_req_AP_cambio_ModTempoAttesa As Integer
    Public fg_req_AP_cambio_ModFamiglia As Integer
    Public fg_req_AP_dump_ModRegistri As Integer
    Public fg_req_AP_cambio_ModPsw As Integer

    Public fg_req_AP_cambio_umT As Integer
    Public fg_req_AP_cambio_umPress As Integer
    Public fg_req_AP_cambio_umVel As Integer
    Public fg_req_AP_SearchOptimalChannel As Integer
    Public fg_esegui_cambio_chRF As Integer

    Public fg_req_AP_letturaFileConfig As Integer
    Public fg_req_AP_scritturaFileConfig As Integer

    Public fg_req_AP_UserPassw As Integer
    Public fg_req_AP_log_oldest As Integer
    Public fg_req_AP_cambio_umPioggia As Integer
    Public fg_req_AP_cambio_umPress_r4 As Integer
    Public fg_req_AP_cambio_umPress_r1_r2_r3_r5 As Integer
    Public fg_req_AP_Password_Database As Integer


    ''' <summary>
    ''' fg_set_PW is an Integer and value_PW a String.
    ''' </summary>
    Public fg_set_PW As Integer
    Public value_PW As String

    ''' <summary>
    ''' Flash_memory_capacity starts at 0.
    ''' </summary>
    Public Flash_memory_capacity As Integer

    ''' <summary>
    ''' new_RF_Log_time is an Integer, while Struct_info_NET.RF_Log_Time is text.
    ''' </summary>
    Public new_RF_Log_time As Integer

    ''' <summary>
    ''' Starts at -1, as does fg_req_All_user_code. fg_req_All_group and fg_req_All_buzzer_test
    ''' start at 0.
    ''' </summary>
    Public set_All_userCode As Integer = -1
    Public fg_req_All_user_code As Integer = -1
    Public fg_req_All_group As Integer
    Public fg_req_All_buzzer_test As Integer


    Public loginPassword As Integer

    Public fg_modifyvalue_MySQL_Manager As Boolean
    Public fg_load_setupMySQL_Manager As Boolean

    ''' <summary>
    ''' dataCurr_MySQL is Nothing until created.
    ''' </summary>
    Public dataCurr_MySQL As System.Data.DataTable
    Public fg_MySQL_Connect As Boolean

    Public fg_creoDataBase_InfoNet_MySQL As Boolean
    Public fg_creoDataBase_DatiNet_MySQL As Boolean

    'variabili cifratura database password mysql
    Public Server_MySQL_Text As String
    Public UserId_MySQL_Text As String
    Public Password_MySQL_Text As String
    Public Port_MySQL_Text As String
    Public passPhrase As String        ' Can be any string
    Public saltValue As String       ' Can be any string
    Public hashAlgorithm As String             ' can be "MD5"
    Public passwordIterations As Integer             ' can be any number
    Public initVector As String        ' Must be 16 bytes
    Public keySize As Integer                   ' can be 192 or 256
    ''' <summary>
    ''' MySQL_Connection is Nothing until created. A MySqlConnection is IDisposable, and once opened
    ''' it stays open until closed.
    ''' </summary>
    Public MySQL_Connection As MySql.Data.MySqlClient.MySqlConnection

    Public dataCurr_FTP As System.Data.DataTable
    Public Server_FTP_Text As String
    Public Username_FTP_Text As String
    Public Password_FTP_Text As String
    Public Port_FTP_Text As String
    Public Directory_FTP_Text As String

    ''' <summary>
    ''' data is a DataTable that is Nothing until created.
    ''' </summary>
    Public data As System.Data.DataTable
    Public da As MySqlDataAdapter
    Public cb As MySqlCommandBuilder


    Public ListaMonitor_YM As List(Of String)
    Public MonitorState_NET As Integer
    Public fg_MonitorState_NET As Integer
    Public fg_ScaricoDati_AP As Integer
    Public GetIni_NET As Integer
    Public GetRep_NET As Integer
    Public fg_CMD_BYM As Integer

    Public fg_Monitor_AlarmList As Boolean
    ''' <summary>
    ''' The fg_CMD_ names reuse CMD_ endings, such as fg_CMD_B_u and CMD_B_u "Bu".
    ''' </summary>
    Public fg_CMD_VI As Integer
    Public fg_CMD_QS As Integer
    Public fg_CMD_PW As Integer
    Public fg_CMD_PC As Integer
    Public fg_CMD_ND As Integer
    Public fg_CMD_P1 As Integer
    Public fg_CMD_G3 As Integer
    Public fg_CMD_HSS As Integer
    Public fg_CMD_GZ As Integer
    Public fg_CMD_RZ As Integer
    Public fg_CMD_RP As Integer
    Public fg_CMD_BX As Integer
    Public fg_CMD_BK As Integer
    Public fg_CMD_RTA As Integer
    Public fg_CMD_BZ As Integer
    Public fg_CMD_B0 As Integer
    Public fg_CMD_B1 As Integer
    Public fg_CMD_B2 As Integer
    Public fg_CMD_B3 As Integer
    Public fg_CMD_B6 As Integer
    Public fg_CMD_B4 As Integer
    Public fg_CMD_B5 As Integer
    Public fg_CMD_B8 As Integer
    Public fg_CMD_B_u As Integer
    Public fg_CMD_B_r As Integer


    Public fg_CMD_BC As Integer
    Public fg_CMD_BD As Integer
    Public fg_CMD_BU As Integer
    Public fg_CMD_BL As Integer
    Public fg_CMD_BT As Integer
    Public fg_CMD_BF As Integer
    Public fg_CMD_BS As Integer
    Public fg_CMD_BA As Integer
    Public fg_CMD_BG As Integer
    Public fg_CMD_HZ As Integer
    Public fg_CMD_HW As Integer
    Public fg_CMD_HT As Integer
    Public fg_CMD_HP As Integer
    Public fg_CMD_HWS As Integer
    Public fg_CMD_H_r As Integer
    Public fg_CMD_HPDD As Integer
    Public fg_CMD_HPD4 As Integer
    Public fg_CMD_NE As Integer

    Public fg_CMD_NC As Integer
    Public fg_CMD_YG As Integer
    Public fg_CMD_YB As Integer
    Public fg_CMD_YP As Integer
    Public fg_CMD_JH As Integer
    Public fg_CMD_GMA As Integer
    Public fg_CMD_JR As Integer
    Public fg_CMD_NG As Integer
    Public fg_CMD_B_d As Integer
    Public fg_CMD_BW As Integer

    Public fg_CMD_BE As Integer
    Public fg_CMD_B_c As Integer
    Public fg_CMD_BB As Integer
    Public fg_CMD_BTM As Integer
    Public fg_CMD_BLD As Integer
    Public fg_CMD_B_p As Integer
    Public fg_CMD_BWP As Integer
    Public fg_CMD_BRS As Integer
    Public fg_CMD_BYP As Integer
    Public fg_CMD_BYB As Integer
    Public fg_CMD_B_m_u As Integer
    Public fg_CMD_YF As Integer
    Public fg_CMD_B8M As Integer
    Public fg_CMD_B8_m As Integer
    Public fg_CMD_B8S As Integer
    Public fg_CMD_GA As Integer
    Public fg_CMD_BM As Integer
    Public fg_CMD_P0 As Integer
    Public fg_CMD_YD As Integer
    Public fg_CMD_BP As Integer
    Public fg_CMD_GGS As Integer

    Public fg_CMD_GW_w As Integer
    Public fg_CMD_JRW As Integer
    Public fg_CMD_B_i As Integer
    Public fg_CMD_B_t As Integer

    Public Set_START_RN As Integer
    Public fg_START_RN As Integer

    Public startYM_date As String
    Public fg_InizioProgramma As Boolean

    ''' <summary>
    ''' stringaListaMySQL is Nothing, unlike the next list, which is built when the module
    ''' initializes.
    ''' </summary>
    Public stringaListaMySQL As List(Of String)
    ''' <summary>Keys of the measure nodes of the stored-data trees: the columns MEAS_1 to MEAS_36 of the ED_ tables.</summary>
    Public stringaMisureMySQL As List(Of String) = Enumerable.Range(1, 36).Select(Function(i) "MEAS_" & i).ToList()
    Public ImgQuery As Integer
    Public ImgSelQuery As Integer

    Public path_logo_report As String
    Public header_row_0_header As String
    Public header_row_1_header As String
    Public header_row_2_header As String
    Public header_row_0_footer As String
    Public document_Info_Title As String
    Public document_Info_Subject As String
    Public document_Info_Author As String
    ''' <summary>
    ''' FileNameLogo is a StringChek value, so its nome is Nothing and its flag False until set.
    ''' </summary>
    Public FileNameLogo As StringChek

    Public fg_select_collezione As Boolean
    ''' <summary>
    ''' nodePrint refers to a Windows Forms TreeNode, which belongs to the thread that created its
    ''' tree.
    ''' </summary>
    Public nodePrint As TreeNode
    Public ds_Print As DataSet

    ''' <summary>
    ''' These file separators are separate from SeparatoreData and the other culture separators read
    ''' at start.
    ''' </summary>
    Public Separatore_Data_file_text As String
    Public Separatore_Ora_file_text As String
    Public Separatore_Decimale_file_text As String
    Public Separatore_Campo_file_text As String
    Public FileNomeExportTxtVisualizza As String

    Public inputConnType As String
    Public inputConnect As String


    Public fg_abort_connection As Boolean


    ''' <summary>
    ''' StringaScale(19) holds 20 entries and StringaScroll(20) holds 21.
    ''' </summary>
    Public StringaScale(19) As String
    Public StringaScroll(20) As String

    ''' <summary>The SQL words and functions FormQueryMySQL offers beside its query text.</summary>
    Public MySQL_keywords() As String = {"SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "BETWEEN", "LIKE", "IN", "IS NULL", "DISTINCT", "AS", "JOIN", "ON", "GROUP BY", "HAVING", "ORDER BY", "ASC", "DESC", "LIMIT", "UNION", "SHOW DATABASES", "SHOW TABLES", "USE"}
    ''' <summary>
    ''' MySQL_keywords holds 24 entries and MySQL_functions 20. Each function text ends with "()",
    ''' so it is inserted with empty parentheses.
    ''' </summary>
    Public MySQL_functions() As String = {"COUNT()", "SUM()", "AVG()", "MIN()", "MAX()", "STDDEV()", "ROUND()", "ABS()", "NOW()", "DATE()", "TIME()", "YEAR()", "MONTH()", "DAY()", "HOUR()", "DATE_FORMAT()", "DATE_ADD()", "DATE_SUB()", "CONCAT()", "IFNULL()"}
    ' Sent as the position less one.
    Public ftp_period() As String = {"---", "1 h", "2 h", "3 h", "4 h", "6 h", "8 h", "12 h", "24 h"}
    ''' <summary>
    ''' ftp_period above has 9 entries, so under its position-less-one rule "---" gives -1 and "24
    ''' h" gives 7. latenza_rf holds six entries, 0 to 5.
    ''' </summary>
    Public latenza_rf() As String = {"1 s", "2 s", "5 s", "10 s", "30 s", "1 min"}
    ''' <summary>
    ''' alarm_delay holds 8 entries, from "0 s" at index 0 to "1 h" at index 7.
    ''' </summary>
    Public alarm_delay() As String = {"0 s", "1 min", "2 min", "5 min", "10 min", "15 min", "30 min", "1 h"}

    ''' <summary>
    ''' valTimeOut_1 and valTimeOut_2 are fixed, while cntTimeOut is a variable that starts at 0.
    ''' </summary>
    Public Const valTimeOut_1 As Integer = 300
    Public Const valTimeOut_2 As Integer = 5000
    Public cntTimeOut As Integer

    Public Structure RecordIndirizzo
        Public nomeAzienda As String
        Public nomeCitta As String
        ''' <summary>
        ''' nomeCAP is text, so a code such as "0123" keeps its leading zero, unlike the Integer
        ''' PW_USER_MIN.
        ''' </summary>
        Public nomeCAP As String
        Public nomePersona As String
        Public nomeIndirizzo As String
        Public nomeProvincia As String
        Public nomeStato As String
        Public nomeTelefono As String
        Public nomeFax As String
        Public nomeemail As String
    End Structure
    Public IndirizzoCliente As RecordIndirizzo
    Public NomeRivenditore As String

    Public RichiestaCodiceSN As String
    Public RichiestaDL() As Boolean
    Public RichiestaDeltaLog As String
    Public path_netfile As String
    Public fg_sostituzione_ap As Boolean


    Public fg_modifyvalue_net As Boolean
    Public fg_refresh_ED As Integer
    Public fg_leggiInfoNET As Boolean
    Public fg_sincronizzaNetAP As Integer
    Public fg_lowpowerParametri As Integer
    ''' <summary>
    ''' These three start at -1, while num_maxhop starts at 0.
    ''' </summary>
    Public fg_set_net_jointoken As Integer = -1
    Public fg_set_net_maxhop As Integer = -1
    Public num_maxhop As Integer
    Public fg_set_net_latenza As Integer = -1

    Public fg_req_AL_cambio_Addr As Integer
    Public fg_req_AL_Appartiene_Modbus As Integer
    Public fg_req_AL_buzzer_test As Integer
    Public fg_req_AL_group As Integer
    Public fg_req_AL_rf_log_interval As Integer
    Public fg_req_AL_user_code As Integer
    Public fg_refresh_AL As Integer
    Public fg_req_AL_buzzer_meas As Integer

    Public fg_modifyvalue_AL As Boolean
    Public fg_modifyvalue_AL_error As Boolean
    Public fg_load_setupAL As Boolean
    Public fg_invio_setupAL As Boolean
    Public fg_leggiInfoAL As Boolean

    Public fg_req_AL_rele1 As Integer
    Public fg_req_AL_rele2 As Integer
    ''' <summary>
    ''' step_cal is Nothing until a New List(Of Integer) is stored.
    ''' </summary>
    Public step_cal As List(Of Integer)

    Public start_cal As Integer
    Public fg_req_ED_ch_check As Integer
    Public fg_req_ED_cal_CO2 As Integer
    Public fg_req_ED_CO2_delta_max As Integer
    Public fg_req_ED_CO2_background As Integer
    Public fg_req_ED_autocal_CO2_first_period As Integer
    Public fg_req_ED_autocal_CO2_period As Integer
    Public fg_req_ED_autocal_CO2 As Integer
    Public fg_req_ED_zero_CO As Integer


    Public SetAllED_state As Integer
    Public fg_req_allED_rf_log_interval As Integer
    Public fg_req_allED_meas_log As Integer
    Public send_all_IPaddr() As Byte
    ''' <summary>
    ''' send_all_IPaddr, send_all_rf, send_all_ip and send_all_ip_prioritari are four separate Byte
    ''' arrays.
    ''' </summary>
    Public send_all_rf() As Byte

    Public var_num_mt As Integer

    Public fg_RF_LOG_time_load As Boolean
    Public list_measTime As List(Of String)
    Public arg_help_view As String
    Public fg_enable_ViewStatistics As Boolean


    ''' <summary>
    ''' fg_req_ViewStatistics is an Integer, fg_enable_ViewStatistics a Boolean, and
    ''' Struct_info_AP.ViewStatistics a third field.
    ''' </summary>
    Public fg_req_ViewStatistics As Integer
    Public fg_panel_meteo As Boolean

    Public FlagTerminatoAggiornamento As Integer

    Public fg_refresh_AuditTrail As Boolean

    ''' <summary>
    ''' ch1 and ch2 hold 27 entries and ch3 holds 31.
    ''' </summary>
    Public StringaMisura_ED_analogico_ch1(26) As String
    Public StringaMisura_ED_analogico_ch2(26) As String
    Public StringaMisura_ED_analogico_ch3(30) As String

    ''' <summary>
    ''' chx1 to chx3 hold 32 entries and chx4 holds 37.
    ''' </summary>
    Public StringaMisura_ED_analogico_chx1(31) As String
    Public StringaMisura_ED_analogico_chx2(31) As String
    Public StringaMisura_ED_analogico_chx3(31) As String
    Public StringaMisura_ED_analogico_chx4(36) As String

    Public StringaRisoluzione() As String


    ''' <summary>
    ''' Channels 0 to 2 each have nine request fields.
    ''' </summary>
    Public fg_req_ED_ch0_meas As Integer
    Public fg_req_ED_ch0_um As Integer
    Public fg_req_ED_ch0_res As Integer
    Public fg_req_ED_ch0_x1 As Integer
    Public fg_req_ED_ch0_y1 As Integer
    Public fg_req_ED_ch0_x2 As Integer
    Public fg_req_ED_ch0_y2 As Integer
    Public fg_req_ED_ch0_set_offset As Integer
    Public fg_req_ED_ch0_reset_offset As Integer

    Public fg_req_ED_ch1_meas As Integer
    Public fg_req_ED_ch1_um As Integer
    Public fg_req_ED_ch1_res As Integer
    Public fg_req_ED_ch1_x1 As Integer
    Public fg_req_ED_ch1_y1 As Integer
    Public fg_req_ED_ch1_x2 As Integer
    Public fg_req_ED_ch1_y2 As Integer
    Public fg_req_ED_ch1_set_offset As Integer
    Public fg_req_ED_ch1_reset_offset As Integer

    Public fg_req_ED_ch2_meas As Integer
    Public fg_req_ED_ch2_um As Integer
    Public fg_req_ED_ch2_res As Integer
    Public fg_req_ED_ch2_x1 As Integer
    Public fg_req_ED_ch2_y1 As Integer
    Public fg_req_ED_ch2_x2 As Integer
    Public fg_req_ED_ch2_y2 As Integer
    Public fg_req_ED_ch2_set_offset As Integer
    Public fg_req_ED_ch2_reset_offset As Integer
    Public fg_req_ED_ch3_meas As Integer

    ''' <summary>
    ''' From_MonitorDateMySQL and its _double twin are separate, so setting one does not update the
    ''' other.
    ''' </summary>
    Public From_MonitorDateMySQL As String
    Public To_MonitorDateMySQL As String

    Public From_MonitorDateMySQL_double As Double
    Public To_MonitorDateMySQL_double As Double
    ''' <summary>
    ''' selectdataMonitor is Nothing until created.
    ''' </summary>
    Public selectdataMonitor As List(Of String)


    Public fg_req_GSM_email_al_meas As Integer
    Public fg_req_GSM_email_al_rf As Integer
    Public fg_req_GSM_sms_al_meas As Integer
    Public fg_req_GSM_sms_al_rf As Integer


    Public fg_req_GSM_status As Integer
    Public fg_req_GSM_email_modo_trasmissione As Integer
    Public fg_req_GSM_ftp_modo_trasmissione As Integer


    Public fg_req_GSM_email_modo_sicurezza_connessione As Integer


    Public fg_req_GSM_tcpserver_address As Integer
    Public fg_req_GSM_tcpserver_port As Integer
    Public fg_req_GSM_attiva_modalita_server As Integer


    Public fg_req_GSM_http_host As Integer
    Public fg_req_GSM_http_port As Integer
    Public fg_req_GSM_http_absoluteLink As Integer
    Public fg_req_GSM_http_en_period As Integer
    Public fg_req_GSM_http_startdate As Integer
    Public fg_req_GSM_http_startstopdate As Integer
    Public fg_req_GSM_http_test As Integer



    Public fg_modifyvalue_CLOCK As Boolean


    ''' <summary>
    ''' The five CLOCK request fields start at -1.
    ''' </summary>
    Public fg_req_CLOCK_gsm_offset_index As Integer = -1
    Public fg_req_CLOCK_auto_time_sync As Integer = -1
    Public fg_req_CLOCK_auto_time_zone As Integer = -1

    Public fg_req_CLOCK_check_sync As Integer = -1
    Public fg_req_CLOCK_set_sync As Integer = -1

    ''''''''verifica disconnessione
    Public fg_disconnessione_volontaria As Boolean
    Public sernum_strumento_connesso As String

    Public fg_modifyvalue_Setup_User As Boolean
    Public fg_load_setupUSER As Boolean
    Public fg_leggiInfo_SetupUser As Integer
    Public SetUSER_state As Integer
    Public fg_leggiInfoUSER As Boolean


    ''' <summary>
    ''' Explicitly Nothing, so code must check it before use. A parse or lookup has to assign a real
    ''' address first.
    ''' </summary>
    Public ipAddr_hwKey As IPAddress = Nothing
    ''' <summary>
    ''' ipAddr is separate from ipAddr_hwKey above.
    ''' </summary>
    Public ipAddr As IPAddress = Nothing
    Public multiPort() As String
    Public multiIpAddr() As IPAddress
    Public ipEndPoint() As IPEndPoint
    ''' <summary>
    ''' senderSock is Nothing until sized. Each Socket stored in it is IDisposable and stays open
    ''' until closed.
    ''' </summary>
    Public senderSock() As Socket


    Public fg_load_setupAPW As Boolean
    Public fg_modifyvalue_APW As Boolean
    Public fg_leggiInfoAPW As Boolean
    Public fg_invio_setupAPW As Boolean
    Public SetAPW_state As Integer


    Public fg_req_APW_cambio_ModPsw As Integer
    Public fg_req_APW_dump_ModRegistri As Integer
    Public fg_req_APW_cambio_ModFamiglia As Integer
    Public fg_req_APW_cambio_ModAddr As Integer
    Public fg_req_APW_Modbus_num_comandi_coda As Integer


    Public fg_req_APW_ret_email As Integer
    Public fg_req_APW_smtp_user As Integer
    Public fg_req_APW_smtp_psw As Integer
    Public fg_req_APW_smtp_server As Integer
    Public fg_req_APW_smtp_port As Integer
    Public fg_req_APW_smtp_cfg As Integer
    Public fg_req_APW_ftp_server As Integer
    Public fg_req_APW_ftp_user As Integer
    Public fg_req_APW_ftp_psw As Integer
    Public fg_req_APW_ftp_file_dest As Integer
    Public fg_req_APW_ftp_port As Integer
    Public fg_req_APW_email_0 As Integer
    Public fg_req_APW_email_1 As Integer
    Public fg_req_APW_email_2 As Integer
    Public fg_req_APW_email_3 As Integer
    Public fg_req_APW_ftp_enable As Integer
    Public fg_req_APW_ftp_period As Integer
    Public fg_req_APW_ftp_startdate As Integer
    Public fg_req_APW_ftp_startstopdate As Integer
    Public fg_req_APW_email_enable As Integer
    Public fg_req_APW_email_period As Integer
    Public fg_req_APW_email_startdate As Integer
    Public fg_req_APW_email_startstopdate As Integer

    Public fg_req_APW_email_test As Integer
    Public fg_req_APW_ftp_test As Integer
    Public fg_req_APW_parametri_ip As Integer
    Public fg_req_APW_wifi_connetti As Integer
    Public fg_req_APW_email_al_meas As Integer

    Public fg_req_APW_language As Integer

    Public fg_req_APW_email_al_rf As Integer

    Public fg_req_APW_email_modo_trasmissione As Integer
    Public fg_req_APW_ftp_modo_trasmissione As Integer

    Public fg_req_APW_add_ip As Integer
    Public fg_req_APW_prioritario_ip As Integer
    Public fg_req_APW_all_ip As Integer

    ''' <summary>
    ''' statoLeggiInfoAPW is an Integer starting at 0.
    ''' </summary>
    Public statoLeggiInfoAPW As Integer
    Public fgLeggiInfoAPW_inviato As Boolean

    Public fg_req_APW_http_host As Integer
    Public fg_req_APW_http_port As Integer
    Public fg_req_APW_http_absoluteLink As Integer
    Public fg_req_APW_http_en_period As Integer
    Public fg_req_APW_http_startdate As Integer
    Public fg_req_APW_http_startstopdate As Integer
    Public fg_req_APW_http_test As Integer

    Public fg_req_APW_Server_AddressPort As Integer
    Public fg_req_APW_Server_en_period As Integer
    Public fg_req_APW_Server_startdate As Integer
    Public fg_req_APW_Server_startstopdate As Integer
    Public fg_req_APW_Server_test As Integer

    Public statoLeggiInfoGSM As Integer
    Public fgLeggiInfoGSM_inviato As Boolean

    Public send_all_ip() As Byte
    Public send_all_ip_prioritari() As Byte

    ''' <summary>
    ''' Record_wifi has five text fields, and wifi_net_toConnect below holds one.
    ''' </summary>
    Public Structure Record_wifi
        Public wifi_password As String
        Public wifi_ssid As String
        Public wifi_ch As String
        Public wifi_securityType As String
        Public wifi_ap_adhoc As String
    End Structure
    Public wifi_livello_0 As Integer
    Public wifi_livello_1 As Integer
    Public wifi_livello_2 As Integer
    Public wifi_livello_3 As Integer
    Public wifi_net_toConnect As Record_wifi
    Public wifi_indice As Integer
    ''' <summary>
    ''' The four discovery lists are Nothing until created and are filled independently.
    ''' </summary>
    Public wifi_discovery_rssi As List(Of String)
    Public wifi_discovery_apadhoc As List(Of String)
    Public wifi_discovery_securitytype As List(Of String)
    Public wifi_discovery_ssid As List(Of String)
    Public fg_req_APW_wifi_elimina As Integer
    Public fg_req_APW_wifi_lan_tipo_connettivita As Integer
    Public fg_req_APW_tipo_socket As Integer


    Public fg_req_APW_reset_modulo As Integer
    Public fg_req_APW_hard_reset_modulo As Integer
    Public fg_req_APW_ping_internet As Integer
    Public fg_req_APW_erase_net As Integer
    Public fg_req_APW_connect_net As Integer

    Public lista_nuovi_dispositivi As List(Of String)
    Public fg_lettura_BA_nuovi_dispositivi As Boolean

    Public time_out_latenza As Integer
    Public fg_load_setupNet As Boolean

    Public nextTime As Integer
    Public deltaStart As Integer
    ''' <summary>
    ''' The twelve thu and twelve thd Booleans are separate from the Integers fg_req_ED_thu and
    ''' fg_req_ED_thd and from the 36-entry thu_x and thd_x arrays.
    ''' </summary>
    Public fg_req_ED_thu_1 As Boolean
    Public fg_req_ED_thu_2 As Boolean
    Public fg_req_ED_thu_3 As Boolean
    Public fg_req_ED_thu_4 As Boolean
    Public fg_req_ED_thu_5 As Boolean
    Public fg_req_ED_thu_6 As Boolean
    Public fg_req_ED_thu_7 As Boolean
    Public fg_req_ED_thu_8 As Boolean
    Public fg_req_ED_thu_9 As Boolean
    Public fg_req_ED_thu_10 As Boolean
    Public fg_req_ED_thu_11 As Boolean
    Public fg_req_ED_thu_12 As Boolean
    Public fg_req_ED_thd_1 As Boolean
    Public fg_req_ED_thd_2 As Boolean
    Public fg_req_ED_thd_3 As Boolean
    Public fg_req_ED_thd_4 As Boolean
    Public fg_req_ED_thd_5 As Boolean
    Public fg_req_ED_thd_6 As Boolean
    Public fg_req_ED_thd_7 As Boolean
    Public fg_req_ED_thd_8 As Boolean
    Public fg_req_ED_thd_9 As Boolean
    Public fg_req_ED_thd_10 As Boolean
    Public fg_req_ED_thd_11 As Boolean
    Public fg_req_ED_thd_12 As Boolean
    Public fg_req_ED_thu_x(35) As Boolean
    Public fg_req_ED_thd_x(35) As Boolean

    ''' <summary>
    ''' The isteresi and soglia Booleans follow the same pattern: twelve named fields plus a
    ''' 36-entry array.
    ''' </summary>
    Public fg_req_ED_isteresi_1 As Boolean
    Public fg_req_ED_isteresi_2 As Boolean
    Public fg_req_ED_isteresi_3 As Boolean
    Public fg_req_ED_isteresi_4 As Boolean
    Public fg_req_ED_isteresi_5 As Boolean
    Public fg_req_ED_isteresi_6 As Boolean
    Public fg_req_ED_isteresi_7 As Boolean
    Public fg_req_ED_isteresi_8 As Boolean
    Public fg_req_ED_isteresi_9 As Boolean
    Public fg_req_ED_isteresi_10 As Boolean
    Public fg_req_ED_isteresi_11 As Boolean
    Public fg_req_ED_isteresi_12 As Boolean
    Public fg_req_ED_isteresi_x(35) As Boolean
    Public fg_req_ED_soglia_x(35) As Boolean
    Public fg_req_ED_soglia_1 As Boolean
    Public fg_req_ED_soglia_2 As Boolean
    Public fg_req_ED_soglia_3 As Boolean
    Public fg_req_ED_soglia_4 As Boolean
    Public fg_req_ED_soglia_5 As Boolean
    Public fg_req_ED_soglia_6 As Boolean
    Public fg_req_ED_soglia_7 As Boolean
    Public fg_req_ED_soglia_8 As Boolean
    Public fg_req_ED_soglia_9 As Boolean
    Public fg_req_ED_soglia_10 As Boolean
    Public fg_req_ED_soglia_11 As Boolean
    Public fg_req_ED_soglia_12 As Boolean
    Public fg_req_ED_windchill As Integer
    Public fg_req_ED_gainoffset_wind As Integer
    Public fg_verify_ReqPassword As Integer
    Public fg_activation As Integer
    ''' <summary>
    ''' password_database_AP is kept as plain text.
    ''' </summary>
    Public password_database_AP As String
    Public fg_user_login As Integer
    Public statoSetUser As Integer
    Public fg_tcp_connect As Integer

    Public fg_connect_tcpServer1 As Boolean
    ''' <summary>
    ''' fg_chiudi_programma, req_chiudi_programma and fg_close_app are three separate Booleans.
    ''' </summary>
    Public fg_chiudi_programma As Boolean
    Public req_chiudi_programma As Boolean


    Public Const CODICE_FISSO As String = "<FIXED_CODE>"

    ''' <summary>
    ''' New Byte(23) creates 24 bytes, indexes 0 to 23.
    ''' </summary>
    Public key As Byte() = New Byte(23) {}
    Public iv As Byte() = New Byte(7) {}

    ''' <summary>
    ''' dt_user here and dt_users further down are different fields whose names differ by one
    ''' letter.
    ''' </summary>
    Public dt_admin As System.Data.DataTable
    Public dt_superuser As System.Data.DataTable
    Public dt_user As System.Data.DataTable


    Public Const PW_ADMIN As String = "<ADMIN_PASSWORD>" 'config. ingressi et al.
    Public Const PW_FACTORY As String = "<FACTORY_PASSWORD>"
    Public Const PW_USER As String = "<USER_PASSWORD>"
    ''' <summary>
    ''' Written as 0000 but this is the integer 0, so leading zeros are not kept. The allowed user
    ''' range is 0 to 8999 inclusive.
    ''' </summary>
    Public Const PW_USER_MIN As Integer = 0000
    Public Const PW_USER_MAX As Integer = 8999


    ' variabili per funzione 21 CFR
    Public fg_filtro_info As Boolean
    Public fg_ap_registrato_cfr21 As Boolean
    ''' <summary>
    ''' fg_attiva_cfr_21 and fg_disattiva_cfr_21 are Integers.
    ''' </summary>
    Public fg_attiva_cfr_21 As Integer
    Public fg_disattiva_cfr_21 As Integer
    Public str_password_cfr_21 As String
    Public fg_on_cfr As Boolean
    Public datagrid_index As Integer
    Public resul_cfr As String
    Public fg_resul_cfr As Integer
    Public fg_current_CFR As Boolean
    Public fg_user_level As String
    ''' <summary>
    ''' These three are Strings, while the value_psw_ fields of InfoCfr21 are Integers, so moving a
    ''' value between them needs a conversion.
    ''' </summary>
    Public durata_password_cfr As String
    Public tentativi_password_cfr As String
    Public lunghezza_min_password_cfr As String

    Public Label1Txt As String
    Public LowPower As String

    Public fg_req_ED_recovery_data As Integer
    Public fg_exist_recovery_data As Boolean

    Public Const NUM As String = "<NUM_SECRET>"
    Public Const CHIAVE_PRIVATA As String = "<PRIVATE_KEY>"


    Public fg_modify_channel_meas As Integer
    Public fg_ingressi_configurabili As Boolean
    Public fg_rh_t_present As Boolean

    'variabile test
    Public fg_CMD_GUC As Integer

    Public fg_prima_connessione_HD208 As Boolean

    ''' <summary>
    ''' These 24 Booleans are separate from the Integers fg_req_ED_en_D and fg_req_ED_en_U.
    ''' </summary>
    Public fg_req_ED_en_1_D As Boolean
    Public fg_req_ED_en_2_D As Boolean
    Public fg_req_ED_en_3_D As Boolean
    Public fg_req_ED_en_4_D As Boolean
    Public fg_req_ED_en_5_D As Boolean
    Public fg_req_ED_en_6_D As Boolean
    Public fg_req_ED_en_7_D As Boolean
    Public fg_req_ED_en_8_D As Boolean
    Public fg_req_ED_en_9_D As Boolean
    Public fg_req_ED_en_10_D As Boolean
    Public fg_req_ED_en_11_D As Boolean
    Public fg_req_ED_en_12_D As Boolean
    Public fg_req_ED_en_1_U As Boolean
    Public fg_req_ED_en_2_U As Boolean
    Public fg_req_ED_en_3_U As Boolean
    Public fg_req_ED_en_4_U As Boolean
    Public fg_req_ED_en_5_U As Boolean
    Public fg_req_ED_en_6_U As Boolean
    Public fg_req_ED_en_7_U As Boolean
    Public fg_req_ED_en_8_U As Boolean
    Public fg_req_ED_en_9_U As Boolean
    Public fg_req_ED_en_10_U As Boolean
    Public fg_req_ED_en_11_U As Boolean
    Public fg_req_ED_en_12_U As Boolean

    Public fg_req_ED_act_energy As Integer
    Public fg_req_GI As Integer

    ''' <summary>
    ''' listaSessioniLog is a String, while ListaDumpAP is a List that is Nothing until created.
    ''' </summary>
    Public listaSessioniLog As String
    Public ListaDumpAP As List(Of String)
    Public fg_dump_fromHD208 As Integer
    Public fg_dump_abort_fromHD208 As Integer
    Public fg_req_ED_log_parameters As Integer
    Public IndiceStepDumpAp As Integer

    'calibrazione Ntc e  Pt1000
    Public fg_CAL_FACT_NTC As Integer
    Public fg_CAL_FACT_PT1000 As Integer
    Public fg_CAL_FACT_RH As Integer
    Public fg_CAL_FACT_HYT_T As Integer
    Public fg_CAL_FACT_HYT_RH As Integer
    Public fg_CAL_USR_NTC As Integer
    Public fg_CAL_USR_PT1000 As Integer
    Public fg_CAL_USR_RH As Integer
    Public fg_CAL_USR_HYT_T As Integer
    Public fg_CAL_USR_HYT_RH As Integer
    Public fg_CAL_delta_time_percent As Integer


    Public fg_save_cfr21 As Integer
    Public fg_req_reset As Boolean
    Public fg_connessione_disconnessione As Boolean

    Public label1_dump_hd208 As String
    Public label2_dump_hd208 As String


    Public fg_req_ED_genera_pdf As Integer
    Public fg_req_ED_cambio_umT As Integer

    Public sql_query As String
    Public From_DateMySQL_report As String
    Public To_DateMySQL_report As String


    Public From_DateMySQL_double_report As Double
    Public To_DateMySQL_double_report As Double


    Public list_report_treeview As List(Of String)
    ''' <summary>
    ''' path_image_logo is separate from path_logo_report.
    ''' </summary>
    Public path_image_logo As String
    Public fg_req_ED_rele1 As Integer
    Public fg_req_ED_rele2 As Integer
    Public fg_kwkey_cfr As Boolean
    Public fg_utente_provvisorio As Boolean
    Public fg_audit_trail_CMD_JW As Integer
    Public fg_reqBX_BK As Integer
    Public fg_req_ED_ch_nr_index As Integer
    Public fg_req_ED_sonda_livello As Integer
    Public fg_req_password_start_program As Boolean
    Public fg_first_Mysql_connection As Boolean


    Public fg_stampa_report As Integer


    Public fg_CheckBox_titolo As Boolean
    Public TextBox_titolo As String

    Public fg_CheckBox_sottotitolo As Boolean
    Public TextBox_sottotitolo As String


    Public fg_CheckBox_titolo_note As Boolean
    Public TextBox_titolo_note As String

    Public fg_CheckBox_testo_note As Boolean
    Public TextBox_testo_note As String


    ''' <summary>
    ''' The redatto, verificato and approvato pairs here, the _cfr pairs below and the Struct_PDF
    ''' groups are independent fields.
    ''' </summary>
    Public fg_CheckBox_redatto As Boolean
    Public TextBox_redatto As String

    Public fg_CheckBox_verificato As Boolean
    Public TextBox_verificato As String

    Public fg_CheckBox_approvato As Boolean
    Public TextBox_approvato As String


    ''' <summary>
    ''' These four TextBox_ headers are separate from header_row_0_header and the other header
    ''' fields.
    ''' </summary>
    Public TextBox_header_1 As String
    Public TextBox_header_2 As String
    Public TextBox_header_3 As String
    Public TextBox_footer As String

    Public fg_CheckBox_username As Boolean
    Public TextBox_username As String

    Public fg_CheckBox_nome_cognome As Boolean
    Public TextBox_nome_cognome As String

    Public fg_CheckBox_stampa_copertina As Boolean
    Public fg_CheckBox_stampa_grafici As Boolean
    Public fg_CheckBox_datetime As Boolean
    Public fg_CheckBox_stampa_dati As Boolean
    Public fg_CheckBox_stampa_statistica As Boolean
    Public fg_CheckBox_Y_axis As Boolean
    Public fg_CheckBox_one_graph As Boolean
    Public fg_CheckBox_stampa_statistica_giornaliera As Boolean
    Public fg_CheckBox_MKT_giornaliero As Boolean

    Public fg_CheckBox_redatto_cfr As Boolean
    Public ComboBox_redatto_cfr As String

    Public fg_CheckBox_verificato_cfr As Boolean
    Public ComboBox_verificato_cfr As String

    Public fg_CheckBox_approvato_cfr As Boolean
    Public ComboBox_approvato_cfr As String

    Public fg_CheckBox_firma_cfr As Boolean
    Public PictureBox_firma_cfr As String


    Public ElencoDelleQuery As List(Of String)
    Public datatableStatistica() As DataTable
    Public ListaDevice As List(Of String)


    Public startFrom_AlarmList As Integer
    Public dtAlarmTable As DataTable
    Public RowAlarm As Integer

    ''' <summary>
    ''' 23 columns, numbered 00 to 22. CurrentAlarm_Text and CurrentAlarm_Val below use the same
    ''' shape, so a column index means the same column in both.
    ''' </summary>
    Public Structure AlarmStruct
        Public field_00 As String
        Public field_01 As String
        Public field_02 As String
        Public field_03 As String
        Public field_04 As String
        Public field_05 As String
        Public field_06 As String
        Public field_07 As String
        Public field_08 As String
        Public field_09 As String
        Public field_10 As String
        Public field_11 As String
        Public field_12 As String
        Public field_13 As String
        Public field_14 As String
        Public field_15 As String
        Public field_16 As String
        Public field_17 As String
        Public field_18 As String
        Public field_19 As String
        Public field_20 As String
        Public field_21 As String
        Public field_22 As String
    End Structure

    Public CurrentAlarm_Text As AlarmStruct
    Public CurrentAlarm_Val As AlarmStruct

    Public old_user As UserDescription
    Public new_user As UserDescription

    ''' <summary>
    ''' date1 and date2 hold Date.MinValue until set, so date2 - date1 is TimeSpan.Zero then.
    ''' </summary>
    Public date1 As Date
    Public date2 As Date

    ''' <summary>
    ''' ATTESA is a variable, distinct from the constant WAIT.
    ''' </summary>
    Public ATTESA As Integer

    Public fg_view_BloccoSchermo As Boolean
    Public fg_stato_BloccoSchermo As Integer
    Public stato_login_21CFR As Integer
    Public dt_users As System.Data.DataTable

    ''' <summary>
    ''' Image_Stream and Image_StreamWhite are Nothing until filled.
    ''' </summary>
    Public Image_Stream() As Byte
    Public Image_StreamWhite() As Byte


    Public Info_PDF As Struct_PDF

    'variabile per aggiornamenti
    Public fg_Red_Ver_App As Integer
    Public rdt As String
    Public vfc As String
    Public apr As String


    Public fg_ritenta_connessione_TCP As Boolean

    Public fg_arrivati_nuovi_allarmi As Boolean

    Public fg_comando_RTA As Boolean

    Public fg_japan As Boolean
    Public fg_user_on As Boolean

    ''' <summary>
    ''' The same 31 colors repeat four times, so the palette has 124 entries. Series 0 and 31 share
    ''' a color, as do 1 and 32, and so on. An index of 124 or more is out of range.
    ''' </summary>
    Public ListColor() As System.Drawing.Color = {Color.Red, Color.Blue, Color.Green, Color.Brown, Color.Chocolate,
       Color.YellowGreen, Color.Olive, Color.DarkKhaki, Color.Sienna, Color.PaleGoldenrod,
       Color.Peru, Color.Tan, Color.Khaki, Color.DarkGoldenrod, Color.Maroon, Color.OliveDrab,
       Color.Gold, Color.DeepSkyBlue, Color.Fuchsia, Color.HotPink, Color.MistyRose, Color.Turquoise,
       Color.Tomato, Color.BurlyWood, Color.LimeGreen, Color.Gray, Color.Magenta, Color.Ivory,
       Color.MediumPurple, Color.SandyBrown, Color.SteelBlue,
       Color.Red, Color.Blue, Color.Green, Color.Brown, Color.Chocolate,
       Color.YellowGreen, Color.Olive, Color.DarkKhaki, Color.Sienna, Color.PaleGoldenrod,
       Color.Peru, Color.Tan, Color.Khaki, Color.DarkGoldenrod, Color.Maroon, Color.OliveDrab,
       Color.Gold, Color.DeepSkyBlue, Color.Fuchsia, Color.HotPink, Color.MistyRose, Color.Turquoise,
       Color.Tomato, Color.BurlyWood, Color.LimeGreen, Color.Gray, Color.Magenta, Color.Ivory,
       Color.MediumPurple, Color.SandyBrown, Color.SteelBlue,
       Color.Red, Color.Blue, Color.Green, Color.Brown, Color.Chocolate,
       Color.YellowGreen, Color.Olive, Color.DarkKhaki, Color.Sienna, Color.PaleGoldenrod,
       Color.Peru, Color.Tan, Color.Khaki, Color.DarkGoldenrod, Color.Maroon, Color.OliveDrab,
       Color.Gold, Color.DeepSkyBlue, Color.Fuchsia, Color.HotPink, Color.MistyRose, Color.Turquoise,
       Color.Tomato, Color.BurlyWood, Color.LimeGreen, Color.Gray, Color.Magenta, Color.Ivory,
       Color.MediumPurple, Color.SandyBrown, Color.SteelBlue,
       Color.Red, Color.Blue, Color.Green, Color.Brown, Color.Chocolate,
       Color.YellowGreen, Color.Olive, Color.DarkKhaki, Color.Sienna, Color.PaleGoldenrod,
       Color.Peru, Color.Tan, Color.Khaki, Color.DarkGoldenrod, Color.Maroon, Color.OliveDrab,
       Color.Gold, Color.DeepSkyBlue, Color.Fuchsia, Color.HotPink, Color.MistyRose, Color.Turquoise,
       Color.Tomato, Color.BurlyWood, Color.LimeGreen, Color.Gray, Color.Magenta, Color.Ivory,
       Color.MediumPurple, Color.SandyBrown, Color.SteelBlue}

    '***************aggiunta email*********************************
    Public fg_req_ED_email_thd As Integer
    ''' <summary>
    ''' fg_req_ED_email_thd and fg_req_ED_email_thu are Integers, separate from the 36-entry Boolean
    ''' arrays below.
    ''' </summary>
    Public fg_req_ED_email_thu As Integer
    Public fg_req_ED_rf_alarm As Integer
    Public fg_req_ED_bat_alarm As Integer
    Public fg_req_ED_email_alarm_settings As Integer

    Public fg_req_ED_email_thd_x(35) As Boolean
    Public fg_req_ED_email_thu_x(35) As Boolean


    Public fg_load_setupEmailSender As Boolean
    Public fg_serviceEmail As Boolean
    Public fg_output_email As Integer
    Public SetAlarm_email As Integer
    ''' <summary>
    ''' pcSoftwareEmail and pcSoftwareEmail_Enable are both text.
    ''' </summary>
    Public pcSoftwareEmail As String
    Public pcSoftwareEmail_Enable As String

    Public dt_copiaPopUp As DataTable

    Public VersioneSoftware As String



#Region "Celsius/Fahrenheit"

    ''' <summary>
    ''' Example: 212 °F gives (212 - 32) * 5 / 9 = 100 °C. -40 maps to -40 on both scales.
    ''' </summary>
    Public Function ConvertFahrenheitToCelsius(ByVal tempF As Double) As Double

        ' No rounding is applied: 0 °F gives -17.777... °C, and NaN in gives NaN out.
        Return (tempF - 32.0) * 5.0 / 9.0

    End Function ' ConvertFahrenheitToCelsius

    ''' <summary>
    ''' Inverse of the function above: 37 °C gives 37 * 9 / 5 + 32 = 98.6 °F. A round trip can
    ''' differ in the last bits because of floating-point rounding.
    ''' </summary>
    Public Function ConvertCelsiusToFahrenheit(ByVal tempC As Double) As Double

        ' The literal 32 is an Integer widened to Double. 100 °C gives 212 °F, and 0 °C gives 32
        ' °F.
        Return (tempC * 9.0 / 5.0) + 32

    End Function


#End Region

#Region "TimeString"

    '==================================================================================================================
    '
    '  TimeString
    '
    '  Restituisce l'equivalente stringa del numero di secondi specificato.
    '  Con Verbose a False il formato e' breve, separato da ":",
    '  altrimenti ogni valore e' seguito dalla sua unita'.
    '
    '  Inputs:
    '       Seconds - I secondi da convertire in stringa
    '       Verbose - Se False (default) ritorna il formato breve, altrimenti quello esteso
    '
    '  Returns:
    '       On Exit - La stringa con i secondi formattati.
    '
    '==================================================================================================================
    Public Function TimeString(ByVal Seconds As Double, _
           Optional ByVal Verbose As Boolean = False) As String

        ' lTimeTmp starts as the total seconds, and each \= step shrinks it to the next larger
        ' unit until the week count is left.
        Dim lTimeTmp As Long
        Dim lSeconds As Long
        Dim lMinutes As Long
        Dim lHours As Long
        Dim lDays As Long
        ' lWeeks takes the whole remaining quotient. 1,209,600 s leaves every smaller field at 0
        ' and gives "2:0:0:0:0".
        Dim lWeeks As Long

        '------------------------ Calcolo i secondi ----
        lTimeTmp = CLng(Seconds)
        ' lTimeTmp comes from CLng, which rounds to the nearest whole second with halves going to
        ' the even number: 2.5 gives 2 and 3.5 gives 4. A Double outside the Long range makes CLng
        ' throw OverflowException. Negative input keeps its sign in every field, because Mod takes
        ' the sign of the dividend and "\" truncates toward zero. For example, -61 gives seconds
        ' -1 and minutes -1.
        lSeconds = lTimeTmp Mod 60
        ' Integer division carries the whole minutes forward and drops the seconds already taken
        ' by Mod. 3725 s leaves 5 seconds here and 62 minutes to split next.
        lTimeTmp \= 60

        '------------------------ Calcolo i minuti ----
        lMinutes = lTimeTmp Mod 60
        ' 62 minutes split into 2 minutes and 1 hour carried forward, so 3725 s ends as 1 h 2 m 5
        ' s.
        lTimeTmp \= 60

        '------------------------ Calcolo le ore -----
        lHours = lTimeTmp Mod 24
        ' Hours wrap at 24. Anything above 23 moves into the day count.
        lTimeTmp \= 24

        '------------------------ Calcolo i giorni ----
        lDays = lTimeTmp Mod 7
        ' Days wrap at 7, and whatever remains becomes weeks. Weeks have no upper bound, so no
        ' larger unit ever appears.
        lTimeTmp \= 7

        '------------------------ Calcolo le settimane ------------------------------
        lWeeks = lTimeTmp

        '------------------------ Se verbose, ritorno settimane, giorni, ore, minuti, secondi -
        If (Verbose) Then
            ' The long form keeps the same field order and ends with a trailing space. 90061 s
            ' gives "0 G 1 D 1 H 1 M 1 S ".
            Return ((CStr(lWeeks) & " G ") & CStr(lDays) & " D ") _
                & CStr(lHours) & " H " & CStr(lMinutes) & " M " & CStr(lSeconds) & " S "
            '------------------------ Se breve, ritorna settimane:giorni:ore:minuti:secondi -
        Else
            ' Fields are not zero-padded and always include weeks and days. 90061 s gives
            ' "0:1:1:1:1" (1 day, 1 hour, 1 minute, 1 second), not "25:01:01". The text therefore
            ' does not sort or parse as a standard time. All operands are Strings, so the mixed
            ' "+" and "&" both concatenate.
            Return ((CStr(lWeeks) + ":") + CStr(lDays) & ":" + CStr(lHours) + ":") & CStr(lMinutes) & ":" & CStr(lSeconds)
        End If

    End Function ' TimeString
#End Region


    ''' <summary>
    ''' The folder is path &amp; "\" &amp; nameFile. Directory.CreateDirectory also creates any
    ''' missing parent folders. It throws on an invalid path or missing permission, and nothing here
    ''' catches that.
    ''' </summary>
    Public Function CreaGrafico(ByVal path As String, ByVal nameFile As String) As Boolean

        ' Joined with a literal backslash, so a nameFile with "\" makes nested folders: path
        ' "C:\G" with "a\b" gives "C:\G\a\b".
        Dim cartella As String = path & "\" & nameFile
        ' Exists is also False when cartella names an existing file. In that case CreateDirectory
        ' throws IOException.
        If Directory.Exists(cartella) = False Then
            Directory.CreateDirectory(cartella)
        End If
        ' The result is True on every path that returns, so it does not show whether the folder
        ' was new.
        Return True
    End Function


End Module
