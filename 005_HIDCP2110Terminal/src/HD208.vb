''' <summary>
''' USB ids of the HD208 (HID) end device that the terminal and the main program look for. The first
''' commit holds no value for them: these are placeholders that match no device; set them to the
''' HD208's ids.
''' </summary>
Module HD208
    Public Const VID_HD208 As Integer = &H0
    Public Const PID_HD208_B As Integer = &H0
    Public Const PID_HD208_C As Integer = &H0
End Module
