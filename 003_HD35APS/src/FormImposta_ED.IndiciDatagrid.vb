' Edits the list of channels to be measured for one instrument and opens setup pages behind
' password checks. ListBox1 holds the channels that can be added and ListBox3 holds the chosen
' ones, each as text with a channel number between "[" and "]". The number of measurements is
' shared through Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali: channels 192 to 254 count as
' two, and all others count as one. Every change sets fg_modify_channel_meas to 0 and
' fg_modifyvalue_ED to True, enables Button_Apply and shows PictureBox10B_1, and
' ScriviIndiciDatagrid then renumbers the rows. For six InstrModel values, the first four rows of
' ListBox3 are fixed.
Imports System.Data.OleDb


Imports tcpClientTesto
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Net.Sockets
Partial Public Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens page 10 only after every password step the configuration flags require has returned 0,
    ''' followed by a final password dialog whose result picks whether TableLayoutPanel5B_1 is
    ''' editable.
    ''' </summary>
    Private Sub Panel10A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel10A.Click, PictureBox10A.Click, Label10A.Click
        ReinizializzaTimeoutScreenSaver()
        ' Any SetED_state other than -1 blocks navigation with a warning, before any password
        ' dialog is shown.
        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        If fg_CFR21_IxteNix = True Then
            ' Presetting -2 means the step fails unless the dialog sets fg_verify_Password to 0,
            ' so closing it without a result is treated as a refusal.
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then  'solo se setata
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        ' Preset to -1 so that only a result of 0 or 1 from the dialog opens the page; any other
        ' value, including the unchanged -1, leaves the form as it is with no message.
        fg_verify_Password = -1
        Form_Request_Password.ShowDialog()

        ' Result 0 opens the page with TableLayoutPanel5B_1 disabled and result 1 opens it
        ' enabled, so the same page serves both access levels.
        Select Case fg_verify_Password
            Case 0
                TableLayoutPanel5B_1.Enabled = False
                Seleziona(10)
            Case 1
                TableLayoutPanel5B_1.Enabled = True
                Seleziona(10)
        End Select

    End Sub


    ''' <summary>
    ''' Same gating as Panel10A_Click, leading to page 11; with result 1 it also hides Panel5B_11
    ''' before enabling TableLayoutPanel5B_1.
    ''' </summary>
    Private Sub Panel11A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel11A.Click, PictureBox11A.Click, Label11A.Click
        ReinizializzaTimeoutScreenSaver()
        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If fg_CFR21_part11 = True Then  'solo se setata
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        fg_verify_Password = -1
        Form_Request_Password.ShowDialog()

        Select Case fg_verify_Password
            Case 0
                TableLayoutPanel5B_1.Enabled = False
                Seleziona(11)
            Case 1
                Panel5B_11.Visible = False
                TableLayoutPanel5B_1.Enabled = True
                Seleziona(11)
        End Select

    End Sub


    ''' <summary>
    ''' Page 12 only needs SetED_state to be -1 and asks for no password.
    ''' </summary>
    Private Sub Panel20A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel20A.Click, PictureBox20A.Click, Label20A.Click
        ReinizializzaTimeoutScreenSaver()
        If SetED_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If

        Seleziona(12)

    End Sub

    ''' <summary>
    ''' Copies each selected ListBox1 entry into ListBox3 unless an equal channel is already there,
    ''' checking capacity against the instrument's maximum for each entry.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button33.Click
        ReinizializzaTimeoutScreenSaver()
        Dim NumeroMisureAttuali As Integer
        Dim NumeroMaxMisureSupportabili As Integer
        ' Both values are read once into locals; the running count is written back after each
        ' added entry.
        NumeroMaxMisureSupportabili = Info_NET(matr, IndirizzoSetup).NumeroMaxMisureSupportabili

        NumeroMisureAttuali = Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali


        For i = 0 To ListBox1.Items.Count - 1
            If ListBox1.GetSelected(i) = True Then
                Dim stringa As String = ListBox1.Items(i).ToString
                Dim Trovata As Boolean = False
                If stringa <> "" Then
                    For j = 0 To ListBox3.Items.Count - 1
                        Dim stringa0 As String = ListBox3.Items(j).ToString
                        ' Split("[")(1) is the text between the first and second "[", so "   2
                        ' [12] T" and "   7  [12] T" both compare as "12] T" and the leading
                        ' position number is ignored.
                        If stringa0 = stringa OrElse (stringa0.Contains("[") AndAlso stringa.Contains("[") AndAlso stringa0.Split("["c)(1).Trim = stringa.Split("["c)(1).Trim) Then
                            ' An entry containing "[255]" never counts as already present, so that
                            ' channel may be added more than once. Any other match of the text
                            ' from the first "[" on skips the item, whatever its position prefix.
                            If (ListBox3.Items(j).ToString.Contains("[255]")) Then
                            Else
                                Trovata = True
                            End If
                            Exit For
                        End If
                    Next
                End If

                If Trovata = False Then
                    Dim split() = stringa.Split("]"c)
                    Dim stringa0 As String = split(0)

                    Dim split0() = stringa0.Split("["c)
                    ' The channel number is the text between the first "[" and the first "]"; for
                    ' "   3  [200] X" it is 200, so each entry must carry a numeric value there or
                    ' Convert.ToInt16 throws.
                    Dim NumCanaleDaVerificare As Int16 = Convert.ToInt16(split0(1).Trim)

                    ' A double channel is accepted while the count is below the maximum and adds
                    ' 2. With a maximum of 10 and a count of 9 it is accepted, and the count
                    ' becomes 11.
                    If (NumCanaleDaVerificare >= 192 And NumCanaleDaVerificare < 255) Then ' canale doppio
                        If (NumeroMisureAttuali < NumeroMaxMisureSupportabili) Then
                            NumeroMisureAttuali = NumeroMisureAttuali + 2
                            ListBox3.Items.Add(stringa)
                        Else
                            ' Leaving here skips the renumbering at the end. Entries added earlier
                            ' in this click stay in ListBox3 with their count already stored.
                            MessageBox.Show(StringaTesto(3508), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                    Else
                        ' A single channel is accepted while the count is at most the maximum, so
                        ' the count can reach maximum + 1. With a maximum of 10, a count of 10
                        ' becomes 11.
                        If (NumeroMisureAttuali < (NumeroMaxMisureSupportabili + 1)) Then
                            NumeroMisureAttuali = NumeroMisureAttuali + 1
                            ListBox3.Items.Add(stringa)
                        Else
                            MessageBox.Show(StringaTesto(3508), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If


                    ' Storing after each entry keeps Info_NET in step with ListBox3 even if a
                    ' later entry ends the loop early.
                    Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = NumeroMisureAttuali
                    fg_modify_channel_meas = 0
                    Button_Apply.Enabled = True
                    fg_modifyvalue_ED = True
                    PictureBox10B_1.Visible = True
                End If
            End If
        Next

        ' Renumbers ListBox3 after all additions so the new rows get positions that continue the
        ' list.
        ScriviIndiciDatagrid()

    End Sub

    ''' <summary>
    ''' Rewrites each ListBox3 row containing "[" as its 1-based position followed by "  [" and the
    ''' trimmed text after the first "[". Rows without "[" are left unchanged. Every edit handler
    ''' calls it last.
    ''' </summary>
    Public Sub ScriviIndiciDatagrid()

        Dim stringa2 As String
        For i = 0 To ListBox3.Items.Count - 1
            Dim stringa As String = ListBox3.Items(i).ToString
            If (stringa.Contains("[")) Then
                Dim split() = stringa.Split("["c)
                ' Positions 1 to 9 get three leading spaces and 10 onward get one, so single- and
                ' two-digit numbers line up. Index 0 holding "  8  [ 12] T" becomes "   1  [12]
                ' T".
                If i < 9 Then
                    stringa2 = String.Format("   {0}  [{1}", i + 1, split(1).Trim)
                Else
                    stringa2 = String.Format(" {0}  [{1}", i + 1, split(1).Trim)
                End If
                ListBox3.Items(i) = stringa2
            End If

        Next

    End Sub
    ''' <summary>
    ''' Removes the selected ListBox3 rows and lowers the stored count by 2 for each channel from
    ''' 192 to 254 and by 1 for each other channel.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button36.Click

        ReinizializzaTimeoutScreenSaver()

        If Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Then
            ' Walking from the last index down means RemoveAt only shifts rows that have already
            ' been visited, so the remaining indexes stay valid.
            For j = ListBox3.Items.Count - 1 To 0 Step -1
                ' For these models rows 0 to 3 are never removed, even when they are selected.
                If ListBox3.GetSelected(j) = True And j > 3 Then

                    ' parte degli utenti --------------------
                    If ListBox3.Items(j).ToString <> StringaTesto(1887) Then
                        ' The count is read from Info_NET for each row and written back after it,
                        ' so several removals in one click add up.
                        Dim NumeroMisureAttuali = Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali
                        Dim split() = ListBox3.Items(j).ToString.Split("]"c)
                        Dim stringa As String = split(0)

                        Dim split0() = stringa.Split("["c)
                        Dim NumCanaleDaVerificare As Int16 = Convert.ToInt16(split0(1).Trim)

                        If (NumCanaleDaVerificare >= 192 And NumCanaleDaVerificare < 255) Then ' canale doppio
                            NumeroMisureAttuali = NumeroMisureAttuali - 2
                        Else
                            NumeroMisureAttuali = NumeroMisureAttuali - 1
                        End If

                        ListBox3.Items.RemoveAt(j)

                        Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = NumeroMisureAttuali
                        fg_modify_channel_meas = 0
                        Button_Apply.Enabled = True
                        fg_modifyvalue_ED = True
                        PictureBox10B_1.Visible = True
                    End If
                End If
            Next
            ScriviIndiciDatagrid()

        Else
            For j = ListBox3.Items.Count - 1 To 0 Step -1
                If ListBox3.GetSelected(j) = True Then

                    ' parte degli utenti --------------------
                    If ListBox3.Items(j).ToString <> StringaTesto(1887) Then
                        Dim NumeroMisureAttuali = Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali
                        Dim split() = ListBox3.Items(j).ToString.Split("]"c)
                        Dim stringa As String = split(0)

                        Dim split0() = stringa.Split("["c)
                        Dim NumCanaleDaVerificare As Int16 = Convert.ToInt16(split0(1).Trim)

                        If (NumCanaleDaVerificare >= 192 And NumCanaleDaVerificare < 255) Then ' canale doppio
                            NumeroMisureAttuali = NumeroMisureAttuali - 2
                        Else
                            NumeroMisureAttuali = NumeroMisureAttuali - 1
                        End If

                        ListBox3.Items.RemoveAt(j)

                        Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = NumeroMisureAttuali
                        fg_modify_channel_meas = 0
                        Button_Apply.Enabled = True
                        fg_modifyvalue_ED = True
                        PictureBox10B_1.Visible = True
                    End If
                End If
            Next
            ScriviIndiciDatagrid()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds ListBox3 from scratch with ListBox1's entries in order, starting from a count of 0
    ''' and stopping at the first entry that does not fit. Entries are not checked for duplicates.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button35.Click

        Dim NumeroMisureAttuali As Integer
        Dim NumeroMaxMisureSupportabili As Integer

        ReinizializzaTimeoutScreenSaver()

        NumeroMaxMisureSupportabili = Info_NET(matr, IndirizzoSetup).NumeroMaxMisureSupportabili

        ListBox3.Items.Clear()
        Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = 0
        NumeroMisureAttuali = Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali

        For i = 0 To ListBox1.Items.Count - 1

            Dim split() = ListBox1.Items(i).ToString.Split("]"c)
            Dim stringa As String = split(0)

            Dim split0() = stringa.Split("["c)
            Dim NumCanaleDaVerificare As Int16 = Convert.ToInt16(split0(1).Trim)

            If (NumCanaleDaVerificare >= 192 And NumCanaleDaVerificare < 255) Then ' canale doppio
                ' A double channel fits while the count is below the maximum. With a maximum of 4
                ' and entries single, single, double, single, the count goes 1, 2, 4, 5.
                If (NumeroMisureAttuali > NumeroMaxMisureSupportabili - 1) Then
                    Exit For
                Else
                    ListBox3.Items.Add(ListBox1.Items(i).ToString)
                    NumeroMisureAttuali = NumeroMisureAttuali + 2
                End If

            Else

                If (NumeroMisureAttuali > NumeroMaxMisureSupportabili) Then
                    Exit For
                Else
                    ListBox3.Items.Add(ListBox1.Items(i).ToString)
                    NumeroMisureAttuali = NumeroMisureAttuali + 1
                End If
            End If


            ' Stops once the count reaches maximum + 1, the same ceiling that Button33_Click
            ' allows. In the example above it stops at 5 after the fourth entry.
            If (NumeroMisureAttuali >= NumeroMaxMisureSupportabili + 1) Then Exit For
        Next
        Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = NumeroMisureAttuali
        fg_modify_channel_meas = 0
        Button_Apply.Enabled = True
        fg_modifyvalue_ED = True
        PictureBox10B_1.Visible = True
        ScriviIndiciDatagrid()
    End Sub

    ''' <summary>
    ''' Clears the chosen channels. For the six listed models the first four rows are kept, and for
    ''' all other models every row is removed.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button34.Click

        ReinizializzaTimeoutScreenSaver()

        If Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Then
            If ListBox3.Items.Count > 4 Then    'modello hd35edm
                ' Removing from the end down to index 4 keeps rows 0 to 3 in place.
                For j = ListBox3.Items.Count - 1 To 4 Step -1

                    ListBox3.Items.RemoveAt(j)
                Next


                ' The stored count is set to 4, one for each kept row. The change flags are set
                ' only when rows were actually removed.
                Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = 4
                fg_modify_channel_meas = 0
                Button_Apply.Enabled = True
                fg_modifyvalue_ED = True
                PictureBox10B_1.Visible = True

            End If
            ScriviIndiciDatagrid()

        Else
            If ListBox3.Items.Count > 0 Then    'modello hd35edm

                ListBox3.Items.Clear() 'cancella tutto

                Info_NET(matr, IndirizzoSetup).NumeroMisureAttuali = 0
                fg_modify_channel_meas = 0
                Button_Apply.Enabled = True
                fg_modifyvalue_ED = True
                PictureBox10B_1.Visible = True

            End If
            ScriviIndiciDatagrid()

        End If

    End Sub

    ''' <summary>
    ''' Moves the first selected ListBox3 row up by one position and keeps it selected.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button32.Click

        ReinizializzaTimeoutScreenSaver()

        If Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Then
            If ListBox3.Items.Count > 4 Then    'modello hd35edm
                Dim AppoggioRow As String = ""
                Dim Trovata As Boolean = False
                Dim Indice As Integer
                ' Starting the search at row 5 means the highest a row can move is index 4, so it
                ' never enters the four fixed rows; a selected row 4 or lower is ignored.
                For Riga = 5 To ListBox3.Items.Count - 1
                    If ListBox3.GetSelected(Riga) Then

                        Trovata = True
                        AppoggioRow = ListBox3.Items(Riga).ToString
                        Indice = Riga
                        Exit For
                    End If
                Next
                If Trovata = True Then
                    If Indice > 0 Then


                        ' Removing and then inserting one index earlier swaps the row with the one
                        ' above it, and SetSelected keeps the moved row selected for the next
                        ' click.
                        ListBox3.Items.RemoveAt(Indice)
                        ListBox3.Items.Insert(Indice - 1, AppoggioRow)
                        ListBox3.SetSelected(Indice - 1, True)

                        fg_modify_channel_meas = 0
                        Button_Apply.Enabled = True
                        fg_modifyvalue_ED = True
                        PictureBox10B_1.Visible = True

                    End If
                End If
            End If
            ScriviIndiciDatagrid()
        Else
            ' Without fixed rows any row except the first can move up, and the Indice > 0 test
            ' leaves row 0 where it is.
            If ListBox3.Items.Count > 1 Then    'modello hd35edm
                Dim AppoggioRow As String = ""
                Dim Trovata As Boolean = False
                Dim Indice As Integer
                For Riga = 0 To ListBox3.Items.Count - 1
                    If ListBox3.GetSelected(Riga) Then

                        Trovata = True
                        AppoggioRow = ListBox3.Items(Riga).ToString
                        Indice = Riga
                        Exit For
                    End If
                Next
                If Trovata = True Then
                    If Indice > 0 Then


                        ListBox3.Items.RemoveAt(Indice)
                        ListBox3.Items.Insert(Indice - 1, AppoggioRow)
                        ListBox3.SetSelected(Indice - 1, True)

                        fg_modify_channel_meas = 0
                        Button_Apply.Enabled = True
                        fg_modifyvalue_ED = True
                        PictureBox10B_1.Visible = True

                    End If
                End If
            End If
            ScriviIndiciDatagrid()
        End If

    End Sub

    ''' <summary>
    ''' Moves the first selected ListBox3 row down by one position and keeps it selected. For the
    ''' six listed models rows 0 to 3 are never moved.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button31.Click
        ReinizializzaTimeoutScreenSaver()

        If Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Then
            If ListBox3.Items.Count > 1 Then    'modello hd35edm
                Dim AppoggioRow As String = ""
                Dim Trovata As Boolean = False
                Dim Indice As Integer
                ' The search starts at row 4, so a selection inside the fixed rows is ignored even
                ' though the outer test only needs two rows.
                For Riga = 4 To ListBox3.Items.Count - 1
                    If ListBox3.GetSelected(Riga) Then

                        Trovata = True
                        AppoggioRow = ListBox3.Items(Riga).ToString
                        Indice = Riga
                        Exit For
                    End If
                Next
                If Trovata = True Then
                    ' The last row has nowhere to go, so it stays in place and no flags change.
                    If Indice < ListBox3.Items.Count - 1 Then


                        ListBox3.Items.RemoveAt(Indice)
                        ListBox3.Items.Insert(Indice + 1, AppoggioRow)
                        ListBox3.SetSelected(Indice + 1, True)
                        ' A successful move down also enables Button18, which moving up does not
                        ' do.
                        Button18.Enabled = True
                        fg_modify_channel_meas = 0
                        Button_Apply.Enabled = True
                        fg_modifyvalue_ED = True
                        PictureBox10B_1.Visible = True

                    End If
                End If
            End If

            ScriviIndiciDatagrid()
        Else
            If ListBox3.Items.Count > 1 Then    'modello hd35edm
                Dim AppoggioRow As String = ""
                Dim Trovata As Boolean = False
                Dim Indice As Integer
                For Riga = 0 To ListBox3.Items.Count - 1
                    If ListBox3.GetSelected(Riga) Then

                        Trovata = True
                        AppoggioRow = ListBox3.Items(Riga).ToString
                        Indice = Riga
                        Exit For
                    End If
                Next
                If Trovata = True Then
                    If Indice < ListBox3.Items.Count - 1 Then


                        ListBox3.Items.RemoveAt(Indice)
                        ListBox3.Items.Insert(Indice + 1, AppoggioRow)
                        ListBox3.SetSelected(Indice + 1, True)
                        Button18.Enabled = True
                        fg_modify_channel_meas = 0
                        Button_Apply.Enabled = True
                        fg_modifyvalue_ED = True
                        PictureBox10B_1.Visible = True

                    End If
                End If
            End If

            ScriviIndiciDatagrid()
        End If

    End Sub

End Class
