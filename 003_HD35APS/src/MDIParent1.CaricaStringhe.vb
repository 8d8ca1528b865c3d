' Loads the visible text of the MDI parent window and several shared text tables by calling
' StringaTesto with fixed numbers, so one call to CaricaStringhe_MDI sets every caption, tooltip
' and unit label in one pass. Menu items, toolbar buttons, labels and check boxes get their Text
' and ToolTipText directly. The unit table StringaMisura is filled first and then copied slot by
' slot into seven per-channel tables, so that copy has to stay after the table is filled.
' Visibility of several items follows fg_CFR21_part11, fg_CFR21_IxteNix and TipoConnessione as
' they are when the method runs, and a few controls are reset to fixed starting values.
Imports System.IO
Imports System.Text
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Text.RegularExpressions.Regex
Imports System.Resources


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no parameters and returns nothing; every result lands on a control or a shared field.
    ''' The steps run in one straight sequence with no error handling. An exception from any
    ''' StringaTesto call, from an array that is not allocated, or from an index past an array's end
    ''' stops every assignment after it, which leaves the window only partly captioned. Calling it
    ''' again repeats the whole sequence, so it can be rerun to reapply all the text.
    ''' </summary>
    Public Sub CaricaStringhe_MDI()

        ' Empties the MySQL status text on each call, so any earlier status message is gone until
        ' something writes a new one.
        MySQL_status.Text = ""

        ' The three battery texts go into shared fields rather than onto a control. Each call
        ' overwrites what the fields held, so any code that reads LOW_BATTERY, HALF_BATTERY or
        ' FULL_BATTERY afterwards gets the newly loaded text.
        LOW_BATTERY = StringaTesto(4480)
        HALF_BATTERY = StringaTesto(4479)
        FULL_BATTERY = StringaTesto(4478)

        ' The tray icon tooltip comes from NOME_DELTALOG rather than from StringaTesto.
        ' NotifyIcon.Text throws an ArgumentException when the text is longer than the framework
        ' allows, and that would stop the rest of this method.
        NotifyIcon1.Text = NOME_DELTALOG


        ' From here on most items take both Text and ToolTipText from StringaTesto. Where both use
        ' the same number, the tooltip just repeats the caption.
        EnreqpasswordToolStripMenuItem.Text = StringaTesto(3900)
        EnreqpasswordToolStripMenuItem.ToolTipText = StringaTesto(3901)
        MysqlbackupToolStripMenuItem.Text = StringaTesto(3489) 'backup mysql
        MysqlbackupToolStripMenuItem.ToolTipText = StringaTesto(3489) 'backup mysql
        ' Below these captions, the screen saver item's visibility is tied to fg_CFR21_part11
        ' through a lookup in ToolsMenu.DropDownItems by the item's Name. If the item were
        ' renamed, that lookup would return Nothing and setting Visible would throw a
        ' NullReferenceException.
        ScreensaverToolStripMenuItem.Text = StringaTesto(4051) 'impostaz screen saver
        ScreensaverToolStripMenuItem.ToolTipText = StringaTesto(4051) 'impostaz screen saver

        'screen saver
        ToolsMenu.DropDownItems("ScreensaverToolStripMenuItem").Visible = fg_CFR21_part11

        ' A fixed literal caption rather than a StringaTesto lookup, so it reads the same whatever
        ' text table is loaded; the tooltip is set to empty.
        ToolStripMenuItem_logo_cfr21.Text = "FDA 21CFR11"
        ToolStripMenuItem_logo_cfr21.ToolTipText = ""
        ' The toolbar button and the menu item share numbers 3453 and 3454, so both ways into the
        ' same feature are worded alike.
        ToolStripButton2.Text = StringaTesto(3453) 'istogrammi
        ToolStripButton2.ToolTipText = StringaTesto(3454) 'istogrammi
        InstrumentsToolStripMenuItem.Text = StringaTesto(3453) 'istogrammi
        InstrumentsToolStripMenuItem.ToolTipText = StringaTesto(3454) 'istogrammi

        ' Logout gets a caption but an empty tooltip.
        ToolStripLogout.Text = StringaTesto(3370) 'logout
        ToolStripLogout.ToolTipText = ""

        ' The PDF button gets its text here, but its visibility is decided just below.
        TStrip_ViewPDF.Text = StringaTesto(4096)
        TStrip_ViewPDF.ToolTipText = StringaTesto(4096)
        ' Both e-mail menu entries share text 4442 for caption and tooltip.
        EmailSoftwareToolMenuItem.Text = StringaTesto(4442)
        EmailSoftwareToolMenuItem.ToolTipText = StringaTesto(4442)
        EmailSoftwareToolStripMenuItem2.Text = StringaTesto(4442)
        EmailSoftwareToolStripMenuItem2.ToolTipText = StringaTesto(4442)

        ' Visibility is decided in two steps. This block makes the PDF button follow
        ' fg_CFR21_part11, and the next block can only hide it. The button ends up visible only
        ' when part11 is True and IxteNix is False. For example, part11 True with IxteNix True
        ' leaves it hidden, and part11 False hides it whatever IxteNix is.
        If fg_CFR21_part11 = True Then
            TStrip_ViewPDF.Visible = True
        Else
            TStrip_ViewPDF.Visible = False
        End If

        ' This block has to stay after the part11 block. It only ever sets Visible to False, so if
        ' it came first, the part11 branch could show the button again.
        If (fg_CFR21_IxteNix = True) Then
            TStrip_ViewPDF.Visible = False ' nasconde sempre da cliente

        End If


        ' The error and GSM status labels go back to a '-' placeholder with system control colors.
        ' Any colored state they had before this call is cleared.
        St_Error.Text = "-"
        St_Error.BackColor = SystemColors.Control
        St_Error.ForeColor = SystemColors.ControlText

        St_GSM.Text = "-"
        St_GSM.BackColor = SystemColors.Control
        St_GSM.ForeColor = SystemColors.ControlText

        ' Licence-request and product-activation items take captions 638 and 18, each repeated as
        ' the tooltip.
        ReqlicPlusToolStripMenuItem.Text = StringaTesto(638)
        ReqlicPlusToolStripMenuItem.ToolTipText = StringaTesto(638)
        AttivazioneprodottiToolStripMenuItem.Text = StringaTesto(18)
        AttivazioneprodottiToolStripMenuItem.ToolTipText = StringaTesto(18)

        ' Text is reassigned here before the suffix is appended, so repeated calls never stack
        ' suffixes. The result is the base caption plus one bracketed on or off word. For example,
        ' with part11 False the caption becomes text 3450, then ' [ ', then text 3452, then ' ]'.
        ToolStripMenuItem_CFR21.Text = StringaTesto(3450)
        ToolStripMenuItem_CFR21.ToolTipText = StringaTesto(3450)
        If fg_CFR21_part11 = False Then
            ToolStripMenuItem_CFR21.Text &= " [ " & StringaTesto(3452) & " ]"  'cfr21 part 11 off
        Else
            ToolStripMenuItem_CFR21.Text &= " [ " & StringaTesto(3451) & " ]"  'cfr21 part 11 on
        End If

        ' The update-check item uses 3946 for both caption and tooltip.
        CheckupdatesToolStripMenuItem.Text = StringaTesto(3946)
        CheckupdatesToolStripMenuItem.ToolTipText = StringaTesto(3946)

        ' The new-version notice is hidden after every call. Its caption and its tooltip use
        ' different numbers, and both are ready for whatever makes it visible later.
        TStrip_SW_NewVersion.Text = StringaTesto(4054) 'Nuova versione disponibile!
        TStrip_SW_NewVersion.ToolTipText = StringaTesto(4055)
        TStrip_SW_NewVersion.Visible = False

        'CARICO LA STRINGA DELLE UNITÀ DI MISURA
        '0
        strT = StringaTesto(1443)
        ' StringaMisura holds unit labels indexed by measurement code, so the slot number acts as
        ' the key. Moving a line to another slot changes which label that key returns. The first
        ' labels are also kept in named fields such as strT and strRH, and later slots reuse them.
        ' For example, slots 7 and 23 take strT rather than calling StringaTesto again.
        StringaMisura(0) = strT ' "°C" '2036  "Temperature"
        '1
        strRH = StringaTesto(1444)
        ' strRH also feeds slot 24; slot 84 calls StringaTesto with the same number again rather
        ' than reusing the field.
        StringaMisura(1) = strRH ' "%RH" ' "Humidity"
        '2
        strDP = StringaTesto(1450)
        StringaMisura(2) = strDP ' "°C" '"Dew point"
        '3
        strPvp = StringaTesto(1665)
        StringaMisura(3) = strPvp ' "hPa"
        '4
        strMR = StringaTesto(1666)
        StringaMisura(4) = strMR ' "g/kg"
        '5
        strAH = StringaTesto(1449)
        StringaMisura(5) = strAH ' "g/m" & ChrW(179)
        '6
        strTwet = StringaTesto(1669)
        StringaMisura(6) = strTwet ' "°C"
        '7
        StringaMisura(7) = strT ' "°C" '2036
        '8
        StringaMisura(8) = StringaTesto(3519) ' "mV"

        '9
        strPyranometer = StringaTesto(1446)
        ' Slots 9 to 12 each keep their text in a named field as well. strLuxmeter is reused for
        ' slot 40.
        StringaMisura(9) = strPyranometer ' "W/m"&ChrW(178)
        '10
        strLuxmeter = StringaTesto(2395)
        StringaMisura(10) = strLuxmeter ' "lux"
        '11
        strCO = StringaTesto(2396)
        StringaMisura(11) = strCO ' "ppm"
        '12
        strAtmPressure = StringaTesto(1445)
        StringaMisura(12) = strAtmPressure ' "hPa" ' "Atmospheric pressure"
        '13
        strFrequency = StringaTesto(2397)
        ' strFrequency is read for slot 13 and then overwritten with text 2910 for slot 14. After
        ' this method the field holds the slot 14 text. Slot 13 keeps its own reference to the
        ' earlier text, because reassigning the field does not change the array slot.
        StringaMisura(13) = strFrequency ' "Hz"
        '14
        strFrequency = StringaTesto(2910)
        StringaMisura(14) = strFrequency ' "MHz"
        '15'16
        strIntLux = StringaTesto(2408)
        ' Slots 15 and 16 keep their text in strIntLux and strCO2.
        StringaMisura(15) = strIntLux ' "lux*h"
        strCO2 = StringaTesto(2407)
        StringaMisura(16) = strCO2 ' "ug/m"
        '17'18
        StringaMisura(17) = StringaTesto(2409) ' "C.I.L."
        ' Slots 17 to 22 call StringaTesto directly and keep no named field.
        StringaMisura(18) = StringaTesto(2410) ' "C.I.L."
        '19...22
        StringaMisura(19) = StringaTesto(2411) ' "lux"
        StringaMisura(20) = StringaTesto(2412) ' "lux"
        StringaMisura(21) = StringaTesto(2413) ' "lux"
        StringaMisura(22) = StringaTesto(2414) ' "lux"
        '23...24 t1 rh1
        StringaMisura(23) = strT ' "°C"
        ' Slots 23 and 24 reuse strT and strRH, so they show exactly the labels of slots 0 and 1.
        StringaMisura(24) = strRH ' "%RH"
        '25
        StringaMisura(25) = StringaTesto(3520) ' float
        '26 wind
        strWindSpeed = StringaTesto(1441)
        ' Wind speed and azimuth fill slots 26 and 27. Their text is read before the slot comments
        ' that follow.
        StringaMisura(26) = strWindSpeed ' "m/s"
        strWindAzimuth = StringaTesto(1442)
        '27 wind azimut
        StringaMisura(27) = strWindAzimuth ' ok "deg"
        '28
        strPressDiff = StringaTesto(2398)
        ' strPressDiff is read from the same number 2398 for slots 28, 30 and 31. All three slots
        ' hold the same label, and the field ends with that value.
        StringaMisura(28) = strPressDiff ' "Pa"
        '29
        StringaMisura(29) = StringaTesto(2122) ' "%"
        '30
        strPressDiff = StringaTesto(2398)
        StringaMisura(30) = strPressDiff ' "Pa"
        '31
        strPressDiff = StringaTesto(2398)
        StringaMisura(31) = strPressDiff ' "Pa"
        '32
        StringaMisura(32) = StringaTesto(2415) ' "h"
        '33
        StringaMisura(33) = StringaTesto(2827) 'seconds
        '34..39
        StringaMisura(34) = StringaTesto(2866)
        ' Slots 34 to 39 read texts 2866, 2867 and then 2880 to 2883, so the text numbers are not
        ' one contiguous run.
        StringaMisura(35) = StringaTesto(2867)
        StringaMisura(36) = StringaTesto(2880)
        StringaMisura(37) = StringaTesto(2881)
        StringaMisura(38) = StringaTesto(2882)
        StringaMisura(39) = StringaTesto(2883)
        '40
        StringaMisura(40) = strLuxmeter ' "lux"
        '41...43 R3-R4
        StringaMisura(41) = StringaTesto(3262) 'MOhm
        ' Slots 41 to 45 read separate text numbers; slot 85 later reads 3284 again, the same
        ' number as slot 43.
        StringaMisura(42) = StringaTesto(3283) 'MOhm
        StringaMisura(43) = StringaTesto(3284) 'ohm*cm
        '44
        StringaMisura(44) = StringaTesto(3285) 'ohm/sqr
        '45
        StringaMisura(45) = StringaTesto(3340)
        '46...51
        StringaMisura(46) = StringaTesto(3513) 'pH
        ' Slots 46 to 51 read six consecutive numbers, 3513 to 3518.
        StringaMisura(47) = StringaTesto(3514) 'pH
        StringaMisura(48) = StringaTesto(3515) 'pH
        StringaMisura(49) = StringaTesto(3516) 'pH
        StringaMisura(50) = StringaTesto(3517) 'pH
        StringaMisura(51) = StringaTesto(3518) 'pH
        '52...83
        StringaMisura(52) = StringaTesto(3551) '"%RH"
        ' Slots 52, 53 and 54 all read text 3551, so those three codes show the same label. Slots
        ' 55 to 59 then follow consecutive numbers 3552 to 3556.
        StringaMisura(53) = StringaTesto(3551)
        StringaMisura(54) = StringaTesto(3551)
        StringaMisura(55) = StringaTesto(3552)
        StringaMisura(56) = StringaTesto(3553)
        StringaMisura(57) = StringaTesto(3554)
        StringaMisura(58) = StringaTesto(3555)
        StringaMisura(59) = StringaTesto(3556)
        ' Slots 60 to 68 mix single readings with the consecutive run 3669 to 3675 for slots 62 to
        ' 68.
        StringaMisura(60) = StringaTesto(3576) 'Vdc
        StringaMisura(61) = StringaTesto(3588) 'Analog A/D
        StringaMisura(62) = StringaTesto(3669) 'Vdc
        StringaMisura(63) = StringaTesto(3670) 'Vdc
        StringaMisura(64) = StringaTesto(3671) 'Vdc
        StringaMisura(65) = StringaTesto(3672) 'Vdc
        StringaMisura(66) = StringaTesto(3673) 'Vdc
        StringaMisura(67) = StringaTesto(3674) 'Vdc
        StringaMisura(68) = StringaTesto(3675) 'Vdc
        StringaMisura(69) = StringaTesto(3733) '"%"
        StringaMisura(70) = StringaTesto(3734) '"%"
        StringaMisura(71) = StringaTesto(3735) '"%"
        StringaMisura(72) = StringaTesto(3736) '"%"
        StringaMisura(73) = StringaTesto(3737) '"%"
        StringaMisura(74) = StringaTesto(3747) '"%St"
        StringaMisura(75) = StringaTesto(3748) '"%St"
        ' Slots 74 to 83 come in small consecutive runs, with 3747 and 3748, 3844 and 3845, and
        ' 4089 to 4094.
        StringaMisura(76) = StringaTesto(3844) '"Rh/cm²"
        StringaMisura(77) = StringaTesto(3845) '"Rh/cm²"
        StringaMisura(78) = StringaTesto(4089) '"mS/cm"
        StringaMisura(79) = StringaTesto(4090) '"mS/cm"
        StringaMisura(80) = StringaTesto(4091) '"mS/cm"
        StringaMisura(81) = StringaTesto(4092) '"mS/cm"
        StringaMisura(82) = StringaTesto(4093) '"mS/cm"
        StringaMisura(83) = StringaTesto(4094) '"mS/cm"
        '84
        StringaMisura(84) = StringaTesto(1444)
        '85
        StringaMisura(85) = StringaTesto(3284)
        '86...93
        StringaMisura(86) = StringaTesto(4185) 'mg/m3
        ' Slots 86 to 93 read 4185 and then 4192 to 4198 and 4438. Text 4438 is read again for
        ' slot 300.
        StringaMisura(87) = StringaTesto(4192) 'ppb
        StringaMisura(88) = StringaTesto(4194) 'ppb
        StringaMisura(89) = StringaTesto(4195) 'ppb
        StringaMisura(90) = StringaTesto(4196) 'ppb
        StringaMisura(91) = StringaTesto(4197) 'ppb
        StringaMisura(92) = StringaTesto(4198) 'ppb
        StringaMisura(93) = StringaTesto(4438) 'm3/hr

        ' Slots 94 to 97 close the first block. Slots 98 to 127 are not assigned here and keep
        ' whatever the array held before this call.
        StringaMisura(94) = StringaTesto(4544) 'RPM
        StringaMisura(95) = StringaTesto(4545) 'RPM
        StringaMisura(96) = StringaTesto(4546) 'RPM
        StringaMisura(97) = StringaTesto(4547) 'RPM
        'BLOC Z
        '0...28
        StringaMisura(128) = StringaTesto(2885)
        ' The second block runs from slot 128 to slot 161 with no gaps. Slots 128 to 149, 158 to
        ' 161 and 255 feed all seven per-channel tables, so changing a label there changes the
        ' matching entry in each table the next time this method runs.
        StringaMisura(129) = StringaTesto(2886)
        StringaMisura(130) = StringaTesto(2887)
        StringaMisura(131) = StringaTesto(2888)
        StringaMisura(132) = StringaTesto(2889)
        StringaMisura(133) = StringaTesto(2890)
        ' From slot 134 on, the text numbers restart lower, at 2422, so slot numbers and text
        ' numbers do not move together across this block.
        StringaMisura(134) = StringaTesto(2422)
        StringaMisura(135) = StringaTesto(2423)
        StringaMisura(136) = StringaTesto(2424)
        StringaMisura(137) = StringaTesto(2425)
        StringaMisura(138) = StringaTesto(2426)
        StringaMisura(139) = StringaTesto(2427)
        StringaMisura(140) = StringaTesto(2428)
        StringaMisura(141) = StringaTesto(2429)
        StringaMisura(142) = StringaTesto(2430)
        StringaMisura(143) = StringaTesto(2431)
        StringaMisura(144) = StringaTesto(2432)
        StringaMisura(145) = StringaTesto(2433)
        StringaMisura(146) = StringaTesto(2434)
        StringaMisura(147) = StringaTesto(2435)
        StringaMisura(148) = StringaTesto(2436)
        StringaMisura(149) = StringaTesto(2437)
        'bloc z
        'x11....x14 150...156
        StringaMisura(150) = StringaTesto(3281) '"Vdc"
        ' Slots 150 to 155 feed the xchange tables further down; slots 156 and 157 are filled here
        ' but none of the per-channel tables read them.
        StringaMisura(151) = StringaTesto(3282) '"Vdc"
        StringaMisura(152) = StringaTesto(3729) '"Vdc"
        StringaMisura(153) = StringaTesto(3730) '"Vdc"
        StringaMisura(154) = StringaTesto(3731) '"Vdc"
        StringaMisura(155) = StringaTesto(3732) '"Vdc"
        StringaMisura(156) = StringaTesto(4190) '"A/m"
        StringaMisura(157) = StringaTesto(4191) '"kg/m3"
        StringaMisura(158) = StringaTesto(4186) 'Vac rms
        'bloc z
        'x15....x18 159...161
        StringaMisura(159) = StringaTesto(4187) 'Vac rms
        ' Slots 158 to 161 become the four final entries of every per-channel table.
        StringaMisura(160) = StringaTesto(4188) 'Vac rms
        StringaMisura(161) = StringaTesto(4189) 'Vac rms
        'bloc x 192....255
        '0....21
        StringaMisura(192) = StringaTesto(2438)
        ' The third block starts at slot 192. Pairs such as 196/197, 198/199, 200/201 and 202/203
        ' each share one text number, so both slots of a pair show the same label.
        StringaMisura(193) = StringaTesto(2439)
        StringaMisura(194) = StringaTesto(2440)
        StringaMisura(195) = StringaTesto(2441)
        StringaMisura(196) = StringaTesto(3708)
        StringaMisura(197) = StringaTesto(3708)
        StringaMisura(198) = StringaTesto(3709)
        StringaMisura(199) = StringaTesto(3709)
        StringaMisura(200) = StringaTesto(4199)
        StringaMisura(201) = StringaTesto(4199)
        StringaMisura(202) = StringaTesto(4200)
        StringaMisura(203) = StringaTesto(4200)
        '204 ... 225
        StringaMisura(204) = StringaTesto(4548)
        ' Slots 204 to 225 come in pairs. Each even slot and the odd slot after it read the same
        ' text, and the text number rises by one every two slots. For example, 204 and 205 both
        ' read 4548, and 224 and 225 both read 4558.
        StringaMisura(205) = StringaTesto(4548)
        StringaMisura(206) = StringaTesto(4549)
        StringaMisura(207) = StringaTesto(4549)
        StringaMisura(208) = StringaTesto(4550)
        StringaMisura(209) = StringaTesto(4550)
        StringaMisura(210) = StringaTesto(4551)
        StringaMisura(211) = StringaTesto(4551)
        StringaMisura(212) = StringaTesto(4552)
        StringaMisura(213) = StringaTesto(4552)
        StringaMisura(214) = StringaTesto(4553)
        StringaMisura(215) = StringaTesto(4553)
        StringaMisura(216) = StringaTesto(4554)
        StringaMisura(217) = StringaTesto(4554)
        StringaMisura(218) = StringaTesto(4555)
        StringaMisura(219) = StringaTesto(4555)
        StringaMisura(220) = StringaTesto(4556)
        StringaMisura(221) = StringaTesto(4556)
        StringaMisura(222) = StringaTesto(4557)
        StringaMisura(223) = StringaTesto(4557)
        StringaMisura(224) = StringaTesto(4558)
        StringaMisura(225) = StringaTesto(4558)

        'x9...x10
        '22... 25
        StringaMisura(252) = StringaTesto(2123)
        ' Slots 226 to 251 are not set. Slots 252 to 255 close the third block, and slot 255 is
        ' copied into every per-channel table below.
        StringaMisura(253) = StringaTesto(2442)
        StringaMisura(254) = StringaTesto(2443)
        StringaMisura(255) = StringaTesto(2444)
        'min max Q^3
        StringaMisura(300) = StringaTesto(4438) 'm3/hr
        ' Slots 300 and 301 are the highest ones written, so StringaMisura needs at least 302
        ' elements or these lines throw IndexOutOfRangeException. Slots 256 to 299 are left as
        ' they were.
        StringaMisura(301) = StringaTesto(4439) 'm3

        ' The averaged wind and wrap-around texts go only into named fields, not into
        ' StringaMisura.
        strWindSpeed_AVG = StringaTesto(1447)
        strWindAzimuth_AVG = StringaTesto(1448)
        strWindWrapAround = StringaTesto(1451)


        ' These four texts are fixed English literals, not StringaTesto lookups, so loading a
        ' different text table does not change them.
        UserlanguageToolStripMenuItem.Text = "User language"
        SetupUserLanguageToolStripMenuItem.Text = "Setup user language"
        UserlanguageToolStripMenuItem.ToolTipText = "User language"
        SetupUserLanguageToolStripMenuItem.ToolTipText = "Setup user language"

        ' Fills StringaScale from consecutive text numbers starting at 2528. For example, a
        ' four-element array reads 2528 to 2531. The array must already be allocated, because its
        ' Length sets the loop bound. It is later bound to three combo boxes with SelectedIndex 3,
        ' so it needs at least four entries.
        For mk As Integer = 0 To StringaScale.Length - 1
            StringaScale(mk) = StringaTesto(2528 + mk)
        Next

        ' StringaScroll starts one number lower, at 2527. As a result StringaScroll(k + 1) and
        ' StringaScale(k) read the same text number; for example, StringaScroll(1) and
        ' StringaScale(0) both read 2528.
        For mk As Integer = 0 To StringaScroll.Length - 1
            StringaScroll(mk) = StringaTesto(2527 + mk)
        Next

        'carica stringa canale 1
        StringaMisura_ED_analogico_ch1(0) = StringaMisura(128)
        ' Each per-channel table copies string references out of StringaMisura, so it has to run
        ' after the slots it reads are filled. A later change to a StringaMisura slot does not
        ' reach these entries until this method runs again. Channel 1 uses slots 128 to 149 at
        ' positions 0 to 21, slot 255 at 22, and slots 158 to 161 at 23 to 26, so its array needs
        ' at least 27 elements.
        StringaMisura_ED_analogico_ch1(1) = StringaMisura(129)
        StringaMisura_ED_analogico_ch1(2) = StringaMisura(130)
        StringaMisura_ED_analogico_ch1(3) = StringaMisura(131)
        StringaMisura_ED_analogico_ch1(4) = StringaMisura(132)
        StringaMisura_ED_analogico_ch1(5) = StringaMisura(133)
        StringaMisura_ED_analogico_ch1(6) = StringaMisura(134)
        StringaMisura_ED_analogico_ch1(7) = StringaMisura(135)
        StringaMisura_ED_analogico_ch1(8) = StringaMisura(136)
        StringaMisura_ED_analogico_ch1(9) = StringaMisura(137)
        StringaMisura_ED_analogico_ch1(10) = StringaMisura(138) '/
        StringaMisura_ED_analogico_ch1(11) = StringaMisura(139) '\
        StringaMisura_ED_analogico_ch1(12) = StringaMisura(140) 'v
        StringaMisura_ED_analogico_ch1(13) = StringaMisura(141) '^
        StringaMisura_ED_analogico_ch1(14) = StringaMisura(142) '+
        StringaMisura_ED_analogico_ch1(15) = StringaMisura(143) '-
        StringaMisura_ED_analogico_ch1(16) = StringaMisura(144) '>
        StringaMisura_ED_analogico_ch1(17) = StringaMisura(145) '<
        StringaMisura_ED_analogico_ch1(18) = StringaMisura(146) 'wait time
        StringaMisura_ED_analogico_ch1(19) = StringaMisura(147) 'turbina on/off
        StringaMisura_ED_analogico_ch1(20) = StringaMisura(148) 'suspend
        StringaMisura_ED_analogico_ch1(21) = StringaMisura(149) 'wait condition
        ' Position 22 takes slot 255, from the third block, rather than continuing the run from
        ' the second block.
        StringaMisura_ED_analogico_ch1(22) = StringaMisura(255) 'Hold
        'x4...7
        StringaMisura_ED_analogico_ch1(23) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_ch1(24) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_ch1(25) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_ch1(26) = StringaMisura(161) 'Vac


        'carica stringa canale 2
        StringaMisura_ED_analogico_ch2(0) = StringaMisura(128)
        ' Channel 2 repeats the channel 1 layout position for position, so the two tables hold the
        ' same labels.
        StringaMisura_ED_analogico_ch2(1) = StringaMisura(129)
        StringaMisura_ED_analogico_ch2(2) = StringaMisura(130)
        StringaMisura_ED_analogico_ch2(3) = StringaMisura(131)
        StringaMisura_ED_analogico_ch2(4) = StringaMisura(132)
        StringaMisura_ED_analogico_ch2(5) = StringaMisura(133)
        StringaMisura_ED_analogico_ch2(6) = StringaMisura(134)
        StringaMisura_ED_analogico_ch2(7) = StringaMisura(135)
        StringaMisura_ED_analogico_ch2(8) = StringaMisura(136)
        StringaMisura_ED_analogico_ch2(9) = StringaMisura(137)
        StringaMisura_ED_analogico_ch2(10) = StringaMisura(138) '/
        StringaMisura_ED_analogico_ch2(11) = StringaMisura(139) '\
        StringaMisura_ED_analogico_ch2(12) = StringaMisura(140) 'v
        StringaMisura_ED_analogico_ch2(13) = StringaMisura(141) '^
        StringaMisura_ED_analogico_ch2(14) = StringaMisura(142) '+
        StringaMisura_ED_analogico_ch2(15) = StringaMisura(143) '-
        StringaMisura_ED_analogico_ch2(16) = StringaMisura(144) '>
        StringaMisura_ED_analogico_ch2(17) = StringaMisura(145) '<
        StringaMisura_ED_analogico_ch2(18) = StringaMisura(146) 'wait time
        StringaMisura_ED_analogico_ch2(19) = StringaMisura(147) 'turbina on/off
        StringaMisura_ED_analogico_ch2(20) = StringaMisura(148) 'suspend
        StringaMisura_ED_analogico_ch2(21) = StringaMisura(149) 'wait condition
        StringaMisura_ED_analogico_ch2(22) = StringaMisura(255) 'Hold
        'x4...7
        StringaMisura_ED_analogico_ch2(23) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_ch2(24) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_ch2(25) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_ch2(26) = StringaMisura(161) 'Vac

        'carica stringa canale 3
        StringaMisura_ED_analogico_ch3(0) = StringaMisura(128)
        ' Channel 3 matches channel 1 only up to position 17. It then inserts slots 192 and 13 at
        ' positions 18 and 19, which moves slots 146 to 149 to positions 20 to 23. Slots 194 and
        ' 14 follow at 24 and 25, Hold moves to 26 and the four Vac entries to 27 to 30, so this
        ' table needs at least 31 elements.
        StringaMisura_ED_analogico_ch3(1) = StringaMisura(129)
        StringaMisura_ED_analogico_ch3(2) = StringaMisura(130)
        StringaMisura_ED_analogico_ch3(3) = StringaMisura(131)
        StringaMisura_ED_analogico_ch3(4) = StringaMisura(132)
        StringaMisura_ED_analogico_ch3(5) = StringaMisura(133)
        StringaMisura_ED_analogico_ch3(6) = StringaMisura(134)
        StringaMisura_ED_analogico_ch3(7) = StringaMisura(135)
        StringaMisura_ED_analogico_ch3(8) = StringaMisura(136)
        StringaMisura_ED_analogico_ch3(9) = StringaMisura(137)
        StringaMisura_ED_analogico_ch3(10) = StringaMisura(138) '/
        StringaMisura_ED_analogico_ch3(11) = StringaMisura(139) '\
        StringaMisura_ED_analogico_ch3(12) = StringaMisura(140) 'v
        StringaMisura_ED_analogico_ch3(13) = StringaMisura(141) '^
        StringaMisura_ED_analogico_ch3(14) = StringaMisura(142) '+
        StringaMisura_ED_analogico_ch3(15) = StringaMisura(143) '-
        StringaMisura_ED_analogico_ch3(16) = StringaMisura(144) '>
        StringaMisura_ED_analogico_ch3(17) = StringaMisura(145) '<
        StringaMisura_ED_analogico_ch3(18) = StringaMisura(192)
        ' Slot 13 still holds the text read for it earlier, even though strFrequency was
        ' overwritten afterwards.
        StringaMisura_ED_analogico_ch3(19) = StringaMisura(13) ' frequenza
        StringaMisura_ED_analogico_ch3(20) = StringaMisura(146) 'wait time
        StringaMisura_ED_analogico_ch3(21) = StringaMisura(147) 'turbina on/off
        StringaMisura_ED_analogico_ch3(22) = StringaMisura(148) 'suspend
        StringaMisura_ED_analogico_ch3(23) = StringaMisura(149) 'wait condition

        StringaMisura_ED_analogico_ch3(24) = StringaMisura(194) ' % time
        StringaMisura_ED_analogico_ch3(25) = StringaMisura(14) ' highfrequenza

        ' Hold sits at position 26 here, four places later than in channels 1 and 2, because of
        ' the four inserted entries.
        StringaMisura_ED_analogico_ch3(26) = StringaMisura(255) 'Hold
        'x4...7
        StringaMisura_ED_analogico_ch3(27) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_ch3(28) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_ch3(29) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_ch3(30) = StringaMisura(161) 'Vac

        'carica stringa canale 1 xchange
        StringaMisura_ED_analogico_chx1(0) = StringaMisura(128)
        ' The xchange tables chx1 to chx3 share the channel 1 layout for positions 0 to 22. They
        ' then add five entries at positions 23 to 27 from slots 150, 151, 153, 154 and 155, which
        ' pushes the Vac entries to 28 to 31, so each of these tables needs at least 32 elements.
        StringaMisura_ED_analogico_chx1(1) = StringaMisura(129)
        StringaMisura_ED_analogico_chx1(2) = StringaMisura(130)
        StringaMisura_ED_analogico_chx1(3) = StringaMisura(131)
        StringaMisura_ED_analogico_chx1(4) = StringaMisura(132)
        StringaMisura_ED_analogico_chx1(5) = StringaMisura(133)
        StringaMisura_ED_analogico_chx1(6) = StringaMisura(134)
        StringaMisura_ED_analogico_chx1(7) = StringaMisura(135)
        StringaMisura_ED_analogico_chx1(8) = StringaMisura(136)
        StringaMisura_ED_analogico_chx1(9) = StringaMisura(137)
        StringaMisura_ED_analogico_chx1(10) = StringaMisura(138)
        StringaMisura_ED_analogico_chx1(11) = StringaMisura(139)
        StringaMisura_ED_analogico_chx1(12) = StringaMisura(140)
        StringaMisura_ED_analogico_chx1(13) = StringaMisura(141)
        StringaMisura_ED_analogico_chx1(14) = StringaMisura(142)
        StringaMisura_ED_analogico_chx1(15) = StringaMisura(143)
        StringaMisura_ED_analogico_chx1(16) = StringaMisura(144)
        StringaMisura_ED_analogico_chx1(17) = StringaMisura(145)
        StringaMisura_ED_analogico_chx1(18) = StringaMisura(146)
        StringaMisura_ED_analogico_chx1(19) = StringaMisura(147)
        StringaMisura_ED_analogico_chx1(20) = StringaMisura(148)
        StringaMisura_ED_analogico_chx1(21) = StringaMisura(149)
        StringaMisura_ED_analogico_chx1(22) = StringaMisura(255)
        '23...27

        StringaMisura_ED_analogico_chx1(23) = StringaMisura(150)
        StringaMisura_ED_analogico_chx1(24) = StringaMisura(151)
        StringaMisura_ED_analogico_chx1(25) = StringaMisura(153)
        StringaMisura_ED_analogico_chx1(26) = StringaMisura(154)
        StringaMisura_ED_analogico_chx1(27) = StringaMisura(155)
        'x4...7
        StringaMisura_ED_analogico_chx1(28) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_chx1(29) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_chx1(30) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_chx1(31) = StringaMisura(161) 'Vac

        'carica stringa canale 2 xchange
        StringaMisura_ED_analogico_chx2(0) = StringaMisura(128)
        ' chx2 repeats chx1 position for position.
        StringaMisura_ED_analogico_chx2(1) = StringaMisura(129)
        StringaMisura_ED_analogico_chx2(2) = StringaMisura(130)
        StringaMisura_ED_analogico_chx2(3) = StringaMisura(131)
        StringaMisura_ED_analogico_chx2(4) = StringaMisura(132)
        StringaMisura_ED_analogico_chx2(5) = StringaMisura(133)
        StringaMisura_ED_analogico_chx2(6) = StringaMisura(134)
        StringaMisura_ED_analogico_chx2(7) = StringaMisura(135)
        StringaMisura_ED_analogico_chx2(8) = StringaMisura(136)
        StringaMisura_ED_analogico_chx2(9) = StringaMisura(137)
        StringaMisura_ED_analogico_chx2(10) = StringaMisura(138)
        StringaMisura_ED_analogico_chx2(11) = StringaMisura(139)
        StringaMisura_ED_analogico_chx2(12) = StringaMisura(140)
        StringaMisura_ED_analogico_chx2(13) = StringaMisura(141)
        StringaMisura_ED_analogico_chx2(14) = StringaMisura(142)
        StringaMisura_ED_analogico_chx2(15) = StringaMisura(143)
        StringaMisura_ED_analogico_chx2(16) = StringaMisura(144)
        StringaMisura_ED_analogico_chx2(17) = StringaMisura(145)
        StringaMisura_ED_analogico_chx2(18) = StringaMisura(146)
        StringaMisura_ED_analogico_chx2(19) = StringaMisura(147)
        StringaMisura_ED_analogico_chx2(20) = StringaMisura(148)
        StringaMisura_ED_analogico_chx2(21) = StringaMisura(149)
        StringaMisura_ED_analogico_chx2(22) = StringaMisura(255)
        '23...27
        StringaMisura_ED_analogico_chx2(23) = StringaMisura(150)
        StringaMisura_ED_analogico_chx2(24) = StringaMisura(151)
        StringaMisura_ED_analogico_chx2(25) = StringaMisura(153)
        StringaMisura_ED_analogico_chx2(26) = StringaMisura(154)
        StringaMisura_ED_analogico_chx2(27) = StringaMisura(155)
        'x4...7
        StringaMisura_ED_analogico_chx2(28) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_chx2(29) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_chx2(30) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_chx2(31) = StringaMisura(161) 'Vac

        'carica stringa canale 3 xchange
        StringaMisura_ED_analogico_chx3(0) = StringaMisura(128)
        ' chx3 repeats the chx1 layout rather than the channel 3 layout, so it has no entries from
        ' slots 192, 13, 194 or 14.
        StringaMisura_ED_analogico_chx3(1) = StringaMisura(129)
        StringaMisura_ED_analogico_chx3(2) = StringaMisura(130)
        StringaMisura_ED_analogico_chx3(3) = StringaMisura(131)
        StringaMisura_ED_analogico_chx3(4) = StringaMisura(132)
        StringaMisura_ED_analogico_chx3(5) = StringaMisura(133)
        StringaMisura_ED_analogico_chx3(6) = StringaMisura(134)
        StringaMisura_ED_analogico_chx3(7) = StringaMisura(135)
        StringaMisura_ED_analogico_chx3(8) = StringaMisura(136)
        StringaMisura_ED_analogico_chx3(9) = StringaMisura(137)
        StringaMisura_ED_analogico_chx3(10) = StringaMisura(138)
        StringaMisura_ED_analogico_chx3(11) = StringaMisura(139)
        StringaMisura_ED_analogico_chx3(12) = StringaMisura(140)
        StringaMisura_ED_analogico_chx3(13) = StringaMisura(141)
        StringaMisura_ED_analogico_chx3(14) = StringaMisura(142)
        StringaMisura_ED_analogico_chx3(15) = StringaMisura(143)
        StringaMisura_ED_analogico_chx3(16) = StringaMisura(144)
        StringaMisura_ED_analogico_chx3(17) = StringaMisura(145)

        StringaMisura_ED_analogico_chx3(18) = StringaMisura(146)
        StringaMisura_ED_analogico_chx3(19) = StringaMisura(147)
        StringaMisura_ED_analogico_chx3(20) = StringaMisura(148)
        StringaMisura_ED_analogico_chx3(21) = StringaMisura(149)
        StringaMisura_ED_analogico_chx3(22) = StringaMisura(255)
        '23...27
        StringaMisura_ED_analogico_chx3(23) = StringaMisura(150)
        StringaMisura_ED_analogico_chx3(24) = StringaMisura(151)
        StringaMisura_ED_analogico_chx3(25) = StringaMisura(153)
        StringaMisura_ED_analogico_chx3(26) = StringaMisura(154)
        StringaMisura_ED_analogico_chx3(27) = StringaMisura(155)
        'x4...7
        StringaMisura_ED_analogico_chx3(28) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_chx3(29) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_chx3(30) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_chx3(31) = StringaMisura(161) 'Vac

        'carica stringa canale 4 xchange
        StringaMisura_ED_analogico_chx4(0) = StringaMisura(128)
        ' chx4 takes the channel 3 layout for positions 0 to 26, including slots 192, 13, 194 and
        ' 14. It then adds six entries from slots 150 to 155 at positions 27 to 32, and the Vac
        ' entries at 33 to 36. It needs at least 37 elements, the most of the seven tables.
        StringaMisura_ED_analogico_chx4(1) = StringaMisura(129)
        StringaMisura_ED_analogico_chx4(2) = StringaMisura(130)
        StringaMisura_ED_analogico_chx4(3) = StringaMisura(131)
        StringaMisura_ED_analogico_chx4(4) = StringaMisura(132)
        StringaMisura_ED_analogico_chx4(5) = StringaMisura(133)
        StringaMisura_ED_analogico_chx4(6) = StringaMisura(134)
        StringaMisura_ED_analogico_chx4(7) = StringaMisura(135)
        StringaMisura_ED_analogico_chx4(8) = StringaMisura(136)
        StringaMisura_ED_analogico_chx4(9) = StringaMisura(137)
        StringaMisura_ED_analogico_chx4(10) = StringaMisura(138)
        StringaMisura_ED_analogico_chx4(11) = StringaMisura(139)
        StringaMisura_ED_analogico_chx4(12) = StringaMisura(140)
        StringaMisura_ED_analogico_chx4(13) = StringaMisura(141)
        StringaMisura_ED_analogico_chx4(14) = StringaMisura(142)
        StringaMisura_ED_analogico_chx4(15) = StringaMisura(143)
        StringaMisura_ED_analogico_chx4(16) = StringaMisura(144)
        StringaMisura_ED_analogico_chx4(17) = StringaMisura(145)

        StringaMisura_ED_analogico_chx4(18) = StringaMisura(192)
        StringaMisura_ED_analogico_chx4(19) = StringaMisura(13)
        StringaMisura_ED_analogico_chx4(20) = StringaMisura(146)
        StringaMisura_ED_analogico_chx4(21) = StringaMisura(147)
        StringaMisura_ED_analogico_chx4(22) = StringaMisura(148)
        StringaMisura_ED_analogico_chx4(23) = StringaMisura(149)
        StringaMisura_ED_analogico_chx4(24) = StringaMisura(194)
        StringaMisura_ED_analogico_chx4(25) = StringaMisura(14)
        StringaMisura_ED_analogico_chx4(26) = StringaMisura(255)
        '27...32
        StringaMisura_ED_analogico_chx4(27) = StringaMisura(150)
        StringaMisura_ED_analogico_chx4(28) = StringaMisura(151)
        StringaMisura_ED_analogico_chx4(29) = StringaMisura(152)
        StringaMisura_ED_analogico_chx4(30) = StringaMisura(153)
        StringaMisura_ED_analogico_chx4(31) = StringaMisura(154)
        StringaMisura_ED_analogico_chx4(32) = StringaMisura(155)
        'x4...7
        StringaMisura_ED_analogico_chx4(33) = StringaMisura(158) 'Vac
        StringaMisura_ED_analogico_chx4(34) = StringaMisura(159) 'Vac
        StringaMisura_ED_analogico_chx4(35) = StringaMisura(160) 'Vac
        StringaMisura_ED_analogico_chx4(36) = StringaMisura(161) 'Vac


        ' The three tab pages take consecutive texts 4381 to 4383.
        TabPage1.Text = StringaTesto(4381)
        TabPage2.Text = StringaTesto(4382)
        TabPage3.Text = StringaTesto(4383)


        ' The HID terminal item uses 2073 for both caption and tooltip.
        HIDterminalToolStripMenuItem.Text = StringaTesto(2073)
        HIDterminalToolStripMenuItem.ToolTipText = StringaTesto(2073)

        ConfigAPToolStripMenuItem.Text = StringaTesto(2029)
        ConfigAPToolStripMenuItem.ToolTipText = StringaTesto(2029)

        ' ToolStripMenuItem9 gets the same text as ConfigAPToolStripMenuItem, so the two entries
        ' read alike.
        ToolStripMenuItem9.Text = StringaTesto(2029)
        ToolStripMenuItem9.ToolTipText = StringaTesto(2029)

        ' Both GSM setup entries share text 1330.
        SetupGSMToolStripMenuItem.Text = StringaTesto(1330)
        SetupGSMToolStripMenuItem.ToolTipText = StringaTesto(1330)
        SetupGSMToolStripMenuItem1.Text = StringaTesto(1330)
        SetupGSMToolStripMenuItem1.ToolTipText = StringaTesto(1330)

        ' The LORA item is one of the few whose caption and tooltip use different numbers.
        SetupLORAToolStripMenuItem.Text = StringaTesto(4213)
        SetupLORAToolStripMenuItem.ToolTipText = StringaTesto(4214)

        ' Both APW setup entries share text 3136.
        SetupAPWToolStripMenuItem.Text = StringaTesto(3136)
        SetupAPWToolStripMenuItem.ToolTipText = StringaTesto(3136)
        SetupAPWToolStripMenuItem1.Text = StringaTesto(3136)
        SetupAPWToolStripMenuItem1.ToolTipText = StringaTesto(3136)

        'start trasferimento in background
        Start_backgrounf_ftp()

        ' This runs after Start_backgrounf_ftp returns. If that call throws, none of the captions
        ' from here to the end of the method are set.
        Strip_Net.Text = StringaTesto(2377)
        Strip_Net.ToolTipText = StringaTesto(2378)
        ReteToolStripMenuItem.Text = StringaTesto(2377)
        ReteToolStripMenuItem.ToolTipText = StringaTesto(2378)

        ' Both alarm setup entries share 2721, and the activity strip and menu item share 1984.
        SetupAlarmToolStripMenuItem.Text = StringaTesto(2721)
        SetupAlarmToolStripMenuItem.ToolTipText = StringaTesto(2721)
        SetupAlarmToolStripMenuItem1.Text = StringaTesto(2721)
        SetupAlarmToolStripMenuItem1.ToolTipText = StringaTesto(2721)

        Strip_Activity.Text = StringaTesto(1984)
        Strip_Activity.ToolTipText = StringaTesto(1984)
        AttivitaToolStripMenuItem.Text = StringaTesto(1984)
        AttivitaToolStripMenuItem.ToolTipText = StringaTesto(1984)


        ' The marker and auto check boxes for all three plots are set back to checked on every
        ' call, which overrides any earlier choice. Setting Checked raises CheckedChanged when the
        ' value actually changes, so any handlers attached to these boxes can run from inside this
        ' method.
        ChkMarker_M1_x.Text = StringaTesto(2552)
        ChkMarker_M1_x.Checked = True
        ChkMarker_M2_x.Text = StringaTesto(2552)
        ChkMarker_M2_x.Checked = True

        ChkMarker_M3_x.Text = StringaTesto(2552)
        ChkMarker_M3_x.Checked = True


        ChkAuto_M1_x.Text = StringaTesto(2609)
        ChkAuto_M1_x.Checked = True

        ChkAuto_M2_x.Text = StringaTesto(2609)
        ChkAuto_M2_x.Checked = True

        ChkAuto_M3_x.Text = StringaTesto(2609)
        ChkAuto_M3_x.Checked = True

        ' The same three texts, each followed by a colon, label the three plot areas. Each group
        ' of three labels differs only in which controls it fills.
        Label15.Text = StringaTesto(2521) & ":"
        Label102.Text = StringaTesto(2522) & ":"
        Label103.Text = StringaTesto(2610) & ":"

        Label144.Text = StringaTesto(2521) & ":"
        Label143.Text = StringaTesto(2522) & ":"
        Label142.Text = StringaTesto(2610) & ":"

        Label198.Text = StringaTesto(2521) & ":"
        Label197.Text = StringaTesto(2522) & ":"
        Label196.Text = StringaTesto(2610) & ":"

        'imposta la scala
        ComboBox2.DataSource = StringaScale
        ' SelectedIndex 3 picks the fourth scale entry. It throws ArgumentOutOfRangeException if
        ' StringaScale has fewer than four items. It has to follow the DataSource assignment,
        ' because the list only has items once the source is bound.
        ComboBox2.SelectedIndex = 3
        ComboBox3.DataSource = StringaScale
        ComboBox3.SelectedIndex = 3
        ComboBox4.DataSource = StringaScale
        ComboBox4.SelectedIndex = 3

        ' The user strip button and the user setup menu item share text 1951.
        Strip_User.Text = StringaTesto(1951)
        Strip_User.ToolTipText = StringaTesto(1951)
        SetupUserToolStripMenuItem.Text = StringaTesto(1951)
        SetupUserToolStripMenuItem.ToolTipText = StringaTesto(1951)

        ' The alarm strip button uses 1943, while both clock setup items use 1933.
        Strip_Alarm.Text = StringaTesto(1943)
        Strip_Alarm.ToolTipText = StringaTesto(1943)
        SetupclockToolStripMenuItem.Text = StringaTesto(1933)
        SetupclockToolStripMenuItem.ToolTipText = StringaTesto(1933)
        SetupclockToolStripMenuItem1.Text = StringaTesto(1933)
        SetupclockToolStripMenuItem1.ToolTipText = StringaTesto(1933)

        'soglie
        SetupSoglieToolStripMenuItem.Text = StringaTesto(1717)
        ' The threshold items use 1717 as caption and 1931 as tooltip, in both menu copies.
        SetupSoglieToolStripMenuItem.ToolTipText = StringaTesto(1931)

        SetupSoglieToolStripMenuItem1.Text = StringaTesto(1717)
        SetupSoglieToolStripMenuItem1.ToolTipText = StringaTesto(1931)

        'scelta connessioni
        ConnectionTypeToolStripMenuItem.Text = StringaTesto(1913)
        ConnectionTypeToolStripMenuItem.ToolTipText = StringaTesto(1913)

        ' The two connection check boxes get text only; their checked state is not touched here.
        CheckBox1.Text = StringaTesto(1912)
        CheckBox2.Text = StringaTesto(1918)

        'imposta griglia data
        SetupDataGridToolStripMenuItem1.Text = StringaTesto(1891)
        SetupDataGridToolStripMenuItem1.ToolTipText = StringaTesto(1890)
        SetupDataGridToolStripMenuItem2.Text = StringaTesto(1891)
        SetupDataGridToolStripMenuItem2.ToolTipText = StringaTesto(1890)
        'griglia canali
        SetupDataGridToolStripMenuItem1.Text = StringaTesto(1891)
        SetupDataGridToolStripMenuItem1.ToolTipText = StringaTesto(1890)

        ' This menu item uses 1433 for both caption and tooltip.
        ToolStripMenuItem7.Text = StringaTesto(1433) 'Setup trasferimento datida CF to ASCII
        ToolStripMenuItem7.ToolTipText = StringaTesto(1433) 'Setup trasferimento datida CF to ASCII

        SetupFTPToolStripMenuItem1.Text = StringaTesto(1572)
        SetupFTPToolStripMenuItem1.ToolTipText = StringaTesto(1572)
        Strip_FTP.Text = StringaTesto(2695)
        Strip_FTP.ToolTipText = StringaTesto(2695)
        SetupFTPToolStripMenuItem1.Text = StringaTesto(2695)
        SetupFTPToolStripMenuItem1.ToolTipText = StringaTesto(2695)

        ' Both FTP server entries share text 2643, and both FTP setup entries below share 2696.
        FtpserverToolStripMenuItem.Text = StringaTesto(2643)
        FtpserverToolStripMenuItem.ToolTipText = StringaTesto(2643)
        FtpserverToolStripMenuItem1.Text = StringaTesto(2643)
        FtpserverToolStripMenuItem1.ToolTipText = StringaTesto(2643)


        FtpsetupToolStripMenuItem.Text = StringaTesto(2696)
        FtpsetupToolStripMenuItem.ToolTipText = StringaTesto(2696)
        FtpsetupToolStripMenuItem1.Text = StringaTesto(2696)
        FtpsetupToolStripMenuItem1.ToolTipText = StringaTesto(2696)


        ' The second panel of SplitContainer3 is opened on every call, which undoes any earlier
        ' collapse.
        SplitContainer3.Panel2Collapsed = False ' apre i parametri puntole


        ' Button20 gets an image from the project resources as well as its text, and both are set
        ' again each time this runs.
        Button20.Image = My.Resources.delete24
        Button20.Text = StringaTesto(2496) 'legenda

        ' Only the first entry of vect_durata_log is set here; its other entries are left as they
        ' were.
        vect_durata_log(0) = StringaTesto(1063)
        'grafica
        um_WindAzimuth = StringaTesto(1565) ' "Gradi"

        ' The working-folder item and the tree view item each repeat their caption as the tooltip.
        CartellaDiLavoroToolStripMenuItem.Text = StringaTesto(674)
        CartellaDiLavoroToolStripMenuItem.ToolTipText = StringaTesto(674)

        TreeviewToolStripMenuItem.Text = StringaTesto(588)
        TreeviewToolStripMenuItem.ToolTipText = StringaTesto(588)


        Strip_Exit.Text = StringaTesto(6)
        Strip_Exit.ToolTipText = StringaTesto(6)


        ' The view strip and the view menu item both use 1284 as caption and 2507 as tooltip.
        Strip_View.Text = StringaTesto(1284)
        Strip_View.ToolTipText = StringaTesto(2507)

        ViewToolStripMenuItem.Text = StringaTesto(1284)
        ViewToolStripMenuItem.ToolTipText = StringaTesto(2507)
        ' The details and icons items take 659 and 658.
        DettagliToolStripMenuItem.Text = StringaTesto(659)
        DettagliToolStripMenuItem.ToolTipText = StringaTesto(659)
        IconeToolStripMenuItem.Text = StringaTesto(658)
        IconeToolStripMenuItem.ToolTipText = StringaTesto(658)

        ' Both logging setup entries share 2826, and both input setup entries below share 2155.
        SetuploggingToolStripMenuItem.Text = StringaTesto(2826)
        SetuploggingToolStripMenuItem.ToolTipText = StringaTesto(2826)
        SetupLoggingToolStripMenuItem1.Text = StringaTesto(2826)
        SetupLoggingToolStripMenuItem1.ToolTipText = StringaTesto(2826)

        SetupRFtimeToolStripMenuItem.Text = StringaTesto(2155)
        SetupRFtimeToolStripMenuItem.ToolTipText = StringaTesto(2155)
        SetupinputToolStripMenuItem1.Text = StringaTesto(2155)
        SetupinputToolStripMenuItem1.ToolTipText = StringaTesto(2155)

        SessionManagerMySQLToolStripMenuItem.Text = StringaTesto(2460)
        SessionManagerMySQLToolStripMenuItem.ToolTipText = StringaTesto(2460)

        CfrkeyToolStripMenuItem.Text = StringaTesto(3684)
        CfrkeyToolStripMenuItem.ToolTipText = StringaTesto(3684)

        ' Label32 takes text 2036, while Label72 and Labels 28 to 31 take the consecutive run 1818
        ' to 1822.
        Label32.Text = StringaTesto(2036) 'sulle tre grafiche di log sostituisce la lingua

        Label72.Text = StringaTesto(1818)
        Label28.Text = StringaTesto(1819)
        Label29.Text = StringaTesto(1820)
        Label30.Text = StringaTesto(1821)
        Label31.Text = StringaTesto(1822)

        ' The File menu uses text 0, the lowest number read here.
        FileMenu.Text = StringaTesto(0) 'file
        FileMenu.ToolTipText = StringaTesto(0) 'file
        Stri_Refresh.Text = StringaTesto(657)
        Stri_Refresh.ToolTipText = StringaTesto(657)

        Strip_Monitor.Text = StringaTesto(3)
        Strip_Monitor.ToolTipText = StringaTesto(3)

        Monitortool.Text = StringaTesto(3)
        Monitortool.ToolTipText = StringaTesto(3)

        ' Both monitor start entries use 1549 as caption and 1259 as tooltip, so caption and
        ' tooltip differ. The setup entries use 1547 for both.
        MonitorToolStripMenuItem1.Text = StringaTesto(1549) 'monitor
        MonitorToolStripMenuItem1.ToolTipText = StringaTesto(1259) 'start monitor
        StartmonitorToolStripMenuItem.Text = StringaTesto(1549) 'monitor
        StartmonitorToolStripMenuItem.ToolTipText = StringaTesto(1259) 'start monitor
        SetupToolStripMenuItem.Text = StringaTesto(1547) 'setup monitor
        SetupToolStripMenuItem.ToolTipText = StringaTesto(1547) 'setup monitor
        SetupmonitorToolStripMenuItem1.Text = StringaTesto(1547) 'setup monitor
        SetupmonitorToolStripMenuItem1.ToolTipText = StringaTesto(1547) 'setup monitor
        'dump
        DumpBackground.Text = StringaTesto(2498) & " OFF "

        ' The dump-state text set just above always gets the fixed word OFF, with a space on each
        ' side, appended after text 2498, whatever the actual dump state is.
        Lb_AP.Text = StringaTesto(2636) 'accesspoint
        ' The start-dump items get a play image from the resources, so their icon is reset along
        ' with the text.
        ScaricodatiToolStripMenuItem.Image = My.Resources.media_play_green1

        ScaricodatiToolStripMenuItem.Text = StringaTesto(1927) 'start dump
        ScaricodatiToolStripMenuItem.ToolTipText = StringaTesto(1927) 'start dump
        StartdumpToolStripMenuItem.Image = My.Resources.media_play_green1
        StartdumpToolStripMenuItem.Text = StringaTesto(1927) 'start dump
        StartdumpToolStripMenuItem.ToolTipText = StringaTesto(1927) 'start dump

        ' Both flash-dump entries share 2486, and both dump setup entries below share 1926.
        ScaricodatiAPToolStripMenuItem.Text = StringaTesto(2486) 'dump flash
        ScaricodatiAPToolStripMenuItem.ToolTipText = StringaTesto(2486) 'dump flash
        ToolStripMenuItem10.Text = StringaTesto(2486) 'dump flash
        ToolStripMenuItem10.ToolTipText = StringaTesto(2486) 'dump flash

        SetupscaricodatiToolStripMenuItem.Text = StringaTesto(1926) 'setup dump
        SetupscaricodatiToolStripMenuItem.ToolTipText = StringaTesto(1926) 'setup dump

        SetupdumpToolStripMenuItem.Text = StringaTesto(1926) 'setup dump
        SetupdumpToolStripMenuItem.ToolTipText = StringaTesto(1926) 'setup dump
        'esci
        ExitToolStripMenuItem.Text = StringaTesto(6) 'esci
        ' Exit uses text 6, the same number as the exit strip button.
        ExitToolStripMenuItem.ToolTipText = StringaTesto(6) 'esci

        ' View, Tools and Help menus take texts 11, 14 and 15, and the toolbar and status bar
        ' items take 12 and 13.
        ViewMenu.Text = StringaTesto(11)
        ViewMenu.ToolTipText = StringaTesto(11)

        'viewmenu
        ToolBarToolStripMenuItem.Text = StringaTesto(12)
        ToolBarToolStripMenuItem.ToolTipText = StringaTesto(12)
        StatusBarToolStripMenuItem.Text = StringaTesto(13)
        StatusBarToolStripMenuItem.ToolTipText = StringaTesto(13)

        ToolsMenu.Text = StringaTesto(14)
        ToolsMenu.ToolTipText = StringaTesto(14)

        HelpMenu.Text = StringaTesto(15)
        HelpMenu.ToolTipText = StringaTesto(15)

        ' The help strip button shares text 15 with the Help menu.
        Strip_Help.Text = StringaTesto(15)
        Strip_Help.ToolTipText = StringaTesto(15)

        ' The contents and licence captions start from texts 16 and 17 and switch to 4144 and 4145
        ' when fg_CFR21_part11 is True. The chosen pair then fills both Text and ToolTipText of
        ' the two menu items.
        Dim mystr_Contents = StringaTesto(16)
        Dim lblV_License = StringaTesto(17)
        If fg_CFR21_part11 = True Then
            mystr_Contents = StringaTesto(4144)
            lblV_License = StringaTesto(4145)
        End If
        ContentsToolStripMenuItem.Text = mystr_Contents
        ContentsToolStripMenuItem.ToolTipText = mystr_Contents
        LicenzaToolStripMenuItem.Text = lblV_License
        LicenzaToolStripMenuItem.ToolTipText = lblV_License

        ' About uses text 19, and the user-code item and the config strip share 1548.
        AboutToolStripMenuItem.Text = StringaTesto(19)
        AboutToolStripMenuItem.ToolTipText = StringaTesto(19)

        UsercodeToolStripMenuItem.Text = StringaTesto(1548)
        UsercodeToolStripMenuItem.ToolTipText = StringaTesto(1548)
        Strip_Config.Text = StringaTesto(1548)
        Strip_Config.ToolTipText = StringaTesto(1548)

        'selezione tutte
        ToolStripMenuItem2.Text = StringaTesto(1100)
        ' The select-all item uses 1100, the export item 1090, and the refresh item 657, the same
        ' number as the refresh strip button.
        ToolStripMenuItem2.ToolTipText = StringaTesto(1100)

        'esporta
        ToolStripMenuItem4.Text = StringaTesto(1090)
        ToolStripMenuItem4.ToolTipText = StringaTesto(1090)

        ToolStripMenuItem5.Text = StringaTesto(657)
        ToolStripMenuItem5.ToolTipText = StringaTesto(657)

        ' All three connect controls share text 9, and the check item gets a caption only.
        Strip_Connet.Text = StringaTesto(9)
        Strip_Connet.ToolTipText = StringaTesto(9)
        ConnectToolStripMenuItem.Text = StringaTesto(9)
        ConnectToolStripMenuItem.ToolTipText = StringaTesto(9)

        m_check_connect.Text = StringaTesto(9)


        ' The group boxes and the device-info labels use the 1791 to 1803 range, though not in
        ' label-name order.
        GroupBox1.Text = StringaTesto(1791) 'parameter show
        GroupBox2.Text = StringaTesto(1792) 'Bianco nero

        Label45.Text = StringaTesto(1794) '"Connect speed"
        Label44.Text = StringaTesto(1803) '"Main data logger info"
        Label43.Text = StringaTesto(1795) '"Hardware version"
        Label42.Text = StringaTesto(1796) '"Software version"
        Label41.Text = StringaTesto(1797) ' "Life time"
        Label40.Text = StringaTesto(1798) '"Last calibration"
        Label54.Text = StringaTesto(1799) '"Last battery"
        Label53.Text = StringaTesto(1800) '"Alarm state"
        ' Button8 gets text 1801, and the two radio buttons get 1929 and 1930; their checked state
        ' is not changed.
        Button8.Text = StringaTesto(1801)
        'time connet
        RadioButton1.Text = StringaTesto(1929) 'Check time connection
        RadioButton2.Text = StringaTesto(1930) '" Connect New!"

        ' Both HD208 dump entries share 3557. Whether they are shown is decided just below.
        Dumpdati_HD208.Text = StringaTesto(3557) 'dump HW PC USB
        Dumpdati_HD208.ToolTipText = StringaTesto(3557) 'dump HW PC USB
        Dumpdati_HD208ToolStripMenuItem.Text = StringaTesto(3557) 'dump HW PC USB
        Dumpdati_HD208ToolStripMenuItem.ToolTipText = StringaTesto(3557) 'dump HW PC USB

        ' TipoConnessione is compared with the text '3'. When it matches, the HD208 dump pair is
        ' made visible and the Strip_Dumpdati pair hidden; any other value does the reverse.
        ' Exactly one of the two dump pairs is set visible after this call.
        If TipoConnessione = "3" Then
            Dumpdati_HD208.Visible = True
            Dumpdati_HD208ToolStripMenuItem.Visible = True

            Strip_Dumpdati.Visible = False
            DumpdatiToolStripMenuItem.Visible = False

        Else
            Dumpdati_HD208.Visible = False
            Dumpdati_HD208ToolStripMenuItem.Visible = False
            Strip_Dumpdati.Visible = True
            DumpdatiToolStripMenuItem.Visible = True
        End If

        ' Captions for the Strip_Dumpdati pair are set only when that pair is the visible one.
        ' With TipoConnessione '3' these items keep the text they had before this call.
        If TipoConnessione <> "3" Then
            Strip_Dumpdati.Text = StringaTesto(2502)
            Strip_Dumpdati.ToolTipText = StringaTesto(2503)
            DumpdatiToolStripMenuItem.Text = StringaTesto(2502)
            DumpdatiToolStripMenuItem.ToolTipText = StringaTesto(2503)
        End If
    End Sub


End Class
