Imports System.Threading

Imports System.Threading.Thread 'assegnato per sleep
Imports System.Globalization.CultureInfo

Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Math
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports System.Drawing.Text
Imports HidSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills FormImposta_ED_HD208 from Info_NET(Variabili.matr, addrED) and resets every
    ''' pending request flag. addrED must be a valid index for Info_NET. Only the two date
    ''' parses and the two per-channel blocks are wrapped in Try. An exception anywhere else
    ''' leaves the form partly filled and skips everything after it, including the flag reset
    ''' and fg_load_setupED = True. Examples are a NumericUpDown value out of range or an index
    ''' out of bounds.
    ''' </summary>
    Public Sub AggiornaImpostaED_HD208(ByVal addrED As Integer)
        Dim fgFirm_atttiva As Boolean = True

        ' Every dot-prefixed member inside this With block belongs to FormImposta_ED_HD208. The
        ' block stays open until the final flag assignment, so each control write below goes to
        ' that one form instance.
        With FormImposta_ED_HD208

            'gestione pannello SETUP
            fg_load_setupED = False
            ' LabelM, LabelR and LabelUM are only cleared here. This method writes no new text
            ' to them.
            .LabelM_01.Text = ""
            .LabelM_02.Text = ""
            .LabelM_03.Text = ""
            .LabelM_04.Text = ""
            .LabelM_05.Text = ""
            .LabelM_06.Text = ""
            .LabelM_07.Text = ""
            .LabelM_08.Text = ""
            .LabelM_09.Text = ""
            .LabelM_10.Text = ""
            .LabelM_11.Text = ""
            .LabelM_12.Text = ""
            .LabelR_01.Text = ""
            .LabelR_02.Text = ""
            .LabelR_03.Text = ""
            .LabelR_04.Text = ""
            .LabelR_05.Text = ""
            .LabelR_06.Text = ""
            .LabelR_07.Text = ""
            .LabelR_08.Text = ""
            .LabelR_09.Text = ""
            .LabelR_10.Text = ""
            .LabelR_11.Text = ""
            .LabelR_12.Text = ""
            .LabelUM_01.Text = ""
            .LabelUM_02.Text = ""
            .LabelUM_03.Text = ""
            .LabelUM_04.Text = ""
            .LabelUM_05.Text = ""
            .LabelUM_06.Text = ""
            .LabelUM_07.Text = ""
            .LabelUM_08.Text = ""
            .LabelUM_09.Text = ""
            .LabelUM_10.Text = ""
            .LabelUM_11.Text = ""
            .LabelUM_12.Text = ""

            ' Cleared so that absent channels show nothing. Only present channels are refilled
            ' further down.
            .TextBox8B_01.Text = "" : .TextBox8B_02.Text = "" : .TextBox8B_03.Text = "" : .TextBox8B_04.Text = ""
            .TextBox8B_05.Text = "" : .TextBox8B_06.Text = "" : .TextBox8B_07.Text = "" : .TextBox8B_08.Text = ""
            .TextBox8B_09.Text = "" : .TextBox8B_10.Text = "" : .TextBox8B_11.Text = "" : .TextBox8B_12.Text = ""

            ' The window caption is "[" + InstrType + "_" + MacAddress + "] " followed by the
            ' StringaTesto(2084) text. Label1B_17B below shows the same InstrType_MacAddress pair
            ' without the brackets. Because addrED is used as a direct index here, an out-of-range
            ' value already fails at this point, with no Try around it.
            .Text = "[" & Info_NET(Variabili.matr, addrED).InstrType & "_" & Info_NET(Variabili.matr, addrED).MacAddress & "] " & StringaTesto(2084) 'Pannello di setup
            .Label1B_17B.Text = Info_NET(Variabili.matr, addrED).InstrType & "_" & Info_NET(Variabili.matr, addrED).MacAddress
            ' Model, serial, user code and group name are copied unchanged into the read-only
            ' labels. The editable copies of user code and group name are written to TextBox2B_1
            ' and TextBox2B_2 further down.
            .Label1B_3B.Text = Info_NET(Variabili.matr, addrED).InstrModel
            .Label1B_4B.Text = Info_NET(Variabili.matr, addrED).InstrSN
            .Label1B_5B.Text = Info_NET(Variabili.matr, addrED).UserCode
            .Label1B_6B.Text = Info_NET(Variabili.matr, addrED).GroupName
            ' Firmware version and firmware date share one label, separated by two spaces, and
            ' both are concatenated exactly as stored.
            .Label1B_7B.Text = Info_NET(Variabili.matr, addrED).InstrFirmVer & "  " & Info_NET(Variabili.matr, addrED).InstrFirmDate

            ' RF_Log_Time is used directly as an array index. A value outside the bounds of
            ' table_RFTime throws here, and nothing in this method catches it. The same index is
            ' used again for ComboBox3B_1 and for table_RFTime_sec.
            .Label1B_8B.Text = table_RFTime(Info_NET(Variabili.matr, addrED).RF_Log_Time).Trim
            ' Label1B_10B is emptied first and then built by appending three parts: the mode text,
            ' a separator, and the status text. For example, LogMode "1" with LogStatus "0" yields
            ' StringaTesto(1735) & "  -  " & StringaTesto(1737).
            .Label1B_10B.Text = ""
            ' Only "1" selects the first text, and any other LogMode value, including empty,
            ' selects the second. LogStatus works the same way around "0".
            If Info_NET(Variabili.matr, addrED).LogMode = "1" Then
                .Label1B_10B.Text &= StringaTesto(1735)
            Else
                .Label1B_10B.Text &= StringaTesto(1736)
            End If
            .Label1B_10B.Text &= "  -  "
            If Info_NET(Variabili.matr, addrED).LogStatus = "0" Then
                .Label1B_10B.Text &= StringaTesto(1737)
            Else
                .Label1B_10B.Text &= StringaTesto(1738)
            End If

            ' The two values are concatenated as stored, with no formatting or unit conversion.
            ' The result is one line: battery label, level, two spaces, life label, life value.
            .Label1B_14B.Text = StringaTesto(2165) & ": " & Info_NET(Variabili.matr, addrED).Battery_Lev &
                               "  " & StringaTesto(2166) & ": " & Info_NET(Variabili.matr, addrED).BatteryLife

            ' The label is blanked first and then replaced as a whole by s_cal once the
            ' calibration branch has built that text.
            .Label1B_15B.Text = ""
            ' s_cal collects the calibration summary. It stays empty only until one of the three
            ' branches below assigns or appends to it.
            Dim s_cal As String = ""
            ' "00/00/00" as the factory date means no calibration is recorded. The text
            ' becomes dashes, and the calibration radio buttons and Label5B are left as they
            ' were.
            If Info_NET(Variabili.matr, addrED).CalFactDate = "00/00/00" Then
                s_cal = "- - -"
            Else
                ' TypeCal "0" puts the StringaTesto(2081) marker after the factory date label
                ' and selects RadioButton5B_1. Any other value puts the marker after the user
                ' date label and selects RadioButton5B_2.
                If Info_NET(Variabili.matr, addrED).TypeCal = "0" Then

                    ' With TypeCal "0" the text reads: factory label, the StringaTesto(2081)
                    ' marker in parentheses, colon, factory date, two spaces, user label, colon,
                    ' user date.
                    s_cal &= StringaTesto(2079)
                    s_cal &= " (" & StringaTesto(2081) & "): "
                    s_cal &= Info_NET(Variabili.matr, addrED).CalFactDate
                    s_cal &= "  "
                    s_cal &= StringaTesto(2080) & ": "
                    s_cal &= Info_NET(Variabili.matr, addrED).CalUserDate

                    ' Both radio buttons are set explicitly, not just the one being checked. This
                    ' keeps the resulting pair the same whatever their grouping on the form.
                    .RadioButton5B_1.Checked = True
                    .RadioButton5B_2.Checked = False
                    ' The bracketed StringaTesto(2194) text built here appears only until Label5B
                    ' is reassigned after the calibration checkboxes.
                    .Label5B.Text = StringaTesto(1686)
                    .Label5B.Text &= "  [" : .Label5B.Text &= StringaTesto(2194) : .Label5B.Text &= "]"
                Else

                    ' With a TypeCal other than "0", the parenthesised StringaTesto(2081) marker
                    ' moves to follow the user label. The factory date keeps only its plain label.
                    s_cal &= StringaTesto(2079) & ": "
                    s_cal &= Info_NET(Variabili.matr, addrED).CalFactDate
                    s_cal &= "  "
                    s_cal &= StringaTesto(2080)
                    s_cal &= " (" & StringaTesto(2081) & "): "
                    s_cal &= Info_NET(Variabili.matr, addrED).CalUserDate

                    ' This is the mirror of the TypeCal "0" case: RadioButton5B_2 is checked and
                    ' RadioButton5B_1 is cleared.
                    .RadioButton5B_1.Checked = False
                    .RadioButton5B_2.Checked = True

                    .Label5B.Text = StringaTesto(1686)
                    ' This branch appends StringaTesto(2193) in the brackets, whereas the TypeCal
                    ' "0" branch uses StringaTesto(2194).
                    .Label5B.Text &= "  [" : .Label5B.Text &= StringaTesto(2193) : .Label5B.Text &= "]"
                End If
            End If
            .Label1B_15B.Text = s_cal

            ' Only "0" selects StringaTesto(2099), and any other ErrStatus selects
            ' StringaTesto(2098).
            If Info_NET(Variabili.matr, addrED).ErrStatus = "0" Then
                .Label1B_18B.Text = StringaTesto(2099)
            Else
                .Label1B_18B.Text = StringaTesto(2098)
            End If

            ' These editable boxes start with the same UserCode and GroupName that the read-only
            ' labels at the top show.
            .TextBox2B_1.Text = Info_NET(Variabili.matr, addrED).UserCode
            .TextBox2B_2.Text = Info_NET(Variabili.matr, addrED).GroupName

            ' Stored energy is divided by 1000 for display, so act_energy_T1 = 12500 shows
            ' 12.5. The result must fit the NumericUpDown range or the assignment throws,
            ' uncaught.
            .NumericUpDown2B_1.Value = Convert.ToDecimal(Info_NET(Variabili.matr, addrED).act_energy_T1) / 1000.0
            ' act_energy_T2 uses the same divide-by-1000 scaling and the same uncaught range rule
            ' as T1. For example, 12345 becomes 12.345, and how many decimals appear depends on
            ' the control's DecimalPlaces.
            .NumericUpDown2B_2.Value = Convert.ToDecimal(Info_NET(Variabili.matr, addrED).act_energy_T2) / 1000.0

            ' Only "1" selects RadioButton2B_1, and any other pdf_en value, including empty,
            ' selects RadioButton2B_2.
            If Info_NET(Variabili.matr, addrED).pdf_en = "1" Then
                ' Both radio buttons are written in each branch, so the pair never keeps a state
                ' left over from an earlier load.
                .RadioButton2B_1.Checked = True
                .RadioButton2B_2.Checked = False
            Else
                .RadioButton2B_1.Checked = False
                .RadioButton2B_2.Checked = True
            End If

            ' The temperature unit comes from Info_AP indexed only by matr, not from the
            ' addrED entry. "0" shows the first unit and any other value the second.
            If Info_AP(Variabili.matr).UmTemp = "0" Then
                ' The unit is chosen by setting the combo's Text to an entry of strUmTemperature,
                ' not by setting an index. Index 0 is used for "0" and index 1 for every other
                ' UmTemp value.
                .ComboBox2B_6.Text = strUmTemperature(0) '°C
            Else
                .ComboBox2B_6.Text = strUmTemperature(1) '°F
            End If

            ' This is the same table entry as Label1B_8B but without Trim.
            .ComboBox3B_1.Text = table_RFTime(Info_NET(Variabili.matr, addrED).RF_Log_Time)

            ' Zero means no start delay. NumericUpDown.Value throws if start_delay_sec is
            ' outside the control's Minimum..Maximum, and nothing here catches it. When the
            ' delay is zero, Enabled is left as it already was.
            .NumericUpDown3B_1.Value = Info_NET(Variabili.matr, addrED).start_delay_sec
            If Info_NET(Variabili.matr, addrED).start_delay_sec = 0 Then
                .CheckBox3B_7.Checked = False
            Else
                .CheckBox3B_7.Checked = True
                .NumericUpDown3B_1.Enabled = True
            End If

            ' start_mode bit &H1 maps to CheckBox3B_2 and bit &H2 to CheckBox3B_3.
            .CheckBox3B_2.Checked = False : If CBool(Info_NET(Variabili.matr, addrED).start_mode And &H1) Then .CheckBox3B_2.Checked = True
            .CheckBox3B_3.Checked = False : If CBool(Info_NET(Variabili.matr, addrED).start_mode And &H2) Then .CheckBox3B_3.Checked = True
            ' stop_mode bits map as &H1 to 3B_5, &H2 to 3B_6, &H10 to 3B_1 and &H20 to 3B_4. A
            ' nonzero And result counts as True. Example: stop_mode = &H21 checks 3B_5 and
            ' 3B_4 only.
            .CheckBox3B_5.Checked = False : If Info_NET(Variabili.matr, addrED).stop_mode And &H1 Then .CheckBox3B_5.Checked = True
            .CheckBox3B_6.Checked = False : If Info_NET(Variabili.matr, addrED).stop_mode And &H2 Then .CheckBox3B_6.Checked = True
            ' After the two date blocks, the LogMode test assigns CheckBox3B_1 again. Its final
            ' state therefore follows LogMode, not this &H10 bit.
            .CheckBox3B_1.Checked = False : If Info_NET(Variabili.matr, addrED).stop_mode And &H10 Then .CheckBox3B_1.Checked = True
            .CheckBox3B_4.Checked = False : If Info_NET(Variabili.matr, addrED).stop_mode And &H20 Then .CheckBox3B_4.Checked = True

            'un problema è la conversione String2Date standard inverte MM <-> DD
            Try
                ' log_start_date is read as fixed positions YYMMDDhhmmss: year 0-1, month 2-3,
                ' day 4-5, hour 6-7, minute 8-9, second 10-11. The two-digit year nn becomes
                ' 20nn. The parts are taken by position so the date is never parsed by culture
                ' rules, which is the swap the comment above refers to. Any failure lands in
                ' the Catch and both pickers show Now. That covers a string shorter than 12
                ' characters, non-digit text, a month or day out of range, or Nothing.
                Dim str_date As String = Info_NET(Variabili.matr, addrED).log_start_date
                ' Each two-character slice goes through CInt, is padded back to two digits, and is
                ' later converted again with Convert.ToInt16. In effect the round trip only
                ' confirms that the slice is numeric. The fixed "20" prefix restricts the year to
                ' 2000 through 2099.
                Dim appoggio_year As String = "20" & String.Format("{0:00}", CInt(str_date.Substring(0, 2)))
                Dim appoggio_mounth As String = String.Format("{0:00}", CInt(str_date.Substring(2, 2)))
                Dim appoggio_day As String = String.Format("{0:00}", CInt(str_date.Substring(4, 2)))
                Dim appoggio_hour As String = String.Format("{0:00}", CInt(str_date.Substring(6, 2)))
                Dim appoggio_minute As String = String.Format("{0:00}", CInt(str_date.Substring(8, 2)))
                Dim appoggio_sec As String = String.Format("{0:00}", CInt(str_date.Substring(10, 2)))

                ' New Date throws on an impossible combination, such as day 31 in a 30-day month,
                ' month 13 or hour 24. Assigning a Date outside the picker's MinDate..MaxDate also
                ' throws. Both failures go to the Catch, which shows Now instead.
                .DateTimePicker3B_1.Value = New Date(Convert.ToInt16(appoggio_year), Convert.ToInt16(appoggio_mounth), Convert.ToInt16(appoggio_day), Convert.ToInt16(appoggio_hour), Convert.ToInt16(appoggio_minute), Convert.ToInt16(appoggio_sec))

                ' Both pickers get the same Date, so they agree after a load or after the Now
                ' fallback.
                .DateTimePicker3B_2.Value = .DateTimePicker3B_1.Value

            Catch ex As Exception
                ' Now is read once for each picker, so the two fallback values come from two
                ' separate clock reads.
                .DateTimePicker3B_1.Value = Now
                .DateTimePicker3B_2.Value = Now
            End Try

            Try
                ' Same fixed YYMMDDhhmmss layout and same fallback as the start date, applied
                ' to log_stop_date and DateTimePicker3B_3/3B_4. A bad stop date does not
                ' affect the start pickers, because each date has its own Try.
                Dim str_date As String = Info_NET(Variabili.matr, addrED).log_stop_date
                Dim appoggio_year As String = "20" & String.Format("{0:00}", CInt(str_date.Substring(0, 2)))
                Dim appoggio_mounth As String = String.Format("{0:00}", CInt(str_date.Substring(2, 2)))
                Dim appoggio_day As String = String.Format("{0:00}", CInt(str_date.Substring(4, 2)))
                Dim appoggio_hour As String = String.Format("{0:00}", CInt(str_date.Substring(6, 2)))
                Dim appoggio_minute As String = String.Format("{0:00}", CInt(str_date.Substring(8, 2)))
                Dim appoggio_sec As String = String.Format("{0:00}", CInt(str_date.Substring(10, 2)))

                ' The same validation applies here as for the start date. Any failure in this
                ' block is confined to the stop pickers 3B_3 and 3B_4.
                .DateTimePicker3B_3.Value = New Date(Convert.ToInt16(appoggio_year), Convert.ToInt16(appoggio_mounth), Convert.ToInt16(appoggio_day), Convert.ToInt16(appoggio_hour), Convert.ToInt16(appoggio_minute), Convert.ToInt16(appoggio_sec))
                .DateTimePicker3B_4.Value = .DateTimePicker3B_3.Value

            Catch ex As Exception
                .DateTimePicker3B_3.Value = Now
                .DateTimePicker3B_4.Value = Now
            End Try

            'gestiozne log Mode  CICLIC - O - NO
            If Info_NET(Variabili.matr, addrED).LogMode = "1" Then
                ' The mapping is inverted: LogMode "1" unchecks CheckBox3B_1, and any other
                ' LogMode value checks it. This happens after the stop_mode bits are applied, so
                ' this assignment is the one that stays.
                .CheckBox3B_1.Checked = False
            Else
                .CheckBox3B_1.Checked = True
            End If

            'Gestione pannello SENSORI

            .Label4B_1.Visible = False : .NumericUpDown4B_1A.Visible = False : .NumericUpDown4B_1B.Visible = False : .Ch_4B_1_D.Visible = False : .Ch_4B_1_U.Visible = False
            .Label4B_2.Visible = False : .NumericUpDown4B_2A.Visible = False : .NumericUpDown4B_2B.Visible = False : .Ch_4B_2_D.Visible = False : .Ch_4B_2_U.Visible = False
            .Label4B_3.Visible = False : .NumericUpDown4B_3A.Visible = False : .NumericUpDown4B_3B.Visible = False : .Ch_4B_3_D.Visible = False : .Ch_4B_3_U.Visible = False
            .Label4B_4.Visible = False : .NumericUpDown4B_4A.Visible = False : .NumericUpDown4B_4B.Visible = False : .Ch_4B_4_D.Visible = False : .Ch_4B_4_U.Visible = False
            .Label4B_5.Visible = False : .NumericUpDown4B_5A.Visible = False : .NumericUpDown4B_5B.Visible = False : .Ch_4B_5_D.Visible = False : .Ch_4B_5_U.Visible = False
            .Label4B_6.Visible = False : .NumericUpDown4B_6A.Visible = False : .NumericUpDown4B_6B.Visible = False : .Ch_4B_6_D.Visible = False : .Ch_4B_6_U.Visible = False
            .Label4B_7.Visible = False : .NumericUpDown4B_7A.Visible = False : .NumericUpDown4B_7B.Visible = False : .Ch_4B_7_D.Visible = False : .Ch_4B_7_U.Visible = False
            .Label4B_8.Visible = False : .NumericUpDown4B_8A.Visible = False : .NumericUpDown4B_8B.Visible = False : .Ch_4B_8_D.Visible = False : .Ch_4B_8_U.Visible = False
            .Label4B_9.Visible = False : .NumericUpDown4B_9A.Visible = False : .NumericUpDown4B_9B.Visible = False : .Ch_4B_9_D.Visible = False : .Ch_4B_9_U.Visible = False
            .Label4B_10.Visible = False : .NumericUpDown4B_10A.Visible = False : .NumericUpDown4B_10B.Visible = False : .Ch_4B_10_D.Visible = False : .Ch_4B_10_U.Visible = False
            .Label4B_11.Visible = False : .NumericUpDown4B_11A.Visible = False : .NumericUpDown4B_11B.Visible = False : .Ch_4B_11_D.Visible = False : .Ch_4B_11_U.Visible = False
            .Label4B_12.Visible = False : .NumericUpDown4B_12A.Visible = False : .NumericUpDown4B_12B.Visible = False : .Ch_4B_12_D.Visible = False : .Ch_4B_12_U.Visible = False

            ' One Try covers all twelve channels. An exception in any of them skips every
            ' later channel silently, leaving their rows hidden from the step above. The
            ' exception can come from ch_vect having fewer than twelve entries or from
            ' loadValueMeas_HD208.
            Try
                ' Channel indexes in ch_vect are zero-based while control suffixes start at 1.
                ' ch_vect(0) therefore drives row 1, ch_vect(1) row 2, and so on up to ch_vect(11)
                ' for row 12.
                If Info_NET(Variabili.matr, addrED).ch_vect(0).fgChPresent = True Then
                    .Label4B_1.Visible = True : .NumericUpDown4B_1A.Visible = True : .NumericUpDown4B_1B.Visible = True : .Ch_4B_1_D.Visible = True : .Ch_4B_1_U.Visible = True
                    ' loadValueMeas_HD208 is called with the same addrED and the zero-based
                    ' channel index. It runs after the row is made visible and before the limit
                    ' checkboxes and Enabled states are set.
                    loadValueMeas_HD208(addrED, 0)

                    ' en_D drives both the D checkbox and the A value box, and en_U drives the
                    ' U checkbox and the B value box. A disabled limit keeps its value visible
                    ' but not editable.
                    .Ch_4B_1_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(0).en_D
                    .NumericUpDown4B_1A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(0).en_D
                    .Ch_4B_1_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(0).en_U
                    .NumericUpDown4B_1B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(0).en_U

                End If
                ' ch_vect(1) fills row 2 with the same steps as row 1: show the five controls,
                ' load the values, then copy en_D and en_U.
                If Info_NET(Variabili.matr, addrED).ch_vect(1).fgChPresent = True Then
                    .Label4B_2.Visible = True : .NumericUpDown4B_2A.Visible = True : .NumericUpDown4B_2B.Visible = True : .Ch_4B_2_D.Visible = True : .Ch_4B_2_U.Visible = True
                    loadValueMeas_HD208(addrED, 1)

                    .Ch_4B_2_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(1).en_D
                    .NumericUpDown4B_2A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(1).en_D
                    .Ch_4B_2_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(1).en_U
                    .NumericUpDown4B_2B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(1).en_U

                End If
                ' Row 3 follows the same pattern. Each row depends only on its own fgChPresent, so
                ' a gap, such as channel 2 absent and channel 3 present, leaves that middle row
                ' hidden.
                If Info_NET(Variabili.matr, addrED).ch_vect(2).fgChPresent = True Then
                    .Label4B_3.Visible = True : .NumericUpDown4B_3A.Visible = True : .NumericUpDown4B_3B.Visible = True : .Ch_4B_3_D.Visible = True : .Ch_4B_3_U.Visible = True
                    loadValueMeas_HD208(addrED, 2)

                    .Ch_4B_3_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(2).en_D
                    .NumericUpDown4B_3A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(2).en_D
                    .Ch_4B_3_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(2).en_U
                    .NumericUpDown4B_3B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(2).en_U

                End If

                ' Rows 4 to 12 repeat the same block with indexes 3 to 11. Any change to one row's
                ' handling must be repeated in all twelve.
                If Info_NET(Variabili.matr, addrED).ch_vect(3).fgChPresent = True Then
                    .Label4B_4.Visible = True : .NumericUpDown4B_4A.Visible = True : .NumericUpDown4B_4B.Visible = True : .Ch_4B_4_D.Visible = True : .Ch_4B_4_U.Visible = True
                    loadValueMeas_HD208(addrED, 3)

                    .Ch_4B_4_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(3).en_D
                    .NumericUpDown4B_4A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(3).en_D
                    .Ch_4B_4_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(3).en_U
                    .NumericUpDown4B_4B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(3).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(4).fgChPresent = True Then
                    .Label4B_5.Visible = True : .NumericUpDown4B_5A.Visible = True : .NumericUpDown4B_5B.Visible = True : .Ch_4B_5_D.Visible = True : .Ch_4B_5_U.Visible = True
                    loadValueMeas_HD208(addrED, 4)

                    .Ch_4B_5_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(4).en_D
                    .NumericUpDown4B_5A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(4).en_D
                    .Ch_4B_5_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(4).en_U
                    .NumericUpDown4B_5B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(4).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(5).fgChPresent = True Then
                    .Label4B_6.Visible = True : .NumericUpDown4B_6A.Visible = True : .NumericUpDown4B_6B.Visible = True : .Ch_4B_6_D.Visible = True : .Ch_4B_6_U.Visible = True
                    loadValueMeas_HD208(addrED, 5)

                    .Ch_4B_6_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(5).en_D
                    .NumericUpDown4B_6A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(5).en_D
                    .Ch_4B_6_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(5).en_U
                    .NumericUpDown4B_6B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(5).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(6).fgChPresent = True Then
                    .Label4B_7.Visible = True : .NumericUpDown4B_7A.Visible = True : .NumericUpDown4B_7B.Visible = True : .Ch_4B_7_D.Visible = True : .Ch_4B_7_U.Visible = True
                    loadValueMeas_HD208(addrED, 6)

                    .Ch_4B_7_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(6).en_D
                    .NumericUpDown4B_7A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(6).en_D
                    .Ch_4B_7_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(6).en_U
                    .NumericUpDown4B_7B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(6).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(7).fgChPresent = True Then
                    .Label4B_8.Visible = True : .NumericUpDown4B_8A.Visible = True : .NumericUpDown4B_8B.Visible = True : .Ch_4B_8_D.Visible = True : .Ch_4B_8_U.Visible = True
                    loadValueMeas_HD208(addrED, 7)

                    .Ch_4B_8_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(7).en_D
                    .NumericUpDown4B_8A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(7).en_D
                    .Ch_4B_8_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(7).en_U
                    .NumericUpDown4B_8B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(7).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(8).fgChPresent = True Then
                    .Label4B_9.Visible = True : .NumericUpDown4B_9A.Visible = True : .NumericUpDown4B_9B.Visible = True : .Ch_4B_9_D.Visible = True : .Ch_4B_9_U.Visible = True
                    loadValueMeas_HD208(addrED, 8)

                    .Ch_4B_9_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(8).en_D
                    .NumericUpDown4B_9A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(8).en_D
                    .Ch_4B_9_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(8).en_U
                    .NumericUpDown4B_9B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(8).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(9).fgChPresent = True Then
                    .Label4B_10.Visible = True : .NumericUpDown4B_10A.Visible = True : .NumericUpDown4B_10B.Visible = True : .Ch_4B_10_D.Visible = True : .Ch_4B_10_U.Visible = True
                    loadValueMeas_HD208(addrED, 9)

                    .Ch_4B_10_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(9).en_D
                    .NumericUpDown4B_10A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(9).en_D
                    .Ch_4B_10_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(9).en_U
                    .NumericUpDown4B_10B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(9).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(10).fgChPresent = True Then
                    .Label4B_11.Visible = True : .NumericUpDown4B_11A.Visible = True : .NumericUpDown4B_11B.Visible = True : .Ch_4B_11_D.Visible = True : .Ch_4B_11_U.Visible = True
                    loadValueMeas_HD208(addrED, 10)

                    .Ch_4B_11_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(10).en_D
                    .NumericUpDown4B_11A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(10).en_D
                    .Ch_4B_11_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(10).en_U
                    .NumericUpDown4B_11B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(10).en_U

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(11).fgChPresent = True Then
                    .Label4B_12.Visible = True : .NumericUpDown4B_12A.Visible = True : .NumericUpDown4B_12B.Visible = True : .Ch_4B_12_D.Visible = True : .Ch_4B_12_U.Visible = True
                    loadValueMeas_HD208(addrED, 11)

                    .Ch_4B_12_D.Checked = Info_NET(Variabili.matr, addrED).ch_vect(11).en_D
                    .NumericUpDown4B_12A.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(11).en_D
                    .Ch_4B_12_U.Checked = Info_NET(Variabili.matr, addrED).ch_vect(11).en_U
                    .NumericUpDown4B_12B.Enabled = Info_NET(Variabili.matr, addrED).ch_vect(11).en_U

                End If
            Catch ex As Exception
            End Try

            'gestione pannello SOGLIE

            .Label9B_1.Visible = False : .NumericUpDown_9B_S1.Visible = False : .Label9B_2.Visible = False : .NumericUpDown_9B_S2.Visible = False : .Label9B_3.Visible = False : .NumericUpDown_9B_S3.Visible = False
            .Label9B_4.Visible = False : .NumericUpDown_9B_S4.Visible = False : .Label9B_5.Visible = False : .NumericUpDown_9B_S5.Visible = False : .Label9B_6.Visible = False : .NumericUpDown_9B_S6.Visible = False
            .Label9B_7.Visible = False : .NumericUpDown_9B_S7.Visible = False : .Label9B_8.Visible = False : .NumericUpDown_9B_S8.Visible = False : .Label9B_9.Visible = False : .NumericUpDown_9B_S9.Visible = False
            .Label9B_10.Visible = False : .NumericUpDown_9B_S10.Visible = False : .Label9B_11.Visible = False : .NumericUpDown_9B_S11.Visible = False : .Label9B_12.Visible = False : .NumericUpDown_9B_S12.Visible = False
            ' The twelve hysteresis combos are hidden in the same way as the value boxes above.
            .ComboBox_9B_I1.Visible = False : .ComboBox_9B_I2.Visible = False : .ComboBox_9B_I3.Visible = False : .ComboBox_9B_I4.Visible = False : .ComboBox_9B_I5.Visible = False
            .ComboBox_9B_I6.Visible = False : .ComboBox_9B_I7.Visible = False : .ComboBox_9B_I8.Visible = False : .ComboBox_9B_I9.Visible = False : .ComboBox_9B_I10.Visible = False
            .ComboBox_9B_I11.Visible = False : .ComboBox_9B_I12.Visible = False

            ' Every threshold row's value and combo follow fg_presenza_isteresi, present or
            ' not. Visibility per channel is decided separately below.
            .NumericUpDown_9B_S1.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I1.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S2.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I2.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S3.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I3.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S4.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I4.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S5.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I5.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S6.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I6.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S7.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I7.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S8.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I8.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S9.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I9.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S10.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I10.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S11.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I11.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .NumericUpDown_9B_S12.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi
            .ComboBox_9B_I12.Enabled = Info_NET(Variabili.matr, addrED).fg_presenza_isteresi

            ' As with the sensor rows, one exception here skips the remaining threshold
            ' channels without notice. The labels are copied before any channel is tested, so
            ' all twelve get their text even then.
            Try
                ' Threshold row labels copy whatever text Label4B_n holds at this point, so
                ' the sensor section must run first. Hidden rows are copied too.
                .Label9B_1.Text = .Label4B_1.Text
                .Label9B_2.Text = .Label4B_2.Text
                .Label9B_3.Text = .Label4B_3.Text
                .Label9B_4.Text = .Label4B_4.Text
                .Label9B_5.Text = .Label4B_5.Text
                .Label9B_6.Text = .Label4B_6.Text
                .Label9B_7.Text = .Label4B_7.Text
                .Label9B_8.Text = .Label4B_8.Text
                .Label9B_9.Text = .Label4B_9.Text
                .Label9B_10.Text = .Label4B_10.Text
                .Label9B_11.Text = .Label4B_11.Text
                .Label9B_12.Text = .Label4B_12.Text
                ' Visibility again depends on fgChPresent of the addrED entry, so the threshold
                ' rows shown here are exactly the sensor rows shown earlier, unless an exception
                ' cut the earlier loop short.
                If Info_NET(Variabili.matr, addrED).ch_vect(0).fgChPresent = True Then
                    .Label9B_1.Visible = True : .NumericUpDown_9B_S1.Visible = True : .ComboBox_9B_I1.Visible = True
                    ' LoadIsteresiHD208 is called with addrED and the zero-based channel index,
                    ' after the row is made visible, just as loadValueMeas_HD208 is for the sensor
                    ' rows.
                    LoadIsteresiHD208(addrED, 0)

                End If
                ' ch_vect(1) maps to threshold row 2. The same one-off numbering holds through
                ' ch_vect(11) and row 12.
                If Info_NET(Variabili.matr, addrED).ch_vect(1).fgChPresent = True Then
                    .Label9B_2.Visible = True : .NumericUpDown_9B_S2.Visible = True : .ComboBox_9B_I2.Visible = True
                    LoadIsteresiHD208(addrED, 1)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(2).fgChPresent = True Then
                    .Label9B_3.Visible = True : .NumericUpDown_9B_S3.Visible = True : .ComboBox_9B_I3.Visible = True
                    LoadIsteresiHD208(addrED, 2)

                End If

                If Info_NET(Variabili.matr, addrED).ch_vect(3).fgChPresent = True Then
                    .Label9B_4.Visible = True : .NumericUpDown_9B_S4.Visible = True : .ComboBox_9B_I4.Visible = True
                    LoadIsteresiHD208(addrED, 3)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(4).fgChPresent = True Then
                    .Label9B_5.Visible = True : .NumericUpDown_9B_S5.Visible = True : .ComboBox_9B_I5.Visible = True
                    LoadIsteresiHD208(addrED, 4)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(5).fgChPresent = True Then
                    .Label9B_6.Visible = True : .NumericUpDown_9B_S6.Visible = True : .ComboBox_9B_I6.Visible = True
                    LoadIsteresiHD208(addrED, 5)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(6).fgChPresent = True Then
                    .Label9B_7.Visible = True : .NumericUpDown_9B_S7.Visible = True : .ComboBox_9B_I7.Visible = True
                    LoadIsteresiHD208(addrED, 6)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(7).fgChPresent = True Then
                    .Label9B_8.Visible = True : .NumericUpDown_9B_S8.Visible = True : .ComboBox_9B_I8.Visible = True
                    LoadIsteresiHD208(addrED, 7)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(8).fgChPresent = True Then
                    .Label9B_9.Visible = True : .NumericUpDown_9B_S9.Visible = True : .ComboBox_9B_I9.Visible = True
                    LoadIsteresiHD208(addrED, 8)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(9).fgChPresent = True Then
                    .Label9B_10.Visible = True : .NumericUpDown_9B_S10.Visible = True : .ComboBox_9B_I10.Visible = True
                    LoadIsteresiHD208(addrED, 9)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(10).fgChPresent = True Then
                    .Label9B_11.Visible = True : .NumericUpDown_9B_S11.Visible = True : .ComboBox_9B_I11.Visible = True

                    LoadIsteresiHD208(addrED, 10)

                End If
                If Info_NET(Variabili.matr, addrED).ch_vect(11).fgChPresent = True Then
                    .Label9B_12.Visible = True : .NumericUpDown_9B_S12.Visible = True : .ComboBox_9B_I12.Visible = True

                    LoadIsteresiHD208(addrED, 11)

                End If

            Catch ex As Exception
            End Try

            'gestione grafica
            'Panel carica e scollega
            .CheckBoxM_01.Checked = False : .CheckBoxM_02.Checked = False : .CheckBoxM_03.Checked = False : .CheckBoxM_04.Checked = False : .CheckBoxM_05.Checked = False : .CheckBoxM_06.Checked = False
            .CheckBoxM_07.Checked = False : .CheckBoxM_08.Checked = False : .CheckBoxM_09.Checked = False : .CheckBoxM_10.Checked = False : .CheckBoxM_11.Checked = False : .CheckBoxM_12.Checked = False

            .CheckBoxM_01.Enabled = False : .CheckBoxM_02.Enabled = False : .CheckBoxM_03.Enabled = False : .CheckBoxM_04.Enabled = False : .CheckBoxM_05.Enabled = False : .CheckBoxM_06.Enabled = False
            .CheckBoxM_07.Enabled = False : .CheckBoxM_08.Enabled = False : .CheckBoxM_09.Enabled = False : .CheckBoxM_10.Enabled = False : .CheckBoxM_11.Enabled = False : .CheckBoxM_12.Enabled = False

            'gestione pannello taratura e pannello sostituzione

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(0).fgChPresent
                Case False
                    .CheckBoxM_01.Enabled = False
                    .CheckBoxM_01.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        ' fgCheck -1 leaves the box disabled and unchecked, 0 enables it
                        ' unchecked, and 1 enables it checked. Any other value matches no case, so
                        ' the box stays disabled and unchecked from the earlier reset.
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(0).fgCheck
                            Case -1
                                .CheckBoxM_01.Enabled = False
                                .CheckBoxM_01.Checked = False
                            Case 0
                                .CheckBoxM_01.Enabled = True
                                .CheckBoxM_01.Checked = False
                            Case 1
                                .CheckBoxM_01.Enabled = True
                                .CheckBoxM_01.Checked = True
                        End Select
                    End If
            End Select

            ' ch_vect(1) drives CheckBoxM_02 with the same three-value mapping. The blocks below
            ' repeat it up to ch_vect(11) and CheckBoxM_12.
            Select Case Info_NET(Variabili.matr, addrED).ch_vect(1).fgChPresent
                Case False
                    .CheckBoxM_02.Enabled = False
                    .CheckBoxM_02.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(1).fgCheck
                            Case -1
                                .CheckBoxM_02.Enabled = False
                                .CheckBoxM_02.Checked = False
                            Case 0
                                .CheckBoxM_02.Enabled = True
                                .CheckBoxM_02.Checked = False
                            Case 1
                                .CheckBoxM_02.Enabled = True
                                .CheckBoxM_02.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(2).fgChPresent
                Case False
                    .CheckBoxM_03.Enabled = False
                    .CheckBoxM_03.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(2).fgCheck
                            Case -1
                                .CheckBoxM_03.Enabled = False
                                .CheckBoxM_03.Checked = False
                            Case 0
                                .CheckBoxM_03.Enabled = True
                                .CheckBoxM_03.Checked = False
                            Case 1
                                .CheckBoxM_03.Enabled = True
                                .CheckBoxM_03.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(3).fgChPresent
                Case False
                    .CheckBoxM_04.Enabled = False
                    .CheckBoxM_04.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(3).fgCheck
                            Case -1
                                .CheckBoxM_04.Enabled = False
                                .CheckBoxM_04.Checked = False
                            Case 0
                                .CheckBoxM_04.Enabled = True
                                .CheckBoxM_04.Checked = False
                            Case 1
                                .CheckBoxM_04.Enabled = True
                                .CheckBoxM_04.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(4).fgChPresent
                Case False
                    .CheckBoxM_05.Enabled = False
                    .CheckBoxM_05.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(4).fgCheck
                            Case -1
                                .CheckBoxM_05.Enabled = False
                                .CheckBoxM_05.Checked = False
                            Case 0
                                .CheckBoxM_05.Enabled = True
                                .CheckBoxM_05.Checked = False
                            Case 1
                                .CheckBoxM_05.Enabled = True
                                .CheckBoxM_05.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(5).fgChPresent
                Case False
                    .CheckBoxM_06.Enabled = False
                    .CheckBoxM_06.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(5).fgCheck
                            Case -1
                                .CheckBoxM_06.Enabled = False
                                .CheckBoxM_06.Checked = False
                            Case 0
                                .CheckBoxM_06.Enabled = True
                                .CheckBoxM_06.Checked = False
                            Case 1
                                .CheckBoxM_06.Enabled = True
                                .CheckBoxM_06.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(6).fgChPresent

                Case False
                    .CheckBoxM_07.Enabled = False
                    .CheckBoxM_07.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(6).fgCheck
                            Case -1
                                .CheckBoxM_07.Enabled = False
                                .CheckBoxM_07.Checked = False
                            Case 0
                                .CheckBoxM_07.Enabled = True
                                .CheckBoxM_07.Checked = False
                            Case 1
                                .CheckBoxM_07.Enabled = True
                                .CheckBoxM_07.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(7).fgChPresent
                Case False
                    .CheckBoxM_08.Enabled = False
                    .CheckBoxM_08.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(7).fgCheck
                            Case -1
                                .CheckBoxM_08.Enabled = False
                                .CheckBoxM_08.Checked = False
                            Case 0
                                .CheckBoxM_08.Enabled = True
                                .CheckBoxM_08.Checked = False
                            Case 1
                                .CheckBoxM_08.Enabled = True
                                .CheckBoxM_08.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(8).fgChPresent
                Case False
                    .CheckBoxM_09.Enabled = False
                    .CheckBoxM_09.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(8).fgCheck
                            Case -1
                                .CheckBoxM_09.Enabled = False
                                .CheckBoxM_09.Checked = False
                            Case 0
                                .CheckBoxM_09.Enabled = True
                                .CheckBoxM_09.Checked = False
                            Case 1
                                .CheckBoxM_09.Enabled = True
                                .CheckBoxM_09.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(9).fgChPresent
                Case False
                    .CheckBoxM_10.Enabled = False
                    .CheckBoxM_10.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(9).fgCheck
                            Case -1
                                .CheckBoxM_10.Enabled = False
                                .CheckBoxM_10.Checked = False
                            Case 0
                                .CheckBoxM_10.Enabled = True
                                .CheckBoxM_10.Checked = False
                            Case 1
                                .CheckBoxM_10.Enabled = True
                                .CheckBoxM_10.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(10).fgChPresent
                Case False
                    .CheckBoxM_11.Enabled = False
                    .CheckBoxM_11.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(10).fgCheck
                            Case -1
                                .CheckBoxM_11.Enabled = False
                                .CheckBoxM_11.Checked = False
                            Case 0
                                .CheckBoxM_11.Enabled = True
                                .CheckBoxM_11.Checked = False
                            Case 1
                                .CheckBoxM_11.Enabled = True
                                .CheckBoxM_11.Checked = True
                        End Select
                    End If
            End Select

            Select Case Info_NET(Variabili.matr, addrED).ch_vect(11).fgChPresent
                Case False
                    .CheckBoxM_12.Enabled = False
                    .CheckBoxM_12.Checked = False
                Case True
                    If fgFirm_atttiva Then
                        Select Case Info_NET(Variabili.matr, addrED).ch_vect(11).fgCheck
                            Case -1
                                .CheckBoxM_12.Enabled = False
                                .CheckBoxM_12.Checked = False
                            Case 0
                                .CheckBoxM_12.Enabled = True
                                .CheckBoxM_12.Checked = False
                            Case 1
                                .CheckBoxM_12.Enabled = True
                                .CheckBoxM_12.Checked = True
                        End Select
                    End If
            End Select

            ' Label5A gets the same StringaTesto(1686) text that Label5B receives next.
            .Label5A.Text = StringaTesto(1686)
            ' This replaces the Label5B text built in the calibration branch above, so from
            ' here on it holds only this string.
            .Label5B.Text = StringaTesto(1686)

            ' Every channel name box starts disabled. The per-channel block below enables only
            ' those with fgUserCode set.
            .TextBox8B_01.Enabled = False : .TextBox8B_02.Enabled = False : .TextBox8B_03.Enabled = False : .TextBox8B_04.Enabled = False
            .TextBox8B_05.Enabled = False : .TextBox8B_06.Enabled = False : .TextBox8B_07.Enabled = False : .TextBox8B_08.Enabled = False
            .TextBox8B_09.Enabled = False : .TextBox8B_10.Enabled = False : .TextBox8B_11.Enabled = False : .TextBox8B_12.Enabled = False

            ' The probe serial shown in these controls is read from the IndirizzoSetup entry,
            ' not from addrED.
            .RadioButton3.Text = StringaTesto(2265) & " ( sn " & Info_NET(Variabili.matr, IndirizzoSetup).ProbeSN & " )"
            .GroupBox5B_2.Text = StringaTesto(2196) & " " & Info_NET(Variabili.matr, IndirizzoSetup).ProbeSN

            ' Both labels are blanked, and nothing later in this method writes to them.
            .Label1B_19A.Text = ""
            .Label1B_19B.Text = ""

            ' The probe serial box starts with the current ProbeSN from the IndirizzoSetup entry,
            ' the same value shown in the two captions above.
            .TextBox5B_1.Text = Info_NET(Variabili.matr, IndirizzoSetup).ProbeSN
            ' Panel5A is enabled unconditionally on every load.
            .Panel5A.Enabled = True

            ' All Panel5B panels start hidden. Only the model suffix check near the end shows
            ' one again.
            .Panel5B_1.Visible = False
            .Panel5B_7.Visible = False
            .Panel5B_3.Visible = False
            .Panel5B_4.Visible = False
            .Panel5B_5.Visible = False
            .Panel5B_6.Visible = False
            .Panel5B_8.Visible = False
            ' All three calibration choices start disabled. The per-channel checks below only
            ' enable them, so one disabled here stays disabled unless some present channel
            ' asks for it.
            .RadioButton22.Enabled = False
            .RadioButton21.Enabled = False
            .RadioButton19.Enabled = False

            If Info_NET(Variabili.matr, addrED).ch_vect(0).fgChPresent Then
                ' Presence is tested on addrED, while tipo_calibrazione and fgTipoMeas are
                ' read from the IndirizzoSetup entry. Each radio button is only ever switched
                ' on here, so the result is the union over all present channels. Type 0
                ' enables RadioButton21 for measure 0 and RadioButton19 for measure 8. Type 2
                ' enables RadioButton22. &HFF, 1, 3, 4 and any other value enable nothing.
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(0).tipo_calibrazione
                    ' The empty Case branches match and do nothing. &HFF, 1, 3 and 4 behave
                    ' exactly like any unlisted value, since only the 0 and 2 branches change a
                    ' control.
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(0).fgTipoMeas = 0 Then .RadioButton21.Enabled = True 'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(0).fgTipoMeas = 8 Then .RadioButton19.Enabled = True 'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If

            ' This is the same test for ch_vect(1). The blocks below repeat it for each index up
            ' to 11, each able only to enable a radio button, never to disable one.
            If Info_NET(Variabili.matr, addrED).ch_vect(1).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(1).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(1).fgTipoMeas = 0 Then .RadioButton21.Enabled = True 'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(1).fgTipoMeas = 8 Then .RadioButton19.Enabled = True 'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If
            If Info_NET(Variabili.matr, addrED).ch_vect(2).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(2).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(2).fgTipoMeas = 0 Then .RadioButton21.Enabled = True 'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(2).fgTipoMeas = 8 Then .RadioButton19.Enabled = True 'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select

            End If
            If Info_NET(Variabili.matr, addrED).ch_vect(3).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(3).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(3).fgTipoMeas = 0 Then .RadioButton21.Enabled = True 'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(3).fgTipoMeas = 8 Then .RadioButton19.Enabled = True 'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select

            End If
            If Info_NET(Variabili.matr, addrED).ch_vect(4).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(4).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(4).fgTipoMeas = 0 Then .RadioButton21.Enabled = True 'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(4).fgTipoMeas = 8 Then .RadioButton19.Enabled = True 'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(5).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(5).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(5).fgTipoMeas = 0 Then .RadioButton21.Enabled = True 'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(5).fgTipoMeas = 8 Then .RadioButton19.Enabled = True 'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(6).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(6).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(6).fgTipoMeas = 0 Then .RadioButton21.Enabled = True   'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(6).fgTipoMeas = 8 Then .RadioButton19.Enabled = True  'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(7).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(7).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(7).fgTipoMeas = 0 Then .RadioButton21.Enabled = True   'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(7).fgTipoMeas = 8 Then .RadioButton19.Enabled = True  'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(8).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(8).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(8).fgTipoMeas = 0 Then .RadioButton21.Enabled = True   'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(8).fgTipoMeas = 8 Then .RadioButton19.Enabled = True   'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(9).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(9).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(9).fgTipoMeas = 0 Then .RadioButton21.Enabled = True   'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(9).fgTipoMeas = 8 Then .RadioButton19.Enabled = True   'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select

            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(10).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(10).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(10).fgTipoMeas = 0 Then .RadioButton21.Enabled = True   'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(10).fgTipoMeas = 8 Then .RadioButton19.Enabled = True   'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select

            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(11).fgChPresent Then
                Select Case Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(11).tipo_calibrazione
                    Case &HFF '255 'Nessuna sonda
                    Case 0
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(11).fgTipoMeas = 0 Then .RadioButton21.Enabled = True   'sonda Temp
                        If Info_NET(Variabili.matr, IndirizzoSetup).ch_vect(11).fgTipoMeas = 8 Then .RadioButton19.Enabled = True   'sonda Temp/UR
                    Case 1
                    Case 2
                        .RadioButton22.Enabled = True
                    Case 3
                    Case 4
                        'Funzione Vuota
                End Select

            End If

            ' Prev starts disabled and Next enabled, matching the restart at position 0 set below.
            .Button_Prev.Enabled = False
            .Button_Next.Enabled = True

            ' RadioButton3 is forced checked and RadioButton4 unchecked, so the step list set
            ' next is always {1, 2, 4} when this method runs.
            .RadioButton3.Checked = True
            .RadioButton4.Checked = False

            ' Each load builds a new list, so steps from an earlier load do not carry over. The
            ' two separate If tests mean that if both radio buttons were checked the second
            ' assignment would win, but the lines above make them exclusive.
            If .RadioButton3.Checked Then step_cal = New List(Of Integer) From {1, 2, 4} ' da sacc a senza sacc
            If .RadioButton4.Checked Then step_cal = New List(Of Integer) From {1, 3, 4} ' da con sacc a senza sacc

            ' The calibration sequence restarts at position 0 every time the form is filled.
            ' Prev is disabled and Next enabled above to match that start.
            start_cal = 0

            ' Select_Cal runs only after step_cal and start_cal have both been assigned for this
            ' load, and receives position 0.
            .Select_Cal(start_cal)

            ' If fgUserCode is False, the standard measure name from StringaMisura is shown
            ' and the box is locked. Otherwise the channel's own UserCode is shown and can be
            ' edited. Absent channels keep the empty, disabled box set earlier.
            If Info_NET(Variabili.matr, addrED).ch_vect(0).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(0).fgUserCode = False Then
                    ' fgTipoMeas is used directly as an index into StringaMisura. A value outside
                    ' its bounds throws here with no Try around it, which stops the fill before
                    ' the flag reset.
                    .TextBox8B_01.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(0).fgTipoMeas)
                    .TextBox8B_01.Enabled = False
                Else
                    .TextBox8B_01.Text = Info_NET(Variabili.matr, addrED).ch_vect(0).UserCode
                    .TextBox8B_01.Enabled = True
                End If
            End If

            ' ch_vect(1) maps to TextBox8B_02 with the same rule. The blocks below continue up to
            ' ch_vect(11) and TextBox8B_12.
            If Info_NET(Variabili.matr, addrED).ch_vect(1).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(1).fgUserCode = False Then
                    .TextBox8B_02.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(1).fgTipoMeas)
                    .TextBox8B_02.Enabled = False
                Else
                    .TextBox8B_02.Text = Info_NET(Variabili.matr, addrED).ch_vect(1).UserCode
                    .TextBox8B_02.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(2).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(2).fgUserCode = False Then
                    .TextBox8B_03.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(2).fgTipoMeas)
                    .TextBox8B_03.Enabled = False
                Else
                    .TextBox8B_03.Text = Info_NET(Variabili.matr, addrED).ch_vect(2).UserCode
                    .TextBox8B_03.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(3).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(3).fgUserCode = False Then
                    .TextBox8B_04.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(3).fgTipoMeas)
                    .TextBox8B_04.Enabled = False
                Else
                    .TextBox8B_04.Text = Info_NET(Variabili.matr, addrED).ch_vect(3).UserCode
                    .TextBox8B_04.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(4).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(4).fgUserCode = False Then
                    .TextBox8B_05.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(4).fgTipoMeas)
                    .TextBox8B_05.Enabled = False
                Else
                    .TextBox8B_05.Text = Info_NET(Variabili.matr, addrED).ch_vect(4).UserCode
                    .TextBox8B_05.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(5).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(5).fgUserCode = False Then
                    .TextBox8B_06.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(5).fgTipoMeas)
                    .TextBox8B_06.Enabled = False
                Else
                    .TextBox8B_06.Text = Info_NET(Variabili.matr, addrED).ch_vect(5).UserCode
                    .TextBox8B_06.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(6).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(6).fgUserCode = False Then
                    .TextBox8B_07.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(6).fgTipoMeas)
                    .TextBox8B_07.Enabled = False
                Else
                    .TextBox8B_07.Text = Info_NET(Variabili.matr, addrED).ch_vect(6).UserCode
                    .TextBox8B_07.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(7).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(7).fgUserCode = False Then
                    .TextBox8B_08.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(7).fgTipoMeas)
                    .TextBox8B_08.Enabled = False
                Else
                    .TextBox8B_08.Text = Info_NET(Variabili.matr, addrED).ch_vect(7).UserCode
                    .TextBox8B_08.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(8).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(8).fgUserCode = False Then
                    .TextBox8B_09.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(8).fgTipoMeas)
                    .TextBox8B_09.Enabled = False
                Else
                    .TextBox8B_09.Text = Info_NET(Variabili.matr, addrED).ch_vect(8).UserCode
                    .TextBox8B_09.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(9).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(9).fgUserCode = False Then
                    .TextBox8B_10.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(9).fgTipoMeas)
                    .TextBox8B_10.Enabled = False
                Else
                    .TextBox8B_10.Text = Info_NET(Variabili.matr, addrED).ch_vect(9).UserCode
                    .TextBox8B_10.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(10).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(10).fgUserCode = False Then
                    .TextBox8B_11.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(10).fgTipoMeas)
                    .TextBox8B_11.Enabled = False
                Else
                    .TextBox8B_11.Text = Info_NET(Variabili.matr, addrED).ch_vect(10).UserCode
                    .TextBox8B_11.Enabled = True
                End If
            End If

            If Info_NET(Variabili.matr, addrED).ch_vect(11).fgChPresent = True Then
                If Info_NET(Variabili.matr, addrED).ch_vect(11).fgUserCode = False Then
                    .TextBox8B_12.Text = StringaMisura(Info_NET(Variabili.matr, addrED).ch_vect(11).fgTipoMeas)
                    .TextBox8B_12.Enabled = False
                Else
                    .TextBox8B_12.Text = Info_NET(Variabili.matr, addrED).ch_vect(11).UserCode
                    .TextBox8B_12.Enabled = True
                End If
            End If

            ' The capacity is kept in the shared Flash_memory_capacity, not in a local
            ' variable, and is also shown in the label.
            Flash_memory_capacity = Info_NET(Variabili.matr, addrED).FlashCapacity
            ' The label is built in pieces: capacity label, number, unit text, line break, then
            ' the remaining-time text appended at the end of the calculation.
            .Label3B_3.Text = StringaTesto(2269) & " "
            .Label3B_3.Text &= Flash_memory_capacity.ToString
            .Label3B_3.Text &= " " & StringaTesto(2272)
            ' The CR LF pair puts the remaining time on its own line under the capacity.
            .Label3B_3.Text &= Chr(13) & Chr(10)

            ' delta_calmem holds seconds and is a Long, so the product of interval and capacity is
            ' computed in 64 bits.
            Dim delta_calmem As Long

            ' Remaining memory time is log interval in seconds times Flash_memory_capacity, so
            ' capacity counts intervals. Example: a 60 s interval and capacity 10000 give
            ' 600000 s, shown as 6 days 22:40:00. table_RFTime_sec is indexed by the same
            ' RF_Log_Time as table_RFTime, so the two tables must stay aligned.
            delta_calmem = table_RFTime_sec(Info_NET(Variabili.matr, addrED).RF_Log_Time)
            ' If Flash_memory_capacity is 0, the delta is 0 seconds and the label shows 0 days
            ' 00:00:00.
            delta_calmem = delta_calmem * Flash_memory_capacity
            ' The end time is taken from one read of Now, and the span below subtracts a second
            ' read. The span is therefore the computed delta minus the time that passed between
            ' the two reads.
            Dim time_end_logger As Date = Now
            ' Date.AddSeconds throws if the result passes Date.MaxValue. Nothing here catches
            ' it, so a very large interval times capacity stops the fill at this point. When
            ' that happens the request flags below are not reset and fg_load_setupED stays
            ' False.
            time_end_logger = time_end_logger.AddSeconds(delta_calmem)

            ' Days counts whole days, and Hours, Minutes and Seconds are only the remainder
            ' within the last day. Each part is padded to two digits, so 3725 s shows as 0
            ' days 01:02:05.
            Dim time_space_log As TimeSpan = time_end_logger.Subtract(Now)
            Dim day_text As String = ""
            ' The singular text is used only for exactly 1 day. Zero days, and every count
            ' above one, take the plural text.
            If time_space_log.Days = 1 Then
                day_text = StringaTesto(2270) 'day
            Else
                day_text = StringaTesto(2271) 'days
            End If
            ' Days is written without padding, so 125 days appears as 125. Hours, minutes and
            ' seconds are always two digits.
            .Label3B_3.Text &= time_space_log.Days & " " & day_text & " " & String.Format("{0:00}", time_space_log.Hours) & ":" & String.Format("{0:00}", time_space_log.Minutes) & ":" & String.Format("{0:00}", time_space_log.Seconds)

            ' Split("."c) must return at least two parts for array(1) to exist. Appending a
            ' dot when InstrModel has none guarantees that. A model with no suffix then yields
            ' array(1) = "", which matches no case below, so every Panel5B stays hidden as set
            ' earlier. With more than one dot, only the text between the first and second dot
            ' is tested. Example: a model ending in ".NTC" gives flag_mjK = "NTC".
            If Not Info_NET(Variabili.matr, IndirizzoSetup).InstrModel.Contains(".") Then
                Info_NET(Variabili.matr, IndirizzoSetup).InstrModel &= "."
            End If
            Dim s As String = Info_NET(Variabili.matr, IndirizzoSetup).InstrModel
            Dim separatore As Char = "."c
            ' The model is split on every dot. For example, a model text ending in a dot with no
            ' suffix gives two parts, the second one empty.
            Dim array() As String = s.Split(separatore)
            ' Trim removes only leading and trailing whitespace around the suffix before the exact
            ' case-sensitive match below.
            Dim flag_mjK As String = array(1).Trim
            ' Every listed suffix gives the same result: only Panel5B_7 is shown, and the
            ' other Panel5B panels are hidden again. Any suffix not listed, including "",
            ' leaves all Panel5B panels hidden. Matching is exact and case-sensitive after
            ' Trim, so "ntc" or "NTC " with an inner space does not match.
            Select Case flag_mjK
                ' A bare "N" suffix is handled like the longer suffixes. Panel5B_5 is not in any
                ' of these lists, so it stays hidden from the earlier reset.
                Case "N"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "NTV", "NTS", "NTC"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "7PTC"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "NTCI"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "7PTCI"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "1NTV", "1NTC"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "17PTC"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
                Case "1NTCI"
                    .Panel5B_7.Visible = True : .Panel5B_1.Visible = False : .Panel5B_3.Visible = False : .Panel5B_4.Visible = False : .Panel5B_6.Visible = False : .Panel5B_8.Visible = False
            End Select

            ' Every pending request flag is set to -1, so no change requested while another
            ' instrument was loaded remains pending for this one. Any new flag must be added
            ' to this list too.
            fg_req_ED_cambio_Addr = -1
            fg_req_ED_Appartiene_Modbus = -1
            fg_req_ED_recovery_data = -1
            fg_req_ED_user_code = -1
            fg_req_ED_group = -1
            fg_req_ED_act_energy = -1
            ' Besides the fg_req_ED_ flags, the list also resets calibration, refresh, audit and
            ' dump flags, all to the same -1.
            fg_CAL_delta_time_percent = -1
            fg_req_ED_log_parameters = -1
            fg_refresh_ED = -1
            fg_audit_trail_CMD_JW = -1
            fg_req_ED_buzzer_test = -1
            fg_req_ED_mode_func = -1
            fg_req_ED_rf_log_interval = -1
            fg_req_ED_meas_interval = -1
            fg_req_ED_log_activ = -1
            fg_req_ED_log_cicl = -1
            fg_req_ED_buzzer_meas = -1
            fg_req_ED_thd = -1
            fg_req_ED_thu = -1
            ' The Modbus list dump flag and the dump-from-device flag further down are reset
            ' together with the request flags.
            fg_dump_lista_Modbus = -1
            fg_req_ED_log_oldest = -1
            fg_req_ED_genera_pdf = -1
            fg_req_ED_cambio_umT = -1
            fg_req_ED_rh75 = -1
            fg_req_ED_rh33 = -1
            fg_req_ED_cal_fact_user = -1
            fg_dump_fromED = -1
            fg_req_ED_new_probe_sn = -1
            fg_req_ED_sens_piranometro = -1
            fg_req_ED_set_senspyra = -1
            ' fg_req_ED_reset_allpluvio is set to -1 here and again among the rain-gauge flags
            ' below. Both assignments write the same value.
            fg_req_ED_reset_allpluvio = -1
            fg_req_ED_sens_CO = -1
            fg_req_ED_ch_check = -1
            fg_modify_channel_meas = -1
            fg_req_ED_cal_CO2 = -1
            fg_req_ED_CO2_delta_max = -1
            fg_req_ED_CO2_background = -1
            fg_req_ED_autocal_CO2_first_period = -1
            fg_req_ED_autocal_CO2_period = -1
            fg_req_ED_autocal_CO2 = -1
            fg_req_ED_zero_CO = -1
            ' There is one user code request flag per channel, numbered ch01 to ch12, and all
            ' twelve are reset.
            fg_req_ED_ch01_userCode = -1
            fg_req_ED_ch02_userCode = -1
            fg_req_ED_ch03_userCode = -1
            fg_req_ED_ch04_userCode = -1
            fg_req_ED_ch05_userCode = -1
            fg_req_ED_ch06_userCode = -1
            fg_req_ED_ch07_userCode = -1
            fg_req_ED_ch08_userCode = -1
            fg_req_ED_ch09_userCode = -1
            fg_req_ED_ch10_userCode = -1
            fg_req_ED_ch11_userCode = -1
            fg_req_ED_ch12_userCode = -1
            fg_req_ED_soglia = -1
            fg_req_ED_isteresi = -1
            fg_req_ED_sense_pluviobucket = -1
            fg_req_ED_reset_pluviototale = -1
            fg_req_ED_reset_pluviogiornaliero = -1
            fg_req_ED_reset_allpluvio = -1
            fg_req_ED_windchill = -1
            fg_req_ED_gainoffset_wind = -1
            ' ch0, ch1 and ch2 each have the same nine flags reset (meas, um, res, x1, y1, x2, y2,
            ' set_offset, reset_offset). ch3 has only its meas flag in this list.
            fg_req_ED_ch0_meas = -1
            fg_req_ED_ch0_um = -1
            fg_req_ED_ch0_res = -1
            fg_req_ED_ch0_x1 = -1
            fg_req_ED_ch0_y1 = -1
            fg_req_ED_ch0_x2 = -1
            fg_req_ED_ch0_y2 = -1
            fg_req_ED_ch0_set_offset = -1
            fg_req_ED_ch0_reset_offset = -1
            fg_req_ED_ch1_meas = -1
            fg_req_ED_ch1_um = -1
            fg_req_ED_ch1_res = -1
            fg_req_ED_ch1_x1 = -1
            fg_req_ED_ch1_y1 = -1
            fg_req_ED_ch1_x2 = -1
            fg_req_ED_ch1_y2 = -1
            fg_req_ED_ch1_set_offset = -1
            fg_req_ED_ch1_reset_offset = -1
            fg_req_ED_ch2_meas = -1
            fg_req_ED_ch2_um = -1
            fg_req_ED_ch2_res = -1
            fg_req_ED_ch2_x1 = -1
            fg_req_ED_ch2_y1 = -1
            fg_req_ED_ch2_x2 = -1
            fg_req_ED_ch2_y2 = -1
            fg_req_ED_ch2_set_offset = -1
            fg_req_ED_ch2_reset_offset = -1
            fg_req_ED_ch3_meas = -1
            ' The two relay request flags close the list and are reset like the rest.
            fg_req_ED_rele1 = -1
            fg_req_ED_rele2 = -1

            ' The form opens with no unsaved edits, so Apply stays disabled until a change
            ' sets fg_modifyvalue_ED again.
            fg_modifyvalue_ED_error = False
            .Button_Apply.Enabled = False
            ' Exit, Open and Save are enabled on every load, while Apply stays disabled until the
            ' user changes something.
            .Button_Exit.Enabled = True
            .Button_Open.Enabled = True
            .Button_Save.Enabled = True
            .Panel9.Enabled = True

            ' The form's cursor is set back to the default whatever it was when this method was
            ' entered.
            .Cursor = Cursors.Default
            ' Reset_BackColor runs after every value has been loaded and before fg_modifyvalue_ED
            ' is cleared.
            .Reset_BackColor()

            ' This is cleared only after every control write above. If any event raised by those
            ' writes set it to True, that value does not survive the load.
            fg_modifyvalue_ED = False

            ' The three Button5B buttons are enabled on every load, after the calibration radio
            ' buttons and panels have been set up.
            .Button5B_2.Enabled = True
            .Button5B_3.Enabled = True
            .Button5B_1.Enabled = True

            ' Loading is complete. Everything above has already run, so control changes after
            ' this point come from the user.
            fg_load_setupED = True
        End With
    End Sub

End Class
