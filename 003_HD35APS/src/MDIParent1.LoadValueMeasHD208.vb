Imports ZedGraph
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    '**********************************
    '*      lettura  misure           *
    '**********************************
    Private Sub loadValueMeas_HD208(ByVal addrED As Integer, ByVal ch As Integer)
        ' Fills one channel's row on the HD208 settings form from Info_NET(matr,
        ' addrED).ch_vect(ch): labels, resolution, and the range, step and current value of both
        ' thresholds.
        Dim tipoMisura As Integer, UMT As Integer, pippo As Integer
        ' In Visual Basic .NET the As clause covers all five names, so each is a Double. The
        ' threshold arithmetic below therefore runs in floating point, and CDec converts each
        ' Double result only when it is written to a control.
        Dim dwth, upth, step1, maxTh, minTh As Double
        ' Naming the form class here uses the Visual Basic default instance, so every call writes
        ' into the same form object. This method neither creates nor shows it.
        Dim x As FormImposta_ED_HD208 = FormImposta_ED_HD208

        ' ch is the zero-based channel 0..11 and also indexes ch_vect. The controls are numbered
        ' one higher, so ch 0 fills the _1 controls and ch 11 the _12 controls. Any other ch
        ' matches no Case and leaves the form untouched.
        Select Case ch
            Case 0
                ' matr is not a parameter, so the record read here depends on the value matr holds
                ' when the method runs, with addrED as the second index. The same record is looked
                ' up again for each of the eight fields read in this case.
                tipoMisura = Info_NET(matr, addrED).ch_vect(0).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(0).fgUnitMeas
                ' pippo is the channel's resolution exponent. Because it is declared Integer, it
                ' serves directly as the power in 10 ^ pippo and, when it is not negative, as
                ' DecimalPlaces.
                pippo = Info_NET(matr, addrED).ch_vect(0).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(0).DwTh
                upth = Info_NET(matr, addrED).ch_vect(0).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(0).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(0).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(0).MinTh

                ' The header reads "<measurement> (<unit>)". LabelM and TextBox8B below carry the
                ' name alone, and LabelUM the unit alone.
                x.Label4B_1.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                ' Maximum is set before Minimum. NumericUpDown pulls Minimum down to any lower new
                ' Maximum and pushes Maximum up to any higher new Minimum. For old range 0..10,
                ' both 20..30 and -30..-20 end up exactly as given. If minTh exceeds maxTh, the
                ' range collapses to minTh..minTh. CDec throws OverflowException for a NaN or a
                ' value beyond the Decimal range.
                x.NumericUpDown4B_1A.Maximum = CDec(maxTh)
                ' The lower (A) and upper (B) spinners share one range, and nothing here keeps the
                ' lower threshold below the upper one.
                x.NumericUpDown4B_1B.Maximum = CDec(maxTh)
                ' Setting Minimum also clamps each spinner's current Value into the new range. A
                ' value left from an earlier load therefore cannot make these range setters throw;
                ' only CDec or the explicit Value assignments below can.
                x.NumericUpDown4B_1A.Minimum = CDec(minTh)
                ' Spinner B gets exactly the same limits as A. After these four lines both report
                ' Minimum minTh and Maximum maxTh whenever minTh is not above maxTh.
                x.NumericUpDown4B_1B.Minimum = CDec(minTh)
                ' Value must lie inside the Minimum..Maximum set just above, or NumericUpDown
                ' throws ArgumentOutOfRangeException. That is why the range is assigned first. The
                ' stored threshold is a count scaled by 10^resolution: DwTh 1234 shows as 12.34
                ' with resolution 2 and as 12340 with resolution -1. minTh and maxTh are used
                ' without that scaling, so the scaled value has to fit the limits exactly as
                ' stored.
                x.NumericUpDown4B_1A.Value = CDec(dwth / 10 ^ pippo)
                ' Assigning Value raises ValueChanged when the number differs from the current
                ' one. Any handler attached to these spinners therefore runs while DecimalPlaces,
                ' Increment and Enabled still hold their earlier settings. Example: UpTh 50 with
                ' resolution 1 gives 5, which needs minTh <= 5 <= maxTh.
                x.NumericUpDown4B_1B.Value = CDec(upth / 10 ^ pippo)
                ' DecimalPlaces rejects negative values. A negative resolution, where counts are
                ' multiplied up, is therefore shown with no decimals instead of throwing.
                If pippo < 0 Then
                    ' Example: resolution -2 and DwTh 5 give 5 / 10 ^ -2 = 500, displayed as 500
                    ' with no decimals.
                    x.NumericUpDown4B_1A.DecimalPlaces = 0
                    x.NumericUpDown4B_1B.DecimalPlaces = 0
                Else
                    ' DecimalPlaces accepts 0 to 99 and throws ArgumentOutOfRangeException above
                    ' that. It changes only how Value is displayed: Value keeps the quotient
                    ' computed above even when that quotient has more decimals than are shown.
                    x.NumericUpDown4B_1A.DecimalPlaces = pippo
                    x.NumericUpDown4B_1B.DecimalPlaces = pippo
                End If
                ' The spinner step is taken from the stored Increment as is, without the
                ' 10^resolution scaling applied to the two values.
                x.NumericUpDown4B_1A.Increment = CDec(step1)
                ' NumericUpDown rejects a negative Increment with ArgumentOutOfRangeException.
                ' Example: with resolution 2 and Increment 5, each arrow click moves the shown
                ' value by 5.00, which is 500 counts.
                x.NumericUpDown4B_1B.Increment = CDec(step1)

                ' If any CDec or setter above throws, the method stops before this point. This
                ' channel's name, resolution and unit labels then keep the text of the previous
                ' load, and so do the Enabled flags of its spinners.
                x.LabelM_01.Text = StringaMisura(tipoMisura)
                ' TextBox8B gets the same measurement name as LabelM. Whatever text the box held
                ' before is replaced on every load of this channel.
                x.TextBox8B_01.Text = StringaMisura(tipoMisura)
                ' Shows the size of one count: resolution 2 gives 0.01, 0 gives 1 and -1 gives 10.
                ' Convert.ToString formats with the current culture, so the decimal separator
                ' follows the Windows regional settings.
                x.LabelR_01.Text = Convert.ToString(1 / 10 ^ pippo)
                ' LabelUM and the header are both filled from unitMeas(UMT) in the same call, so
                ' after a load they show the same unit text for the channel.
                x.LabelUM_01.Text = unitMeas(UMT)
                ' The controls keep their state between calls on the same form instance. Without
                ' this reset, a channel once loaded as type 252 would stay locked after its type
                ' changed.
                x.NumericUpDown4B_1A.Enabled = True
                x.NumericUpDown4B_1B.Enabled = True
                ' Measurement type 252 keeps both thresholds visible but not editable, and both
                ' spinners of the channel are locked together.
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_1A.Enabled = False
                    x.NumericUpDown4B_1B.Enabled = False
                End If

            ' Channel 1 follows the same steps as channel 0 and writes the controls suffixed 2.
            Case 1
                ' Each case hard-codes its own ch_vect index instead of using ch. A change to how
                ' a channel is read or displayed therefore has to be made the same way in all
                ' twelve cases.
                tipoMisura = Info_NET(matr, addrED).ch_vect(1).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(1).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(1).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(1).DwTh
                upth = Info_NET(matr, addrED).ch_vect(1).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(1).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(1).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(1).MinTh

                x.Label4B_2.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                ' Example: old range 0..100 holding Value 40, new limits maxTh -10 and minTh -50.
                ' Maximum -10 drags Minimum down to -10 and clamps Value to -10. Minimum -50 then
                ' widens the range to -50..-10, and Value stays at -10 until the assignment below.
                x.NumericUpDown4B_2A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_2B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_2A.Minimum = CDec(minTh)
                x.NumericUpDown4B_2B.Minimum = CDec(minTh)
                ' 10 ^ pippo is a Double power. CDec keeps at most 15 significant digits of the
                ' Double, so a quotient such as 1234 / 100, which is not exact in binary, reaches
                ' the spinner as 12.34.
                x.NumericUpDown4B_2A.Value = CDec(dwth / 10 ^ pippo)
                ' Resolution 0 divides by 1, so UpTh 250 is shown unchanged as 250.
                x.NumericUpDown4B_2B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_2A.DecimalPlaces = 0
                    x.NumericUpDown4B_2B.DecimalPlaces = 0
                Else
                    ' Example: resolution 1 sets one decimal place, so a Value of 25 is displayed
                    ' as 25.0.
                    x.NumericUpDown4B_2A.DecimalPlaces = pippo
                    x.NumericUpDown4B_2B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_2A.Increment = CDec(step1)
                x.NumericUpDown4B_2B.Increment = CDec(step1)

                ' LabelM, TextBox8B, LabelR and LabelUM use a two-digit suffix (_02 here), while
                ' Label4B and NumericUpDown4B carry the bare number (_2). Both styles have to be
                ' matched when renaming or adding a channel's controls.
                x.LabelM_02.Text = StringaMisura(tipoMisura)
                x.TextBox8B_02.Text = StringaMisura(tipoMisura)
                ' Convert.ToString of a Double switches to exponent notation for very small steps:
                ' resolution 4 shows 0.0001, but resolution 5 shows 1E-05.
                x.LabelR_02.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_02.Text = unitMeas(UMT)
                x.NumericUpDown4B_2A.Enabled = True
                x.NumericUpDown4B_2B.Enabled = True
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_2A.Enabled = False
                    x.NumericUpDown4B_2B.Enabled = False
                End If

            ' Channel 2 follows the same steps and writes the controls suffixed 3.
            Case 2
                tipoMisura = Info_NET(matr, addrED).ch_vect(2).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(2).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(2).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(2).DwTh
                upth = Info_NET(matr, addrED).ch_vect(2).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(2).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(2).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(2).MinTh

                x.Label4B_3.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_3A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_3B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_3A.Minimum = CDec(minTh)
                x.NumericUpDown4B_3B.Minimum = CDec(minTh)
                x.NumericUpDown4B_3A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_3B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_3A.DecimalPlaces = 0
                    x.NumericUpDown4B_3B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_3A.DecimalPlaces = pippo
                    x.NumericUpDown4B_3B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_3A.Increment = CDec(step1)
                x.NumericUpDown4B_3B.Increment = CDec(step1)

                x.LabelM_03.Text = StringaMisura(tipoMisura)
                x.TextBox8B_03.Text = StringaMisura(tipoMisura)
                x.LabelR_03.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_03.Text = unitMeas(UMT)
                x.NumericUpDown4B_3A.Enabled = True
                x.NumericUpDown4B_3B.Enabled = True
                ' tipoMisura is assigned only by the case that runs, from this channel's own
                ' fgTipoMeas. The lock therefore follows this channel's type and never that of a
                ' channel loaded earlier.
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_3A.Enabled = False
                    x.NumericUpDown4B_3B.Enabled = False
                End If

            ' Channel 3 follows the same steps and writes the controls suffixed 4.
            Case 3
                tipoMisura = Info_NET(matr, addrED).ch_vect(3).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(3).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(3).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(3).DwTh
                upth = Info_NET(matr, addrED).ch_vect(3).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(3).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(3).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(3).MinTh

                x.Label4B_4.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_4A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_4B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_4A.Minimum = CDec(minTh)
                x.NumericUpDown4B_4B.Minimum = CDec(minTh)
                ' If minTh exceeds maxTh, both spinners now hold the single value minTh. The two
                ' Value assignments then succeed only when each scaled threshold equals minTh
                ' exactly.
                x.NumericUpDown4B_4A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_4B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_4A.DecimalPlaces = 0
                    x.NumericUpDown4B_4B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_4A.DecimalPlaces = pippo
                    x.NumericUpDown4B_4B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_4A.Increment = CDec(step1)
                x.NumericUpDown4B_4B.Increment = CDec(step1)

                x.LabelM_04.Text = StringaMisura(tipoMisura)
                x.TextBox8B_04.Text = StringaMisura(tipoMisura)
                x.LabelR_04.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_04.Text = unitMeas(UMT)
                x.NumericUpDown4B_4A.Enabled = True
                x.NumericUpDown4B_4B.Enabled = True
                ' Any code other than 252 leaves both spinners enabled by the reset just above.
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_4A.Enabled = False
                    x.NumericUpDown4B_4B.Enabled = False
                End If

            ' Channel 4 follows the same steps and writes the controls suffixed 5.
            Case 4
                tipoMisura = Info_NET(matr, addrED).ch_vect(4).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(4).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(4).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(4).DwTh
                upth = Info_NET(matr, addrED).ch_vect(4).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(4).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(4).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(4).MinTh

                x.Label4B_5.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_5A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_5B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_5A.Minimum = CDec(minTh)
                x.NumericUpDown4B_5B.Minimum = CDec(minTh)
                ' Example: DwTh -15 with resolution 1 gives -1.5, which requires minTh <= -1.5.
                ' Negative counts scale the same way as positive ones.
                x.NumericUpDown4B_5A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_5B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_5A.DecimalPlaces = 0
                    x.NumericUpDown4B_5B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_5A.DecimalPlaces = pippo
                    x.NumericUpDown4B_5B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_5A.Increment = CDec(step1)
                x.NumericUpDown4B_5B.Increment = CDec(step1)

                x.LabelM_05.Text = StringaMisura(tipoMisura)
                x.TextBox8B_05.Text = StringaMisura(tipoMisura)
                x.LabelR_05.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_05.Text = unitMeas(UMT)
                x.NumericUpDown4B_5A.Enabled = True
                x.NumericUpDown4B_5B.Enabled = True
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_5A.Enabled = False
                    x.NumericUpDown4B_5B.Enabled = False
                End If

            ' Channel 5 follows the same steps and writes the controls suffixed 6.
            Case 5
                tipoMisura = Info_NET(matr, addrED).ch_vect(5).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(5).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(5).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(5).DwTh
                upth = Info_NET(matr, addrED).ch_vect(5).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(5).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(5).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(5).MinTh

                x.Label4B_6.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_6A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_6B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_6A.Minimum = CDec(minTh)
                x.NumericUpDown4B_6B.Minimum = CDec(minTh)
                x.NumericUpDown4B_6A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_6B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_6A.DecimalPlaces = 0
                    x.NumericUpDown4B_6B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_6A.DecimalPlaces = pippo
                    x.NumericUpDown4B_6B.DecimalPlaces = pippo
                End If
                ' Increment 0 is accepted by NumericUpDown. The arrow buttons then leave the value
                ' unchanged, and only typing changes it.
                x.NumericUpDown4B_6A.Increment = CDec(step1)
                x.NumericUpDown4B_6B.Increment = CDec(step1)

                x.LabelM_06.Text = StringaMisura(tipoMisura)
                x.TextBox8B_06.Text = StringaMisura(tipoMisura)
                x.LabelR_06.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_06.Text = unitMeas(UMT)
                x.NumericUpDown4B_6A.Enabled = True
                x.NumericUpDown4B_6B.Enabled = True
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_6A.Enabled = False
                    x.NumericUpDown4B_6B.Enabled = False
                End If

            ' Channel 6 follows the same steps and writes the controls suffixed 7.
            Case 6
                tipoMisura = Info_NET(matr, addrED).ch_vect(6).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(6).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(6).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(6).DwTh
                upth = Info_NET(matr, addrED).ch_vect(6).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(6).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(6).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(6).MinTh

                x.Label4B_7.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_7A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_7B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_7A.Minimum = CDec(minTh)
                x.NumericUpDown4B_7B.Minimum = CDec(minTh)
                ' The A value is set before the B value. If the A value falls outside the range,
                ' the exception stops the method before B is touched, so B keeps the old value as
                ' clamped by the range setters above.
                x.NumericUpDown4B_7A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_7B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_7A.DecimalPlaces = 0
                    x.NumericUpDown4B_7B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_7A.DecimalPlaces = pippo
                    x.NumericUpDown4B_7B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_7A.Increment = CDec(step1)
                x.NumericUpDown4B_7B.Increment = CDec(step1)

                x.LabelM_07.Text = StringaMisura(tipoMisura)
                x.TextBox8B_07.Text = StringaMisura(tipoMisura)
                ' A negative resolution gives a step above one here: resolution -3 shows 1000.
                x.LabelR_07.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_07.Text = unitMeas(UMT)
                x.NumericUpDown4B_7A.Enabled = True
                x.NumericUpDown4B_7B.Enabled = True
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_7A.Enabled = False
                    x.NumericUpDown4B_7B.Enabled = False
                End If

            ' Channel 7 follows the same steps and writes the controls suffixed 8.
            Case 7
                tipoMisura = Info_NET(matr, addrED).ch_vect(7).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(7).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(7).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(7).DwTh
                upth = Info_NET(matr, addrED).ch_vect(7).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(7).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(7).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(7).MinTh

                x.Label4B_8.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_8A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_8B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_8A.Minimum = CDec(minTh)
                x.NumericUpDown4B_8B.Minimum = CDec(minTh)
                x.NumericUpDown4B_8A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_8B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_8A.DecimalPlaces = 0
                    x.NumericUpDown4B_8B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_8A.DecimalPlaces = pippo
                    x.NumericUpDown4B_8B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_8A.Increment = CDec(step1)
                x.NumericUpDown4B_8B.Increment = CDec(step1)

                x.LabelM_08.Text = StringaMisura(tipoMisura)
                x.TextBox8B_08.Text = StringaMisura(tipoMisura)
                x.LabelR_08.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_08.Text = unitMeas(UMT)
                x.NumericUpDown4B_8A.Enabled = True
                x.NumericUpDown4B_8B.Enabled = True
                ' The check runs after the Enabled reset, so a single load is enough to bring the
                ' pair into the state that matches the channel's current type.
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_8A.Enabled = False
                    x.NumericUpDown4B_8B.Enabled = False
                End If

            ' Channel 8 follows the same steps and writes the controls suffixed 9.
            Case 8
                tipoMisura = Info_NET(matr, addrED).ch_vect(8).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(8).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(8).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(8).DwTh
                upth = Info_NET(matr, addrED).ch_vect(8).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(8).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(8).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(8).MinTh

                x.Label4B_9.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_9A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_9B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_9A.Minimum = CDec(minTh)
                x.NumericUpDown4B_9B.Minimum = CDec(minTh)
                x.NumericUpDown4B_9A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_9B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_9A.DecimalPlaces = 0
                    x.NumericUpDown4B_9B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_9A.DecimalPlaces = pippo
                    x.NumericUpDown4B_9B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_9A.Increment = CDec(step1)
                x.NumericUpDown4B_9B.Increment = CDec(step1)

                x.LabelM_09.Text = StringaMisura(tipoMisura)
                x.TextBox8B_09.Text = StringaMisura(tipoMisura)
                x.LabelR_09.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_09.Text = unitMeas(UMT)
                x.NumericUpDown4B_9A.Enabled = True
                x.NumericUpDown4B_9B.Enabled = True
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_9A.Enabled = False
                    x.NumericUpDown4B_9B.Enabled = False
                End If

            ' Channel 9 follows the same steps and writes the controls suffixed 10.
            Case 9
                tipoMisura = Info_NET(matr, addrED).ch_vect(9).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(9).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(9).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(9).DwTh
                upth = Info_NET(matr, addrED).ch_vect(9).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(9).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(9).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(9).MinTh

                ' From channel 10 on, the two naming styles agree: Label4B_10 and LabelM_10 carry
                ' the same two-digit suffix.
                x.Label4B_10.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_10A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_10B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_10A.Minimum = CDec(minTh)
                x.NumericUpDown4B_10B.Minimum = CDec(minTh)
                x.NumericUpDown4B_10A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_10B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_10A.DecimalPlaces = 0
                    x.NumericUpDown4B_10B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_10A.DecimalPlaces = pippo
                    x.NumericUpDown4B_10B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_10A.Increment = CDec(step1)
                x.NumericUpDown4B_10B.Increment = CDec(step1)

                x.LabelM_10.Text = StringaMisura(tipoMisura)
                x.TextBox8B_10.Text = StringaMisura(tipoMisura)
                x.LabelR_10.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_10.Text = unitMeas(UMT)
                x.NumericUpDown4B_10A.Enabled = True
                x.NumericUpDown4B_10B.Enabled = True
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_10A.Enabled = False
                    x.NumericUpDown4B_10B.Enabled = False
                End If

            ' Channel 10 follows the same steps and writes the controls suffixed 11.
            Case 10
                tipoMisura = Info_NET(matr, addrED).ch_vect(10).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(10).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(10).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(10).DwTh
                upth = Info_NET(matr, addrED).ch_vect(10).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(10).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(10).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(10).MinTh

                x.Label4B_11.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_11A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_11B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_11A.Minimum = CDec(minTh)
                x.NumericUpDown4B_11B.Minimum = CDec(minTh)
                x.NumericUpDown4B_11A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_11B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_11A.DecimalPlaces = 0
                    x.NumericUpDown4B_11B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_11A.DecimalPlaces = pippo
                    x.NumericUpDown4B_11B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_11A.Increment = CDec(step1)
                x.NumericUpDown4B_11B.Increment = CDec(step1)

                x.LabelM_11.Text = StringaMisura(tipoMisura)
                x.TextBox8B_11.Text = StringaMisura(tipoMisura)
                x.LabelR_11.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_11.Text = unitMeas(UMT)
                x.NumericUpDown4B_11A.Enabled = True
                x.NumericUpDown4B_11B.Enabled = True
                ' Type 252 disables only the two spinners. The header, name, resolution and unit
                ' controls of the channel are filled the same way for every type.
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_11A.Enabled = False
                    x.NumericUpDown4B_11B.Enabled = False
                End If

            ' Channel 11 is the last one handled and writes the controls suffixed 12.
            Case 11
                ' ch_vect(11) is the highest element this method reads, so ch_vect needs at least
                ' twelve entries for ch 11 to load.
                tipoMisura = Info_NET(matr, addrED).ch_vect(11).fgTipoMeas
                UMT = Info_NET(matr, addrED).ch_vect(11).fgUnitMeas
                pippo = Info_NET(matr, addrED).ch_vect(11).fgResolution
                dwth = Info_NET(matr, addrED).ch_vect(11).DwTh
                upth = Info_NET(matr, addrED).ch_vect(11).UpTh
                step1 = Info_NET(matr, addrED).ch_vect(11).Increment
                maxTh = Info_NET(matr, addrED).ch_vect(11).MaxTh
                minTh = Info_NET(matr, addrED).ch_vect(11).MinTh

                x.Label4B_12.Text = StringaMisura(tipoMisura) + " (" + unitMeas(UMT) + ")"
                x.NumericUpDown4B_12A.Maximum = CDec(maxTh)
                x.NumericUpDown4B_12B.Maximum = CDec(maxTh)
                x.NumericUpDown4B_12A.Minimum = CDec(minTh)
                x.NumericUpDown4B_12B.Minimum = CDec(minTh)
                x.NumericUpDown4B_12A.Value = CDec(dwth / 10 ^ pippo)
                x.NumericUpDown4B_12B.Value = CDec(upth / 10 ^ pippo)
                If pippo < 0 Then
                    x.NumericUpDown4B_12A.DecimalPlaces = 0
                    x.NumericUpDown4B_12B.DecimalPlaces = 0
                Else
                    x.NumericUpDown4B_12A.DecimalPlaces = pippo
                    x.NumericUpDown4B_12B.DecimalPlaces = pippo
                End If
                x.NumericUpDown4B_12A.Increment = CDec(step1)
                x.NumericUpDown4B_12B.Increment = CDec(step1)

                x.LabelM_12.Text = StringaMisura(tipoMisura)
                x.TextBox8B_12.Text = StringaMisura(tipoMisura)
                x.LabelR_12.Text = Convert.ToString(1 / 10 ^ pippo)
                x.LabelUM_12.Text = unitMeas(UMT)
                x.NumericUpDown4B_12A.Enabled = True
                x.NumericUpDown4B_12B.Enabled = True
                ' After the selected case ends, no other channel's controls are touched. Each call
                ' refreshes exactly one row of the form, and loading all twelve rows takes twelve
                ' calls with ch 0 to 11.
                If tipoMisura = 252 Then
                    x.NumericUpDown4B_12A.Enabled = False
                    x.NumericUpDown4B_12B.Enabled = False
                End If

        End Select

        ' This clears only the local reference. The default instance keeps the values just
        ' written.
        x = Nothing
    End Sub
End Class
