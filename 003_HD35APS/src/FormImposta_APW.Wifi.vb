' Handles the clicks and value changes on the wifi and module settings of FormImposta_APW and
' turns them into requests held in shared fields. Each request clears a fg_req_ flag to 0 and
' writes a SetAPW_state number, plus any data it needs, such as wifi_net_toConnect or wifi_indice.
' Two columns of row controls, kept as parallel arrays indexed together, work as one
' single-selection list: clicking a row highlights it, shows its buttons and deselects every row
' of the other column. Every handler first calls ReinizializzaTimeoutScreenSaver and does nothing
' while fg_load_setupAPW is False; Button27_Click checks that flag only after its password
' dialogs. The reset and ping buttons first require the password dialogs chosen by
' fg_CFR21_IxteNix and fg_CFR21_part11, while the setting controls only mark the form as modified
' and enable Button_Apply.
Imports System.Data.SqlClient        'Import LIBRERIA SQL
Imports MySql.Data.MySqlClient
Imports System.IO                    'LIBRERIA PER MANIPOLARE FILE
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization

Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects one row of the first column. The clicked row's five controls get ActiveCaption and
    ''' its butt_connetti and butt_elimina appear; every other row returns to Control with its
    ''' buttons hidden; then the whole second column is deselected. picturebox_3, picturebox_1,
    ''' panel_1, lab_1, lab_status_1, butt_connetti and butt_elimina are read at the same index, so
    ''' they must be equally long and in the same row order, or IndexOutOfRangeException is thrown
    ''' once indice passes the end of a shorter one.
    ''' </summary>
    Public Sub Picturebox_3_Click(sender As Object, e As EventArgs)
        ' The call comes before the fg_load_setupAPW guard, so any click restarts the screen saver
        ' timeout even when the handler then returns at once.
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        ' indice is the position of the current picture in picturebox_3 and serves as the row
        ' number in every parallel array; for the third picture box it is 2 when the sender test
        ' runs.
        Dim indice As Integer = 0
        For Each picture As PictureBox In picturebox_3                  'MODULI "MENU" A SINISTRA (1A COLONNA) 
            ' The loop does not stop at the match, because every row that was not clicked must
            ' also be reset and have its buttons hidden.
            If sender.Equals(picture) Then
                butt_connetti(indice).Visible = True
                butt_elimina(indice).Visible = True
                ' When the row's status text equals StringaTesto(2873) or StringaTesto(3169), the
                ' connect button is shown but cannot be pressed; any other status text enables it.
                If lab_status_1(indice).Text = StringaTesto(2873) Or lab_status_1(indice).Text = StringaTesto(3169) Then
                    butt_connetti(indice).Enabled = False
                Else
                    butt_connetti(indice).Enabled = True
                End If
                picture.BackColor = SystemColors.ActiveCaption
                picturebox_1(indice).BackColor = SystemColors.ActiveCaption
                panel_1(indice).BackColor = SystemColors.ActiveCaption
                lab_1(indice).BackColor = SystemColors.ActiveCaption
                lab_status_1(indice).BackColor = SystemColors.ActiveCaption
            Else
                butt_connetti(indice).Visible = False
                butt_elimina(indice).Visible = False
                picture.BackColor = SystemColors.Control
                picturebox_1(indice).BackColor = SystemColors.Control
                panel_1(indice).BackColor = SystemColors.Control
                lab_1(indice).BackColor = SystemColors.Control
                lab_status_1(indice).BackColor = SystemColors.Control
            End If
            indice = indice + 1
        Next

        ' Deselecting the second column keeps at most one row highlighted across both columns.
        For Each button In butt_discovery_connetti
            button.Visible = False
        Next

        For Each label In lab_2
            label.BackColor = SystemColors.Control
        Next
        For Each label In lab_status_2
            label.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_2
            picture.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_4
            picture.BackColor = SystemColors.Control
        Next
        For Each panel In panel_2
            panel.BackColor = SystemColors.Control
        Next

    End Sub

    ''' <summary>
    ''' Turns a click on a row's connect button into a connect request. The button's position in
    ''' butt_connetti is used as the row number in DataGridView_wifi, so the first column's rows and
    ''' the grid rows must be in the same order, and the grid needs more rows than the clicked
    ''' position.
    ''' </summary>
    Public Sub Butt_connetti_Click(sender As Object, e As EventArgs)
        Dim canale As String
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each button As Button In butt_connetti                  'MODULI "MENU" A SINISTRA (1A COLONNA) 
            If sender.Equals(button) Then

                ' ToString is called directly on the cell named channel, so that cell must hold a
                ' non-null value. For the second button, indice is 1 and the channel comes from
                ' Rows(1).
                canale = DataGridView_wifi.Rows(indice).Cells("channel").Value.ToString

                ' Only wifi_ch is set, and the other members of the new Record_wifi keep their
                ' defaults. Each click replaces the previous record.
                wifi_net_toConnect = New Record_wifi With {.wifi_ch = canale}
                ' The flag is cleared and wifi_net_toConnect filled before SetAPW_state becomes
                ' 50, so anything acting on the new state already finds both in place.
                fg_req_APW_connect_net = 0
                SetAPW_state = 50
            End If
            indice = indice + 1
        Next
    End Sub

    ''' <summary>
    ''' Uses the same row-to-grid mapping as Butt_connetti_Click but requests an erase, clearing
    ''' fg_req_APW_erase_net and setting SetAPW_state to 49. The channel still goes into
    ''' wifi_net_toConnect, which therefore carries it for both connect and erase requests.
    ''' </summary>
    Public Sub Butt_elimina_Click(sender As Object, e As EventArgs)
        Dim canale As String
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each button As Button In butt_elimina                  'MODULI "MENU" A SINISTRA (1A COLONNA) 
            If sender.Equals(button) Then

                canale = DataGridView_wifi.Rows(indice).Cells("channel").Value.ToString

                wifi_net_toConnect = New Record_wifi With {.wifi_ch = canale}
                fg_req_APW_erase_net = 0
                SetAPW_state = 49
            End If
            indice = indice + 1
        Next

    End Sub


    ''' <summary>
    ''' Opens Form_wifi_pw for the second-column row whose button was clicked. wifi_indice is
    ''' written before ShowDialog, so it already holds the row position (0 for the first button)
    ''' while the dialog is open. ShowDialog blocks, so the loop finishes only after the dialog
    ''' closes.
    ''' </summary>
    Public Sub Butt_2_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each button As Button In butt_discovery_connetti                  'MODULI "MENU" A SINISTRA (2A COLONNA) 
            If sender.Equals(button) Then
                wifi_indice = indice
                My.Forms.Form_wifi_pw.ShowDialog()
            End If
            indice = indice + 1
        Next
    End Sub


    ''' <summary>
    ''' Selects a second-column row from its lab_2 label, mirroring Picturebox_3_Click. The row's
    ''' five controls get ActiveCaption and its butt_discovery_connetti appears, the other rows are
    ''' reset, and then the whole first column is deselected. lab_2, lab_status_2, panel_2,
    ''' picturebox_2, picturebox_4 and butt_discovery_connetti must be parallel arrays of equal
    ''' length.
    ''' </summary>
    Public Sub Lab_2_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each label As Label In lab_2                 'MODULI "MENU" A SINISTRA (2A COLONNA) 
            If sender.Equals(label) Then
                butt_discovery_connetti(indice).Visible = True
                label.BackColor = SystemColors.ActiveCaption
                lab_status_2(indice).BackColor = SystemColors.ActiveCaption
                panel_2(indice).BackColor = SystemColors.ActiveCaption
                picturebox_2(indice).BackColor = SystemColors.ActiveCaption
                picturebox_4(indice).BackColor = SystemColors.ActiveCaption
            Else
                butt_discovery_connetti(indice).Visible = False
                label.BackColor = SystemColors.Control
                lab_status_2(indice).BackColor = SystemColors.Control
                panel_2(indice).BackColor = SystemColors.Control
                picturebox_2(indice).BackColor = SystemColors.Control
                picturebox_4(indice).BackColor = SystemColors.Control
            End If
            indice = indice + 1
        Next
        ' Only Visible is reset. The Enabled state that Picturebox_3_Click gave butt_connetti is
        ' left as it is and is worked out again on the next first-column selection.
        For Each button In butt_connetti
            button.Visible = False
        Next
        For Each button In butt_elimina
            button.Visible = False
        Next
        For Each label In lab_1
            label.BackColor = SystemColors.Control
        Next
        For Each label In lab_status_1
            label.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_1
            picture.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_3
            picture.BackColor = SystemColors.Control
        Next
        For Each panel In panel_1
            panel.BackColor = SystemColors.Control
        Next
    End Sub


    ''' <summary>
    ''' Produces the same selection as Lab_2_Click, starting from the row's status label.
    ''' </summary>
    Public Sub Lab_status_2_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each label As Label In lab_status_2                 'MODULI "MENU" A SINISTRA (2A COLONNA) 
            If sender.Equals(label) Then
                butt_discovery_connetti(indice).Visible = True
                label.BackColor = SystemColors.ActiveCaption
                lab_2(indice).BackColor = SystemColors.ActiveCaption
                panel_2(indice).BackColor = SystemColors.ActiveCaption
                picturebox_2(indice).BackColor = SystemColors.ActiveCaption
                picturebox_4(indice).BackColor = SystemColors.ActiveCaption
            Else
                butt_discovery_connetti(indice).Visible = False
                label.BackColor = SystemColors.Control
                lab_2(indice).BackColor = SystemColors.Control
                panel_2(indice).BackColor = SystemColors.Control
                picturebox_2(indice).BackColor = SystemColors.Control
                picturebox_4(indice).BackColor = SystemColors.Control
            End If
            indice = indice + 1
        Next
        For Each button In butt_connetti
            button.Visible = False
        Next
        For Each button In butt_elimina
            button.Visible = False
        Next
        For Each label In lab_1
            label.BackColor = SystemColors.Control
        Next
        For Each label In lab_status_1
            label.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_1
            picture.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_3
            picture.BackColor = SystemColors.Control
        Next
        For Each panel In panel_1
            panel.BackColor = SystemColors.Control
        Next
    End Sub


    ''' <summary>
    ''' Produces the same selection as Lab_2_Click, starting from the row's panel. Each of the five
    ''' control arrays of a second-column row has a handler with this same result.
    ''' </summary>
    Public Sub Panel_2_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each panel As Panel In panel_2                 'MODULI "MENU" A SINISTRA (2A COLONNA) 
            If sender.Equals(panel) Then
                butt_discovery_connetti(indice).Visible = True
                panel.BackColor = SystemColors.ActiveCaption
                lab_2(indice).BackColor = SystemColors.ActiveCaption
                lab_status_2(indice).BackColor = SystemColors.ActiveCaption
                picturebox_2(indice).BackColor = SystemColors.ActiveCaption
                picturebox_4(indice).BackColor = SystemColors.ActiveCaption
            Else
                butt_discovery_connetti(indice).Visible = False
                panel.BackColor = SystemColors.Control
                lab_2(indice).BackColor = SystemColors.Control
                lab_status_2(indice).BackColor = SystemColors.Control
                picturebox_2(indice).BackColor = SystemColors.Control
                picturebox_4(indice).BackColor = SystemColors.Control
            End If
            indice = indice + 1
        Next

        For Each button In butt_connetti
            button.Visible = False
        Next
        For Each button In butt_elimina
            button.Visible = False
        Next


        For Each label In lab_1
            label.BackColor = SystemColors.Control
        Next
        For Each label In lab_status_1
            label.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_1
            picture.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_3
            picture.BackColor = SystemColors.Control
        Next
        For Each panel In panel_1
            panel.BackColor = SystemColors.Control
        Next
    End Sub


    ''' <summary>
    ''' Produces the same selection as Lab_2_Click, starting from the row's picturebox_2.
    ''' </summary>
    Public Sub Picturebox_2_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each picture As PictureBox In picturebox_2                 'MODULI "MENU" A SINISTRA (2A COLONNA) 
            If sender.Equals(picture) Then
                butt_discovery_connetti(indice).Visible = True
                picture.BackColor = SystemColors.ActiveCaption
                picturebox_4(indice).BackColor = SystemColors.ActiveCaption
                panel_2(indice).BackColor = SystemColors.ActiveCaption
                lab_2(indice).BackColor = SystemColors.ActiveCaption
                lab_status_2(indice).BackColor = SystemColors.ActiveCaption
            Else
                butt_discovery_connetti(indice).Visible = False
                picture.BackColor = SystemColors.Control
                picturebox_4(indice).BackColor = SystemColors.Control
                panel_2(indice).BackColor = SystemColors.Control
                lab_2(indice).BackColor = SystemColors.Control
                lab_status_2(indice).BackColor = SystemColors.Control
            End If
            indice = indice + 1
        Next

        For Each button In butt_connetti
            button.Visible = False
        Next
        For Each button In butt_elimina
            button.Visible = False
        Next


        For Each label In lab_1
            label.BackColor = SystemColors.Control
        Next
        For Each label In lab_status_1
            label.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_1
            picture.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_3
            picture.BackColor = SystemColors.Control
        Next
        For Each panel In panel_1
            panel.BackColor = SystemColors.Control
        Next
    End Sub


    ''' <summary>
    ''' Produces the same selection as Lab_2_Click, starting from the row's picturebox_4.
    ''' </summary>
    Public Sub Picturebox_4_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Dim indice As Integer = 0
        For Each picture As PictureBox In picturebox_4                 'MODULI "MENU" A SINISTRA (2A COLONNA) 
            If sender.Equals(picture) Then
                butt_discovery_connetti(indice).Visible = True
                picture.BackColor = SystemColors.ActiveCaption
                picturebox_2(indice).BackColor = SystemColors.ActiveCaption
                panel_2(indice).BackColor = SystemColors.ActiveCaption
                lab_2(indice).BackColor = SystemColors.ActiveCaption
                lab_status_2(indice).BackColor = SystemColors.ActiveCaption

            Else
                butt_discovery_connetti(indice).Visible = False
                picture.BackColor = SystemColors.Control
                picturebox_2(indice).BackColor = SystemColors.Control
                panel_2(indice).BackColor = SystemColors.Control
                lab_2(indice).BackColor = SystemColors.Control
                lab_status_2(indice).BackColor = SystemColors.Control
            End If
            indice = indice + 1
        Next
        For Each button In butt_connetti
            button.Visible = False
        Next
        For Each button In butt_elimina
            button.Visible = False
        Next


        For Each label In lab_1
            label.BackColor = SystemColors.Control
        Next
        For Each label In lab_status_1
            label.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_1
            picture.BackColor = SystemColors.Control
        Next
        For Each picture In picturebox_3
            picture.BackColor = SystemColors.Control
        Next
        For Each panel In panel_1
            panel.BackColor = SystemColors.Control
        Next
    End Sub

    ''' <summary>
    ''' Requests a module reset. After the guard and the password checks, a Yes/No warning is shown,
    ''' and only Yes clears fg_req_APW_reset_modulo and sets SetAPW_state to 46.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim rispos As DialogResult

        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        ' fg_verify_Password is set to -2 before the dialog. If the dialog closes without setting
        ' it to 0, the action is refused. When both fg_CFR21_IxteNix and fg_CFR21_part11 are
        ' True, the user must pass both dialogs in turn.
        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2
            My.Forms.FormUserPassw_ScreenSaver.ShowDialog()
            ' Case 0 does nothing and lets execution go on to the next check. Any other value
            ' shows the StringaTesto(2742) warning and returns before any request field is
            ' written.
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 = True Then

            fg_verify_Password = -2
            My.Forms.Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter declines and
        ' nothing is requested.
        rispos = MessageBox.Show(StringaTesto(3185), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

        If rispos = DialogResult.Yes Then
            fg_req_APW_reset_modulo = 0
            SetAPW_state = 46
        End If
    End Sub
    ''' <summary>
    ''' Requests a hard reset through fg_req_APW_hard_reset_modulo and SetAPW_state 47. Here the
    ''' password dialogs run before the fg_load_setupAPW test, so while that flag is False the user
    ''' can still be asked for passwords, after which the handler returns without the confirmation
    ''' prompt.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim rispos As DialogResult

        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2
            My.Forms.FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 = True Then

            fg_verify_Password = -2
            My.Forms.Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_load_setupAPW = False Then Exit Sub

        ' Uses the same prompt and No default as Button26_Click; the two resets differ only in the
        ' flag cleared and the state number written.
        rispos = MessageBox.Show(StringaTesto(3185), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

        If rispos = DialogResult.Yes Then
            fg_req_APW_hard_reset_modulo = 0
            SetAPW_state = 47
        End If
    End Sub
    ''' <summary>
    ''' Requests a ping. After the guard and the password checks it goes ahead without a Yes/No
    ''' prompt.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        If fg_CFR21_IxteNix = True Then

            fg_verify_Password = -2
            My.Forms.FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If fg_CFR21_part11 = True Then

            fg_verify_Password = -2
            My.Forms.Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If


        ' PictureBox_ping_url is hidden and Button28 disabled before the request is written. This
        ' handler never enables them again, so further clicks are ignored until the button is
        ' enabled again.
        PictureBox_ping_url.Visible = False
        Button28.Enabled = False

        fg_req_APW_ping_internet = 0
        SetAPW_state = 48

    End Sub

    ''' <summary>
    ''' Marks the connectivity setting as changed. It starts Timer1, clears
    ''' fg_req_APW_wifi_lan_tipo_connettivita, shows PictureBox20, enables Button_Apply and sets
    ''' fg_modifyvalue_APW. Because of the guard, values put into the control while fg_load_setupAPW
    ''' is False mark nothing.
    ''' </summary>
    Private Sub Modulo_ON_CheckedChanged(sender As Object, e As EventArgs) Handles modulo_ON.CheckedChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_wifi_lan_tipo_connettivita = 0
        PictureBox20.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a radio button becomes checked and when it becomes unchecked.
    ''' Switching from ethernet to wifi therefore runs this handler and
    ''' RadioButton_ethernet_CheckedChanged, and since both write the same values, the result is the
    ''' same as one run.
    ''' </summary>
    Private Sub RadioButton_wifi_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_wifi.CheckedChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_wifi_lan_tipo_connettivita = 0
        PictureBox20.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Works the same as the wifi radio button and modulo_ON; all three share
    ''' fg_req_APW_wifi_lan_tipo_connettivita and PictureBox20.
    ''' </summary>
    Private Sub RadioButton_ethernet_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_ethernet.CheckedChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_wifi_lan_tipo_connettivita = 0
        PictureBox20.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' The protocol, port and socket-number controls form a second group that clears
    ''' fg_req_APW_tipo_socket and shows PictureBox43 instead of the connectivity flag and picture
    ''' box.
    ''' </summary>
    Private Sub Combo_protocollo_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_protocollo_1.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' Fires on every change of Value, including each arrow step. Each run repeats the same
    ''' assignments, so ten steps from 80 to 90 leave the same state as one.
    ''' </summary>
    Private Sub Numeric_port_number_1_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_port_number_1.ValueChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    Private Sub Numeric_numero_socket_1_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_numero_socket_1.ValueChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' The second protocol box writes the same fg_req_APW_tipo_socket flag as the first, so the
    ''' flag alone does not show which socket changed.
    ''' </summary>
    Private Sub Combo_protocollo_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_protocollo_2.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' Handled exactly like Numeric_port_number_1 and shares its flag and picture box.
    ''' </summary>
    Private Sub Numeric_port_number_2_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_port_number_2.ValueChanged
        ReinizializzaTimeoutScreenSaver() '75.1

        If fg_load_setupAPW = False Then Exit Sub

        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
End Class
