' Switches a monitor tab page from its grid of small gauges to one enlarged measure view, with one
' click handler per gauge. Each handler resets the screen saver timeout and clears the meteo-panel
' and all-measures flags. It then records in fg_ViewVar which variable the enlarged view shows and
' copies the chosen gauge's label texts, indicator visibility, decimals, value and colours into
' the shared enlarged controls. Finally it swaps the two panels and calls
' Aggiorno_panel_data_monitor. Gauges M16 to M24 use fg_ViewVar(1), the M2_x controls and refresh
' argument 1, while gauges M25 to M30 use fg_ViewVar(2), the M3_x controls and argument 2. The
' stored index is the gauge number minus one, so M16 stores 15 and M30 stores 29.
Imports System.Math
Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports MySql
Imports MySql.Data.MySqlClient
Imports CabLib
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Security.Authentication

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "MENU"
    'GRAFICHE DAL MONITOR
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        ' Every handler in this region clears both flags before touching any control, so neither
        ' the meteo panel nor the all-measures view stays marked active once a single measure is
        ' enlarged.
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 15 'indico la viariabile da visualizzare
        ' The enlarged view keeps no data of its own, so its three labels take the current text of
        ' gauge 16's labels; this matches fg_ViewVar(1) = 15 set just above, because the stored
        ' index is the gauge number minus one.
        Lb_L2_x.Text = Lb_L16.Text
        Lb_H2_x.Text = Lb_H16.Text
        Lb_M2_x.Text = Lb_M16.Text
        ' The indicator and caption visibility is mirrored from the source gauge, so a gauge whose
        ' indicator is hidden in the grid also shows it hidden when enlarged.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M16.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M16.Labels("Label1").Visible
        ' Decimals and value are copied together, so the enlarged indicator shows the source
        ' number with the source gauge's precision setting rather than whatever the previous
        ' selection left.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M16.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M16.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M16.NumericIndicators("Indicator6").Value
        ' Both ends of the back frame gradient are taken from the source, so the frame colouring
        ' of the small gauge carries over to the enlarged one.
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M16.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M16.BackFrame.BackGradientEndColor
        ' Only the two outer labels, Lb_L2_x and Lb_H2_x, receive the source back and fore
        ' colours; Lb_M2_x gets its text only and keeps the colours it already had.
        Lb_L2_x.BackColor = Lb_L16.BackColor
        Lb_H2_x.BackColor = Lb_H16.BackColor
        Lb_L2_x.ForeColor = Lb_L16.ForeColor
        Lb_H2_x.ForeColor = Lb_H16.ForeColor

        ' Hiding the grid panel and showing the one-measure panel of the same tab page is what
        ' actually switches the view; both are set together so only one of the two is visible
        ' afterwards.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        ' fg_panel_data_monitor is set before Aggiorno_panel_data_monitor runs, and the argument 1
        ' matches the fg_ViewVar slot written above for this tab page.
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub
    ''' <summary>
    ''' Follows the same sequence for gauge 17, so fg_ViewVar(1) becomes 16 and every enlarged
    ''' control on this tab page is overwritten from the M17 controls.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 16 'indico la viariabile da visualizzare
        ' Each copied property replaces what the previous selection left, so switching from gauge
        ' 16 to gauge 17 needs no separate reset step.
        Lb_L2_x.Text = Lb_L17.Text
        Lb_H2_x.Text = Lb_H17.Text
        Lb_M2_x.Text = Lb_M17.Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M17.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M17.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M17.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M17.Labels("Label1").Text
        ' The value is copied once at the moment of the click; these lines do not make the
        ' enlarged indicator follow later changes to M17.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M17.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M17.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M17.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L17.BackColor
        Lb_H2_x.BackColor = Lb_H17.BackColor
        Lb_L2_x.ForeColor = Lb_L17.ForeColor
        Lb_H2_x.ForeColor = Lb_H17.ForeColor

        ' Assigning these visibilities when they already hold leaves the panels unchanged, so the
        ' handler gives the same result whichever panel was showing before.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub
    ''' <summary>
    ''' Handles gauge 18, where the stored index is 17 and the targets are again the M2_x controls
    ''' and slot 1.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 17 'indico la viariabile da visualizzare
        Lb_L2_x.Text = Lb_L18.Text
        Lb_H2_x.Text = Lb_H18.Text
        Lb_M2_x.Text = Lb_M18.Text
        ' The visibility copy comes first, so a hidden M18 indicator leaves the enlarged indicator
        ' hidden even though its value and decimals are still copied below.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M18.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M18.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M18.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M18.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M18.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M18.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M18.BackFrame.BackGradientEndColor
        ' As in the other handlers, the colours go only to the L and H labels; Lb_M2_x is never
        ' recoloured here.
        Lb_L2_x.BackColor = Lb_L18.BackColor
        Lb_H2_x.BackColor = Lb_H18.BackColor
        Lb_L2_x.ForeColor = Lb_L18.ForeColor
        Lb_H2_x.ForeColor = Lb_H18.ForeColor

        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        ' Every handler in this region writes the same value 1 for both tab pages, and the tab
        ' page is told apart only by the argument passed to Aggiorno_panel_data_monitor.
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub
    ''' <summary>
    ''' Handles gauge 19, so fg_ViewVar(1) becomes 18 and the M19 labels, indicator and frame are
    ''' copied into the M2_x controls.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 18 'indico la viariabile da visualizzare
        Lb_L2_x.Text = Lb_L19.Text
        Lb_H2_x.Text = Lb_H19.Text
        Lb_M2_x.Text = Lb_M19.Text
        ' The source is looked up by the names "Indicator6" and "Label1" on both containers, so
        ' renaming either element in one gauge would break the copy for that gauge only.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M19.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M19.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M19.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M19.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M19.NumericIndicators("Indicator6").Value
        ' The frame colours are copied even when the indicator is hidden, so the enlarged frame
        ' always matches the source gauge.
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M19.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M19.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L19.BackColor
        Lb_H2_x.BackColor = Lb_H19.BackColor
        Lb_L2_x.ForeColor = Lb_L19.ForeColor
        Lb_H2_x.ForeColor = Lb_H19.ForeColor

        ' The panels switched are the tab page 2 pair, which belongs with the M2_x controls filled
        ' above.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub
    ''' <summary>
    ''' The button names here do not follow gauge order: Button24 selects gauge 20 with index 19,
    ''' and Button23, Button22, Button21 and Button1 continue with gauges 21 to 24.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 19 'indico la viariabile da visualizzare
        ' The texts come from gauge 20, whose number is one above the value 19 stored in
        ' fg_ViewVar(1).
        Lb_L2_x.Text = Lb_L20.Text
        Lb_H2_x.Text = Lb_H20.Text
        Lb_M2_x.Text = Lb_M20.Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M20.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M20.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M20.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M20.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M20.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M20.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M20.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L20.BackColor
        Lb_H2_x.BackColor = Lb_H20.BackColor
        Lb_L2_x.ForeColor = Lb_L20.ForeColor
        Lb_H2_x.ForeColor = Lb_H20.ForeColor

        ' After this swap the grid of tab page 2 is hidden, and it stays hidden until other code
        ' makes Panel_Monitor_TabPage2 visible again.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub
    ''' <summary>
    ''' Handles gauge 21, so the stored index is 20 and slot 1 and the M2_x controls are still the
    ''' targets.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 20 'indico la viariabile da visualizzare
        Lb_L2_x.Text = Lb_L21.Text
        Lb_H2_x.Text = Lb_H21.Text
        Lb_M2_x.Text = Lb_M21.Text
        ' The visibility of both the indicator and its caption follows M21, so a gauge shown
        ' without a caption also appears without one when enlarged.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M21.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M21.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M21.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M21.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M21.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M21.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M21.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L21.BackColor
        Lb_H2_x.BackColor = Lb_H21.BackColor
        Lb_L2_x.ForeColor = Lb_L21.ForeColor
        Lb_H2_x.ForeColor = Lb_H21.ForeColor

        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        ' The refresh is called last, after every enlarged control already holds M21's copied
        ' state.
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub

    ''' <summary>
    ''' Handles gauge 22, so fg_ViewVar(1) becomes 21 and the M22 controls are the copy source.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 21 'indico la viariabile da visualizzare
        Lb_L2_x.Text = Lb_L22.Text
        Lb_H2_x.Text = Lb_H22.Text
        Lb_M2_x.Text = Lb_M22.Text
        ' The same eleven property copies as in the other handlers, taken from M22; a new property
        ' added to one handler has to be added to each of them to keep the enlarged views
        ' consistent.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M22.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M22.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M22.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M22.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M22.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M22.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M22.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L22.BackColor
        Lb_H2_x.BackColor = Lb_H22.BackColor
        Lb_L2_x.ForeColor = Lb_L22.ForeColor
        Lb_H2_x.ForeColor = Lb_H22.ForeColor

        ' The one-measure panel of tab page 2 is shown here, as in the other handlers for gauges
        ' 16 to 24.
        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub

    ''' <summary>
    ''' Handles gauge 23, where the stored index is 22 and the M2_x controls are the targets.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 22 'indico la viariabile da visualizzare
        Lb_L2_x.Text = Lb_L23.Text
        Lb_H2_x.Text = Lb_H23.Text
        Lb_M2_x.Text = Lb_M23.Text
        ' The copies read the live state of M23's indicator and label at the time of the click.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M23.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M23.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M23.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M23.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M23.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M23.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M23.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L23.BackColor
        Lb_H2_x.BackColor = Lb_H23.BackColor
        Lb_L2_x.ForeColor = Lb_L23.ForeColor
        Lb_H2_x.ForeColor = Lb_H23.ForeColor

        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        ' The flag and the refresh argument are the same as in the other tab page 2 handlers; only
        ' fg_ViewVar(1) and the copy source differ.
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub

    ''' <summary>
    ''' The last tab page 2 handler, for gauge 24, writes 23, the highest index stored in
    ''' fg_ViewVar(1) in this region.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(1) = 23 'indico la viariabile da visualizzare
        Lb_L2_x.Text = Lb_L24.Text
        Lb_H2_x.Text = Lb_H24.Text
        Lb_M2_x.Text = Lb_M24.Text
        ' Properties are copied from M24 in the same order as the other handlers, so the enlarged
        ' indicator ends up with M24's visibility, decimals and value.
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M24.NumericIndicators("Indicator6").Visible
        GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M24.Labels("Label1").Visible
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M24.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M24.Labels("Label1").Text
        GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M24.NumericIndicators("Indicator6").Value
        GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M24.BackFrame.BackColor
        GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M24.BackFrame.BackGradientEndColor
        Lb_L2_x.BackColor = Lb_L24.BackColor
        Lb_H2_x.BackColor = Lb_H24.BackColor
        Lb_L2_x.ForeColor = Lb_L24.ForeColor
        Lb_H2_x.ForeColor = Lb_H24.ForeColor

        Panel_Monitor_TabPage2.Visible = False
        Panel_OneMeasure_TabPage2.Visible = True

        ' The refresh for slot 1 runs after fg_ViewVar(1) has been set to 23 above.
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(1)
    End Sub

    ''' <summary>
    ''' The first tab page 3 handler switches to slot fg_ViewVar(2), the M3_x controls and refresh
    ''' argument 2, storing 24 for gauge 25 so the indices continue where slot 1 stopped at 23.
    ''' </summary>
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(2) = 24 'indico la viariabile da visualizzare
        ' Here the enlarged labels are Lb_L3_x, Lb_H3_x and Lb_M3_x, which belong with the tab
        ' page 3 panel that is shown below.
        Lb_L3_x.Text = Lb_L25.Text
        Lb_H3_x.Text = Lb_H25.Text
        Lb_M3_x.Text = Lb_M25.Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M25.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M25.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M25.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M25.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M25.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M25.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M25.BackFrame.BackGradientEndColor
        Lb_L3_x.BackColor = Lb_L25.BackColor
        Lb_H3_x.BackColor = Lb_H25.BackColor
        Lb_L3_x.ForeColor = Lb_L25.ForeColor
        Lb_H3_x.ForeColor = Lb_H25.ForeColor

        ' Only the tab page 3 panels are toggled; the tab page 2 panels keep whatever visibility
        ' they had.
        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1
        ' Argument 2 matches the fg_ViewVar(2) slot written above; the flag value is the same 1
        ' used for tab page 2.
        Aggiorno_panel_data_monitor(2)
    End Sub
    ''' <summary>
    ''' Handles gauge 26 with index 25; Button41 and Button40 run in reverse button order, while
    ''' Button42 to Button45 cover gauges 27 to 30 in ascending order.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(2) = 25 'indico la viariabile da visualizzare
        Lb_L3_x.Text = Lb_L26.Text
        Lb_H3_x.Text = Lb_H26.Text
        Lb_M3_x.Text = Lb_M26.Text
        ' As on tab page 2, the visibility, decimals, value and frame colours all come from the
        ' one source gauge, here M26.
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M26.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M26.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M26.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M26.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M26.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M26.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M26.BackFrame.BackGradientEndColor
        Lb_L3_x.BackColor = Lb_L26.BackColor
        Lb_H3_x.BackColor = Lb_H26.BackColor
        Lb_L3_x.ForeColor = Lb_L26.ForeColor
        Lb_H3_x.ForeColor = Lb_H26.ForeColor

        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(2)
    End Sub
    ''' <summary>
    ''' Handles gauge 27, so fg_ViewVar(2) becomes 26 and the M27 controls are copied into the M3_x
    ''' controls.
    ''' </summary>
    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(2) = 26 'indico la viariabile da visualizzare
        Lb_L3_x.Text = Lb_L27.Text
        Lb_H3_x.Text = Lb_H27.Text
        Lb_M3_x.Text = Lb_M27.Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M27.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M27.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M27.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M27.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M27.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M27.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M27.BackFrame.BackGradientEndColor
        ' Only Lb_L3_x and Lb_H3_x take M27's colours; Lb_M3_x receives its text only.
        Lb_L3_x.BackColor = Lb_L27.BackColor
        Lb_H3_x.BackColor = Lb_H27.BackColor
        Lb_L3_x.ForeColor = Lb_L27.ForeColor
        Lb_H3_x.ForeColor = Lb_H27.ForeColor

        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(2)
    End Sub
    ''' <summary>
    ''' Handles gauge 28 with index 27, targeting the tab page 3 enlarged controls.
    ''' </summary>
    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(2) = 27 'indico la viariabile da visualizzare
        Lb_L3_x.Text = Lb_L28.Text
        Lb_H3_x.Text = Lb_H28.Text
        Lb_M3_x.Text = Lb_M28.Text
        ' The copy is a one-time snapshot of M28 taken when the button is clicked.
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M28.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M28.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M28.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M28.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M28.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M28.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M28.BackFrame.BackGradientEndColor
        Lb_L3_x.BackColor = Lb_L28.BackColor
        Lb_H3_x.BackColor = Lb_H28.BackColor
        Lb_L3_x.ForeColor = Lb_L28.ForeColor
        Lb_H3_x.ForeColor = Lb_H28.ForeColor

        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(2)
    End Sub
    ''' <summary>
    ''' Handles gauge 29, so fg_ViewVar(2) becomes 28.
    ''' </summary>
    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(2) = 28 'indico la viariabile da visualizzare
        Lb_L3_x.Text = Lb_L29.Text
        Lb_H3_x.Text = Lb_H29.Text
        Lb_M3_x.Text = Lb_M29.Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M29.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M29.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M29.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M29.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M29.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M29.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M29.BackFrame.BackGradientEndColor
        Lb_L3_x.BackColor = Lb_L29.BackColor
        Lb_H3_x.BackColor = Lb_H29.BackColor
        Lb_L3_x.ForeColor = Lb_L29.ForeColor
        Lb_H3_x.ForeColor = Lb_H29.ForeColor

        ' The tab page 3 grid is hidden and its one-measure panel shown, as in every handler for
        ' gauges 25 to 30.
        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(2)
    End Sub
    ''' <summary>
    ''' The last handler, for gauge 30, writes 29, the highest index stored in either slot in this
    ''' region.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        'EVITO IL PROBLEMA CHE POTREBBE NON FAR USCIRE MAI DALLO SCREEN SAVER
        ReinizializzaTimeoutScreenSaver()
        fg_panel_meteo = False
        fg_view_ALL_measure = False
        'RIPRISTINO ALLE VECCHIE GRAFICHE
        fg_ViewVar(2) = 29 'indico la viariabile da visualizzare
        Lb_L3_x.Text = Lb_L30.Text
        Lb_H3_x.Text = Lb_H30.Text
        Lb_M3_x.Text = Lb_M30.Text
        ' Visibility, caption, decimals and value are all taken from M30 before the frame and
        ' label colours.
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M30.NumericIndicators("Indicator6").Visible
        GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M30.Labels("Label1").Visible
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M30.NumericIndicators("Indicator6").Decimals
        GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M30.Labels("Label1").Text
        GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M30.NumericIndicators("Indicator6").Value
        GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M30.BackFrame.BackColor
        GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M30.BackFrame.BackGradientEndColor
        Lb_L3_x.BackColor = Lb_L30.BackColor
        Lb_H3_x.BackColor = Lb_H30.BackColor
        Lb_L3_x.ForeColor = Lb_L30.ForeColor
        Lb_H3_x.ForeColor = Lb_H30.ForeColor

        Panel_Monitor_TabPage3.Visible = False
        Panel_OneMeasure_TabPage3.Visible = True

        ' The refresh for slot 2 runs last, after every M3_x control already holds M30's copied
        ' state.
        fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(2)
    End Sub
#End Region

End Class
