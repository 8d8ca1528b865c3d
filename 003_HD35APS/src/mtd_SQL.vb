Imports MySql.Data.MySqlClient

''' <summary>MySQL helpers of the main program.</summary>
Module mtd_SQL

    ''' <summary>
    ''' True when the server is MySQL 5.7 or later, where ANY_VALUE exists for the statistics
    ''' queries. MariaDB has no ANY_VALUE and gives False, like an older MySQL or no connection.
    ''' </summary>
    Public Function ControlloVersioneMySQL() As Boolean
        Try
            Dim versione As String = New MySqlCommand("SELECT VERSION();", MySQL_Connection).ExecuteScalar().ToString
            If versione.IndexOf("MariaDB", StringComparison.OrdinalIgnoreCase) >= 0 Then Return False
            Dim parti() As String = versione.Split("-"c)(0).Split("."c)
            Dim major As Integer = CInt(parti(0))
            Dim minor As Integer = CInt(parti(1))
            Return major > 5 OrElse (major = 5 AndAlso minor >= 7)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the permissions of the three profiles (0 user, 1 test manager, 2 admin) into
    ''' dt_user, dt_superuser and dt_admin from hd35ap_s.abilitazioni: one row per profile, columns
    ''' n01 to n20, where 0 denies the function and 1 allows it. Missing rows are created with
    ''' every function allowed.
    ''' </summary>
    Public Sub Leggi_abilitazioni_database()
        If Not fg_MySQL_Connect Then Exit Sub
        Dim colonne As String = ""
        For i As Integer = 1 To 20
            colonne &= String.Format(", n{0:00} INT NOT NULL DEFAULT 1", i)
        Next
        Try
            Call New MySqlCommand("CREATE TABLE IF NOT EXISTS hd35ap_s.abilitazioni (profile INT NOT NULL" & colonne & ", PRIMARY KEY (profile)) ENGINE = InnoDB;", MySQL_Connection).ExecuteNonQuery()
            Call New MySqlCommand("INSERT IGNORE INTO hd35ap_s.abilitazioni (profile) VALUES (0), (1), (2);", MySQL_Connection).ExecuteNonQuery()
            dt_user = LeggiProfilo(0)
            dt_superuser = LeggiProfilo(1)
            dt_admin = LeggiProfilo(2)
        Catch ex As MySqlException
        End Try
    End Sub

    Private Function LeggiProfilo(ByVal profilo As Integer) As DataTable
        Dim dt As New DataTable
        Using da As New MySqlDataAdapter("SELECT * FROM hd35ap_s.abilitazioni WHERE profile = @profile;", MySQL_Connection)
            da.SelectCommand.Parameters.AddWithValue("@profile", profilo)
            da.Fill(dt)
        End Using
        Return dt
    End Function

End Module
