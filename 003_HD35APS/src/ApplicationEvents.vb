Imports System.IO
Imports System.Text

Namespace My

    ''' <summary>
    ''' The start: before MDIParent1 is built, the settings it reads are taken from the files the
    ''' rest of the program writes in DirectoryIni, the program's own folder. Files the code writes
    ''' itself are made here on the first start, the same way the code writes them.
    ''' </summary>
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            CaricaImpostazioni(GetAppDir())
        End Sub

        ''' <summary>Reads the start settings from <paramref name="cartella"/>, which becomes DirectoryIni.</summary>
        Friend Shared Sub CaricaImpostazioni(cartella As String)
            DirectoryIni = cartella
            NOME_DELTALOG = "HD35AP-S"
            NOME_EVTAVIA = NOME_DELTALOG
            NomeDelMioPC = Environment.MachineName
            CR = vbCr
            ' No instrument link and no 21 CFR user logged in yet.
            fg_connect = True
            stato_login_21CFR = -1
            ' Key of the saved MySQL passwords (RijndaelSimple).
            passPhrase = "PASSPHRASE_PLACEHOLDER"
            saltValue = "SALT_PLACEHOLDER"
            hashAlgorithm = "SHA1"
            passwordIterations = 2
            initVector = "@1B2c3D4e5F6g7H8"
            keySize = 256
            ' The HD208 of connection type 3: the stand-in stubs/HD208Device while HD208_PORT is set.
            HD208Device.HD208Usb.Collega(VID_HD208, PID_HD208_B)

            ' Language menu: "ENG" + CR on the first start.
            If Not File.Exists(DirectoryIni & "Language.txt") Then File.WriteAllText(DirectoryIni & "Language.txt", "ENG" & CR, Encoding.UTF8)
            Language = File.ReadAllText(DirectoryIni & "Language.txt").Trim(ChrW(13), ChrW(10), " "c, ChrW(&HFEFF))

            ' Data folder (FormCartellaDiLavoro); "Desktop" becomes Documents\HD35AP-DATA\ in CaricaDirectory.
            DirectoryDati = If(File.Exists(DirectoryIni & "CartellaDiLavoro.txt"), File.ReadAllText(DirectoryIni & "CartellaDiLavoro.txt").Trim, "Desktop")

            ' ConnectionType: type, address, port, multi-client list.
            Dim conn() As String = {"0", "", "", ""}
            If File.Exists(DirectoryIni & "ConnectionType.txt") Then
                Dim righe() As String = File.ReadAllLines(DirectoryIni & "ConnectionType.txt")
                Array.Copy(righe, conn, Math.Min(righe.Length, 4))
            End If
            TipoConnessione = conn(0).Trim
            TcpAddress = conn(1).Trim
            TcpPort = conn(2).Trim
            elencoTcpMultiAddress = conn(3).Trim

            ' View options and the start password, as the exit writes them (MDIParent1_FormClosing).
            If Not File.Exists(DirectoryIni & "View.txt") Then File.WriteAllText(DirectoryIni & "View.txt", String.Join(vbCrLf, "True", "True", "True", "True") & vbCrLf, Encoding.UTF8)
            If Not File.Exists(DirectoryIni & "ReqP.txt") Then File.WriteAllText(DirectoryIni & "ReqP.txt", "False", Encoding.UTF8)

            ' Current MySQL session (FormImposta_MySQL): with no row, Shown opens the session dialog.
            dataCurr_MySQL = New DataTable("MySQL_CurrentSession")
            For Each colonna As String In {"id", "session", "server", "user", "password", "port"}
                dataCurr_MySQL.Columns.Add(colonna, GetType(String))
            Next
            If File.Exists(DirectoryIni & "MySQL_CurrentSession.xml") Then
                dataCurr_MySQL.ReadXml(DirectoryIni & "MySQL_CurrentSession.xml")
            Else
                dataCurr_MySQL.WriteXml(DirectoryIni & "MySQL_CurrentSession.xml", XmlWriteMode.WriteSchema)
            End If
            fg_first_Mysql_connection = dataCurr_MySQL.Rows.Count = 0
            If Not fg_first_Mysql_connection Then
                Dim riga As DataRow = dataCurr_MySQL.Rows(0)
                Server_MySQL_Text = riga(2).ToString
                UserId_MySQL_Text = riga(3).ToString
                Password_MySQL_Text = RijndaelSimple.Decrypt(riga(4).ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
                Port_MySQL_Text = riga(5).ToString
            End If

            ' Minimized start (FormSetupScaricoDati, LoadConfig): read before MDIParent1 is built.
            startMinimized = False
            If File.Exists(DirectoryIni & "startSetup.txt") Then
                For Each riga As String In File.ReadAllLines(DirectoryIni & "startSetup.txt")
                    Dim voce() As String = riga.Split("="c)
                    If voce.Length > 1 AndAlso voce(0).Trim = "startMinimized" Then startMinimized = voce(1).Trim <> "False"
                Next
            End If

            ' 21 CFR Part 11 (Help > Attivazione_cfr21): cfr21.txt holds the PC's name and "0" (off) or "1" (on), encrypted.
            If Not File.Exists(DirectoryIni & "cfr21.txt") Then File.WriteAllText(DirectoryIni & "cfr21.txt", MDIParent1.Cripta_password("0"), Encoding.ASCII)
            Dim cfr As String = MDIParent1.Decripta(File.ReadAllText(DirectoryIni & "cfr21.txt"))
            fg_CFR21_part11 = cfr IsNot Nothing AndAlso cfr.StartsWith(Environment.MachineName) AndAlso cfr.Replace(Environment.MachineName, "").Trim.StartsWith("1")

            MDIParent1.ParseCommandLineArgs()
        End Sub

    End Class
End Namespace
