Imports System.IO
Imports System.Xml

''' <summary>
''' Monitor setup: the channels of the network (monitor_menu_&lt;MAC&gt;.xml, written by
''' CreoListaReteXML: a folder per device "TYPE_mac", a record per channel "chNN Mxxx - name")
''' shown as a tree with check boxes. Save writes the checked channels to
''' monitor_menu_&lt;MAC&gt;.txt, one "folder\record" a line, the list ImpostaMonitor and
''' FormStartStopMonitor open a chart for each.
''' </summary>
Public Class FormMonitorSetup

    Private Function FileMonitor(estensione As String) As String
        Return DirectoryIni & "monitor_menu_" & Info_AP(matr).MacAddress & estensione
    End Function

    Private Sub FormMonitorSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(1547)
        Button_Save.Text = StringaTesto(2468)
        Button_Exit.Text = StringaTesto(1007)
        TreeView1.Nodes.Clear()
        If Not File.Exists(FileMonitor(".xml")) Then Exit Sub
        Dim scelti As New List(Of String)
        If File.Exists(FileMonitor(".txt")) Then
            For Each riga As String In File.ReadAllLines(FileMonitor(".txt"))
                scelti.Add(riga.Trim)
            Next
        End If
        Dim doc As New XmlDocument
        doc.Load(FileMonitor(".xml"))
        For Each cartella As XmlNode In doc.SelectNodes("/root/folder")
            Dim nodo As TreeNode = TreeView1.Nodes.Add(cartella.Attributes("title").Value)
            For Each record As XmlNode In cartella.SelectNodes("record")
                Dim canale As TreeNode = nodo.Nodes.Add(record.Attributes("title").Value)
                canale.Checked = scelti.Contains(nodo.Text & "\" & canale.Text)
            Next
        Next
        TreeView1.ExpandAll()
    End Sub

    Private Sub TreeView1_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterCheck
        ReinizializzaTimeoutScreenSaver()
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        For Each canale As TreeNode In e.Node.Nodes
            canale.Checked = e.Node.Checked
        Next
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        Dim righe As New List(Of String)
        For Each nodo As TreeNode In TreeView1.Nodes
            For Each canale As TreeNode In nodo.Nodes
                If canale.Checked Then righe.Add(nodo.Text & "\" & canale.Text)
            Next
        Next
        File.WriteAllText(FileMonitor(".txt"), String.Join(vbCrLf, righe))
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
