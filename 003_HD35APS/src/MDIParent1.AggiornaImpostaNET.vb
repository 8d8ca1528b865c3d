Imports System.Net.Sockets
Imports System.IO.Ports
Imports tcpServer
Imports CabLib
Imports System.Math
Imports MySql.Data.MySqlClient
Imports DundasWinGauge
Imports ZedGraph
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports HD35AP_S.ClassFtp
Imports System.Net.Mail
Imports System.Xml.Serialization

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the current instrument's radio settings from Info_AP(matr) into FormImposta_NET,
    ''' keeping fg_load_setupNet raised while the controls are written. The RF logical channel is
    ''' always copied. The latency combo is handled only when TipoConnessione is not 3: it is gated
    ''' on the firmware version.
    ''' </summary>
    Public Sub AggiornaImpostaNET()
        With FormImposta_NET
            fg_load_setupNet = True
            .ComboBox4B_1.Text = Info_AP(matr).RfLogicalChan
            Dim versionefw As String = Info_AP(matr).InstrFirmVer
            Dim fw As Integer = 0
            ' With connection type 3, no firmware parsing happens and ComboBox6B_1 keeps its
            ' previous state.
            If TipoConnessione = 3 Then
            Else
                ' A version with no "." or a non-numeric part throws here, leaving ComboBox6B_1
                ' unchanged.
                Try
                    Dim fwArray As String()
                    ' Text from the first "-" on is dropped, so "2.10-x" is read as "2.10".
                    If versionefw.Contains("-") Then
                        Dim t As String() = versionefw.Split("-"c)
                        fwArray = t(0).Split("."c)
                    Else
                        fwArray = versionefw.Split("."c)
                    End If
                    ' Encoded as major*1000+minor, e.g. "2.10" gives 2010.
                    fw = Convert.ToInt32(fwArray(0)) * 1000
                    fw = fw + Convert.ToInt32(fwArray(1))
                    ' For example, "0.108" gives 108 and disables the combo, while "1.0" gives
                    ' 1000 and enables it.
                    If (fw < 109) Then
                        .ComboBox6B_1.Enabled = False
                    Else
                        .ComboBox6B_1.Enabled = True
                        ' latenza must be a valid item index; an out-of-range value throws into
                        ' the Catch after Enabled is already True.
                        .ComboBox6B_1.SelectedIndex = CInt(Info_AP(matr).latenza)
                    End If
                Catch ex As Exception

                End Try
            End If
            ' This is reached even when parsing fails, because the Catch swallows the exception.
            fg_load_setupNet = False
        End With
    End Sub


End Class
