''' <summary>
''' Layout of the main grid for the connected access point: which columns are shown and in which
''' order (SetupView&lt;MAC&gt;.txt, one "StringaTesto(n)" line per column, taken from table_field),
''' which nodes (DevicesList&lt;MAC&gt;.txt, "Type_MAC" lines) and which groups
''' (GroupsList&lt;MAC&gt;.txt). Apply writes the three files and has MDIParent1.VisibleDataGridView
''' apply them.
''' </summary>
Public Class FormGruppi

    ''' <summary>
    ''' This runs parallel to CheckedListBox_colonne. Item i shows the translated text of
    ''' voci_colonne(i), and Apply maps the checked indices back to the raw "StringaTesto(n)" lines.
    ''' </summary>
    Private ReadOnly voci_colonne As New List(Of String)

    ''' <summary>
    ''' There is one file per access point, named after the MAC of Info_AP(matr), for example
    ''' "SetupView" &amp; MAC &amp; ".txt" inside DirectoryIni.
    ''' </summary>
    Private Function NomeFile(tipo As String) As String
        Return DirectoryIni & tipo & Info_AP(matr).MacAddress & ".txt"
    End Function

    ''' <summary>
    ''' Lines are trimmed and blank ones dropped. A missing file gives an empty list, which for
    ''' devices and groups means that all are checked.
    ''' </summary>
    Private Function LeggiRighe(tipo As String) As List(Of String)
        Dim righe As New List(Of String)
        If System.IO.File.Exists(NomeFile(tipo)) Then
            For Each r As String In System.IO.File.ReadAllLines(NomeFile(tipo), System.Text.Encoding.UTF8)
                If r.Trim <> "" Then righe.Add(r.Trim)
            Next
        End If
        Return righe
    End Function

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormGruppi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Me.Text = StringaTesto(4704)
        Label1.Text = StringaTesto(4705)
        Label2.Text = StringaTesto(2008)
        Label3.Text = StringaTesto(2011)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)

        ' Columns: those of the file first, in its order, then the others of table_field unticked.
        Dim colonne As List(Of String) = LeggiRighe("SetupView")
        voci_colonne.Clear()
        CheckedListBox_colonne.Items.Clear()
        voci_colonne.AddRange(colonne)
        ' When table_field is Nothing, only the columns from the file are offered.
        If table_field IsNot Nothing Then
            For Each c As String In table_field
                If c IsNot Nothing AndAlso c.Trim <> "" AndAlso Not voci_colonne.Contains(c.Trim) Then voci_colonne.Add(c.Trim)
            Next
        End If
        For Each c As String In voci_colonne
            ' Each entry must read "StringaTesto(n)" with an integer n. For example,
            ' "StringaTesto(2008)" becomes 2008 and shows its text. Any other form makes CInt
            ' throw, and the form fails to load. Only the columns from the file start ticked.
            CheckedListBox_colonne.Items.Add(StringaTesto(CInt(c.Replace("StringaTesto(", "").Replace(")", "").Trim)), colonne.Contains(c))
        Next

        Dim dispositivi As List(Of String) = LeggiRighe("DevicesList")
        Dim gruppi As List(Of String) = LeggiRighe("GroupsList")
        CheckedListBox_dispositivi.Items.Clear()
        CheckedListBox_gruppi.Items.Clear()
        ' All 255 node slots of the connected access point are scanned, and only Present ones are
        ' listed. An empty DevicesList ticks every device; otherwise only the devices named in it
        ' are ticked.
        For j As Integer = 0 To 254
            If Info_NET(matr, j).Present Then
                Dim nome As String = Info_NET(matr, j).InstrType & "_" & Info_NET(matr, j).MacAddress
                CheckedListBox_dispositivi.Items.Add(nome, dispositivi.Count = 0 OrElse dispositivi.Contains(nome))
                Dim gruppo As String = Info_NET(matr, j).GroupName
                ' Each group name is listed once, with its tick set when the first device carrying
                ' it is met.
                If Not CheckedListBox_gruppi.Items.Contains(gruppo) Then
                    CheckedListBox_gruppi.Items.Add(gruppo, gruppi.Count = 0 OrElse gruppi.Contains(gruppo))
                End If
            End If
        Next
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        Dim colonne As New System.Text.StringBuilder, dispositivi As New System.Text.StringBuilder, gruppi As New System.Text.StringBuilder
        ' CheckedIndices follows list order, so the file keeps the order shown. Unticked columns
        ' are dropped from it.
        For Each i As Integer In CheckedListBox_colonne.CheckedIndices
            colonne.Append(voci_colonne(i) & vbCrLf)
        Next
        For Each d As Object In CheckedListBox_dispositivi.CheckedItems
            dispositivi.Append(d.ToString & vbCrLf)
        Next
        For Each g As Object In CheckedListBox_gruppi.CheckedItems
            gruppi.Append(g.ToString & vbCrLf)
        Next
        ' All three files are rewritten. If nothing is ticked in a list, its file is empty, and
        ' the next Load then ticks every device or group but no column.
        System.IO.File.WriteAllText(NomeFile("SetupView"), colonne.ToString, System.Text.Encoding.UTF8)
        System.IO.File.WriteAllText(NomeFile("DevicesList"), dispositivi.ToString, System.Text.Encoding.UTF8)
        System.IO.File.WriteAllText(NomeFile("GroupsList"), gruppi.ToString, System.Text.Encoding.UTF8)
        ' This is called only after all three files are written, since it applies what they hold.
        MDIParent1.VisibleDataGridView()
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
