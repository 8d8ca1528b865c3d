''' <summary>
''' Image indexes of FormViewSQL's trees in its ImageList1: data, table, table_view and column
''' images, each followed by its selected form.
''' </summary>
Public Enum ImmaginiTreeView
    TABELLA = 0
    TABELLA_SEL = 1
    DATALOGGER_OFF = 2
    DATALOGGER_ON = 3
    DISPOSITIVO_OFF = 4
    DISPOSITIVO_ON = 5
    VARIABILE_of = 6
    VARIABILE_ON = 7
End Enum

''' <summary>Values of fg_dump_fromED / fg_dump_fromAP while a memory dump is read.</summary>
Public Enum StatoDumpStrumento
    RichiediDump = 1
    EseguitoConErrore = 5
End Enum
