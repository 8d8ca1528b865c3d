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

''' <summary>
''' Values of fg_dump_fromED / fg_dump_fromAP while a memory dump is read: 1 the dump asked, 3 its
''' data arriving (the device accepted it, MDIParent1.DumpAP.vb), as the TCP server path reads them.
''' </summary>
Public Enum StatoDumpStrumento
    RichiediDump = 3
    EseguitoConErrore = 5
End Enum
