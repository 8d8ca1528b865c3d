''' <summary>
''' The firmware loader: the terminal in its FIW mode, which sends the device password, asks for
''' the firmware upload and sends the file by XMODEM.
''' </summary>
Module Start
    <STAThread>
    Sub Main()
        Variabili.tipoFunzionamento = CMD_FIW
        Application.EnableVisualStyles()
        Application.Run(New HID_CP2110_Terminal.Form1)
    End Sub
End Module
