Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's modules and MDIParent1's record storage against the MariaDB on 127.0.0.1 (root/root).
''' </summary>
Public Class HD35APSModuleTests
    Implements IDisposable

    Public Sub New()
        ' Sets the shared program connection that the module code uses, and marks it as connected.
        V.MySQL_Connection = New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=root")
        V.MySQL_Connection.Open()
        V.fg_MySQL_Connect = True
        ' Starts from an empty test database. It creates hd35ap_s if missing and drops its
        ' permissions and documents tables, so the helpers under test must create them again.
        Sql("DROP DATABASE IF EXISTS ap_hd35t_mod; CREATE DATABASE ap_hd35t_mod; CREATE DATABASE IF NOT EXISTS hd35ap_s; DROP TABLE IF EXISTS hd35ap_s.abilitazioni; DROP TABLE IF EXISTS hd35ap_s.documents;")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Part 11 mode is switched off again because one test turns it on.
        Sql("DROP DATABASE IF EXISTS ap_hd35t_mod; DROP TABLE IF EXISTS hd35ap_s.abilitazioni; DROP TABLE IF EXISTS hd35ap_s.documents;")
        V.fg_CFR21_part11 = False
        V.MySQL_Connection.Close()
    End Sub

    Private Shared Function Sql(testo As String) As Object
        ' ExecuteScalar returns the first column of the first row, or Nothing; it also runs the
        ' semicolon-separated batches passed here.
        Return New MySqlCommand(testo, V.MySQL_Connection).ExecuteScalar()
    End Function

    <Fact>
    Public Sub DumpRecords_AreStoredInTheInstrumentsMeasureTable()
        Dim f As New MDIParent1()
        ' Each of the 36 dump_meas entries is given 256 elements before any parsing.
        For ii = 0 To 35 : ReDim V.dump_meas(ii)(255) : Next
        Dim crea As String = CStr(GetType(MDIParent1).GetMethod("CreaQuery_ED", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {"CREATE TABLE ap_hd35t_mod.ED_AABBCC", 11}))
        ' The INFONET row maps MAC AABBCC to serial 123, which the stored records take as SN_ID
        ' 123 and MAC_ID AABBCC.
        Sql("CREATE TABLE ap_hd35t_mod.INFONET (MacAddress VARCHAR(10) PRIMARY KEY, AddrID VARCHAR(3), InstrSN VARCHAR(8)); INSERT INTO ap_hd35t_mod.INFONET VALUES ('AABBCC','001','123');")
        Sql(crea)
        ' Mask 5: channels 1 and 3 present; a channel's five fields are status, type, meas, unit, res.
        Dim testo = "<001>YM;240305060708;0;5;0;1;2345;2;2;0;1;100;3;1" & vbCrLf & "<001>YM;240305060808;0;1;1;1;2346;2;2" & vbCrLf
        Assert.True(f.Parsing_DumpMemory(testo, True, False, "ap_hd35t_mod"))
        ' The same two records parsed again through Utility; the table still holds two rows
        ' afterward, so the repeat adds none.
        Assert.True(Utility.Parsing_DumpMemory(testo, True, False, "ap_hd35t_mod"))
        Dim dt As New DataTable
        Call New MySqlDataAdapter("SELECT DATE_TIME, SN_ID, MAC_ID, BIT_MASK, TYPE, STAT_1, MEAS_1, UM_1, RES_1, MEAS_3, MEAS_2, TYPE_2 FROM ap_hd35t_mod.ED_AABBCC ORDER BY DATE_TIME", V.MySQL_Connection).Fill(dt)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(New Date(2024, 3, 5, 6, 7, 8), CDate(dt.Rows(0)(0)))
        Assert.Equal("123|AABBCC|5|Y|0|23.45|2|2|10|0|255", String.Join("|", dt.Rows(0).ItemArray.Skip(1)))
        Assert.Equal("1", dt.Rows(1)("STAT_1").ToString)
        ' A target database that does not exist makes the parse return False.
        Assert.False(f.Parsing_DumpMemory(testo, True, False, "ap_hd35t_missing"))
    End Sub

    <Fact>
    Public Sub SqlHelpers_VersionPermissionsInfonetColumnsAndDocuments()
        Assert.False(mtd_SQL.ControlloVersioneMySQL())
        ' The first read recreates the dropped permissions table; user, superuser and admin rows
        ' all read "1" for the columns checked.
        mtd_SQL.Leggi_abilitazioni_database()
        Assert.Equal({"1", "1", "1"}, {V.dt_user.Rows(0)("n19").ToString, V.dt_superuser.Rows(0)("n08").ToString, V.dt_admin.Rows(0)("n18").ToString})
        Sql("UPDATE hd35ap_s.abilitazioni SET n19 = 0 WHERE profile = 0;")
        ' After the profile 0 row is changed, dt_user reflects it, so dt_user is read from profile
        ' 0.
        mtd_SQL.Leggi_abilitazioni_database()
        Assert.Equal("0", V.dt_user.Rows(0)("n19").ToString)
        Sql("CREATE TABLE ap_hd35t_mod.INFONET (MacAddress VARCHAR(10) PRIMARY KEY, AddrID VARCHAR(3));")
        ' The upgrade adds the missing columns to a two-column INFONET table.
        AlterTableInfonet.UpdateDataBase()
        Assert.Equal(46L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = 'ap_hd35t_mod' AND table_name = 'infonet';")))
        ' In Part 11 mode an exported report is registered unsigned for its drafter, verifier and approver.
        V.fg_CFR21_part11 = True : V.rdt = "anna" : V.vfc = "bob" : V.apr = "carl"
        Using New Dialoghi()
            Utility.VisualizzaReport("/hd35t_missing/report.pdf", "report.pdf", "2024-03-05 06:07:08")
        End Using
        ' fg_red and status 0 show the report was registered as unsigned.
        Assert.Equal("anna|bob|carl|0|0|report.pdf", Sql("SELECT CONCAT_WS('|', login_red, login_ver, login_app, fg_red, status, name) FROM hd35ap_s.documents"))
    End Sub

    <Fact>
    Public Sub Rules_TextsSortingActivationAndPassword()
        ' Quotes, apostrophes, semicolons and backslashes are removed, CR and LF each become a
        ' space, and the ends are trimmed: "c;" CR LF "d" becomes "c  d".
        Assert.Equal("ab, c  d", Utility.ControlloCaratteriSpeciali(" a'b, ""c;" & vbCrLf & "d\ "))
        Dim lv As New ListView
        lv.Items.Add(New ListViewItem({"x", "10"})) : lv.Items.Add(New ListViewItem({"y", "9"}))
        Dim sorter As New ListViewColumnSorter With {.SortColumn = 1, .Order = SortOrder.Ascending}
        ' "10" sorts after "9" in ascending order, so the column is compared as numbers, not text;
        ' descending reverses the sign.
        Assert.True(sorter.Compare(lv.Items(0), lv.Items(1)) > 0)
        sorter.Order = SortOrder.Descending
        Assert.True(sorter.Compare(lv.Items(0), lv.Items(1)) < 0)
        Dim act As New DataTable
        For i = 0 To 13 : act.Columns.Add() : Next
        act.Rows.Add() : act.Rows(0)(13) = "ABC"
        ' The returned code differs from the "ABC" stored in column 13 of the activation row.
        Assert.NotEqual("ABC", Utility.InserisciCodice(act))
        ' The same key parameters must be passed to Encrypt and Decrypt for the round trip to give
        ' back the plain text.
        Dim cifrato = RijndaelSimple.Encrypt("root", "frase", "sale", "SHA1", 2, "@1B2c3D4e5F6g7H8", 256)
        Assert.NotEqual("root", cifrato)
        Assert.Equal("root", RijndaelSimple.Decrypt(cifrato, "frase", "sale", "SHA1", 2, "@1B2c3D4e5F6g7H8", 256))
    End Sub
End Class
