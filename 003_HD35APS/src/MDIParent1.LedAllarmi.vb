Option Strict Off
Option Explicit On

Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports MigraDoc.Rendering
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Public Class MDIParent1
    Inherits Form

#Region "***ALLARMI LED***"
    'ALLARMI GESTIONE LEDs
    Private Sub LedAllarmi(ByVal status As String, ByVal channel As String)

        ' Sets the alarm look of one channel from two strings. channel is the zero-based index "0"
        ' to "35". status is "0" for normal, "1" for low-limit alarm and "2" for high-limit alarm.
        ' The index is one below the number in the control names: channel "0" drives Lb_L1, Lb_H1
        ' and GaugeContainer_M1, and channel "35" drives the 36th set. Matching is exact string
        ' comparison, so "00", " 1" or "36" match no case. A Nothing argument compares like an
        ' empty string and also matches no case. Neither Select has a Case Else, so an unknown
        ' channel or status changes nothing, leaves the previous colours on screen and raises no
        ' error. With Option Strict Off an Integer argument is converted to its digit string, so
        ' passing 9 selects the tenth channel. The controls are set directly, with no Invoke, so
        ' this must run on the thread that owns the form.
        Select Case channel

            ' Every status branch writes all six properties for its channel: both labels' back and
            ' fore colours and both frame colours. So any status can follow any other directly.
            ' Going from "1" to "2" clears the low label in the same call, with no need to pass
            ' through "0". Keep this when adding or editing a branch, or a label lit by an earlier
            ' call stays red.
            Case "0"

                ' The three states are exclusive, and no status lights both labels at once. The
                ' frame only shows that some alarm is active, not which limit. The labels carry
                ' that distinction.
                Select Case status

                    ' Normal state. Transparent lets each label show its parent's background.
                    ' ControlText returns the text to the system colour, undoing the white used
                    ' while in alarm.
                    Case "0"

                        ' A call such as LedAllarmi("0", "0") ends here. Repeating it leaves the
                        ' screen unchanged, because each property gets a fixed value that does not
                        ' depend on the one before. A caller may therefore resend the current
                        ' status on every pass without remembering what it sent last.
                        Lb_L1.BackColor = Color.Transparent
                        Lb_H1.BackColor = Color.Transparent
                        ' ControlText is a system colour, so text at rest follows the Windows
                        ' colour scheme, while alarm text is always the fixed White. Both fore
                        ' colours are reset here even though at most one can be white, because
                        ' this branch cannot tell which limit was active before.
                        Lb_L1.ForeColor = SystemColors.ControlText
                        Lb_H1.ForeColor = SystemColors.ControlText
                        ' BackColor and BackGradientEndColor always get the same colour, so the
                        ' frame is one flat colour whatever gradient style it uses. If only one
                        ' end were changed, the other would keep the previous state's colour and
                        ' the frame would blend red into the normal colour. FromArgb(5, 100, 146)
                        ' is the normal frame colour restored for every channel. Change it in all
                        ' 36 branches alike, or frames will look different at rest.
                        GaugeContainer_M1.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        ' Called with three arguments, FromArgb makes an opaque colour with alpha
                        ' 255, red 5, green 100 and blue 146. The two calls build equal values, so
                        ' the two gradient ends match exactly.
                        GaugeContainer_M1.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    ' Low-limit alarm. Only the L label is highlighted, and the H label is reset
                    ' in the same step, so an earlier high alarm on this channel is cleared.
                    Case "1"

                        ' Trace of LedAllarmi("1", "0"): the outer Select matches channel "0" and
                        ' the inner one matches status "1", so Lb_L1 turns red here. The status is
                        ' read only after a channel has matched, so for an unknown channel it is
                        ' never examined.
                        Lb_L1.BackColor = Color.Red
                        Lb_H1.BackColor = Color.Transparent
                        ' White text goes with the red background for contrast. The label not in
                        ' alarm goes back to ControlText so it never keeps white text on a
                        ' transparent background.
                        Lb_L1.ForeColor = Color.White
                        Lb_H1.ForeColor = SystemColors.ControlText
                        ' The frame turns red for either limit, with both gradient ends set for
                        ' the same reason as in the normal state.
                        GaugeContainer_M1.BackFrame.BackColor = Color.Red
                        ' Once set, this red stays on the first frame through any number of "1"
                        ' and "2" calls. Only a status "0" call for channel "0" brings back the
                        ' rest colour, since no other branch writes GaugeContainer_M1.
                        GaugeContainer_M1.BackFrame.BackGradientEndColor = Color.Red

                    ' High-limit alarm. This mirrors "1" with the L and H labels swapped. The
                    ' frame turns red exactly as for a low alarm.
                    Case "2"

                        ' Example sequence for channel "0": statuses "2", "2", "0" first give a
                        ' red Lb_H1 and a red frame, then the same look again with no visible
                        ' change, then the rest look. Without the final "0" call Lb_H1 stays red,
                        ' because nothing in this method clears an alarm by itself.
                        Lb_L1.BackColor = Color.Transparent
                        Lb_H1.BackColor = Color.Red
                        Lb_L1.ForeColor = SystemColors.ControlText
                        Lb_H1.ForeColor = Color.White
                        GaugeContainer_M1.BackFrame.BackColor = Color.Red
                        GaugeContainer_M1.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "1" is the second channel and drives Lb_L2, Lb_H2 and GaugeContainer_M2. Each
            ' branch from here on repeats the channel "0" logic for its own control set, so a
            ' change to colours or states must be made in all of them.
            Case "1"

                ' This is reached only for channel "1". A status other than "0", "1" or "2", such
                ' as "3" or "-1", leaves Lb_L2, Lb_H2 and GaugeContainer_M2 as they were. This is
                ' a Sub, so the caller gets nothing back that says whether a branch ran.
                Select Case status

                    Case "0"

                        ' LedAllarmi("0", "1") clears only the second set. The first set and the
                        ' other 34 keep whatever colours earlier calls gave them, so bringing
                        ' every channel to rest takes 36 separate calls, one per index.
                        Lb_L2.BackColor = Color.Transparent
                        Lb_H2.BackColor = Color.Transparent
                        Lb_L2.ForeColor = SystemColors.ControlText
                        Lb_H2.ForeColor = SystemColors.ControlText
                        GaugeContainer_M2.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M2.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "1") lands here. Under Option Strict Off a Double
                        ' argument is turned into text as well. 1.0 becomes "1" and arrives here,
                        ' while 1.5 becomes "1.5" and matches no status.
                        Lb_L2.BackColor = Color.Red
                        Lb_H2.BackColor = Color.Transparent
                        Lb_L2.ForeColor = Color.White
                        Lb_H2.ForeColor = SystemColors.ControlText
                        GaugeContainer_M2.BackFrame.BackColor = Color.Red
                        GaugeContainer_M2.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Swapped arguments show up here. A caller who means status "1" for
                        ' channel "2" but writes LedAllarmi("2", "1") arrives here and marks a
                        ' high alarm on the second set. "0" to "2" are valid both as a status and
                        ' as a channel, so the swap raises no error.
                        Lb_L2.BackColor = Color.Transparent
                        Lb_H2.BackColor = Color.Red
                        Lb_L2.ForeColor = SystemColors.ControlText
                        Lb_H2.ForeColor = Color.White
                        GaugeContainer_M2.BackFrame.BackColor = Color.Red
                        GaugeContainer_M2.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "2" drives Lb_L3, Lb_H3 and GaugeContainer_M3.
            Case "2"

                ' Channel "2" is the third set. Text such as "02" or "2.0" reaches no branch,
                ' because the outer Select compares whole strings. An index formatted with leading
                ' zeros or a decimal part must be reduced to plain digits before the call.
                Select Case status

                    Case "0"

                        Lb_L3.BackColor = Color.Transparent
                        Lb_H3.BackColor = Color.Transparent
                        Lb_L3.ForeColor = SystemColors.ControlText
                        Lb_H3.ForeColor = SystemColors.ControlText
                        ' Until the first status "0" call for channel "2", GaugeContainer_M3 keeps
                        ' whatever frame colours it already had. These two lines are what give it
                        ' the same rest colour as the other frames.
                        GaugeContainer_M3.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M3.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Trace of LedAllarmi("1", "2"): the outer Select skips "0" and "1" and
                        ' matches "2", and the inner one matches "1". Lb_L3 is painted red here,
                        ' and two lines down it gets white text.
                        Lb_L3.BackColor = Color.Red
                        Lb_H3.BackColor = Color.Transparent
                        Lb_L3.ForeColor = Color.White
                        Lb_H3.ForeColor = SystemColors.ControlText
                        GaugeContainer_M3.BackFrame.BackColor = Color.Red
                        GaugeContainer_M3.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Status "2" is the last Case tested. The three Case values are distinct
                        ' literals, so only one can match, and reordering the Case blocks would
                        ' change no result.
                        Lb_L3.BackColor = Color.Transparent
                        Lb_H3.BackColor = Color.Red
                        Lb_L3.ForeColor = SystemColors.ControlText
                        Lb_H3.ForeColor = Color.White
                        GaugeContainer_M3.BackFrame.BackColor = Color.Red
                        GaugeContainer_M3.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "3" drives Lb_L4, Lb_H4 and GaugeContainer_M4.
            Case "3"

                ' Index "3" maps to control number 4. Both parameters are required strings with no
                ' default, so every caller must give a status and a channel. Nothing here works
                ' out a channel from a status.
                Select Case status

                    Case "0"

                        Lb_L4.BackColor = Color.Transparent
                        Lb_H4.BackColor = Color.Transparent
                        Lb_L4.ForeColor = SystemColors.ControlText
                        Lb_H4.ForeColor = SystemColors.ControlText
                        ' Any frame left red by an alarm returns to this same colour. So at rest
                        ' GaugeContainer_M4 looks the same as a frame that never alarmed.
                        GaugeContainer_M4.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M4.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L4.BackColor = Color.Red
                        Lb_H4.BackColor = Color.Transparent
                        Lb_L4.ForeColor = Color.White
                        Lb_H4.ForeColor = SystemColors.ControlText
                        GaugeContainer_M4.BackFrame.BackColor = Color.Red
                        GaugeContainer_M4.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L4.BackColor = Color.Transparent
                        Lb_H4.BackColor = Color.Red
                        Lb_L4.ForeColor = SystemColors.ControlText
                        Lb_H4.ForeColor = Color.White
                        GaugeContainer_M4.BackFrame.BackColor = Color.Red
                        GaugeContainer_M4.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "4" drives Lb_L5, Lb_H5 and GaugeContainer_M5.
            Case "4"

                ' Channel "4" drives the fifth set. Each branch writes only the controls named in
                ' it, so calls for channels "4" and "5" can arrive in either order and give the
                ' same final screen.
                Select Case status

                    Case "0"

                        Lb_L5.BackColor = Color.Transparent
                        Lb_H5.BackColor = Color.Transparent
                        Lb_L5.ForeColor = SystemColors.ControlText
                        Lb_H5.ForeColor = SystemColors.ControlText
                        GaugeContainer_M5.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M5.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' For a low alarm on the fifth channel, LedAllarmi("1", "4"), Red is
                        ' written here whether the label was already red or not. The method keeps
                        ' no record of the previous status, so it cannot skip writes that change
                        ' nothing.
                        Lb_L5.BackColor = Color.Red
                        Lb_H5.BackColor = Color.Transparent
                        Lb_L5.ForeColor = Color.White
                        Lb_H5.ForeColor = SystemColors.ControlText
                        GaugeContainer_M5.BackFrame.BackColor = Color.Red
                        GaugeContainer_M5.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' High alarm on the fifth channel. With Integer arguments under Option
                        ' Strict Off, LedAllarmi(2, 4) also arrives here, because 2 and 4 become
                        ' "2" and "4" before the string comparison.
                        Lb_L5.BackColor = Color.Transparent
                        Lb_H5.BackColor = Color.Red
                        Lb_L5.ForeColor = SystemColors.ControlText
                        Lb_H5.ForeColor = Color.White
                        GaugeContainer_M5.BackFrame.BackColor = Color.Red
                        GaugeContainer_M5.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "5" drives Lb_L6, Lb_H6 and GaugeContainer_M6.
            Case "5"

                ' Index "5" drives the sixth set, and the index and the control number differ by
                ' one, as in every branch. Reading the channel back from a control name therefore
                ' means subtracting one: Lb_H6 belongs to channel "5".
                Select Case status

                    Case "0"

                        Lb_L6.BackColor = Color.Transparent
                        Lb_H6.BackColor = Color.Transparent
                        Lb_L6.ForeColor = SystemColors.ControlText
                        Lb_H6.ForeColor = SystemColors.ControlText
                        GaugeContainer_M6.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M6.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Trace of LedAllarmi("1", "5"): Lb_L6 red, Lb_H6 transparent, Lb_L6 white
                        ' text, Lb_H6 ControlText, then both frame ends red, in that order.
                        ' Nothing here depends on the order of these writes.
                        Lb_L6.BackColor = Color.Red
                        Lb_H6.BackColor = Color.Transparent
                        Lb_L6.ForeColor = Color.White
                        Lb_H6.ForeColor = SystemColors.ControlText
                        GaugeContainer_M6.BackFrame.BackColor = Color.Red
                        GaugeContainer_M6.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L6.BackColor = Color.Transparent
                        Lb_H6.BackColor = Color.Red
                        Lb_L6.ForeColor = SystemColors.ControlText
                        Lb_H6.ForeColor = Color.White
                        GaugeContainer_M6.BackFrame.BackColor = Color.Red
                        GaugeContainer_M6.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "6" drives Lb_L7, Lb_H7 and GaugeContainer_M7.
            Case "6"

                ' Index "6" drives the seventh set. Once the outer Select matches a case it tests
                ' no further channel values, so one call changes at most one set of controls.
                Select Case status

                    Case "0"

                        Lb_L7.BackColor = Color.Transparent
                        Lb_H7.BackColor = Color.Transparent
                        Lb_L7.ForeColor = SystemColors.ControlText
                        Lb_H7.ForeColor = SystemColors.ControlText
                        GaugeContainer_M7.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M7.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Seventh set, low alarm. A red background with white text is the only
                        ' alarm look this method uses, for all 36 low labels and all 36 high
                        ' labels alike.
                        Lb_L7.BackColor = Color.Red
                        Lb_H7.BackColor = Color.Transparent
                        Lb_L7.ForeColor = Color.White
                        Lb_H7.ForeColor = SystemColors.ControlText
                        GaugeContainer_M7.BackFrame.BackColor = Color.Red
                        GaugeContainer_M7.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' LedAllarmi("2", "6") lands here. Lb_H7 gets a red background with white
                        ' text, Lb_L7 goes back to transparent with ControlText, and the frame
                        ' turns red.
                        Lb_L7.BackColor = Color.Transparent
                        Lb_H7.BackColor = Color.Red
                        Lb_L7.ForeColor = SystemColors.ControlText
                        Lb_H7.ForeColor = Color.White
                        GaugeContainer_M7.BackFrame.BackColor = Color.Red
                        GaugeContainer_M7.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "7" drives Lb_L8, Lb_H8 and GaugeContainer_M8.
            Case "7"

                ' Index "7" drives the eighth set. Under Option Strict Off a Boolean status
                ' becomes "True" or "False", which matches none of the three status strings, so
                ' such a call changes nothing.
                Select Case status

                    Case "0"

                        Lb_L8.BackColor = Color.Transparent
                        Lb_H8.BackColor = Color.Transparent
                        Lb_L8.ForeColor = SystemColors.ControlText
                        Lb_H8.ForeColor = SystemColors.ControlText
                        ' After LedAllarmi("0", "7"), both ends of GaugeContainer_M8's frame hold
                        ' 5, 100, 146, even if an earlier alarm on either limit had left them red.
                        GaugeContainer_M8.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M8.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L8.BackColor = Color.Red
                        Lb_H8.BackColor = Color.Transparent
                        Lb_L8.ForeColor = Color.White
                        Lb_H8.ForeColor = SystemColors.ControlText
                        GaugeContainer_M8.BackFrame.BackColor = Color.Red
                        GaugeContainer_M8.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L8.BackColor = Color.Transparent
                        Lb_H8.BackColor = Color.Red
                        Lb_L8.ForeColor = SystemColors.ControlText
                        Lb_H8.ForeColor = Color.White
                        GaugeContainer_M8.BackFrame.BackColor = Color.Red
                        GaugeContainer_M8.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "8" drives Lb_L9, Lb_H9 and GaugeContainer_M9.
            Case "8"

                ' Index "8" drives the ninth set. It is the last branch where both the index and
                ' the control number have one digit.
                Select Case status

                    Case "0"

                        Lb_L9.BackColor = Color.Transparent
                        Lb_H9.BackColor = Color.Transparent
                        Lb_L9.ForeColor = SystemColors.ControlText
                        Lb_H9.ForeColor = SystemColors.ControlText
                        GaugeContainer_M9.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M9.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "8") lands here. A status of "01" fails the inner match
                        ' and leaves Lb_L9 unchanged, so the status must be exactly one character.
                        Lb_L9.BackColor = Color.Red
                        Lb_H9.BackColor = Color.Transparent
                        Lb_L9.ForeColor = Color.White
                        Lb_H9.ForeColor = SystemColors.ControlText
                        GaugeContainer_M9.BackFrame.BackColor = Color.Red
                        GaugeContainer_M9.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L9.BackColor = Color.Transparent
                        Lb_H9.BackColor = Color.Red
                        Lb_L9.ForeColor = SystemColors.ControlText
                        Lb_H9.ForeColor = Color.White
                        GaugeContainer_M9.BackFrame.BackColor = Color.Red
                        GaugeContainer_M9.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "9" drives Lb_L10, Lb_H10 and GaugeContainer_M10. From here the index has two
            ' digits and the control number is still one higher.
            Case "9"

                ' Channel "9" is distinct from "09" and from "90". Only the exact one-character
                ' string reaches Lb_L10, Lb_H10 and GaugeContainer_M10.
                Select Case status

                    Case "0"

                        Lb_L10.BackColor = Color.Transparent
                        Lb_H10.BackColor = Color.Transparent
                        Lb_L10.ForeColor = SystemColors.ControlText
                        Lb_H10.ForeColor = SystemColors.ControlText
                        GaugeContainer_M10.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M10.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Low alarm on the tenth set. Between this call and a later status "0"
                        ' call for index "9", any other status on this channel only moves the red
                        ' between Lb_L10 and Lb_H10. The frame stays red the whole time.
                        Lb_L10.BackColor = Color.Red
                        Lb_H10.BackColor = Color.Transparent
                        Lb_L10.ForeColor = Color.White
                        Lb_H10.ForeColor = SystemColors.ControlText
                        GaugeContainer_M10.BackFrame.BackColor = Color.Red
                        GaugeContainer_M10.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L10.BackColor = Color.Transparent
                        Lb_H10.BackColor = Color.Red
                        Lb_L10.ForeColor = SystemColors.ControlText
                        Lb_H10.ForeColor = Color.White
                        GaugeContainer_M10.BackFrame.BackColor = Color.Red
                        GaugeContainer_M10.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "10" drives Lb_L11, Lb_H11 and GaugeContainer_M11.
            Case "10"

                ' Index "10" drives the eleventh set. Exact matching keeps "1" and "10" apart: "1"
                ' goes to the second set and never reaches here, and "10" never reaches the second
                ' set.
                Select Case status

                    Case "0"

                        Lb_L11.BackColor = Color.Transparent
                        Lb_H11.BackColor = Color.Transparent
                        Lb_L11.ForeColor = SystemColors.ControlText
                        Lb_H11.ForeColor = SystemColors.ControlText
                        GaugeContainer_M11.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M11.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "10") lights Lb_L11 here. The new colours appear on
                        ' screen once the call returns and the form repaints, so a caller that
                        ' blocks the UI thread afterwards will not see them at once.
                        Lb_L11.BackColor = Color.Red
                        Lb_H11.BackColor = Color.Transparent
                        Lb_L11.ForeColor = Color.White
                        Lb_H11.ForeColor = SystemColors.ControlText
                        GaugeContainer_M11.BackFrame.BackColor = Color.Red
                        GaugeContainer_M11.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L11.BackColor = Color.Transparent
                        Lb_H11.BackColor = Color.Red
                        Lb_L11.ForeColor = SystemColors.ControlText
                        Lb_H11.ForeColor = Color.White
                        GaugeContainer_M11.BackFrame.BackColor = Color.Red
                        GaugeContainer_M11.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "11" drives Lb_L12, Lb_H12 and GaugeContainer_M12.
            Case "11"

                ' Index "11" drives the twelfth set. A channel written as "+11" or "11.0" is not
                ' this string and matches nothing.
                Select Case status

                    Case "0"

                        Lb_L12.BackColor = Color.Transparent
                        Lb_H12.BackColor = Color.Transparent
                        Lb_L12.ForeColor = SystemColors.ControlText
                        Lb_H12.ForeColor = SystemColors.ControlText
                        GaugeContainer_M12.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M12.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L12.BackColor = Color.Red
                        Lb_H12.BackColor = Color.Transparent
                        Lb_L12.ForeColor = Color.White
                        Lb_H12.ForeColor = SystemColors.ControlText
                        GaugeContainer_M12.BackFrame.BackColor = Color.Red
                        GaugeContainer_M12.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' A Long or Short channel value converts to text the same way as an
                        ' Integer. So LedAllarmi("2", 11L) reaches this high-alarm branch for the
                        ' twelfth set.
                        Lb_L12.BackColor = Color.Transparent
                        Lb_H12.BackColor = Color.Red
                        Lb_L12.ForeColor = SystemColors.ControlText
                        Lb_H12.ForeColor = Color.White
                        GaugeContainer_M12.BackFrame.BackColor = Color.Red
                        GaugeContainer_M12.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "12" drives Lb_L13, Lb_H13 and GaugeContainer_M13.
            Case "12"

                ' Index "12" drives the thirteenth set. No other branch writes controls numbered
                ' 13, so an alarm shown on this set can only come from calls with channel "12".
                Select Case status

                    Case "0"

                        Lb_L13.BackColor = Color.Transparent
                        Lb_H13.BackColor = Color.Transparent
                        Lb_L13.ForeColor = SystemColors.ControlText
                        Lb_H13.ForeColor = SystemColors.ControlText
                        GaugeContainer_M13.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M13.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Trace of LedAllarmi("1", "12"): Lb_L13 turns red here, Lb_H13 goes
                        ' transparent on the next line, and GaugeContainer_M13 turns red. All 35
                        ' other sets stay as they were.
                        Lb_L13.BackColor = Color.Red
                        Lb_H13.BackColor = Color.Transparent
                        Lb_L13.ForeColor = Color.White
                        Lb_H13.ForeColor = SystemColors.ControlText
                        GaugeContainer_M13.BackFrame.BackColor = Color.Red
                        GaugeContainer_M13.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L13.BackColor = Color.Transparent
                        Lb_H13.BackColor = Color.Red
                        Lb_L13.ForeColor = SystemColors.ControlText
                        Lb_H13.ForeColor = Color.White
                        GaugeContainer_M13.BackFrame.BackColor = Color.Red
                        GaugeContainer_M13.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "13" drives Lb_L14, Lb_H14 and GaugeContainer_M14.
            Case "13"

                ' Index "13" drives the fourteenth set. After this branch matches, exactly six
                ' properties are written whatever the status, and none are written when the status
                ' matches nothing.
                Select Case status

                    Case "0"

                        Lb_L14.BackColor = Color.Transparent
                        Lb_H14.BackColor = Color.Transparent
                        Lb_L14.ForeColor = SystemColors.ControlText
                        Lb_H14.ForeColor = SystemColors.ControlText
                        GaugeContainer_M14.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M14.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L14.BackColor = Color.Red
                        Lb_H14.BackColor = Color.Transparent
                        Lb_L14.ForeColor = Color.White
                        Lb_H14.ForeColor = SystemColors.ControlText
                        GaugeContainer_M14.BackFrame.BackColor = Color.Red
                        GaugeContainer_M14.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Mixed example: LedAllarmi("1", "12") followed by LedAllarmi("2", "13")
                        ' leaves a red Lb_L13 and a red Lb_H14, with both frames red. Each channel
                        ' keeps its own state.
                        Lb_L14.BackColor = Color.Transparent
                        Lb_H14.BackColor = Color.Red
                        Lb_L14.ForeColor = SystemColors.ControlText
                        Lb_H14.ForeColor = Color.White
                        GaugeContainer_M14.BackFrame.BackColor = Color.Red
                        GaugeContainer_M14.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "14" drives Lb_L15, Lb_H15 and GaugeContainer_M15.
            Case "14"

                ' Index "14" drives the fifteenth set. A channel string built from text such as
                ' "Ch14" does not match, so any prefix must be removed before the call.
                Select Case status

                    Case "0"

                        Lb_L15.BackColor = Color.Transparent
                        Lb_H15.BackColor = Color.Transparent
                        Lb_L15.ForeColor = SystemColors.ControlText
                        Lb_H15.ForeColor = SystemColors.ControlText
                        GaugeContainer_M15.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M15.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "14") lands here. A later LedAllarmi("1", "14") writes
                        ' the same values again, so duplicate alarm reports leave the fifteenth
                        ' set unchanged.
                        Lb_L15.BackColor = Color.Red
                        Lb_H15.BackColor = Color.Transparent
                        Lb_L15.ForeColor = Color.White
                        Lb_H15.ForeColor = SystemColors.ControlText
                        GaugeContainer_M15.BackFrame.BackColor = Color.Red
                        GaugeContainer_M15.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L15.BackColor = Color.Transparent
                        Lb_H15.BackColor = Color.Red
                        Lb_L15.ForeColor = SystemColors.ControlText
                        Lb_H15.ForeColor = Color.White
                        GaugeContainer_M15.BackFrame.BackColor = Color.Red
                        GaugeContainer_M15.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "15" drives Lb_L16, Lb_H16 and GaugeContainer_M16.
            Case "15"

                ' Index "15" drives the sixteenth set. An empty status string reaches this inner
                ' Select for channel "15" but matches none of the three cases.
                Select Case status

                    Case "0"

                        Lb_L16.BackColor = Color.Transparent
                        Lb_H16.BackColor = Color.Transparent
                        Lb_L16.ForeColor = SystemColors.ControlText
                        Lb_H16.ForeColor = SystemColors.ControlText
                        GaugeContainer_M16.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M16.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L16.BackColor = Color.Red
                        Lb_H16.BackColor = Color.Transparent
                        Lb_L16.ForeColor = Color.White
                        Lb_H16.ForeColor = SystemColors.ControlText
                        GaugeContainer_M16.BackFrame.BackColor = Color.Red
                        GaugeContainer_M16.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Trace of LedAllarmi("2", "15"): Lb_L16 goes transparent here, Lb_H16
                        ' turns red on the next line, the fore colours follow, and the two frame
                        ' lines finish the change.
                        Lb_L16.BackColor = Color.Transparent
                        Lb_H16.BackColor = Color.Red
                        Lb_L16.ForeColor = SystemColors.ControlText
                        Lb_H16.ForeColor = Color.White
                        GaugeContainer_M16.BackFrame.BackColor = Color.Red
                        GaugeContainer_M16.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "16" drives Lb_L17, Lb_H17 and GaugeContainer_M17.
            Case "16"

                ' Index "16" drives the seventeenth set. A loop that calls the method with CStr(i)
                ' for i from 0 to 35 reaches every set once, with i = 16 landing here.
                Select Case status

                    Case "0"

                        Lb_L17.BackColor = Color.Transparent
                        Lb_H17.BackColor = Color.Transparent
                        Lb_L17.ForeColor = SystemColors.ControlText
                        Lb_H17.ForeColor = SystemColors.ControlText
                        GaugeContainer_M17.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M17.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Low alarm on the seventeenth set. Because the frame colour is written in
                        ' every branch, it always agrees with the most recent status sent for
                        ' channel "16", whatever earlier calls did.
                        Lb_L17.BackColor = Color.Red
                        Lb_H17.BackColor = Color.Transparent
                        Lb_L17.ForeColor = Color.White
                        Lb_H17.ForeColor = SystemColors.ControlText
                        GaugeContainer_M17.BackFrame.BackColor = Color.Red
                        GaugeContainer_M17.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L17.BackColor = Color.Transparent
                        Lb_H17.BackColor = Color.Red
                        Lb_L17.ForeColor = SystemColors.ControlText
                        Lb_H17.ForeColor = Color.White
                        GaugeContainer_M17.BackFrame.BackColor = Color.Red
                        GaugeContainer_M17.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "17" drives Lb_L18, Lb_H18 and GaugeContainer_M18.
            Case "17"

                ' Index "17" drives the eighteenth set, which is the midpoint of the 36 sets. It
                ' is still matched by its exact two-character string.
                Select Case status

                    Case "0"

                        Lb_L18.BackColor = Color.Transparent
                        Lb_H18.BackColor = Color.Transparent
                        Lb_L18.ForeColor = SystemColors.ControlText
                        Lb_H18.ForeColor = SystemColors.ControlText
                        GaugeContainer_M18.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M18.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "17") lands here. With an Integer channel under Option
                        ' Strict Off, LedAllarmi("1", 17) behaves the same, because 17 becomes
                        ' "17" before the comparison.
                        Lb_L18.BackColor = Color.Red
                        Lb_H18.BackColor = Color.Transparent
                        Lb_L18.ForeColor = Color.White
                        Lb_H18.ForeColor = SystemColors.ControlText
                        GaugeContainer_M18.BackFrame.BackColor = Color.Red
                        GaugeContainer_M18.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L18.BackColor = Color.Transparent
                        Lb_H18.BackColor = Color.Red
                        Lb_L18.ForeColor = SystemColors.ControlText
                        Lb_H18.ForeColor = Color.White
                        GaugeContainer_M18.BackFrame.BackColor = Color.Red
                        GaugeContainer_M18.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "18" drives Lb_L19, Lb_H19 and GaugeContainer_M19.
            Case "18"

                ' Index "18" drives the nineteenth set. Its status and channel are independent of
                ' every other channel's, so a high alarm here can coexist with any state on the
                ' neighbouring sets.
                Select Case status

                    Case "0"

                        Lb_L19.BackColor = Color.Transparent
                        Lb_H19.BackColor = Color.Transparent
                        Lb_L19.ForeColor = SystemColors.ControlText
                        Lb_H19.ForeColor = SystemColors.ControlText
                        GaugeContainer_M19.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M19.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L19.BackColor = Color.Red
                        Lb_H19.BackColor = Color.Transparent
                        Lb_L19.ForeColor = Color.White
                        Lb_H19.ForeColor = SystemColors.ControlText
                        GaugeContainer_M19.BackFrame.BackColor = Color.Red
                        GaugeContainer_M19.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Trace of LedAllarmi("2", "18"): Lb_L19 transparent, Lb_H19 red, then the
                        ' fore colours are swapped to match, and the frame of GaugeContainer_M19
                        ' turns red.
                        Lb_L19.BackColor = Color.Transparent
                        Lb_H19.BackColor = Color.Red
                        Lb_L19.ForeColor = SystemColors.ControlText
                        Lb_H19.ForeColor = Color.White
                        GaugeContainer_M19.BackFrame.BackColor = Color.Red
                        GaugeContainer_M19.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "19" drives Lb_L20, Lb_H20 and GaugeContainer_M20.
            Case "19"

                ' Index "19" drives the twentieth set. Calls for channel "19" with status "3" or
                ' "9" pass the outer match here but fall through the inner Select without changing
                ' anything.
                Select Case status

                    Case "0"

                        Lb_L20.BackColor = Color.Transparent
                        Lb_H20.BackColor = Color.Transparent
                        Lb_L20.ForeColor = SystemColors.ControlText
                        Lb_H20.ForeColor = SystemColors.ControlText
                        GaugeContainer_M20.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M20.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Example sequence for channel "19": "1" then "0" gives a red Lb_L20 with
                        ' a red frame, then the rest look. The "0" call restores both labels and
                        ' the frame colour 5, 100, 146.
                        Lb_L20.BackColor = Color.Red
                        Lb_H20.BackColor = Color.Transparent
                        Lb_L20.ForeColor = Color.White
                        Lb_H20.ForeColor = SystemColors.ControlText
                        GaugeContainer_M20.BackFrame.BackColor = Color.Red
                        GaugeContainer_M20.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L20.BackColor = Color.Transparent
                        Lb_H20.BackColor = Color.Red
                        Lb_L20.ForeColor = SystemColors.ControlText
                        Lb_H20.ForeColor = Color.White
                        GaugeContainer_M20.BackFrame.BackColor = Color.Red
                        GaugeContainer_M20.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "20" drives Lb_L21, Lb_H21 and GaugeContainer_M21.
            Case "20"

                ' Index "20" drives the twenty-first set. A negative channel such as "-20" is a
                ' different string and reaches no branch.
                Select Case status

                    Case "0"

                        Lb_L21.BackColor = Color.Transparent
                        Lb_H21.BackColor = Color.Transparent
                        Lb_L21.ForeColor = SystemColors.ControlText
                        Lb_H21.ForeColor = SystemColors.ControlText
                        GaugeContainer_M21.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M21.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Low alarm on the twenty-first set, as in LedAllarmi("1", "20"). Lb_L21
                        ' and Lb_H21 are never both red after any single call on this channel.
                        Lb_L21.BackColor = Color.Red
                        Lb_H21.BackColor = Color.Transparent
                        Lb_L21.ForeColor = Color.White
                        Lb_H21.ForeColor = SystemColors.ControlText
                        GaugeContainer_M21.BackFrame.BackColor = Color.Red
                        GaugeContainer_M21.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L21.BackColor = Color.Transparent
                        Lb_H21.BackColor = Color.Red
                        Lb_L21.ForeColor = SystemColors.ControlText
                        Lb_H21.ForeColor = Color.White
                        GaugeContainer_M21.BackFrame.BackColor = Color.Red
                        GaugeContainer_M21.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "21" drives Lb_L22, Lb_H22 and GaugeContainer_M22.
            Case "21"

                ' Index "21" drives the twenty-second set. The outer Select has exactly 36 cases,
                ' "0" through "35", so only those 36 channel strings ever change a control.
                Select Case status

                    Case "0"

                        Lb_L22.BackColor = Color.Transparent
                        Lb_H22.BackColor = Color.Transparent
                        Lb_L22.ForeColor = SystemColors.ControlText
                        Lb_H22.ForeColor = SystemColors.ControlText
                        GaugeContainer_M22.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M22.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L22.BackColor = Color.Red
                        Lb_H22.BackColor = Color.Transparent
                        Lb_L22.ForeColor = Color.White
                        Lb_H22.ForeColor = SystemColors.ControlText
                        GaugeContainer_M22.BackFrame.BackColor = Color.Red
                        GaugeContainer_M22.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Trace of LedAllarmi("2", "21"): Lb_H22 turns red on the next line and
                        ' Lb_L22 becomes transparent here. If the channel was in low alarm before,
                        ' the frame stays red and only the labels change.
                        Lb_L22.BackColor = Color.Transparent
                        Lb_H22.BackColor = Color.Red
                        Lb_L22.ForeColor = SystemColors.ControlText
                        Lb_H22.ForeColor = Color.White
                        GaugeContainer_M22.BackFrame.BackColor = Color.Red
                        GaugeContainer_M22.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "22" drives Lb_L23, Lb_H23 and GaugeContainer_M23.
            Case "22"

                ' Index "22" drives the twenty-third set. Whitespace around the channel, as in "22
                ' ", makes it a different string, so this case is not matched.
                Select Case status

                    Case "0"

                        Lb_L23.BackColor = Color.Transparent
                        Lb_H23.BackColor = Color.Transparent
                        Lb_L23.ForeColor = SystemColors.ControlText
                        Lb_H23.ForeColor = SystemColors.ControlText
                        GaugeContainer_M23.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M23.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "22") lands here. The same call with status "1" on any
                        ' other channel leaves Lb_L23 untouched, since each label is written in
                        ' one branch only.
                        Lb_L23.BackColor = Color.Red
                        Lb_H23.BackColor = Color.Transparent
                        Lb_L23.ForeColor = Color.White
                        Lb_H23.ForeColor = SystemColors.ControlText
                        GaugeContainer_M23.BackFrame.BackColor = Color.Red
                        GaugeContainer_M23.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L23.BackColor = Color.Transparent
                        Lb_H23.BackColor = Color.Red
                        Lb_L23.ForeColor = SystemColors.ControlText
                        Lb_H23.ForeColor = Color.White
                        GaugeContainer_M23.BackFrame.BackColor = Color.Red
                        GaugeContainer_M23.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "23" drives Lb_L24, Lb_H24 and GaugeContainer_M24.
            Case "23"

                ' Index "23" drives the twenty-fourth set. The status is checked only for a
                ' matching channel, so an invalid status sent for an invalid channel is ignored at
                ' the outer Select.
                Select Case status

                    Case "0"

                        Lb_L24.BackColor = Color.Transparent
                        Lb_H24.BackColor = Color.Transparent
                        Lb_L24.ForeColor = SystemColors.ControlText
                        Lb_H24.ForeColor = SystemColors.ControlText
                        GaugeContainer_M24.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M24.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L24.BackColor = Color.Red
                        Lb_H24.BackColor = Color.Transparent
                        Lb_L24.ForeColor = Color.White
                        Lb_H24.ForeColor = SystemColors.ControlText
                        GaugeContainer_M24.BackFrame.BackColor = Color.Red
                        GaugeContainer_M24.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' High alarm on the twenty-fourth set, as in LedAllarmi("2", "23"). The
                        ' white text set two lines below appears on Lb_H24 only while it is red.
                        Lb_L24.BackColor = Color.Transparent
                        Lb_H24.BackColor = Color.Red
                        Lb_L24.ForeColor = SystemColors.ControlText
                        Lb_H24.ForeColor = Color.White
                        GaugeContainer_M24.BackFrame.BackColor = Color.Red
                        GaugeContainer_M24.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "24" drives Lb_L25, Lb_H25 and GaugeContainer_M25.
            Case "24"

                ' Index "24" drives the twenty-fifth set. With a Double channel under Option
                ' Strict Off, 24.0 becomes "24" and reaches here, while 24.5 reaches no branch.
                Select Case status

                    Case "0"

                        Lb_L25.BackColor = Color.Transparent
                        Lb_H25.BackColor = Color.Transparent
                        Lb_L25.ForeColor = SystemColors.ControlText
                        Lb_H25.ForeColor = SystemColors.ControlText
                        GaugeContainer_M25.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M25.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Sequence for channel "24": "1", "2", "0" shows a red Lb_L25, then a red
                        ' Lb_H25 with Lb_L25 cleared, then the rest look. The frame is red for the
                        ' first two calls and returns to 5, 100, 146 after the third.
                        Lb_L25.BackColor = Color.Red
                        Lb_H25.BackColor = Color.Transparent
                        Lb_L25.ForeColor = Color.White
                        Lb_H25.ForeColor = SystemColors.ControlText
                        GaugeContainer_M25.BackFrame.BackColor = Color.Red
                        GaugeContainer_M25.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L25.BackColor = Color.Transparent
                        Lb_H25.BackColor = Color.Red
                        Lb_L25.ForeColor = SystemColors.ControlText
                        Lb_H25.ForeColor = Color.White
                        GaugeContainer_M25.BackFrame.BackColor = Color.Red
                        GaugeContainer_M25.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "25" drives Lb_L26, Lb_H26 and GaugeContainer_M26.
            Case "25"

                ' Index "25" drives the twenty-sixth set. Like every branch, it writes the same
                ' six properties, so a status change on this channel never leaves a half-updated
                ' set behind.
                Select Case status

                    Case "0"

                        Lb_L26.BackColor = Color.Transparent
                        Lb_H26.BackColor = Color.Transparent
                        Lb_L26.ForeColor = SystemColors.ControlText
                        Lb_H26.ForeColor = SystemColors.ControlText
                        GaugeContainer_M26.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M26.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L26.BackColor = Color.Red
                        Lb_H26.BackColor = Color.Transparent
                        Lb_L26.ForeColor = Color.White
                        Lb_H26.ForeColor = SystemColors.ControlText
                        GaugeContainer_M26.BackFrame.BackColor = Color.Red
                        GaugeContainer_M26.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Trace of LedAllarmi("2", "25"): the outer Select matches "25" and the
                        ' inner one matches "2". Lb_L26 is made transparent here before Lb_H26
                        ' turns red.
                        Lb_L26.BackColor = Color.Transparent
                        Lb_H26.BackColor = Color.Red
                        Lb_L26.ForeColor = SystemColors.ControlText
                        Lb_H26.ForeColor = Color.White
                        GaugeContainer_M26.BackFrame.BackColor = Color.Red
                        GaugeContainer_M26.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "26" drives Lb_L27, Lb_H27 and GaugeContainer_M27.
            Case "26"

                ' Index "26" drives the twenty-seventh set. Its controls are fields of MDIParent1,
                ' and this Private Sub is the only code shown that changes their alarm colours.
                Select Case status

                    Case "0"

                        Lb_L27.BackColor = Color.Transparent
                        Lb_H27.BackColor = Color.Transparent
                        Lb_L27.ForeColor = SystemColors.ControlText
                        Lb_H27.ForeColor = SystemColors.ControlText
                        GaugeContainer_M27.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M27.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Low alarm on the twenty-seventh set, as in LedAllarmi("1", "26"). The
                        ' red label together with the red frame is the complete low-alarm look for
                        ' this channel.
                        Lb_L27.BackColor = Color.Red
                        Lb_H27.BackColor = Color.Transparent
                        Lb_L27.ForeColor = Color.White
                        Lb_H27.ForeColor = SystemColors.ControlText
                        GaugeContainer_M27.BackFrame.BackColor = Color.Red
                        GaugeContainer_M27.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L27.BackColor = Color.Transparent
                        Lb_H27.BackColor = Color.Red
                        Lb_L27.ForeColor = SystemColors.ControlText
                        Lb_H27.ForeColor = Color.White
                        GaugeContainer_M27.BackFrame.BackColor = Color.Red
                        GaugeContainer_M27.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "27" drives Lb_L28, Lb_H28 and GaugeContainer_M28.
            Case "27"

                ' Index "27" drives the twenty-eighth set. A status given as a Char '1' under
                ' Option Strict Off becomes the one-character string "1" and is matched like text.
                Select Case status

                    Case "0"

                        Lb_L28.BackColor = Color.Transparent
                        Lb_H28.BackColor = Color.Transparent
                        Lb_L28.ForeColor = SystemColors.ControlText
                        Lb_H28.ForeColor = SystemColors.ControlText
                        GaugeContainer_M28.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M28.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L28.BackColor = Color.Red
                        Lb_H28.BackColor = Color.Transparent
                        Lb_L28.ForeColor = Color.White
                        Lb_H28.ForeColor = SystemColors.ControlText
                        GaugeContainer_M28.BackFrame.BackColor = Color.Red
                        GaugeContainer_M28.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' High alarm on the twenty-eighth set. Sending LedAllarmi("2", "27") twice
                        ' in a row writes the same six values both times, so the screen does not
                        ' change on the second call.
                        Lb_L28.BackColor = Color.Transparent
                        Lb_H28.BackColor = Color.Red
                        Lb_L28.ForeColor = SystemColors.ControlText
                        Lb_H28.ForeColor = Color.White
                        GaugeContainer_M28.BackFrame.BackColor = Color.Red
                        GaugeContainer_M28.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "28" drives Lb_L29, Lb_H29 and GaugeContainer_M29.
            Case "28"

                ' Index "28" drives the twenty-ninth set. Calls for this channel are matched only
                ' by "28". "28" with a trailing character, such as "28a", reaches no branch.
                Select Case status

                    Case "0"

                        Lb_L29.BackColor = Color.Transparent
                        Lb_H29.BackColor = Color.Transparent
                        Lb_L29.ForeColor = SystemColors.ControlText
                        Lb_H29.ForeColor = SystemColors.ControlText
                        GaugeContainer_M29.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M29.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Trace of LedAllarmi("1", "28"): Lb_L29 turns red here and gets white
                        ' text two lines down. Lb_H29 is set to transparent with ControlText
                        ' whatever it showed before.
                        Lb_L29.BackColor = Color.Red
                        Lb_H29.BackColor = Color.Transparent
                        Lb_L29.ForeColor = Color.White
                        Lb_H29.ForeColor = SystemColors.ControlText
                        GaugeContainer_M29.BackFrame.BackColor = Color.Red
                        GaugeContainer_M29.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L29.BackColor = Color.Transparent
                        Lb_H29.BackColor = Color.Red
                        Lb_L29.ForeColor = SystemColors.ControlText
                        Lb_H29.ForeColor = Color.White
                        GaugeContainer_M29.BackFrame.BackColor = Color.Red
                        GaugeContainer_M29.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "29" drives Lb_L30, Lb_H30 and GaugeContainer_M30.
            Case "29"

                ' Index "29" drives the thirtieth set. A status "0" call on this channel is the
                ' only one of the three statuses that restores the non-red frame colour.
                Select Case status

                    Case "0"

                        Lb_L30.BackColor = Color.Transparent
                        Lb_H30.BackColor = Color.Transparent
                        Lb_L30.ForeColor = SystemColors.ControlText
                        Lb_H30.ForeColor = SystemColors.ControlText
                        GaugeContainer_M30.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M30.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L30.BackColor = Color.Red
                        Lb_H30.BackColor = Color.Transparent
                        Lb_L30.ForeColor = Color.White
                        Lb_H30.ForeColor = SystemColors.ControlText
                        GaugeContainer_M30.BackFrame.BackColor = Color.Red
                        GaugeContainer_M30.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' High alarm on the thirtieth set, as in LedAllarmi("2", "29"). The frame
                        ' turns the same red as for a low alarm, and the label shows which limit
                        ' was crossed.
                        Lb_L30.BackColor = Color.Transparent
                        Lb_H30.BackColor = Color.Red
                        Lb_L30.ForeColor = SystemColors.ControlText
                        Lb_H30.ForeColor = Color.White
                        GaugeContainer_M30.BackFrame.BackColor = Color.Red
                        GaugeContainer_M30.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "30" drives Lb_L31, Lb_H31 and GaugeContainer_M31.
            Case "30"

                ' Index "30" drives the thirty-first set. Both "3" and "30" are valid channels
                ' that reach different sets, so a truncated channel string quietly colours the
                ' fourth set instead.
                Select Case status

                    Case "0"

                        Lb_L31.BackColor = Color.Transparent
                        Lb_H31.BackColor = Color.Transparent
                        Lb_L31.ForeColor = SystemColors.ControlText
                        Lb_H31.ForeColor = SystemColors.ControlText
                        GaugeContainer_M31.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M31.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' LedAllarmi("1", "30") lands here. After this call Lb_L31 has a red
                        ' background with white text, and the other label of the pair is
                        ' transparent with ControlText.
                        Lb_L31.BackColor = Color.Red
                        Lb_H31.BackColor = Color.Transparent
                        Lb_L31.ForeColor = Color.White
                        Lb_H31.ForeColor = SystemColors.ControlText
                        GaugeContainer_M31.BackFrame.BackColor = Color.Red
                        GaugeContainer_M31.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L31.BackColor = Color.Transparent
                        Lb_H31.BackColor = Color.Red
                        Lb_L31.ForeColor = SystemColors.ControlText
                        Lb_H31.ForeColor = Color.White
                        GaugeContainer_M31.BackFrame.BackColor = Color.Red
                        GaugeContainer_M31.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "31" drives Lb_L32, Lb_H32 and GaugeContainer_M32.
            Case "31"

                ' Index "31" drives the thirty-second set. A value that matches no Case leaves the
                ' previous colours on screen, so stale alarms on this set last until a valid call
                ' arrives.
                Select Case status

                    Case "0"

                        Lb_L32.BackColor = Color.Transparent
                        Lb_H32.BackColor = Color.Transparent
                        Lb_L32.ForeColor = SystemColors.ControlText
                        Lb_H32.ForeColor = SystemColors.ControlText
                        GaugeContainer_M32.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M32.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L32.BackColor = Color.Red
                        Lb_H32.BackColor = Color.Transparent
                        Lb_L32.ForeColor = Color.White
                        Lb_H32.ForeColor = SystemColors.ControlText
                        GaugeContainer_M32.BackFrame.BackColor = Color.Red
                        GaugeContainer_M32.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Trace of LedAllarmi("2", "31"): Lb_L32 goes transparent here, Lb_H32
                        ' turns red with white text, and both frame ends turn red.
                        Lb_L32.BackColor = Color.Transparent
                        Lb_H32.BackColor = Color.Red
                        Lb_L32.ForeColor = SystemColors.ControlText
                        Lb_H32.ForeColor = Color.White
                        GaugeContainer_M32.BackFrame.BackColor = Color.Red
                        GaugeContainer_M32.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "32" drives Lb_L33, Lb_H33 and GaugeContainer_M33.
            Case "32"

                ' Index "32" drives the thirty-third set. With an Integer argument, 32 becomes
                ' "32" and reaches here, while 320 reaches no branch.
                Select Case status

                    Case "0"

                        Lb_L33.BackColor = Color.Transparent
                        Lb_H33.BackColor = Color.Transparent
                        Lb_L33.ForeColor = SystemColors.ControlText
                        Lb_H33.ForeColor = SystemColors.ControlText
                        GaugeContainer_M33.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M33.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Low alarm on the thirty-third set, as in LedAllarmi("1", "32"). If the
                        ' set was at rest before, the frame and Lb_L33 both change from their rest
                        ' colours to red in this one call.
                        Lb_L33.BackColor = Color.Red
                        Lb_H33.BackColor = Color.Transparent
                        Lb_L33.ForeColor = Color.White
                        Lb_H33.ForeColor = SystemColors.ControlText
                        GaugeContainer_M33.BackFrame.BackColor = Color.Red
                        GaugeContainer_M33.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        Lb_L33.BackColor = Color.Transparent
                        Lb_H33.BackColor = Color.Red
                        Lb_L33.ForeColor = SystemColors.ControlText
                        Lb_H33.ForeColor = Color.White
                        GaugeContainer_M33.BackFrame.BackColor = Color.Red
                        GaugeContainer_M33.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "33" drives Lb_L34, Lb_H34 and GaugeContainer_M34.
            Case "33"

                ' Index "33" drives the thirty-fourth set. "33" and "3" are different strings, so
                ' this branch and the fourth set's branch never both match one call.
                Select Case status

                    Case "0"

                        Lb_L34.BackColor = Color.Transparent
                        Lb_H34.BackColor = Color.Transparent
                        Lb_L34.ForeColor = SystemColors.ControlText
                        Lb_H34.ForeColor = SystemColors.ControlText
                        GaugeContainer_M34.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M34.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L34.BackColor = Color.Red
                        Lb_H34.BackColor = Color.Transparent
                        Lb_L34.ForeColor = Color.White
                        Lb_H34.ForeColor = SystemColors.ControlText
                        GaugeContainer_M34.BackFrame.BackColor = Color.Red
                        GaugeContainer_M34.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Sequence for channel "33": "2" then "1" moves the red from Lb_H34 to
                        ' Lb_L34. The frame stays red between the two calls, and it turns to 5,
                        ' 100, 146 only on a later "0".
                        Lb_L34.BackColor = Color.Transparent
                        Lb_H34.BackColor = Color.Red
                        Lb_L34.ForeColor = SystemColors.ControlText
                        Lb_H34.ForeColor = Color.White
                        GaugeContainer_M34.BackFrame.BackColor = Color.Red
                        GaugeContainer_M34.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "34" drives Lb_L35, Lb_H35 and GaugeContainer_M35.
            Case "34"

                ' Index "34" drives the thirty-fifth set, the next to last. Apart from the control
                ' names, its branch is the same as the one for channel "0".
                Select Case status

                    Case "0"

                        Lb_L35.BackColor = Color.Transparent
                        Lb_H35.BackColor = Color.Transparent
                        Lb_L35.ForeColor = SystemColors.ControlText
                        Lb_H35.ForeColor = SystemColors.ControlText
                        GaugeContainer_M35.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M35.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        Lb_L35.BackColor = Color.Red
                        Lb_H35.BackColor = Color.Transparent
                        Lb_L35.ForeColor = Color.White
                        Lb_H35.ForeColor = SystemColors.ControlText
                        GaugeContainer_M35.BackFrame.BackColor = Color.Red
                        GaugeContainer_M35.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' High alarm on the thirty-fifth set, as in LedAllarmi("2", "34"). Lb_L35
                        ' is cleared here before Lb_H35 is lit, which means a low alarm sent
                        ' earlier does not stay on screen.
                        Lb_L35.BackColor = Color.Transparent
                        Lb_H35.BackColor = Color.Red
                        Lb_L35.ForeColor = SystemColors.ControlText
                        Lb_H35.ForeColor = Color.White
                        GaugeContainer_M35.BackFrame.BackColor = Color.Red
                        GaugeContainer_M35.BackFrame.BackGradientEndColor = Color.Red

                End Select

            ' Index "35" drives Lb_L36, Lb_H36 and GaugeContainer_M36, the last set. An index of
            ' "36" or above has no branch, so the call does nothing. A 37th channel would need its
            ' own branch naming its labels and gauge.
            Case "35"

                ' Channel "35" comes last in the Case list, so it is matched only after the 35
                ' values above it fail. A status outside "0" to "2" leaves the thirty-sixth set
                ' unchanged.
                Select Case status

                    Case "0"

                        ' LedAllarmi("0", "35") brings the thirty-sixth set to rest. When this set
                        ' and the 35 before it have each had a status "0" call, every frame shows
                        ' 5, 100, 146 and every label is transparent.
                        Lb_L36.BackColor = Color.Transparent
                        Lb_H36.BackColor = Color.Transparent
                        Lb_L36.ForeColor = SystemColors.ControlText
                        Lb_H36.ForeColor = SystemColors.ControlText
                        GaugeContainer_M36.BackFrame.BackColor = Color.FromArgb(5, 100, 146)
                        GaugeContainer_M36.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

                    Case "1"

                        ' Trace of LedAllarmi("1", "35"): Lb_L36 turns red here, Lb_H36 goes
                        ' transparent, and the fore colours and the frame follow on the next four
                        ' lines.
                        Lb_L36.BackColor = Color.Red
                        Lb_H36.BackColor = Color.Transparent
                        Lb_L36.ForeColor = Color.White
                        Lb_H36.ForeColor = SystemColors.ControlText
                        GaugeContainer_M36.BackFrame.BackColor = Color.Red
                        GaugeContainer_M36.BackFrame.BackGradientEndColor = Color.Red

                    Case "2"

                        ' Trace of LedAllarmi("2", "35"): Lb_L36 goes transparent here and Lb_H36
                        ' turns red on the next line. This is the last assignment block of the
                        ' method, and after the inner Select ends the call returns with no result.
                        Lb_L36.BackColor = Color.Transparent
                        Lb_H36.BackColor = Color.Red
                        Lb_L36.ForeColor = SystemColors.ControlText
                        Lb_H36.ForeColor = Color.White
                        GaugeContainer_M36.BackFrame.BackColor = Color.Red
                        GaugeContainer_M36.BackFrame.BackGradientEndColor = Color.Red

                End Select

        End Select

    End Sub

#End Region

End Class
