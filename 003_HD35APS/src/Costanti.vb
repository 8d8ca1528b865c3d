''' <summary>Constants of the main program.</summary>
Module Costanti

    ''' <summary>
    ''' States of a device command flag (fg_req_APW_... and the like): a form sets TO_BE_SENT, the
    ''' sequencer queues the command and sets SENT, the reply sets EXECUTED_OK or EXECUTED_ER, and
    ''' the sequencer logs the outcome and goes back to IDLE.
    ''' </summary>
    Public Const _COMMAND_IDLE_ As Integer = -1
    Public Const _COMMAND_TO_BE_SENT_ As Integer = 0
    Public Const _COMMAND_SENT_ As Integer = 1
    Public Const _COMMAND_EXECUTED_OK_ As Integer = 2
    Public Const _COMMAND_EXECUTED_ER_ As Integer = 3

    ''' <summary>USB ids of the CP2110 HID-to-UART bridge of the access point cable.</summary>
    Public Const VID As UInt16 = &H10C4
    Public Const PID As UInt16 = &HEA80

End Module
