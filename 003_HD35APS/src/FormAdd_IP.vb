''' <summary>
''' Asks for one IP address and adds it, as "a.b.c.d", to the list of enabled addresses of
''' FormImposta_APW (ListBox1); FormImposta_APW.Config_all_IPaddr turns the list into send_all_ip on
''' Apply. Form_Add_IP_prioritario does the same for the priority list.
''' </summary>
Public Class FormAdd_IP

    ''' <summary>The list of FormImposta_APW that receives the address.</summary>
    Protected Overridable Function ListaIndirizzi() As ListBox
        Return FormImposta_APW.ListBox1
    End Function

    Private Sub FormAdd_IP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Button_Exit.Text = StringaTesto(1007)
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ReinizializzaTimeoutScreenSaver()
        Dim ip As String = IP_0.Value & "." & IP_1.Value & "." & IP_2.Value & "." & IP_3.Value
        If Not ListaIndirizzi().Items.Contains(ip) Then ListaIndirizzi().Items.Add(ip)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
