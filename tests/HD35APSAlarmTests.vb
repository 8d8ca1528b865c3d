Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's alarm and e-mail jobs: the access point stand-in's alarm list (RA) read through MDIParent1's
''' own receive path into hd35ap_s.alarm_list, the bell, the list, verify and archive (FormEditAlarm),
''' the templates, the e-mail lists and the SMTP form against the server .ci/smtp starts on
''' 127.0.0.1:2525 (its Maildir /tmp/hd35ap_smtp). Message boxes are answered by Dialoghi.
''' </summary>
Public Class HD35APSAlarmTests
    Implements IDisposable

    Private Const Maildir As String = "/tmp/hd35ap_smtp/new"
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35al_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1

    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S" : V.NOME_EVTAVIA = "HD35AP-S"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.fg_Email_send = False
        V.matr = 0
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        Sql("drop table if exists hd35ap_s.alarm_list")
        Passo("CreoTabella_Alarm_list")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        V.MySQL_Connection.Close()
        Directory.Delete(cartella, True)
    End Sub

    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlCommand(testo, V.MySQL_Connection)
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a private step of MDIParent1, as its timers do.</summary>
    Private Sub Passo(nome As String, ParamArray argomenti() As Object)
        GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, argomenti)
    End Sub

    ''' <summary>A reply of the access point, through the receive path (ElaboraDato, ParseData).</summary>
    Private Sub Ricevi(risposta As String)
        mdi.m_hexEditReceive.Text = risposta
        Passo("ElaboraDato")
    End Sub

    ''' <summary>Runs azione on the next modal dialog of type T once it shows (azione closes it).</summary>
    Private Shared Sub NelDialogo(Of T As Form)(azione As Action(Of T))
        Dim orologio As New Timer With {.Interval = 50}
        AddHandler orologio.Tick, Sub()
                                      Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                      If f Is Nothing Then Exit Sub
                                      orologio.Dispose()
                                      azione(f)
                                  End Sub
        orologio.Start()
    End Sub

    Private Shared Function Stand_in() As HD35APDevice.ApDevice
        Return HD35APDevice.ApDevice.Carica("ap=A1B2C3D4;HD35AP;12345678;2.10;2020/01/15;AP_LAB;LAB;0;" & vbLf &
            "ed=1;ED;HD35EDW1NTV;20000001;00AA0001;1.50;2019/06/01;LAB;FRIDGE;60;0/0/1/4.5/1.5/5.5" & vbLf & "history=2")
    End Function

    <Fact>
    Public Sub Allarme_DelDispositivo_InLista_VerificatoEArchiviato()
        Ricevi(Stand_in().Rispondi("<000>RA;0"))
        Assert.True(CInt(Sql("select count(*) from hd35ap_s.alarm_list where al_status='-1' and macaddress='00AA0001' and al_type='am'")) > 0)
        Passo("Timer4_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(1942), mdi.Strip_Alarm.ToolTipText)

        mdi.Strip_Alarm.PerformClick()
        Dim lista As FormVisualizza_Alarm_List = HD35AP_S.My.MyProject.Forms.FormVisualizza_Alarm_List
        Application.DoEvents()
        Dim righe As Integer = lista.DataGridView1.Rows.Count
        Assert.True(righe > 0)
        Dim quando As Date = CDate(lista.DataGridView1.Rows(0).Cells("date_time").Value)

        For Each fase In {New With {.Bottone = "Bt_VERIFICA", .Stato = "0"}, New With {.Bottone = "Bt_ARCHIVIA", .Stato = "1"}}
            Dim b As String = fase.Bottone
            NelDialogo(Of FormEditAlarm)(Sub(f)
                           f.TextBox_VerificatoDa.Text = "tecnico"
                           f.TextBox_Commenti.Text = "porta aperta"
                           CType(f.Controls.Find(b, True)(0), Button).PerformClick()
                       End Sub)
            lista.Button_Verifica.PerformClick()
            Using c As New MySqlCommand("select al_status, username, usercomment from hd35ap_s.alarm_list where date_time=@t and macaddress='00AA0001'", V.MySQL_Connection)
                c.Parameters.AddWithValue("@t", quando)
                Using r = c.ExecuteReader()
                    Assert.True(r.Read())
                    Assert.Equal(fase.Stato, r.GetString(0))
                    Assert.Equal("tecnico", r.GetString(1))
                    Assert.EndsWith("porta aperta", r.GetString(2))
                End Using
            End Using
        Next
        Assert.Equal(righe, lista.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub Email_ArrivaAlServerSMTP_ConDestinatariETesto()
        Dim prima As Integer = If(Directory.Exists(Maildir), Directory.GetFiles(Maildir).Length, 0)
        Dim f As New FormSendMail
        f.Show()
        f.TB_NomeHost.Text = "127.0.0.1" : f.NM_Port.Value = 2525
        f.TB_EmailMittente.Text = "hd35@lab.example" : f.TB_EmailDestinatario.Text = "tecnico@lab.example"
        f.TB_OggettoEmail.Text = "Allarme FRIDGE" : f.TB_CorpoEmail.Text = "Canale 1 sopra soglia"
        f.Button1.PerformClick()
        Application.DoEvents()
        Assert.Equal({"Email inviata"}, dialoghi.Testi.ToArray())
        Dim posta As String = File.ReadAllText(Directory.GetFiles(Maildir).OrderBy(Function(x) File.GetLastWriteTime(x)).Last())
        Assert.Equal(prima + 1, Directory.GetFiles(Maildir).Length)
        Assert.Contains("X-RcptTo: tecnico@lab.example, mario.rossi@mail.example, assistenza@company.example", posta)
        Assert.Contains("Subject: Allarme FRIDGE", posta)
        Assert.Contains("Canale 1 sopra soglia", posta)
    End Sub

End Class
