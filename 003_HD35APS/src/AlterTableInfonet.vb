Imports MySql.Data.MySqlClient

''' <summary>
''' Brings the INFONET tables of the access point databases to the columns this version of the
''' program writes (MDIParent1.creoDataBase_InfoNet: instrument data and Type_1 to Type_36).
''' </summary>
Module AlterTableInfonet

    Private ReadOnly Property ColonneInfonet As List(Of String())
        Get
            Dim colonne As New List(Of String()) From {
                {New String() {"InstrSN", "VARCHAR(8)"}}, {New String() {"AddrID", "VARCHAR(3)"}},
                {New String() {"InstrType", "VARCHAR(4)"}}, {New String() {"InstrModel", "VARCHAR(50)"}},
                {New String() {"GroupName", "VARCHAR(20)"}}, {New String() {"UserCode", "VARCHAR(20)"}},
                {New String() {"InstrFirmVer", "VARCHAR(50)"}}, {New String() {"InstrFirmDate", "VARCHAR(50)"}},
                {New String() {"RecStruct", "VARCHAR(50)"}}}
            For i As Integer = 1 To 36
                colonne.Add(New String() {"Type_" & i, "INT(11) NULL DEFAULT '255'"})
            Next
            Return colonne
        End Get
    End Property

    ''' <summary>Adds to every database's INFONET table the columns it lacks.</summary>
    Public Sub AggiungiColonne()
        If Not fg_MySQL_Connect Then Exit Sub
        Dim esistenti As New DataTable
        Using da As New MySqlDataAdapter("SELECT table_schema, column_name FROM information_schema.columns WHERE table_name = @tabella;", MySQL_Connection)
            da.SelectCommand.Parameters.AddWithValue("@tabella", "INFONET")
            da.Fill(esistenti)
        End Using
        Dim schemi = esistenti.AsEnumerable.GroupBy(Function(r) r.Field(Of String)(0))
        For Each schema In schemi
            Dim presenti = schema.Select(Function(r) r.Field(Of String)(1).ToLowerInvariant).ToList
            For Each colonna As String() In ColonneInfonet
                If presenti.Contains(colonna(0).ToLowerInvariant) Then Continue For
                Dim sql As String = "ALTER TABLE `" & schema.Key.Replace("`", "``") & "`.INFONET ADD COLUMN " & colonna(0) & " " & colonna(1) & ";"
                Call New MySqlCommand(sql, MySQL_Connection).ExecuteNonQuery()
            Next
        Next
    End Sub

    ''' <summary>Checks and adapts the databases after the MySQL settings changed; errors leave them as they are.</summary>
    Public Sub UpdateDataBase()
        Try
            AggiungiColonne()
        Catch ex As MySqlException
        End Try
    End Sub

End Module
