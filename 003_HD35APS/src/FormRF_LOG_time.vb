''' <summary>
''' Logging setup for every node of the network at once: RF log interval, measurement interval, log
''' status and log mode, one row per present node. Apply hands the changes to MDIParent1
''' (ImpostazioniAllED): the RF intervals go out as one binary frame from send_all_rf, the other
''' settings as the LT/LS/LM commands listed in list_measTime.
''' </summary>
Public Class FormRF_LOG_time

    ' One entry per row: the row's label, its three change markers (LT, LS, LM) and its inputs.
    Public lbl() As Label = {}
    Public lblColor2() As Label = {}
    Public lblColor3() As Label = {}
    Public lblColor4() As Label = {}
    Private cmbRF() As ComboBox = {}
    Private cmbMeas() As ComboBox = {}
    Private cmbStato() As ComboBox = {}
    Private cmbModo() As ComboBox = {}
    Private indirizzi As New List(Of Integer)

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormRF_LOG_time_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        fg_RF_LOG_time_load = False
        Me.Text = StringaTesto(2826)
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)

        Dim intestazioni() As String = {"", StringaTesto(1670), StringaTesto(4700), StringaTesto(4701), StringaTesto(4702)}
        For c As Integer = 0 To intestazioni.Length - 1
            Panel1.Controls.Add(New Label With {.Text = intestazioni(c), .Location = New Point(4 + c * 120, 4), .Size = New Size(116, 18)})
        Next

        indirizzi.Clear()
        For i As Integer = 1 To 254
            If Info_NET(matr, i).Present Then indirizzi.Add(i)
        Next
        Dim n As Integer = indirizzi.Count
        ReDim lbl(n - 1), lblColor2(n - 1), lblColor3(n - 1), lblColor4(n - 1), cmbRF(n - 1), cmbMeas(n - 1), cmbStato(n - 1), cmbModo(n - 1)
        For g As Integer = 0 To n - 1
            Dim nodo As Struct_info_NET = Info_NET(matr, indirizzi(g))
            Dim y As Integer = 26 + g * 26
            ' MDIParent1 finds the row of a reply by this text, less " ED_", equal to the MAC address.
            lbl(g) = New Label With {.Text = " ED_" & nodo.MacAddress, .Location = New Point(4, y + 3), .Size = New Size(116, 18)}
            cmbRF(g) = NuovaCombo(table_RFTime, Val(nodo.RF_Log_Time), 124, y)
            cmbMeas(g) = NuovaCombo(table_RFTime, Val(nodo.Meas_Time), 244, y)
            cmbStato(g) = NuovaCombo({StringaTesto(1737), StringaTesto(1738)}, If(nodo.LogStatus = "0", 0, 1), 364, y)
            cmbModo(g) = NuovaCombo({StringaTesto(1736), StringaTesto(1735)}, If(nodo.LogMode = "1", 1, 0), 484, y)
            lblColor2(g) = NuovoSegno(238, y)
            lblColor3(g) = NuovoSegno(358, y)
            lblColor4(g) = NuovoSegno(478, y)
            Panel1.Controls.Add(lbl(g))
        Next
        fg_RF_LOG_time_load = True
    End Sub

    Private Function NuovaCombo(voci() As String, indice As Integer, x As Integer, y As Integer) As ComboBox
        Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(x, y), .Size = New Size(108, 21)}
        If voci IsNot Nothing Then
            For Each v As String In voci
                cb.Items.Add(v.Trim)
            Next
        End If
        If indice >= 0 AndAlso indice < cb.Items.Count Then cb.SelectedIndex = indice
        AddHandler cb.SelectedIndexChanged, AddressOf Valore_Modificato
        Panel1.Controls.Add(cb)
        Return cb
    End Function

    Private Function NuovoSegno(x As Integer, y As Integer) As Label
        Dim l As New Label With {.BackColor = Color.Gold, .Location = New Point(x, y + 4), .Size = New Size(6, 14), .Visible = False}
        Panel1.Controls.Add(l)
        Return l
    End Function

    Private Sub Valore_Modificato(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        If Not fg_RF_LOG_time_load Then Exit Sub
        Button_Apply.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the RF frame (byte p is the interval index of the node at address p, 255 where no node
    ''' is), the audit rows of every node and the list of LT/LS/LM commands for the values that
    ''' changed, then starts the sequence with SetAllED_state = 0.
    ''' </summary>
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        If SetAllED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim n As Integer = indirizzi.Count
        Dim rf_modificato As Boolean = False
        ReDim send_all_rf(127)
        For p As Integer = 0 To 127
            send_all_rf(p) = 255
        Next
        ReDim new_save_RF_LOG_time(n - 1), old_save_RF_LOG_time(n - 1)
        list_measTime = New List(Of String)
        For g As Integer = 0 To n - 1
            Dim nodo As Struct_info_NET = Info_NET(matr, indirizzi(g))
            Dim ind As String = "<" & String.Format("{0:000}", indirizzi(g)) & ">"
            If indirizzi(g) <= 127 AndAlso cmbRF(g).SelectedIndex >= 0 Then send_all_rf(indirizzi(g)) = CByte(cmbRF(g).SelectedIndex)
            old_save_RF_LOG_time(g).InstrName = nodo.InstrType & "_" & nodo.MacAddress
            old_save_RF_LOG_time(g).RF_Log_Time = TestoTabella(Val(nodo.RF_Log_Time))
            new_save_RF_LOG_time(g).InstrName = old_save_RF_LOG_time(g).InstrName
            new_save_RF_LOG_time(g).RF_Log_Time = TestoTabella(cmbRF(g).SelectedIndex)
            new_save_RF_LOG_time(g).fg_RF_Log_Time = cmbRF(g).SelectedIndex <> Val(nodo.RF_Log_Time)
            If new_save_RF_LOG_time(g).fg_RF_Log_Time Then rf_modificato = True
            If cmbMeas(g).SelectedIndex >= 0 AndAlso cmbMeas(g).SelectedIndex <> Val(nodo.Meas_Time) Then
                list_measTime.Add(ind & "LT;" & String.Format("{0:000}", cmbMeas(g).SelectedIndex))
                lblColor2(g).Visible = True
            End If
            If cmbStato(g).SelectedIndex <> If(nodo.LogStatus = "0", 0, 1) Then
                list_measTime.Add(ind & "LS;" & cmbStato(g).SelectedIndex)
                lblColor3(g).Visible = True
            End If
            If cmbModo(g).SelectedIndex <> If(nodo.LogMode = "1", 1, 0) Then
                list_measTime.Add(ind & "LM;" & cmbModo(g).SelectedIndex)
                lblColor4(g).Visible = True
            End If
        Next
        fg_req_allED_rf_log_interval = If(rf_modificato, 0, -1)
        fg_req_allED_meas_log = If(list_measTime.Count > 0, 0, -1)
        Button_Apply.Enabled = False
        SetAllED_state = 0
    End Sub

    Private Function TestoTabella(indice As Integer) As String
        If table_RFTime Is Nothing OrElse indice < 0 OrElse indice >= table_RFTime.Length Then Return ""
        Return table_RFTime(indice).Trim
    End Function

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
