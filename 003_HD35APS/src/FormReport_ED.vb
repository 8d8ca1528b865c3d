''' <summary>
''' Builds a one-row report of the settings currently shown on FormImposta_ED and displays it in
''' ReportViewer1. On Load the form sets its caption and calls CreateTable. CreateTable copies
''' heading text, label and text-box contents and numeric-control values into a DataTable and hands
''' that table to the report's first local data source. Only after that is the viewer refreshed.
''' Each value's place in the report is fixed by its column name: DataColumn1 to DataColumn251, plus
''' the title and footer columns. Resizing, moving or clicking the form calls
''' ReinizializzaTimeoutScreenSaver, the same call Load makes first.
''' </summary>
Public Class FormReport_ED
    ''' <summary>
    ''' Handles both Resize and Move, so dragging the window counts as activity for
    ''' ReinizializzaTimeoutScreenSaver just as resizing does.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Order matters here: the data source must hold the filled table before RefreshReport runs,
    ''' otherwise the viewer renders without these values.
    ''' </summary>
    Private Sub FormReport_ED_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        ' The caption is text number 1619 from StringaTesto rather than a literal, so it follows
        ' whatever StringaTesto returns for that number.
        Me.Text = StringaTesto(1619)
        CreateTable()
        Me.ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Fills a single DataRow and binds it to the report; there is no loop over records. Every
    ''' value lands in a column chosen by a hard-coded name, so moving a value in the report means
    ''' changing the column name used here and in the report definition together. It reads
    ''' FormImposta_ED's controls and Info_NET directly, so the report reflects their state at the
    ''' moment this form loads.
    ''' </summary>
    Private Sub CreateTable()
        Dim t1 As New DataTable
        ' The row is added before any column exists. Each column added afterwards gets DBNull in
        ' this row, so any column not assigned below stays DBNull rather than an empty string.
        t1.Rows.Add()
        With t1
            ' popolo la tabella con 251 colonne 
            For i = 1 To 251
                ' Produces DataColumn1 through DataColumn251. Columns.Add with only a name creates
                ' String columns, so every value assigned below is stored as text.
                Dim col As String = "DataColumn" + (i).ToString
                .Columns.Add(col)
            Next
            'aggiungo solo 3 colonne
            .Columns.Add("title_1")
            ' The title and footer columns come after the 251 numbered ones and are only ever
            ' addressed by name, so their position in the table does not matter.
            .Columns.Add("title_2")
            .Columns.Add("title_3")
            'aggiungo solo 2 colonne
            .Columns.Add("footer_1")
            .Columns.Add("footer_2")

        End With

        ' popolo la 1° riga 
        With FormImposta_ED
            t1.Rows(0)("title_1") = StringaTesto(3467)
            ' title_2 joins text 3490, the user's first name, surname and login with spaces,
            ' giving the shape "text first surname [ login ]".
            t1.Rows(0)("title_2") = StringaTesto(3490) + " " + Info_USER.firstname + " " + Info_USER.surname + " [ " + Info_USER.login + " ]"
            ' The format yyyy/MM/dd HH:mm:ss gives a zero-padded, 24-hour timestamp of when this
            ' table was built, not of when the settings were saved.
            t1.Rows(0)("title_3") = StringaTesto(3491) + " " + Now.ToString("yyyy/MM/dd HH:mm:ss")

            ' pagina di Info
            t1.Rows(0)("DataColumn37") = .Label1B.Text
            ' Info page layout: DataColumn37 holds the Label1B heading, DataColumn1–18 the A-side
            ' labels and DataColumn19–36 the B-side labels. The B value for a row is always 18
            ' columns after its A value, e.g. Label1B_3A goes to DataColumn3 and Label1B_3B to
            ' DataColumn21. Label suffixes do not match column numbers everywhere: suffix 17 goes
            ' to 1, and suffixes 18–20 go to 16–18.
            t1.Rows(0)("DataColumn1") = .Label1B_17A.Text
            ' Unused positions (2, 9, 11–13 here and 20, 27, 29–31 on the B side) are set to empty
            ' text, so the report shows nothing there instead of DBNull.
            t1.Rows(0)("DataColumn2") = ""
            t1.Rows(0)("DataColumn3") = .Label1B_3A.Text
            t1.Rows(0)("DataColumn4") = .Label1B_4A.Text
            t1.Rows(0)("DataColumn5") = .Label1B_5A.Text
            t1.Rows(0)("DataColumn6") = .Label1B_6A.Text
            t1.Rows(0)("DataColumn7") = .Label1B_7A.Text
            t1.Rows(0)("DataColumn8") = .Label1B_8A.Text
            t1.Rows(0)("DataColumn9") = ""
            t1.Rows(0)("DataColumn10") = .Label1B_10A.Text
            t1.Rows(0)("DataColumn11") = ""
            t1.Rows(0)("DataColumn12") = ""
            t1.Rows(0)("DataColumn13") = ""
            t1.Rows(0)("DataColumn14") = .Label1B_14A.Text
            t1.Rows(0)("DataColumn15") = .Label1B_15A.Text
            t1.Rows(0)("DataColumn16") = .Label1B_18A.Text
            t1.Rows(0)("DataColumn17") = .Label1B_19A.Text
            t1.Rows(0)("DataColumn18") = .Label1B_20A.Text

            t1.Rows(0)("DataColumn19") = .Label1B_17B.Text
            t1.Rows(0)("DataColumn20") = ""
            t1.Rows(0)("DataColumn21") = .Label1B_3B.Text
            t1.Rows(0)("DataColumn22") = .Label1B_4B.Text
            t1.Rows(0)("DataColumn23") = .Label1B_5B.Text
            t1.Rows(0)("DataColumn24") = .Label1B_6B.Text
            t1.Rows(0)("DataColumn25") = .Label1B_7B.Text
            t1.Rows(0)("DataColumn26") = .Label1B_8B.Text
            t1.Rows(0)("DataColumn27") = ""
            t1.Rows(0)("DataColumn28") = .Label1B_10B.Text
            t1.Rows(0)("DataColumn29") = ""
            t1.Rows(0)("DataColumn30") = ""
            t1.Rows(0)("DataColumn31") = ""
            t1.Rows(0)("DataColumn32") = .Label1B_14B.Text
            t1.Rows(0)("DataColumn33") = .Label1B_15B.Text
            t1.Rows(0)("DataColumn34") = .Label1B_18B.Text
            t1.Rows(0)("DataColumn35") = .Label1B_19B.Text
            t1.Rows(0)("DataColumn36") = .Label1B_20B.Text
            ' pagina  3 e 4
            t1.Rows(0)("DataColumn38") = .Label1B.Text
            ' 14 misure 
            t1.Rows(0)("DataColumn53") = .LabelM.Text
            ' Measurement page: DataColumn38 repeats Label1B and DataColumn53 holds the LabelM
            ' heading. Channels 1–12 come from LabelM_x(0–11) and channels 13–14 from separate
            ' controls. Channel n lands in DataColumn(38+n) with a "Ch.nn " prefix, e.g. channel
            ' 13 goes to DataColumn51 as "Ch.13 " followed by LabelM_13's text.
            t1.Rows(0)("DataColumn39") = "Ch.01 " + .LabelM_x(0).Text
            t1.Rows(0)("DataColumn40") = "Ch.02 " + .LabelM_x(1).Text
            t1.Rows(0)("DataColumn41") = "Ch.03 " + .LabelM_x(2).Text
            t1.Rows(0)("DataColumn42") = "Ch.04 " + .LabelM_x(3).Text
            t1.Rows(0)("DataColumn43") = "Ch.05 " + .LabelM_x(4).Text
            t1.Rows(0)("DataColumn44") = "Ch.06 " + .LabelM_x(5).Text
            t1.Rows(0)("DataColumn45") = "Ch.07 " + .LabelM_x(6).Text
            t1.Rows(0)("DataColumn46") = "Ch.08 " + .LabelM_x(7).Text
            t1.Rows(0)("DataColumn47") = "Ch.09 " + .LabelM_x(8).Text
            t1.Rows(0)("DataColumn48") = "Ch.10 " + .LabelM_x(9).Text
            t1.Rows(0)("DataColumn49") = "Ch.11 " + .LabelM_x(10).Text
            t1.Rows(0)("DataColumn50") = "Ch.12 " + .LabelM_x(11).Text
            t1.Rows(0)("DataColumn51") = "Ch.13 " + .LabelM_13.Text
            t1.Rows(0)("DataColumn52") = "Ch.14 " + .LabelM_14.Text

            ' 12 tipo
            t1.Rows(0)("DataColumn54") = .Label8B_1.Text
            ' DataColumn54 holds the Label8B_1 heading. Text box k (0–11) goes to
            ' DataColumn(57+k), so TextBox8B_x(11) ends in DataColumn68. The headings of the
            ' offset and unit blocks sit in 55 and 56, between this heading and its values.
            t1.Rows(0)("DataColumn57") = .TextBox8B_x(0).Text
            t1.Rows(0)("DataColumn58") = .TextBox8B_x(1).Text
            t1.Rows(0)("DataColumn59") = .TextBox8B_x(2).Text
            t1.Rows(0)("DataColumn60") = .TextBox8B_x(3).Text
            t1.Rows(0)("DataColumn61") = .TextBox8B_x(4).Text
            t1.Rows(0)("DataColumn62") = .TextBox8B_x(5).Text
            t1.Rows(0)("DataColumn63") = .TextBox8B_x(6).Text
            t1.Rows(0)("DataColumn64") = .TextBox8B_x(7).Text
            t1.Rows(0)("DataColumn65") = .TextBox8B_x(8).Text
            t1.Rows(0)("DataColumn66") = .TextBox8B_x(9).Text
            t1.Rows(0)("DataColumn67") = .TextBox8B_x(10).Text
            t1.Rows(0)("DataColumn68") = .TextBox8B_x(11).Text

            ' 14 offset
            t1.Rows(0)("DataColumn55") = .LabelR.Text
            ' Offsets follow the same 14-entry layout as the measurements. The LabelR heading is
            ' in DataColumn55, entry k (0–11) in DataColumn(69+k), and LabelR_13 and LabelR_14 in
            ' 81 and 82.
            t1.Rows(0)("DataColumn69") = .LabelR_x(0).Text
            t1.Rows(0)("DataColumn70") = .LabelR_x(1).Text
            t1.Rows(0)("DataColumn71") = .LabelR_x(2).Text
            t1.Rows(0)("DataColumn72") = .LabelR_x(3).Text
            t1.Rows(0)("DataColumn73") = .LabelR_x(4).Text
            t1.Rows(0)("DataColumn74") = .LabelR_x(5).Text
            t1.Rows(0)("DataColumn75") = .LabelR_x(6).Text
            t1.Rows(0)("DataColumn76") = .LabelR_x(7).Text
            t1.Rows(0)("DataColumn77") = .LabelR_x(8).Text
            t1.Rows(0)("DataColumn78") = .LabelR_x(9).Text
            t1.Rows(0)("DataColumn79") = .LabelR_x(10).Text
            t1.Rows(0)("DataColumn80") = .LabelR_x(11).Text
            t1.Rows(0)("DataColumn81") = .LabelR_13.Text
            t1.Rows(0)("DataColumn82") = .LabelR_14.Text
            ' 14 unita di misura
            t1.Rows(0)("DataColumn56") = .LabelUM.Text
            ' Units of measure use the same rule as the offsets. The LabelUM heading is in
            ' DataColumn56 and the entries fill 83–96, with LabelUM_13 and LabelUM_14 in 95 and
            ' 96.
            t1.Rows(0)("DataColumn83") = .LabelUM_x(0).Text
            t1.Rows(0)("DataColumn84") = .LabelUM_x(1).Text
            t1.Rows(0)("DataColumn85") = .LabelUM_x(2).Text
            t1.Rows(0)("DataColumn86") = .LabelUM_x(3).Text
            t1.Rows(0)("DataColumn87") = .LabelUM_x(4).Text
            t1.Rows(0)("DataColumn88") = .LabelUM_x(5).Text
            t1.Rows(0)("DataColumn89") = .LabelUM_x(6).Text
            t1.Rows(0)("DataColumn90") = .LabelUM_x(7).Text
            t1.Rows(0)("DataColumn91") = .LabelUM_x(8).Text
            t1.Rows(0)("DataColumn92") = .LabelUM_x(9).Text
            t1.Rows(0)("DataColumn93") = .LabelUM_x(10).Text
            t1.Rows(0)("DataColumn94") = .LabelUM_x(11).Text
            t1.Rows(0)("DataColumn95") = .LabelUM_13.Text
            t1.Rows(0)("DataColumn96") = .LabelUM_14.Text

            ' Label8B and LabelM are copied again into 98 and 99, so LabelM's text appears both
            ' here and in DataColumn53.
            t1.Rows(0)("DataColumn98") = .Label8B.Text
            t1.Rows(0)("DataColumn99") = .LabelM.Text

            '  Ingressi Analogici-Tabella 4B
            t1.Rows(0)("DataColumn100") = .Label4B_2T.Text
            ' Analog inputs: the headings go in 100 and 101. For channel k (0–11) the name goes to
            ' DataColumn(102+k), NumUpDw_A to DataColumn(114+k) and NumUpDw_B to
            ' DataColumn(126+k). Example: k=5 gives columns 107, 119 and 131.
            t1.Rows(0)("DataColumn101") = .Label4B_3T.Text
            ' Each channel's three cells are first set to empty text. They are overwritten only
            ' when fgChPresent is true for ch_vect(k) of the Info_NET entry for matr and
            ' IndirizzoSetup, so channels without that flag print as blanks. NumericUpDown Value
            ' is a Decimal, and its ToString uses the current culture's decimal separator.
            t1.Rows(0)("DataColumn102") = ""
            t1.Rows(0)("DataColumn114") = ""
            t1.Rows(0)("DataColumn126") = ""
            ' IndirizzoSetup is converted to Integer with CType, and Info_NET is indexed again on
            ' every channel test. A conversion failure here would stop the whole table from being
            ' built.
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(0).fgChPresent Then
                t1.Rows(0)("DataColumn102") = .Label4B_A(0).Text
                t1.Rows(0)("DataColumn114") = .NumUpDw_A(0).Value.ToString
                t1.Rows(0)("DataColumn126") = .NumUpDw_B(0).Value.ToString
            End If
            t1.Rows(0)("DataColumn103") = ""
            t1.Rows(0)("DataColumn115") = ""
            t1.Rows(0)("DataColumn127") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(1).fgChPresent Then
                t1.Rows(0)("DataColumn103") = .Label4B_A(1).Text
                t1.Rows(0)("DataColumn115") = .NumUpDw_A(1).Value.ToString
                t1.Rows(0)("DataColumn127") = .NumUpDw_B(1).Value.ToString
            End If
            t1.Rows(0)("DataColumn104") = ""
            t1.Rows(0)("DataColumn116") = ""
            t1.Rows(0)("DataColumn128") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(2).fgChPresent Then
                t1.Rows(0)("DataColumn104") = .Label4B_A(2).Text
                t1.Rows(0)("DataColumn116") = .NumUpDw_A(2).Value.ToString
                t1.Rows(0)("DataColumn128") = .NumUpDw_B(2).Value.ToString
            End If
            t1.Rows(0)("DataColumn105") = ""
            t1.Rows(0)("DataColumn117") = ""
            t1.Rows(0)("DataColumn129") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(3).fgChPresent Then
                t1.Rows(0)("DataColumn105") = .Label4B_A(3).Text
                t1.Rows(0)("DataColumn117") = .NumUpDw_A(3).Value.ToString
                t1.Rows(0)("DataColumn129") = .NumUpDw_B(3).Value.ToString
            End If
            t1.Rows(0)("DataColumn106") = ""
            t1.Rows(0)("DataColumn118") = ""
            t1.Rows(0)("DataColumn130") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(4).fgChPresent Then
                t1.Rows(0)("DataColumn106") = .Label4B_A(4).Text
                t1.Rows(0)("DataColumn118") = .NumUpDw_A(4).Value.ToString
                t1.Rows(0)("DataColumn130") = .NumUpDw_B(4).Value.ToString
            End If
            t1.Rows(0)("DataColumn107") = ""
            t1.Rows(0)("DataColumn119") = ""
            t1.Rows(0)("DataColumn131") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(5).fgChPresent Then
                t1.Rows(0)("DataColumn107") = .Label4B_A(5).Text
                t1.Rows(0)("DataColumn119") = .NumUpDw_A(5).Value.ToString
                t1.Rows(0)("DataColumn131") = .NumUpDw_B(5).Value.ToString
            End If
            t1.Rows(0)("DataColumn108") = ""
            t1.Rows(0)("DataColumn120") = ""
            t1.Rows(0)("DataColumn132") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(6).fgChPresent Then
                t1.Rows(0)("DataColumn108") = .Label4B_A(6).Text
                t1.Rows(0)("DataColumn120") = .NumUpDw_A(6).Value.ToString
                t1.Rows(0)("DataColumn132") = .NumUpDw_B(6).Value.ToString
            End If
            t1.Rows(0)("DataColumn109") = ""
            t1.Rows(0)("DataColumn121") = ""
            t1.Rows(0)("DataColumn133") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(7).fgChPresent Then
                t1.Rows(0)("DataColumn109") = .Label4B_A(7).Text
                t1.Rows(0)("DataColumn121") = .NumUpDw_A(7).Value.ToString
                t1.Rows(0)("DataColumn133") = .NumUpDw_B(7).Value.ToString
            End If
            t1.Rows(0)("DataColumn110") = ""
            t1.Rows(0)("DataColumn122") = ""
            t1.Rows(0)("DataColumn134") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(8).fgChPresent Then
                t1.Rows(0)("DataColumn110") = .Label4B_A(8).Text
                t1.Rows(0)("DataColumn122") = .NumUpDw_A(8).Value.ToString
                t1.Rows(0)("DataColumn134") = .NumUpDw_B(8).Value.ToString
            End If
            t1.Rows(0)("DataColumn111") = ""
            t1.Rows(0)("DataColumn123") = ""
            t1.Rows(0)("DataColumn135") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(9).fgChPresent Then
                t1.Rows(0)("DataColumn111") = .Label4B_A(9).Text
                t1.Rows(0)("DataColumn123") = .NumUpDw_A(9).Value.ToString
                t1.Rows(0)("DataColumn135") = .NumUpDw_B(9).Value.ToString
            End If
            t1.Rows(0)("DataColumn112") = ""
            t1.Rows(0)("DataColumn124") = ""
            t1.Rows(0)("DataColumn136") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(10).fgChPresent Then
                t1.Rows(0)("DataColumn112") = .Label4B_A(10).Text
                t1.Rows(0)("DataColumn124") = .NumUpDw_A(10).Value.ToString
                t1.Rows(0)("DataColumn136") = .NumUpDw_B(10).Value.ToString
            End If
            t1.Rows(0)("DataColumn113") = ""
            t1.Rows(0)("DataColumn125") = ""
            t1.Rows(0)("DataColumn137") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(11).fgChPresent Then
                t1.Rows(0)("DataColumn113") = .Label4B_A(11).Text
                t1.Rows(0)("DataColumn125") = .NumUpDw_A(11).Value.ToString
                t1.Rows(0)("DataColumn137") = .NumUpDw_B(11).Value.ToString
            End If

            'Allarmi Ind Sx
            t1.Rows(0)("DataColumn142") = ""
            ' Alarms use the same per-channel fgChPresent test. For channel k the name goes to
            ' DataColumn(142+k), NumericUpDown_9B_Sx to DataColumn(154+k) and the ComboBox_9B_Ix
            ' text to DataColumn(166+k); for example, k=0 gives 142, 154 and 166. The combo value
            ' is its displayed text, not its selected index.
            t1.Rows(0)("DataColumn154") = ""
            t1.Rows(0)("DataColumn167") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(0).fgChPresent Then
                t1.Rows(0)("DataColumn142") = .Label4B_A(0).Text
                t1.Rows(0)("DataColumn154") = .NumericUpDown_9B_Sx(0).Value.ToString
                t1.Rows(0)("DataColumn166") = .ComboBox_9B_Ix(0).Text
            End If
            t1.Rows(0)("DataColumn143") = ""
            t1.Rows(0)("DataColumn155") = ""
            t1.Rows(0)("DataColumn168") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(1).fgChPresent Then
                t1.Rows(0)("DataColumn143") = .Label4B_A(1).Text
                t1.Rows(0)("DataColumn155") = .NumericUpDown_9B_Sx(1).Value.ToString
                t1.Rows(0)("DataColumn167") = .ComboBox_9B_Ix(1).Text
            End If
            t1.Rows(0)("DataColumn144") = ""
            t1.Rows(0)("DataColumn156") = ""
            t1.Rows(0)("DataColumn169") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(2).fgChPresent Then
                t1.Rows(0)("DataColumn144") = .Label4B_A(2).Text
                t1.Rows(0)("DataColumn156") = .NumericUpDown_9B_Sx(2).Value.ToString
                t1.Rows(0)("DataColumn168") = .ComboBox_9B_Ix(2).Text
            End If
            t1.Rows(0)("DataColumn145") = ""
            t1.Rows(0)("DataColumn157") = ""
            t1.Rows(0)("DataColumn170") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(3).fgChPresent Then
                t1.Rows(0)("DataColumn145") = .Label4B_A(3).Text
                t1.Rows(0)("DataColumn157") = .NumericUpDown_9B_Sx(3).Value.ToString
                t1.Rows(0)("DataColumn169") = .ComboBox_9B_Ix(3).Text
            End If
            t1.Rows(0)("DataColumn146") = ""
            t1.Rows(0)("DataColumn158") = ""
            t1.Rows(0)("DataColumn171") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(4).fgChPresent Then
                t1.Rows(0)("DataColumn146") = .Label4B_A(4).Text
                t1.Rows(0)("DataColumn158") = .NumericUpDown_9B_Sx(4).Value.ToString
                t1.Rows(0)("DataColumn170") = .ComboBox_9B_Ix(4).Text
            End If
            t1.Rows(0)("DataColumn147") = ""
            t1.Rows(0)("DataColumn159") = ""
            t1.Rows(0)("DataColumn172") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(5).fgChPresent Then
                t1.Rows(0)("DataColumn147") = .Label4B_A(5).Text
                t1.Rows(0)("DataColumn159") = .NumericUpDown_9B_Sx(5).Value.ToString
                t1.Rows(0)("DataColumn171") = .ComboBox_9B_Ix(5).Text
            End If
            t1.Rows(0)("DataColumn148") = ""
            t1.Rows(0)("DataColumn160") = ""
            t1.Rows(0)("DataColumn173") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(6).fgChPresent Then
                t1.Rows(0)("DataColumn148") = .Label4B_A(6).Text
                t1.Rows(0)("DataColumn160") = .NumericUpDown_9B_Sx(6).Value.ToString
                t1.Rows(0)("DataColumn172") = .ComboBox_9B_Ix(6).Text
            End If
            t1.Rows(0)("DataColumn149") = ""
            t1.Rows(0)("DataColumn161") = ""
            t1.Rows(0)("DataColumn174") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(7).fgChPresent Then
                t1.Rows(0)("DataColumn149") = .Label4B_A(7).Text
                t1.Rows(0)("DataColumn161") = .NumericUpDown_9B_Sx(7).Value.ToString
                t1.Rows(0)("DataColumn173") = .ComboBox_9B_Ix(7).Text
            End If
            t1.Rows(0)("DataColumn150") = ""
            t1.Rows(0)("DataColumn162") = ""
            t1.Rows(0)("DataColumn175") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(8).fgChPresent Then
                t1.Rows(0)("DataColumn150") = .Label4B_A(8).Text
                t1.Rows(0)("DataColumn162") = .NumericUpDown_9B_Sx(8).Value.ToString
                t1.Rows(0)("DataColumn174") = .ComboBox_9B_Ix(8).Text
            End If
            t1.Rows(0)("DataColumn151") = ""
            t1.Rows(0)("DataColumn163") = ""
            t1.Rows(0)("DataColumn176") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(9).fgChPresent Then
                t1.Rows(0)("DataColumn151") = .Label4B_A(9).Text
                t1.Rows(0)("DataColumn163") = .NumericUpDown_9B_Sx(9).Value.ToString
                t1.Rows(0)("DataColumn175") = .ComboBox_9B_Ix(9).Text
            End If
            t1.Rows(0)("DataColumn152") = ""
            t1.Rows(0)("DataColumn164") = ""
            t1.Rows(0)("DataColumn177") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(10).fgChPresent Then
                t1.Rows(0)("DataColumn152") = .Label4B_A(10).Text
                t1.Rows(0)("DataColumn164") = .NumericUpDown_9B_Sx(10).Value.ToString
                t1.Rows(0)("DataColumn176") = .ComboBox_9B_Ix(10).Text
            End If
            t1.Rows(0)("DataColumn153") = ""
            t1.Rows(0)("DataColumn165") = ""
            t1.Rows(0)("DataColumn178") = ""
            If Info_NET(matr, CType(IndirizzoSetup, Integer)).ch_vect(11).fgChPresent Then
                t1.Rows(0)("DataColumn153") = .Label4B_A(11).Text
                t1.Rows(0)("DataColumn165") = .NumericUpDown_9B_Sx(11).Value.ToString
                t1.Rows(0)("DataColumn177") = .ComboBox_9B_Ix(11).Text
            End If

            ' Footer texts 3464 and 3465 from StringaTesto are written last and do not depend on
            ' any channel.
            t1.Rows(0)("footer_1") = StringaTesto(3464)
            t1.Rows(0)("footer_2") = StringaTesto(3465)


        End With

        ' Replaces the value of the report's first local data source. The report definition must
        ' already declare at least one data source, or indexing DataSources(0) fails. The report
        ' sees only this table, through these column names.
        Me.ReportViewer1.LocalReport.DataSources(0).Value = t1


    End Sub

    ''' <summary>
    ''' Only clicks on the form's own surface raise MouseClick; clicks inside ReportViewer1 go to
    ''' that control instead.
    ''' </summary>
    Private Sub FormReport_ED_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
