<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_AL
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2B_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so a new field named ComboBox2B_1 would clash
    ''' with this one even though the casing differs.
    ''' </summary>
    Friend WithEvents comboBox2B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2B_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2B_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2B_1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2B_5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2B_2 As System.Windows.Forms.Button
    Friend WithEvents Label2B_5 As System.Windows.Forms.Label
    Friend WithEvents Label3B_1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3B_1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Not a control and not WithEvents. It is 0 until some code assigns it, so any logic that
    ''' reads it before that point sees 0.
    ''' </summary>
    Private addrSetup As Integer

    ''' <summary>
    ''' Hides the green change markers; each is shown again when its field is changed.
    ''' </summary>
    Public Sub Reset_BackColor()
        PictureBox2B_1.Visible = False
        PictureBox2B_2.Visible = False
        PictureBox2B_3.Visible = False
        PictureBox2B_5.Visible = False
        PictureBox3B_1.Visible = False
        PictureBox4B_13.Visible = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox8B_1.Visible = False
        PictureBox8B_2.Visible = False
        PictureBox8B_3.Visible = False
        PictureBox8B_4.Visible = False
        PictureBox8B_5.Visible = False
        PictureBox8B_6.Visible = False
        PictureBox8B_7.Visible = False
        PictureBox8B_8.Visible = False
        PictureBox8B_9.Visible = False
        PictureBox8B_10.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the address list: the device's current address first, then each address 1..254 that no
    ''' present device uses; as a member of the access point's network (RadioButton2B_4) only those
    ''' inside its Modbus_startAddr..Modbus_endAddr range and other than its own Modbus_Addr.
    ''' </summary>
    Public Sub LoadAdressID()
        comboBox2B_1.Items.Clear()
        Try
            comboBox2B_1.Items.Add(String.Format("{0:000}", CInt(IndirizzoSetup)))
            For addr As Integer = 1 To 254
                Dim usato As Boolean = False
                For i As Integer = 1 To 255
                    If Info_NET(matr, i).Present = True AndAlso addr = CInt(Info_NET(matr, i).AddrID) Then
                        usato = True
                        Exit For
                    End If
                Next i
                If usato Then Continue For
                If RadioButton2B_4.Checked = True Then
                    If addr < Info_AP(matr).Modbus_startAddr Or addr > Info_AP(matr).Modbus_endAddr Or addr = Info_AP(matr).Modbus_Addr Then Continue For
                End If
                comboBox2B_1.Items.Add(String.Format("{0:000}", addr))
            Next addr
        Catch ex As Exception
        End Try
        If comboBox2B_1.Items.Count > 0 Then comboBox2B_1.Text = comboBox2B_1.Items(0)
    End Sub
End Class
