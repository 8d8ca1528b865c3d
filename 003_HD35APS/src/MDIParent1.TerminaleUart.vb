' Supports the form's terminal console and XMODEM file upload over a CP2110 HID-UART bridge or a
' socket. It also holds two display helpers: an hh:mm:ss formatter and a routine that turns the
' display for machine slots 1 to 36 on or off. InitializeDialog sets the status-bar and AP label
' text from Variabili.TipoConnessione, loads 8N1 defaults at 115200 baud, selects ASCII mode,
' refreshes the device list and registers for device-change notices. XmodemTransmit pushes
' Variabili.fileByteReader to the receiver through Outbyte and reads the one-byte replies through
' Inbyte, using Variabili.xbuff as the shared frame buffer. Variabili.lunghezza_fileReader and
' fileByteReader must be filled before XmodemTransmit is called.
Imports System.IO.Ports
Imports System.Resources.ResourceManager
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Threading
Imports System.Threading.Thread

Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports MimeKit
Imports MailKit
Imports MailKit.Net.Smtp

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' WinForms OR Console

    Function TimeString(ByVal Seconds As Double, Optional ByVal Verbose As Boolean = False) As String
        ' Inputs over one day return the dictionary text 1566 instead of a time. Exactly 86400
        ' seconds passes both checks and formats as 24:00:00, so the hour field holds at most two
        ' digits.
        If Seconds > 86400 Then
            TimeString = (Dizionario.StringaTesto(1566))
        Else
            Dim TotOre, TotMin As Long
            ' Convert.ToInt64 rounds to the nearest whole number and sends a tie to the even
            ' value, so 2.5 seconds becomes 2 and 3.5 becomes 4.
            Dim TotSec As Long = Convert.ToInt64(Seconds)

            If TotSec > 86400 Then
                TimeString = Dizionario.StringaTesto(1566)
            Else
                ' Worked example for 3725 seconds: hours = Int(3725/3600) = 1, minutes =
                ' Int(3725/60) - 60 = 62 - 60 = 2, seconds = 3725 Mod 60 = 5. The result is "01",
                ' "02", "05" joined by Variabili.SeparatoreOre.
                TotOre = CLng(Int(TotSec / 3600))               ' Number of hours
                TotMin = CLng(Int(TotSec / 60) - TotOre * 60)   ' Minutes left over.
                TotSec = Int(TotSec Mod 60)                     ' Seconds left over.

                If TotSec = 60 Then
                    TotMin += 1
                    TotSec = 0
                End If

                If TotMin = 60 Then
                    TotMin = 0
                    TotOre += 1
                End If

                Dim strTime As String
                Dim strOre As String = TotOre.ToString()
                Dim strMin As String = TotMin.ToString()
                Dim strSec As String = TotSec.ToString()

                ' Only a one-character field gets a leading zero, which gives fixed two-digit
                ' fields for the 0 to 24 hour range produced above.
                If strOre.Length = 1 Then strOre = "0" & strOre
                If strMin.Length = 1 Then strMin = "0" & strMin
                If strSec.Length = 1 Then strSec = "0" & strSec

                ' Format times as hh:nn:ss.
                strTime = strOre & Variabili.SeparatoreOre & strMin & Variabili.SeparatoreOre & strSec
                TimeString = strTime
            End If
        End If

    End Function

    'conf macchina 
    Private Sub EnableView(ByVal num As Integer, ByVal enable As Boolean)
        ' Each case applies the same steps to one numbered set of controls (Panel_Mn, Lb_Ln,
        ' Lb_Hn, GaugeContainer_Mn, Lb_Mn). A num outside 1 to 36 matches no case and changes
        ' nothing. The gauge's numeric indicator and label are looked up by the names "Indicator6"
        ' and "Label1", so every gauge container needs items with those exact names.
        Select Case num
            Case 1
                Me.Panel_M1.Enabled = enable
                ' The L and H labels go back to Transparent on both enable and disable, so any
                ' highlight colour set on them elsewhere is cleared whenever the slot is toggled.
                Me.Lb_L1.BackColor = Color.Transparent
                Me.Lb_H1.BackColor = Color.Transparent
                Me.GaugeContainer_M1.Enabled = enable
                Me.GaugeContainer_M1.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M1.Labels("Label1").Visible = enable

                ' Only disabling clears the Lb_M text. Enabling leaves the label empty until other
                ' code writes to it.
                If enable = False Then
                    Me.Lb_M1.Text = ""
                End If

                Exit Select
            Case 2
                Me.Panel_M2.Enabled = enable
                Me.Lb_L2.BackColor = Color.Transparent
                Me.Lb_H2.BackColor = Color.Transparent
                Me.GaugeContainer_M2.Enabled = enable
                Me.GaugeContainer_M2.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M2.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M2.Text = ""
                End If

                Exit Select
            Case 3
                Me.Panel_M3.Enabled = enable
                Me.Lb_L3.BackColor = Color.Transparent
                Me.Lb_H3.BackColor = Color.Transparent
                Me.GaugeContainer_M3.Enabled = enable
                Me.GaugeContainer_M3.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M3.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M3.Text = ""
                End If

                Exit Select
            Case 4
                Me.Panel_M4.Enabled = enable
                Me.Lb_L4.BackColor = Color.Transparent
                Me.Lb_H4.BackColor = Color.Transparent
                Me.GaugeContainer_M4.Enabled = enable
                Me.GaugeContainer_M4.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M4.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M4.Text = ""
                End If

                Exit Select
            Case 5
                Me.Panel_M5.Enabled = enable
                Me.Lb_L5.BackColor = Color.Transparent
                Me.Lb_H5.BackColor = Color.Transparent
                Me.GaugeContainer_M5.Enabled = enable
                Me.GaugeContainer_M5.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M5.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M5.Text = ""
                End If

                Exit Select
            Case 6
                Me.Panel_M6.Enabled = enable
                Me.Lb_L6.BackColor = Color.Transparent
                Me.Lb_H6.BackColor = Color.Transparent
                Me.GaugeContainer_M6.Enabled = enable
                Me.GaugeContainer_M6.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M6.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M6.Text = ""
                End If

                Exit Select
            Case 7
                Me.Panel_M7.Enabled = enable
                Me.Lb_L7.BackColor = Color.Transparent
                Me.Lb_H7.BackColor = Color.Transparent
                Me.GaugeContainer_M7.Enabled = enable
                Me.GaugeContainer_M7.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M7.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M7.Text = ""
                End If

                Exit Select
            Case 8
                Me.Panel_M8.Enabled = enable
                Me.Lb_L8.BackColor = Color.Transparent
                Me.Lb_H8.BackColor = Color.Transparent
                Me.GaugeContainer_M8.Enabled = enable
                Me.GaugeContainer_M8.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M8.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M8.Text = ""
                End If

                Exit Select
            Case 9
                Me.Panel_M9.Enabled = enable
                Me.Lb_L9.BackColor = Color.Transparent
                Me.Lb_H9.BackColor = Color.Transparent
                Me.GaugeContainer_M9.Enabled = enable
                Me.GaugeContainer_M9.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M9.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M9.Text = ""
                End If

                Exit Select
            Case 10
                Me.Panel_M10.Enabled = enable
                Me.Lb_L10.BackColor = Color.Transparent
                Me.Lb_H10.BackColor = Color.Transparent
                Me.GaugeContainer_M10.Enabled = enable
                Me.GaugeContainer_M10.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M10.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M10.Text = ""
                End If

                Exit Select
            Case 11
                Me.Panel_M11.Enabled = enable
                Me.Lb_L11.BackColor = Color.Transparent
                Me.Lb_H11.BackColor = Color.Transparent
                Me.GaugeContainer_M11.Enabled = enable
                Me.GaugeContainer_M11.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M11.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M11.Text = ""
                End If

                Exit Select
            Case 12
                Me.Panel_M12.Enabled = enable
                Me.Lb_L12.BackColor = Color.Transparent
                Me.Lb_H12.BackColor = Color.Transparent
                Me.GaugeContainer_M12.Enabled = enable
                Me.GaugeContainer_M12.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M12.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M12.Text = ""
                End If

                Exit Select
            Case 13
                Me.Panel_M13.Enabled = enable
                Me.Lb_L13.BackColor = Color.Transparent
                Me.Lb_H13.BackColor = Color.Transparent
                Me.GaugeContainer_M13.Enabled = enable
                Me.GaugeContainer_M13.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M13.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M13.Text = ""
                End If

                Exit Select
            Case 14
                Me.Panel_M14.Enabled = enable
                Me.Lb_L14.BackColor = Color.Transparent
                Me.Lb_H14.BackColor = Color.Transparent
                Me.GaugeContainer_M14.Enabled = enable
                Me.GaugeContainer_M14.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M14.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M14.Text = ""
                End If

                Exit Select
            Case 15
                Me.Panel_M15.Enabled = enable
                Me.Lb_L15.BackColor = Color.Transparent
                Me.Lb_H15.BackColor = Color.Transparent
                Me.GaugeContainer_M15.Enabled = enable
                Me.GaugeContainer_M15.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M15.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M15.Text = ""
                End If

                Exit Select
            Case 16
                Me.Panel_M16.Enabled = enable
                Me.Lb_L16.BackColor = Color.Transparent
                Me.Lb_H16.BackColor = Color.Transparent
                Me.GaugeContainer_M16.Enabled = enable
                Me.GaugeContainer_M16.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M16.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M16.Text = ""
                End If

                Exit Select
            Case 17
                Me.Panel_M17.Enabled = enable
                Me.Lb_L17.BackColor = Color.Transparent
                Me.Lb_H17.BackColor = Color.Transparent
                Me.GaugeContainer_M17.Enabled = enable
                Me.GaugeContainer_M17.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M17.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M17.Text = ""
                End If

                Exit Select
            Case 18
                Me.Panel_M18.Enabled = enable
                Me.Lb_L18.BackColor = Color.Transparent
                Me.Lb_H18.BackColor = Color.Transparent
                Me.GaugeContainer_M18.Enabled = enable
                Me.GaugeContainer_M18.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M18.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M18.Text = ""
                End If

                Exit Select
            Case 19
                Me.Panel_M19.Enabled = enable
                Me.Lb_L19.BackColor = Color.Transparent
                Me.Lb_H19.BackColor = Color.Transparent
                Me.GaugeContainer_M19.Enabled = enable
                Me.GaugeContainer_M19.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M19.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M19.Text = ""
                End If

                Exit Select
            Case 20
                Me.Panel_M20.Enabled = enable
                Me.Lb_L20.BackColor = Color.Transparent
                Me.Lb_H20.BackColor = Color.Transparent
                Me.GaugeContainer_M20.Enabled = enable
                Me.GaugeContainer_M20.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M20.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M20.Text = ""
                End If

                Exit Select
            Case 21
                Me.Panel_M21.Enabled = enable
                Me.Lb_L21.BackColor = Color.Transparent
                Me.Lb_H21.BackColor = Color.Transparent
                Me.GaugeContainer_M21.Enabled = enable
                Me.GaugeContainer_M21.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M21.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M21.Text = ""
                End If

                Exit Select
            Case 22
                Me.Panel_M22.Enabled = enable
                Me.Lb_L22.BackColor = Color.Transparent
                Me.Lb_H22.BackColor = Color.Transparent
                Me.GaugeContainer_M22.Enabled = enable
                Me.GaugeContainer_M22.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M22.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M22.Text = ""
                End If

                Exit Select
            Case 23
                Me.Panel_M23.Enabled = enable
                Me.Lb_L23.BackColor = Color.Transparent
                Me.Lb_H23.BackColor = Color.Transparent
                Me.GaugeContainer_M23.Enabled = enable
                Me.GaugeContainer_M23.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M23.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M23.Text = ""
                End If

                Exit Select
            Case 24
                Me.Panel_M24.Enabled = enable
                Me.Lb_L24.BackColor = Color.Transparent
                Me.Lb_H24.BackColor = Color.Transparent
                Me.GaugeContainer_M24.Enabled = enable
                Me.GaugeContainer_M24.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M24.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M24.Text = ""
                End If

                Exit Select
            Case 25
                Me.Panel_M25.Enabled = enable
                Me.Lb_L25.BackColor = Color.Transparent
                Me.Lb_H25.BackColor = Color.Transparent
                Me.GaugeContainer_M25.Enabled = enable
                Me.GaugeContainer_M25.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M25.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M25.Text = ""
                End If

                Exit Select
            Case 26
                Me.Panel_M26.Enabled = enable
                Me.Lb_L26.BackColor = Color.Transparent
                Me.Lb_H26.BackColor = Color.Transparent
                Me.GaugeContainer_M26.Enabled = enable
                Me.GaugeContainer_M26.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M26.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M26.Text = ""
                End If

                Exit Select
            Case 27
                Me.Panel_M27.Enabled = enable
                Me.Lb_L27.BackColor = Color.Transparent
                Me.Lb_H27.BackColor = Color.Transparent
                Me.GaugeContainer_M27.Enabled = enable
                Me.GaugeContainer_M27.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M27.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M27.Text = ""
                End If

                Exit Select
            Case 28
                Me.Panel_M28.Enabled = enable
                Me.Lb_L28.BackColor = Color.Transparent
                Me.Lb_H28.BackColor = Color.Transparent
                Me.GaugeContainer_M28.Enabled = enable
                Me.GaugeContainer_M28.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M28.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M28.Text = ""
                End If

                Exit Select
            Case 29
                Me.Panel_M29.Enabled = enable
                Me.Lb_L29.BackColor = Color.Transparent
                Me.Lb_H29.BackColor = Color.Transparent
                Me.GaugeContainer_M29.Enabled = enable
                Me.GaugeContainer_M29.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M29.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M29.Text = ""
                End If

                Exit Select
            Case 30
                Me.Panel_M30.Enabled = enable
                Me.Lb_L30.BackColor = Color.Transparent
                Me.Lb_H30.BackColor = Color.Transparent
                Me.GaugeContainer_M30.Enabled = enable
                Me.GaugeContainer_M30.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M30.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M30.Text = ""
                End If

                Exit Select
            Case 31
                Me.Panel_M31.Enabled = enable
                Me.Lb_L31.BackColor = Color.Transparent
                Me.Lb_H31.BackColor = Color.Transparent
                Me.GaugeContainer_M31.Enabled = enable
                Me.GaugeContainer_M31.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M31.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M31.Text = ""
                End If

                Exit Select
            Case 32
                Me.Panel_M32.Enabled = enable
                Me.Lb_L32.BackColor = Color.Transparent
                Me.Lb_H32.BackColor = Color.Transparent
                Me.GaugeContainer_M32.Enabled = enable
                Me.GaugeContainer_M32.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M32.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M32.Text = ""
                End If

                Exit Select
            Case 33
                Me.Panel_M33.Enabled = enable
                Me.Lb_L33.BackColor = Color.Transparent
                Me.Lb_H33.BackColor = Color.Transparent
                Me.GaugeContainer_M33.Enabled = enable
                Me.GaugeContainer_M33.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M33.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M33.Text = ""
                End If

                Exit Select
            Case 34
                Me.Panel_M34.Enabled = enable
                Me.Lb_L34.BackColor = Color.Transparent
                Me.Lb_H34.BackColor = Color.Transparent
                Me.GaugeContainer_M34.Enabled = enable
                Me.GaugeContainer_M34.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M34.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M34.Text = ""
                End If

                Exit Select
            Case 35
                Me.Panel_M35.Enabled = enable
                Me.Lb_L35.BackColor = Color.Transparent
                Me.Lb_H35.BackColor = Color.Transparent
                Me.GaugeContainer_M35.Enabled = enable
                Me.GaugeContainer_M35.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M35.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M35.Text = ""
                End If

                Exit Select
            Case 36
                Me.Panel_M36.Enabled = enable
                Me.Lb_L36.BackColor = Color.Transparent
                Me.Lb_H36.BackColor = Color.Transparent
                Me.GaugeContainer_M36.Enabled = enable
                Me.GaugeContainer_M36.NumericIndicators("Indicator6").Visible = enable
                Me.GaugeContainer_M36.Labels("Label1").Visible = enable

                If enable = False Then
                    Me.Lb_M36.Text = ""
                End If

                Exit Select
        End Select


    End Sub

    ''' <summary>
    ''' Sets up the terminal part of the form. It must run before the console or XmodemTransmit is
    ''' used, because it sets the shared baud rate and the radio-button mode.
    ''' </summary>
    Public Sub InitializeDialog()


        ' TipoConnessione is compared as a string here. For "0" and "3" the status bar text is
        ' replaced and starts with "HID: ". For "1" the text is appended to the existing status
        ' text. Any other value leaves the status bar as it is.
        Select Case Variabili.TipoConnessione
            Case ("0"), ("3")
                Me.m_statusBar.Text = "HID: " & Dizionario.StringaTesto(1771)
            Case ("1")
                Me.m_statusBar.Text += " - " & Dizionario.StringaTesto(1771)
        End Select

        If Variabili.TipoConnessione = "3" Then
            Me.Lb_AP.Text = Dizionario.StringaTesto(3495)
        Else
            Me.Lb_AP.Text = Dizionario.StringaTesto(2636) 'gestito con il timer
        End If

        ' The calls run in a fixed order: serial defaults, transfer mode, then the device list is
        ' filled. Registration for device-change notices comes last.
        InitUartSettings()
        InitTransferSettings()
        InitHexEditCtrl()
        Me.UpdateDeviceList()
        ' Register for device change

        RegisterDeviceChange()

    End Sub


    ''' <summary>
    ''' Returns its argument and touches no control or field, so the two calls in InitUartSettings
    ''' have no effect on the form.
    ''' </summary>
    Private Function UpdateData(ByVal enable As Boolean) As Boolean
        Return enable
    End Function

    Private Sub InitUartSettings()

        UpdateData(True)


        ' Kept in the shared Variabili module rather than in a combo box, so other code reads the
        ' baud rate from there.
        Variabili.m_baudRate = 115200


        ' The combos are set through Text, giving 8 data bits, no parity, 1 stop bit and no flow
        ' control.
        m_comboDataBits.Text = "8"
        m_comboParity.Text = "N"
        m_comboStopBits.Text = "1"
        m_comboFlowControl.Text = "No"

        UpdateData(False)
    End Sub


    Private Sub InitHexEditCtrl()

    End Sub


    ''' <summary>
    ''' Builds a string from a zero-terminated byte buffer. Each byte maps to the character with the
    ''' same code (0 to 255). Reading stops at the first zero byte or at the end of the array.
    ''' Example: {&amp;H41, &amp;H42, 0, &amp;H43} gives "AB".
    ''' </summary>
    Private Function ConvertToString(ByVal str() As Byte) As String
        Dim result As String = ""
        Dim i As Integer = 0

        Try
            ' An empty array makes str(0) throw at once. The exception is caught, shown in a
            ' message box, and an empty string is returned. A Nothing array goes the same way.
            Do While str(i) <> 0
                result += Convert.ToChar(str(i)).ToString()
                i += 1
                If i = str.Length Then
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            ' Any failure is shown to the user and the characters collected so far are still
            ' returned.
            MessageBox.Show(ex.ToString())
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Starts the terminal in ASCII mode by checking RB_Ascii and clearing RB_Hex.
    ''' </summary>
    Private Sub InitTransferSettings()

        CheckRadioButton(Variabili.IDC_RadioButton_ASCII, Variabili.IDC_RADIO_ASCII)

    End Sub

    ''' <summary>
    ''' Only the group Variabili.IDC_RadioButton_ASCII is handled. In it, type IDC_RADIO_ASCII or
    ''' IDC_RADIO_HEX checks one button and clears the other. Any other RBtype or type leaves both
    ''' buttons unchanged.
    ''' </summary>
    Private Sub CheckRadioButton(ByVal RBtype As Integer, ByVal type As Integer)
        Select Case RBtype


            Case (Variabili.IDC_RadioButton_ASCII)

                Select Case type
                    Case (Variabili.IDC_RADIO_ASCII)
                        RB_Ascii.Checked = True
                        RB_Hex.Checked = False

                    Case (Variabili.IDC_RADIO_HEX)
                        RB_Ascii.Checked = False
                        RB_Hex.Checked = True

                End Select
        End Select


    End Sub

    ''' <summary>
    ''' Resets the screen-saver timeout before sending, so a click also counts as user activity.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Call ReinizializzaTimeoutScreenSaver()
        Call InviaDato()

    End Sub

    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress
        ' The typed character's code is cast to Keys. A carriage return is code 13, the same value
        ' as Keys.Enter, so pressing Enter in the box sends the line.
        Dim keyascii As Keys = CType(AscW(e.KeyChar), Keys)

        Select Case keyascii
            Case Keys.Enter
                InviaDato()


        End Select
    End Sub

    ''' <summary>
    ''' Up and Down step through ListBoxTx as a command history, using cntComandi as the index. Down
    ''' stops at the last item and Up stops at index 0, so repeated presses at either end reload the
    ''' same entry. Example: with 3 items and cntComandi = 2, Down keeps 2 and shows item 2 again.
    ''' </summary>
    Private Sub MDIParent1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Integer

        KeyCode = e.KeyCode

        ' On Error Resume Next skips any failing statement. With an empty ListBoxTx, reading
        ' Items(cntComandi) throws, and the text box is simply left unchanged.
        On Error Resume Next
        ' History keys work only while the form's active control is a SplitContainer and the text
        ' box inside it has focus.
        If TypeOf (Me.ActiveControl) Is SplitContainer Then
            If (TextBox10.Focused = True) Then 'tastiera solo se il textbox ha il focus
                Select Case KeyCode
                    Case (Keys.Down) '40
                        If cntComandi < ListBoxTx.Items.Count - 1 Then
                            cntComandi += 1
                        End If
                        TextBox10.Text = ListBoxTx.Items(cntComandi)
                        TextBox10.SelectionStart = TextBox10.Text.Length + 1

                    Case (Keys.Up) '38
                        If cntComandi > 0 Then
                            cntComandi -= 1
                        End If
                        TextBox10.Text = ListBoxTx.Items(cntComandi)
                        Refresh()
                        TextBox10.SelectionStart = TextBox10.Text.Length

                End Select
            End If
        End If

    End Sub



    'https://developpaper.com/uart-communication-of-cp2110-usb-transparent-serial-chip/
    Private Function Inbyte() As Byte
        Dim numBytesRead As Integer = 0
        Dim AddressToRead As Integer = 1
        ' New Byte(AddressToRead) makes a two-element array (indices 0 and 1), but only one byte
        ' is requested from the device.
        Dim ReadBytes As Byte() = New Byte(AddressToRead) {}
        ' Index 0 is preset to zero, so a call that reads nothing returns 0. XmodemTransmit treats
        ' 0 as none of the ACK, NAK or CAN bytes it looks for.
        ReadBytes(0) = &H0

        Dim status As Integer   ' to hold function return code 


        Try

            ' Status 0 or 18 returns the byte read. Any other status (no device open, as on a TCP
            ' link, or a read error) ends the loop too, so the call returns 0 like an empty read.
            While True
                ' call HidUart_Read with updated read pointer  
                status = SLAB_CP2110.HidUart_Read(Variabili.m_hidUart, ReadBytes, CType(AddressToRead, UInt32), numBytesRead)
                If (status = 0 Or status = 18) Then
                    Return ReadBytes(0)

                End If
                Exit While
            End While
        Catch

        End Try
        ' Reached after an exception, or after a status other than 0 or 18 ends the loop.
        Return (ReadBytes(0))


    End Function


    ''' <summary>
    ''' offset is not used. The HID and socket paths write the first count bytes of c. Exceptions end the call
    ''' without notice, so XmodemTransmit sees a failed write only as a missing ACK.
    ''' </summary>
    Private Sub Outbyte(ByVal c As Byte(), ByVal offset As Integer, ByVal count As Integer)
        ' Connection type 1, type 3 and any other value not listed fall through and send nothing.
        ' The HID write status and byte count are not checked.
        Select Case Variabili.TipoConnessione
            Case (0) 'Modbus RTU
                Dim numBytesWrote As Integer = 0
                Dim status As Integer

                Try
                    status = SLAB_CP2110.HidUart_Write(Variabili.m_hidUart, c, CType(count, UInt32), numBytesWrote)
                Catch ex As Exception
                    Exit Sub
                End Try

            Case (1) 'Modbus RTU

            Case (2) 'Modbus TCP Client
                Try
                    senderSock(0).Send(c, count, System.Net.Sockets.SocketFlags.None)
                Catch ex As Exception
                    Exit Sub
                End Try

            ' UDP uses the same senderSock(0).Send call as the TCP case.
            Case (4) 'Modbus UDP Client
                Try
                    senderSock(0).Send(c, count, System.Net.Sockets.SocketFlags.None)
                Catch ex As Exception
                    Exit Sub
                End Try
        End Select


    End Sub

    Private Sub Flushinput()

    End Sub

    ''' <summary>
    ''' Sends the file with XMODEM using 128-byte blocks and an 8-bit checksum. Results: the number
    ''' of file bytes covered by acknowledged blocks (a multiple of 128) on success; -1 if the
    ''' receiver cancels; -2 if no start NAK arrives; -4 if a block fails 100 times; -5 if the end
    ''' of transmission is not acknowledged. The method blocks the calling thread with Sleep
    ''' throughout.
    ''' </summary>
    Function XmodemTransmit() As Integer
        Dim cont As Integer
        Dim packetno As Integer = 0
        Dim position As Integer
        Dim bufsz As Long = Variabili.lunghezza_fileReader
        Dim cc As Integer
        Dim kk As Integer = 0
        Dim K As Integer
        Dim Packetlen As Integer
        Dim cksum As Integer
        Dim packetno_byte As Byte
        Dim ACK As Integer = -1

        ' The block number sent on the wire starts at 1. packetno is separate: it is the byte
        ' offset in fileByteReader of the current block.
        packetno_byte = 1
        packetno = 0

        position = Variabili.lunghezza_fileReader
        cont = 0


        While (True)

            ' The start phase polls every 500 ms, for at most 16 polls (about 8 seconds).
            System.Threading.Thread.Sleep(500)
            ACK = Inbyte()
            ' Only the first reply byte is examined. A 0 meaning "no data", or any other byte,
            ' just counts as one failed poll.
            Select Case (ACK)


                ' A NAK from the receiver asks for checksum-mode transfer and starts the block
                ' phase.
                Case &H15
                    ACK = 0
                    Exit While 'good
                Case &H18


                    System.Threading.Thread.Sleep(500)
                    ACK = Inbyte()

                    ' Two CAN bytes in a row mean the receiver aborted, so the sender acknowledges
                    ' and returns -1. A single CAN followed by something else counts as one more
                    ' poll.
                    If ACK = &H18 Then

                        'Discharge pending input
                        Flushinput()

                        Variabili.xbuff(0) = &H6
                        Outbyte(Variabili.xbuff, 0, 3)

                        Return (-1)
                    End If
            End Select

            cont = cont + 1

            ' After 16 polls with no NAK, three CAN bytes tell the receiver to abort, and -2 is
            ' returned.
            If (cont = 16) Then
                'Discharge pending input
                Flushinput()
                'Cancel command to receiver

                Variabili.xbuff(0) = &H18
                Variabili.xbuff(1) = &H18
                Variabili.xbuff(2) = &H18
                Outbyte(Variabili.xbuff, 0, 3)

                Return -2
            End If
        End While


        While True
            Dim temp As Integer
            ' Each frame is SOH, block number, 255 minus the block number, 128 data bytes and the
            ' checksum: 132 bytes, stored in xbuff indices 0 to 131.
            Packetlen = 128

            Variabili.xbuff(0) = &H1
            Variabili.xbuff(1) = packetno_byte
            ' The complement lets the receiver check the block number. For example, block 1 is
            ' sent with &HFE.
            Variabili.xbuff(2) = CType((255 - packetno_byte), Byte)

            ' temp is the number of file bytes still to send, capped at one block. Example for a
            ' 300-byte file: 128, 128, then 44 with 84 SUB bytes of padding. At offset 384, temp
            ' is -84, the EOT phase starts, and 384 is returned.
            temp = position - packetno

            If (temp > Packetlen) Then temp = Packetlen
            ' Reached only after the last data block or the SUB-only block has been acknowledged,
            ' because packetno grows only on ACK.
            If temp < 0 Then GoTo FINISH
            ' When the length is an exact multiple of 128, temp reaches 0 once, so one more block
            ' is sent filled with the XMODEM SUB (&H1A) byte. Only after that does
            ' temp go negative. A 256-byte file therefore sends three blocks and returns 384.
            If (temp = 0) Then
                Variabili.xbuff(3) = &H1A
            Else

                For K = 0 To temp - 1
                    Variabili.xbuff(K + 3) = Variabili.fileByteReader(K + packetno)

                Next


            End If
            ' A short last block is padded with SUB bytes after the data.
            For K = temp To Packetlen - 1 : Variabili.xbuff(K + 3) = &H1A : Next

            ' The checksum is the sum of the 128 data bytes kept to 8 bits. A block of 128 SUB
            ' bytes sums to 26 × 128 = 3328 = &HD00, so its checksum is &H00.
            cksum = 0
            For K = 3 To Packetlen + 3 - 1
                cksum = cksum + Variabili.xbuff(K)
                cksum = cksum And &HFF
            Next
            Variabili.xbuff(Packetlen + 3) = cksum

            ' Each block is sent up to 100 times. cont is reused from the start phase and restarts
            ' at 0 here.
            For cont = 0 To 99

                Outbyte(Variabili.xbuff, 0, Packetlen + 4)
                ' kk counts every frame sent, retries included, at 132 bytes each, so the
                ' displayed total can exceed the file size.
                cc = cc + 1
                kk = kk + 132

                ' Refresh repaints the strip at once, because the loop holds the calling thread
                ' and does not return to the message loop.
                FormImposta_NET.Label5.Text = "Tx : " & kk.ToString & " bytes"
                FormImposta_NET.StatusStrip2.Refresh()

                System.Threading.Thread.Sleep(50)
                ACK = Inbyte()

                Select Case ACK

                    ' ACK moves on to the next block. The block number wraps from 255 to 0, while
                    ' packetno advances by 128 bytes.
                    Case &H6
                        If packetno_byte < 255 Then
                            packetno_byte = packetno_byte + 1
                        Else

                            packetno_byte = 0
                        End If
                        packetno = packetno + Packetlen
                        ' Continue While leaves the retry For loop and builds the next frame at
                        ' the new offset.
                        Continue While

                    ' A CAN confirmed by a second CAN 50 ms later acknowledges the cancel and
                    ' returns -1. An unconfirmed CAN leads to a resend of the same block.
                    Case &H18  'cancel

                        System.Threading.Thread.Sleep(50)
                        ACK = Inbyte()
                        If ACK = &H18 Then

                            Variabili.xbuff(0) = &H6
                            Outbyte(Variabili.xbuff, 0, 1)


                            Flushinput()
                            Return (-1)
                        End If


                    ' A NAK, a zero read or any unexpected byte falls through, and the same frame
                    ' is resent on the next pass.
                    Case &H15
                End Select
            Next
            ' Reached only after 100 sends of one block without an ACK. Three CAN bytes abort the
            ' receiver, and -4 is returned.
            Variabili.xbuff(0) = &H18
            Variabili.xbuff(1) = &H18
            Variabili.xbuff(2) = &H18
            Outbyte(Variabili.xbuff, 0, 3)
            Flushinput()
            Return -4
        End While
FINISH:

        ' After the last block, EOT is sent up to 10 times, 100 ms apart, stopping at the first
        ' ACK.
        For cont = 0 To 9
            Variabili.xbuff(0) = &H4
            Outbyte(Variabili.xbuff, 0, 1) ' Send EOT up to 10 times

            ' Sleep is Thread.Sleep, brought in by the System.Threading.Thread import.
            Sleep(100)

            ACK = Inbyte()

            If (ACK = &H6) Then

                Exit For
            End If
        Next

        Flushinput()


        ' ACK holds the reply to the last EOT sent. Success returns packetno, which is rounded up
        ' to whole blocks rather than the exact file length.
        If ACK = &H6 Then
            Return (packetno)

        Else
            Return (-5)
        End If
    End Function

End Class
