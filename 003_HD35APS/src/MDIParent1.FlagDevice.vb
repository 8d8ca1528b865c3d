' Turns the first selected row of the main grid into status icons in the form's picture boxes.
' FlagDevice reads that row's instrument type, connection, battery, measurement alarm, signal, RF
' alarm and logging cells in turn, and picks an image from ImageList1 or ImageList2 for each one.
' BuzzStatus sets the buzzer icon from an integer code rather than from the grid. Both methods
' rely on the fixed index layout of the two image lists. FlagDevice needs at least one selected
' row, because it reads SelectedRows(0).
Imports System.Math
Imports DundasWinGauge
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.IO.Ports
Imports MySql.Data.MySqlClient
Imports tcpServer
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports System.Net.Mail
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    '''  •	Description : Metodo che in base al tipo di strumento:
    '''   "AP"-->Nel caso di strumento AP setto l'immagine che identifica il tipo strumento con quella relativa all'AP.
    '''   "ED"-->Nel caso di strumento ED setto l'immagine che identifica il tipo strumento con quella relativa all'ED.
    '''   "RE"-->Nel caso di strumento RE setto l'immagine che identifica il tipo strumento con quella relativa al RE.
    '''  </summary>
    Private Sub FlagDevice()
        ' The three known types "AP", "ED" and "RE" all get image 0, and any other type gets image
        ' 22.
        Select Case CStr(dataGridView_Principale.SelectedRows(0).Cells("InstrType").Value)
            Case "AP"
                PictureBox2.Image = ImageList1.Images(0)
            Case "ED"
                PictureBox2.Image = ImageList1.Images(0)
            Case "RE"
                PictureBox2.Image = ImageList1.Images(0)
            Case Else
                PictureBox2.Image = ImageList1.Images(22)

        End Select
        ' The cells read here with ToString must hold a value. An unmatched status text falls back
        ' to image 22, the same fallback the instrument type uses.
        Select Case dataGridView_Principale.SelectedRows(0).Cells("ConnStatus").Value.ToString()
            Case "CONN"
                PictureBox3.Image = ImageList1.Images(2)
            Case "DISC"
                PictureBox3.Image = ImageList1.Images(3)
            Case "INIT ON"
                PictureBox3.Image = ImageList1.Images(4)
            Case "INIT NO"
                PictureBox3.Image = ImageList1.Images(5)
            Case "MISSION"
                PictureBox3.Image = ImageList1.Images(6)
            Case "INIT OK"
                PictureBox3.Image = ImageList1.Images(7)
            Case Else
                PictureBox3.Image = ImageList1.Images(22)
        End Select
        ' Battery level "0" to "4" map to images 10, 11, 8, 9 and 28, so the indexes don't rise
        ' with the level. Any other text shows the same image as "0".
        Select Case dataGridView_Principale.SelectedRows(0).Cells("Battery_Lev").Value.ToString()
            Case "0"
                PictureBox4.Image = ImageList1.Images(10)
            Case "1"
                PictureBox4.Image = ImageList1.Images(11)
            Case "2"
                PictureBox4.Image = ImageList1.Images(8)
            Case "3"
                PictureBox4.Image = ImageList1.Images(9)
            Case "4"
                PictureBox4.Image = ImageList1.Images(28)
            Case Else
                PictureBox4.Image = ImageList1.Images(10)
        End Select

        ' The alarm text is compared with a dictionary string, so the cell must hold exactly that
        ' localized text to get image 19.
        Select Case dataGridView_Principale.SelectedRows(0).Cells("Meas_Alarm").Value.ToString()
            Case Dizionario.StringaTesto(2156)
                PictureBox9.Image = ImageList1.Images(19)
            Case Else
                PictureBox9.Image = ImageList1.Images(20)
        End Select

        Select Case dataGridView_Principale.SelectedRows(0).Cells("Sign_Level").Value.ToString()
            Case "0"
                ' At signal level "0", the RF alarm cell decides the icon: text 1087 gives
                ' ImageList2 image 0, and anything else gives image 8.
                If dataGridView_Principale.SelectedRows(0).Cells("RF_Alarm").Value = Dizionario.StringaTesto(1087) Then
                    PictureBox7.Image = ImageList2.Images(0)
                Else
                    PictureBox7.Image = ImageList2.Images(8)
                End If
            ' Levels "1" to "7" use the ImageList2 image with the same index, so "5" shows image
            ' 5. Unknown text shows image 0.
            Case "1"
                PictureBox7.Image = ImageList2.Images(1)
            Case "2"
                PictureBox7.Image = ImageList2.Images(2)
            Case "3"
                PictureBox7.Image = ImageList2.Images(3)
            Case "4"
                PictureBox7.Image = ImageList2.Images(4)
            Case "5"
                PictureBox7.Image = ImageList2.Images(5)
            Case "6"
                PictureBox7.Image = ImageList2.Images(6)
            Case "7"
                PictureBox7.Image = ImageList2.Images(7)
            Case Else
                PictureBox7.Image = ImageList2.Images(0)
        End Select

        ' LogMode is only checked when LogStatus equals dictionary text 1738. In that case text
        ' 1735 gives image 16 and any other mode gives 15.
        Select Case dataGridView_Principale.SelectedRows(0).Cells("LogStatus").Value.ToString()
            Case Dizionario.StringaTesto(1738)
                Select Case dataGridView_Principale.SelectedRows(0).Cells("LogMode").Value.ToString()
                    Case Dizionario.StringaTesto(1735)
                        PictureBox8.Image = ImageList1.Images(16)
                    Case Else
                        PictureBox8.Image = ImageList1.Images(15)
                End Select
            Case Else
                PictureBox8.Image = ImageList1.Images(22)
        End Select

    End Sub
    ''' <summary>
    ''' Status 1 shows image 14. Both 0 and every other value show image 18.
    ''' </summary>
    Private Sub BuzzStatus(ByVal status As Integer)
        Select Case status
            Case 0
                PictureBox11.Image = ImageList1.Images(18)

            Case 1
                PictureBox11.Image = ImageList1.Images(14)
            Case Else
                PictureBox11.Image = ImageList1.Images(18)
        End Select
    End Sub

End Class
