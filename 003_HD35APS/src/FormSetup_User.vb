' Lists MySQL databases whose names begin with "ap_" as tree roots, each with its "ed_" tables as
' children, and loads the members_rev1 table of hd35ap_s into a DataSet. Loading and the Reload
' button both run CaricaLabel, which sets captions, recreates the name lists, queries the server
' through the shared MySQL_Connection and fills the tree, and then LeggiInfo_SetupUser, which
' disables the three command buttons. The shared flag fg_load_setupUSER is raised during this work
' so that CheckBox1's handler leaves the tree alone while it is built. Each button click and each
' resize or move restarts the screen-saver countdown, and closing asks for confirmation while
' fg_modifyvalue_Setup_User is set.
Imports MySql.Data.MySqlClient

Public Class FormSetup_User
    ''' <summary>
    ''' Handling both Resize and Move means that dragging or resizing the window counts as activity
    ''' for the screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
    Private Sub FormSetup_User_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim ANSWER As DialogResult
        ' The prompt appears only while fg_modifyvalue_Setup_User is True; CaricaLabel sets it
        ' False, so right after a load or reload the form closes without asking.
        If fg_modifyvalue_Setup_User = True Then
            ' Button3, Cancel, is the default, so pressing Enter keeps the form open; Yes only
            ' disables Apply before the close goes on, and No closes with no further step.
            ANSWER = MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If ANSWER = DialogResult.Cancel Then
                e.Cancel = True
            ElseIf ANSWER = DialogResult.Yes Then
                Button_Apply.Enabled = False
            End If
        End If
    End Sub
    Private Sub FormSetup_User_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Raised so CheckBox1_CheckedChanged ignores changes during setup; CaricaLabel also lowers
        ' it on return, and the final assignment below leaves it False in either case.
        fg_load_setupUSER = True

        ' Builds a 166 by 26 bordered panel in code, with a 24 by 24 picture at its top-left
        ' corner and a label at x = 26, just past the picture's 24 pixels, then places it inside
        ' PanelUser.
        Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        ' A y of 6 with a 13-pixel height leaves 6 pixels above and 7 below inside the 26-pixel
        ' panel, so the text sits about midway.
        Label1.Location = New System.Drawing.Point(26, 6)
        Label1.Margin = New System.Windows.Forms.Padding(0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(39, 13)
        Label1.TabIndex = 2
        Label1.Text = "Label1"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        PictureBox1.BackColor = System.Drawing.Color.Transparent
        PictureBox1.Location = New System.Drawing.Point(0, 0)
        PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(24, 24)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 1
        PictureBox1.TabStop = False

        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Location = New System.Drawing.Point(0, 0)
        Panel1.Margin = New System.Windows.Forms.Padding(0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(166, 26)
        Panel1.TabIndex = 7

        Panel1.Controls.Add(PictureBox1)
        Panel1.Controls.Add(Label1)
        PanelUser.Controls.Add(Panel1)


        ' CaricaLabel runs first because it rebuilds the lists and the tree; LeggiInfo_SetupUser
        ' then leaves Apply, Reload and Exit disabled.
        CaricaLabel()

        LeggiInfo_SetupUser()

        fg_load_setupUSER = False
    End Sub
    ''' <summary>
    ''' Runs after every load and reload, so the three command buttons start disabled each time; the
    ''' window can still be closed through FormClosing.
    ''' </summary>
    Sub LeggiInfo_SetupUser()
        Button_Apply.Enabled = False
        Button_Reload.Enabled = False
        Button_Exit.Enabled = False

        fg_leggiInfo_SetupUser = 0
    End Sub
    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        Call ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Call ReinizializzaTimeoutScreenSaver()
        ' Apply acts only when SetUSER_state is -1; it disables itself and sets the state to 0, so
        ' further clicks do nothing until the state returns to -1.
        If SetUSER_state = -1 Then
            Button_Apply.Enabled = False
            Call Set_user()
            SetUSER_state = 0
        End If
    End Sub
    Private Sub Set_user()

    End Sub
    Private Sub Button_Reload_Click(sender As Object, e As EventArgs) Handles Button_Reload.Click
        Call ReinizializzaTimeoutScreenSaver()
        ' Repeats the Load sequence without rebuilding Panel1; tree nodes keyed by database and
        ' table names are skipped when already present, so repeating it does not add them twice.
        CaricaLabel()
        LeggiInfo_SetupUser()
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Call ReinizializzaTimeoutScreenSaver()

    End Sub
    Sub CaricaLabel()
        ' Clearing fg_modifyvalue_Setup_User here means a reload discards the pending-change
        ' state, so FormClosing will not prompt until it is set again.
        fg_load_setupUSER = True
        fg_modifyvalue_Setup_User = False

        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)


        listFILES = New List(Of String)
        listLoadFiles = New List(Of String)
        listSaveFiles = New List(Of String)


        Me.ClientSize = New Size(842, 546)

        ' Order matters for the connection: Load_MySQL_devices leaves it on the last "ap_"
        ' database through USE, and Load_MySQL_members then switches it to hd35ap_s with its own
        ' USE.
        Load_MySQL_devices()
        Load_MySQL_members()

        ClearTreeView()
        Populate_User_Nodes()

        fg_leggiInfoUSER = True

        fg_load_setupUSER = False
    End Sub
    Private Sub Load_MySQL_devices()
        listDB = New List(Of String)
        listTABLES = New List(Of String)

        Try
            ' Any failure here lands in the empty Catch, leaving listDB with the names read so
            ' far, and PopulateBase_devices is then not called.
            Dim mysql_cmd As New MySqlCommand("SHOW DATABASES;", MySQL_Connection)
            Dim reader As MySqlDataReader = mysql_cmd.ExecuteReader()

            Do While reader.Read()
                ' Names are lowercased only for the prefix test, so "AP_x" is kept and stored as
                ' "AP_x".
                Dim sd As String = reader.Item(0).ToString()
                If (sd.Trim().ToLowerInvariant().StartsWith("ap_")) Then
                    listDB.Add(sd)
                End If
            Loop
            ' The reader is closed before PopulateBase_devices because that method runs further
            ' commands on the same connection, which allows only one open reader at a time.
            reader.Close()

            Call PopulateBase_devices()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub PopulateBase_devices()
        Dim SubNode As TreeNode
        Dim Node() As TreeNode
        Dim str_key As String

        ' For example, databases AP_One and ap_two, where AP_One has tables ED_Pump and log, give
        ' two roots keyed by their names as stored and one child ed_pump under AP_One; log is
        ' dropped for lacking the prefix.
        Try
            If listDB.Count > 0 Then
                For i As Integer = 0 To listDB.Count - 1
                    ' A per-database Try: if USE or SHOW TABLES fails for one database, its root
                    ' may exist with no tables, and the loop moves on to the next database.
                    Try

                    listTABLES.Clear()

                    str_key = listDB(i)
                    ' Find with searchAllChildren False checks only root nodes, so each database
                    ' key gets a single root even across reloads.
                    Node = TreeView1.Nodes.Find(str_key, False)
                    If Node.GetLength(0) = 0 Then
                        ' Image indexes 0 and 1 are the unselected and selected images of database
                        ' roots; table nodes use 2 and 3.
                        SubNode = TreeView1.Nodes.Add(str_key, listDB(i), 0, 1)
                    End If


                    '-------------
                    Dim mysql_cmd As New MySqlCommand("USE `" & listDB(i).Replace("`", "``") & "`", MySQL_Connection)
                    ' The name is wrapped in backticks with each backtick doubled, so a database
                    ' called a`b becomes `a``b` and stays one identifier; USE switches the shared
                    ' connection for the SHOW TABLES that follows.
                    mysql_cmd.ExecuteNonQuery()
                    mysql_cmd = New MySqlCommand("SHOW TABLES;", MySQL_Connection)
                    Dim reader As MySqlDataReader = mysql_cmd.ExecuteReader()

                    Do While reader.Read()
                        ' Table names are lowercased before storing, so table node keys and texts
                        ' are lowercase while database roots keep the server's case.
                        Dim sd As String = reader.Item(0).ToString().ToLowerInvariant()
                        If sd.StartsWith("ed_") Then
                            listTABLES.Add(sd)
                        End If
                    Loop
                    reader.Close()

                    If listTABLES.Count > 0 Then
                        For k As Integer = 0 To listTABLES.Count - 1
                            If listTABLES(k).ToLowerInvariant().StartsWith("ed_") Then

                                Dim path As String = ""
                                Dim TABLE_name As String = listTABLES(k).ToLowerInvariant().Replace("ed_", "")

                                str_key = listTABLES(k)
                                ' The root is looked up by key, having been found or added above
                                ' for this same name, so the duplicate check covers only that
                                ' database's direct children.
                                Node = TreeView1.Nodes(listDB(i)).Nodes.Find(str_key, False)
                                If Node.GetLength(0) = 0 Then
                                    SubNode = TreeView1.Nodes(listDB(i)).Nodes.Add(str_key, listTABLES(k), 2, 3)
                                End If
                            End If
                        Next
                    End If
                    Catch dbEx As Exception

                    End Try
                Next i
            End If

        Catch ex As Exception

        End Try


        ' The tree is expanded or collapsed here to match CheckBox1, because the checkbox handler
        ' returns early while the load flag is raised.
        If CheckBox1.Checked = True Then
            TreeView1.ExpandAll()
        Else
            TreeView1.CollapseAll()
        End If
        TreeView1.EndUpdate()
        TreeView1.Refresh()

    End Sub
    Private Sub ClearTreeView()

    End Sub
    Sub Populate_User_Nodes()

    End Sub

    ''' <summary>
    ''' Looks for any table in hd35ap_s whose lowercased name starts with "members", but always
    ''' fills from members_rev1, whichever table matched.
    ''' </summary>
    Private Sub Load_MySQL_members()
        Dim dataSet As New System.Data.DataSet()

        Try
            Dim database As String = "hd35ap_s"
            Dim mysql_cmd As New MySqlCommand("USE " & database, MySQL_Connection)
            mysql_cmd.ExecuteNonQuery()
            mysql_cmd = New MySqlCommand("SHOW TABLES;", MySQL_Connection)
            Dim reader As MySqlDataReader = mysql_cmd.ExecuteReader()

            Do While reader.Read()
                Dim sd As String = reader.Item(0).ToString().ToLowerInvariant()
                If (sd.StartsWith("members")) Then
                    ' The reader is closed before Fill because the adapter needs the same
                    ' connection; Exit Do on both paths then avoids calling Read on the closed
                    ' reader.
                    reader.Close()

                    Dim selectQuery As String = "select * from hd35ap_s.members_rev1;"
                    Dim command As New MySqlDataAdapter(selectQuery, MySQL_Connection)
                    Dim commandBuilder = New MySqlCommandBuilder(command)
                    da = New MySqlDataAdapter(selectQuery, MySQL_Connection)
                    cb = New MySqlCommandBuilder(da)

                    Try

                        command.Fill(dataSet)
                        Exit Do
                    Catch myException As System.Exception
                        Exit Do
                    End Try
                End If
            Loop
            ' Reached with the reader still open only when no members table matched and the loop
            ' ran to the end.
            If Not reader.IsClosed Then reader.Close()

            ' With the row count as upper bound, lbl gets one more slot than there are rows: 5
            ' rows give lbl(0) to lbl(5). If nothing matched or Fill failed, the DataSet has no
            ' tables, Tables(0) throws, and the empty outer Catch ends the method with lbl
            ' unchanged.
            ReDim lbl(dataSet.Tables(0).Rows.Count)
            If dataSet.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dataSet.Tables(0).Rows.Count - 1

                Next

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PopulateBase_members()
        Dim SubNode As TreeNode
        Dim Node() As TreeNode
        Dim str_key As String

        ' Builds the tree the same way as PopulateBase_devices, but one Try surrounds the whole
        ' loop, so an error in any database also skips every database after it.
        Try
            For i As Integer = 0 To listDB.Count - 1

                listTABLES.Clear()

                str_key = listDB(i)
                Node = TreeView1.Nodes.Find(str_key, False)
                If Node.GetLength(0) = 0 Then
                    SubNode = TreeView1.Nodes.Add(str_key, listDB(i), 0, 1)
                End If


                '-------------
                Dim mysql_cmd As New MySqlCommand("USE `" & listDB(i).Replace("`", "``") & "`", MySQL_Connection)
                mysql_cmd.ExecuteNonQuery()
                mysql_cmd = New MySqlCommand("SHOW TABLES;", MySQL_Connection)
                Dim reader As MySqlDataReader = mysql_cmd.ExecuteReader()

                Do While reader.Read()

                    Dim sd As String = reader.Item(0).ToString().ToLowerInvariant()
                    If sd.StartsWith("ed_") Then
                        listTABLES.Add(sd)
                    End If
                Loop
                reader.Close()

                If listTABLES.Count > 0 Then
                    For k As Integer = 0 To listTABLES.Count - 1
                        If listTABLES(k).ToLowerInvariant().StartsWith("ed_") Then

                            Dim path As String = ""
                            Dim TABLE_name As String = listTABLES(k).ToLowerInvariant().Replace("ed_", "")

                            str_key = listTABLES(k)
                            Node = TreeView1.Nodes(listDB(i)).Nodes.Find(str_key, False)
                            If Node.GetLength(0) = 0 Then
                                SubNode = TreeView1.Nodes(listDB(i)).Nodes.Add(str_key, listTABLES(k), 2, 3)
                            End If
                        End If
                    Next
                End If

            Next
        Catch ex As Exception

        End Try


        If CheckBox1.Checked = True Then
            TreeView1.ExpandAll()
        Else
            TreeView1.CollapseAll()
        End If
        TreeView1.EndUpdate()
        TreeView1.Refresh()
    End Sub
    Private Sub CheckBox_Tree_User_CheckedChanged(sender As System.Object, e As System.EventArgs)
        If fg_load_setupUSER = True Then Exit Sub
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Ignored while fg_load_setupUSER is True; after loading, a click expands or collapses
        ' every node at once.
        If fg_load_setupUSER = True Then Exit Sub
        If CheckBox1.Checked = True Then
            TreeView1.ExpandAll()
        Else
            TreeView1.CollapseAll()
        End If
    End Sub

    ''' <summary>
    ''' Database names whose trimmed, lowercased form starts with "ap_", kept as the server returned
    ''' them; each one is also the key of a root node.
    ''' </summary>
    Private listDB As List(Of String)
    ''' <summary>
    ''' Reused for each database: cleared, then filled with that database's lowercased "ed_" table
    ''' names.
    ''' </summary>
    Private listTABLES As List(Of String)
    ''' <summary>
    ''' This list and the next two are recreated empty by each CaricaLabel call.
    ''' </summary>
    Private listFILES As List(Of String)
    Private listLoadFiles As List(Of String)
    Private listSaveFiles As List(Of String)
    ''' <summary>
    ''' An upper bound of -1 gives an empty array until Load_MySQL_members resizes it.
    ''' </summary>
    Public lbl(-1) As Label
End Class
