''' <summary>
''' Builds financial report tables from general-ledger and budget-plan data for a chosen date range,
''' then hands each finished table to OpenReport. The print handler runs one of seven builders,
''' picked by radio button. Each builder recreates the shared DS and DT, defines the columns, and
''' calls the row helpers in a set order: every detail row is added before any total that refers to
''' it by RBR. The A helpers fill a prior-year versus current-year layout, and the B helpers fill a
''' plan versus realised layout. With chkPoFormulama checked, group totals are summed from rows
''' already built; otherwise they are queried from the ledger using a shorter account prefix.
''' </summary>
Public Class BGForm
    ''' <summary>
    ''' DS carries the single table passed to OpenReport. Each builder creates it anew and disposes
    ''' it once the report call has returned.
    ''' </summary>
    Friend DS As DataSet
    ''' <summary>
    ''' DT is the row buffer. Every GetRow helper writes into it, and the _Niz helpers read it back
    ''' through Rows.Find on the RBR primary key. A builder must create it and its columns before
    ''' any helper runs.
    ''' </summary>
    Friend DT As DataTable
#Region " Form Stuff "
    ''' <summary>
    ''' Captions come first, then the preset-range list, then the default dates. Defaults fills only
    ''' empty boxes, so it never overwrites a date already present.
    ''' </summary>
    Private Sub BGForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub
    ''' <summary>
    ''' Button and date-label captions come from JeziciStuff.LoadRes lookups, while the window title
    ''' is fixed text. Making cmdExit the CancelButton means the Esc key runs cmdExit_Click.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Budžetski Obrasci FBiH"
        Me.CancelButton = cmdExit
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        lblOdDat.Text = JeziciStuff.LoadRes(223, -1) & ":"
        lblDoDat.Text = JeziciStuff.LoadRes(224, -1) & ":"
    End Sub
    ''' <summary>
    ''' Only empty boxes are filled, so user input survives. Every report builder calls this first,
    ''' because GetRowA and GetRowB run CDate on both boxes and an empty box could not be parsed.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            ' The start date defaults to 1 January of gGodina. With day and month both 1, "1/1/"
            ' means the same whichever order the current culture uses, and FormatDateTime rewrites
            ' it in that culture's short form.
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            ' The end date defaults to today, so with no input the window runs from 1 January of
            ' gGodina to today.
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub
    ''' <summary>
    ''' Clearing first stops repeated calls from duplicating entries. The selection handler passes
    ''' SelectedIndex straight to DatumiPrijedlog_Vrati, so the list order has to match the indexes
    ''' that function uses.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(modPomocneFunkcije.DatumiPrijedlog_CBO)
    End Sub
    ''' <summary>
    ''' Turns a preset choice into dates. The selected index goes to DatumiPrijedlog_Vrati with 0
    ''' for the range start and 1 for the range end, and both results are shown as short dates.
    ''' </summary>
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim intIndex As Integer
        intIndex = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(modPomocneFunkcije.DatumiPrijedlog_Vrati(intIndex, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(modPomocneFunkcije.DatumiPrijedlog_Vrati(intIndex, 1), DateFormat.ShortDate)
        ' Focus moves to the print button, so the user can go straight to printing after choosing
        ' a preset.
        cmdPrint.Focus()
    End Sub
    ''' <summary>
    ''' Each branch exits right after its builder, so a click builds at most one report. The checks
    ''' run from rb1 to rb7, and if no button is checked the click does nothing.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If rb1.Checked Then
            RacunPrihodaRashoda()
            Exit Sub
        End If
        If rb2.Checked Then
            BilansStanja()
            Exit Sub
        End If
        If rb3.Checked Then
            IskazNovcanimTokovima()
            Exit Sub
        End If
        If rb4.Checked Then
            IskazKapitalnimIzdacima()
            Exit Sub
        End If
        If rb5.Checked Then
            Obrazac12()
            Exit Sub
        End If
        If rb6.Checked Then
            Obrazac13()
            Exit Sub
        End If
        If rb7.Checked Then
            Obrazac14()
            Exit Sub
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
#End Region

#Region " Object A - Bilans uspjeha "
    ''' <summary>
    ''' Adds one row with a prior-year amount PRET, a current amount TEK and their ratio INDEKS.
    ''' These cover all ledger entries whose KONTO starts with Konto. The prefix is compared over
    ''' Konto's own length, so callers pass a String when a leading zero matters: "011" matches
    ''' three characters, but the Integer 11 would become "11". Side must be D (debit column), P
    ''' (credit column) or S (debit minus credit). WithOut removes a deeper prefix from the match.
    ''' </summary>
    Private Sub GetRowA( _
                    ByVal RBR As Integer, _
                    ByVal Konto As String, _
                    ByVal Pozicija As String, _
                    ByVal AOP As String, _
                    ByVal Side As String, _
                    ByVal Bold As Boolean, _
                    Optional ByVal NaDan As Boolean = False, _
                    Optional ByVal ObrniPredznak As Boolean = False, _
                    Optional ByVal WithOut As String = "")
        'Purpose: za zadati konto vadi vrijednost prethodne i tekuce godine
        '       ako je NaDan=False:
        '           Prethodna god - do 1 godina ranije, od 1/1/prethodna god - do 1 g ranije
        '           Tetuca god - do danasnjeg dana, od 1/1 .Net Do Dat
        '       ako je NaDan=True
        '           Prethodna god - do 1 godina ranije, od 1/1/prethodna god - do 1 g ranije
        '           Tetuca god - do danasnjeg dana, od 1/1/NetOd Godine (preklapa se tabela sa gornjom)

        Dim DR As DataRow
        Dim Sql As String
        Dim aCommand As SqlClient.SqlCommand
        Dim aParameter As SqlClient.SqlParameter

        ' The text and flag columns are set first. The two queries below fill PRET and TEK, and
        ' the steps at the end adjust the row.
        DR = DT.NewRow
        DR.Item("RBR") = RBR
        DR.Item("KONTO") = Konto
        DR.Item("POZICIJA") = Pozicija
        DR.Item("AOP") = AOP
        DR.Item("BOLD") = Bold

        'vraca vrijednost za prethodnu godinu na istom periodu
        Sql = ""
        ' Both boxes are parsed on every call, so Defaults must already have run and the text must
        ' read as a date in the current culture.
        Dim NetOdDat As Date = CDate(txtOdDat.Text)
        Dim NetDoDat As Date = CDate(txtDoDat.Text)
        ' With NaDan, the start moves to 1 January of the start date's year and the end stays put.
        ' A range from 15 March to 30 June becomes 1 January to 30 June of that year, and the
        ' prior-year query shifts this widened window.
        If NaDan Then NetOdDat = CDate("01/01/" & Year(NetOdDat))
        ' This picks the summed column for the prior-year query. The same choice is repeated below
        ' for the current year.
        Select Case Side
            Case "D"
                Sql = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                Sql = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                Sql = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select
        ' BETWEEN includes both ends, so documents dated exactly on the start or end day count.
        Sql &= " FROM tblGKMaster WHERE DATDOK BETWEEN @ODDAT AND @DODAT  "
        ' Konto.Length is written into the SQL text, while the prefix itself goes in as @KONTO.
        ' Konto "6111" gives LEFT(KONTO,4)=@KONTO, so 611100 and 611199 both count but 611200 does
        ' not.
        Sql &= " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "
        ' WithOut carves a sub-prefix out of the match. Konto "011" with WithOut "0119" sums
        ' accounts starting 011 except those starting 0119, which BilansStanja shows on a row of
        ' their own.
        If WithOut <> "" Then
            Sql &= " AND LEFT(KONTO," & WithOut.Length & ")<>@WITHOUT"
        End If

        aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
        aCommand.CommandType = CommandType.Text
        aParameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The prior-year window is the current window moved back one year with DateAdd. An end
        ' date of 29 February becomes 28 February of the previous year.
        aParameter.Value = DateAdd(DateInterval.Year, -1, NetOdDat)
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        aParameter.Value = DateAdd(DateInterval.Year, -1, NetDoDat)
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        aParameter.Value = Konto
        aCommand.Parameters.Add(aParameter)
        ' @WithOut is added on every call, but the SQL text refers to it only when WithOut is not
        ' empty.
        aParameter = New SqlClient.SqlParameter("@WithOut", SqlDbType.NVarChar, 16)
        aParameter.Value = WithOut
        aCommand.Parameters.Add(aParameter)
        ' SUM over no matching rows gives NULL, so the scalar goes through NullToNula before
        ' Math.Abs. After Math.Abs, PRET holds the size of the amount whatever its sign in the
        ' ledger.
        DR.Item("PRET") = Math.Abs(NullToNula(aCommand.ExecuteScalar))
        ' Each command is disposed right after its scalar read. The connection from AppGetDB is
        ' not closed here.
        aCommand.Dispose()

        'vraca vrijednost za tekucu godinu
        Sql = ""
        ' This query repeats the one above, but over the window as entered (or as widened by
        ' NaDan) rather than shifted back a year.
        Select Case Side
            Case "D"
                Sql = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                Sql = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                Sql = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select
        Sql &= " FROM tblGKMaster WHERE DATDOK BETWEEN @ODDAT AND @DODAT "
        Sql &= " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "
        If WithOut <> "" Then
            Sql &= " AND LEFT(KONTO," & WithOut.Length & ")<>@WITHOUT"
        End If

        aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
        aCommand.CommandType = CommandType.Text
        aParameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        aParameter.Value = NetOdDat
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        aParameter.Value = NetDoDat
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        aParameter.Value = Konto
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@WithOut", SqlDbType.NVarChar, 16)
        aParameter.Value = WithOut
        aCommand.Parameters.Add(aParameter)
        ' TEK gets the same Math.Abs treatment as PRET, so both amounts on a ledger row are sizes,
        ' not signed balances.
        DR.Item("TEK") = Math.Abs(NullToNula(aCommand.ExecuteScalar))
        aCommand.Dispose()

        'cisto zbog prikaza
        If ObrniPredznak Then
            DR.Item("PRET") = -DR.Item("PRET")
            DR.Item("TEK") = -DR.Item("TEK")
        End If
        ' INDEKS is current over prior: TEK 1200 with PRET 1000 gives 1.2. A zero prior year
        ' stores 0 instead of dividing by zero.
        If DR.Item("PRET") = 0 Then
            DR.Item("INDEKS") = 0
        Else
            DR.Item("INDEKS") = DR.Item("TEK") / DR.Item("PRET")
        End If

        ' This padding is for display only and happens after the queries have used the short
        ' prefix. "611" shows as "611000" and "0" as "000000"; codes of six or more characters
        ' stay as given.
        If Konto.Length < 6 Then
            DR.Item("KONTO") = Konto & Strings.Left("000000", 6 - Konto.Length)
        End If

        ' Rows.Add enforces the RBR primary key, so a repeated RBR within one report throws a
        ' ConstraintException.
        DT.Rows.Add(DR)
    End Sub
    ''' <summary>
    ''' Builds a total row from rows already in DT instead of querying. Niz is a comma list of RBR
    ''' numbers, and an entry starting with "-" is subtracted. For "36,-1", PRET is row 36's PRET
    ''' minus row 1's PRET, and TEK likewise. Each RBR listed must already have been added, or Find
    ''' returns Nothing and reading Item fails. This is why builders add details before their total,
    ''' even when the total has a smaller RBR.
    ''' </summary>
    Private Sub GetRowA_Niz( _
                    ByVal RBR As Integer, _
                    ByVal KontoDisplay As String, _
                    ByVal Pozicija As String, _
                    ByVal AOP As String, _
                    ByVal Niz As String, _
                    ByVal Bold As Boolean, _
                    ByVal SamoPozitive As Boolean)
        ' Entries are not trimmed, so Niz is written without spaces. An empty Niz splits into one
        ' empty entry, and Substring(0, 1) then throws.
        Dim ArrayF() As String = Niz.Split(",")
        Dim PRET As Double = 0
        Dim TEK As Double = 0
        Dim i As Integer = 0
        Dim DR As DataRow

        For i = 0 To ArrayF.Length - 1
            ' Values are combined as stored: after GetRowA's Math.Abs and any sign flip. Earlier
            ' totals can be inputs too; in formula mode, row 2 of RacunPrihodaRashoda adds the
            ' totals 3, 6, 7, 17, 26 and 30.
            If ArrayF(i).ToString.Substring(0, 1) = "-" Then
                PRET -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("PRET")
                TEK -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("TEK")
            Else
                PRET += DT.Rows.Find(ArrayF(i)).Item("PRET")
                TEK += DT.Rows.Find(ArrayF(i)).Item("TEK")
            End If
        Next
        ' SamoPozitive clamps negative results to zero, so a pair of rows can show only the
        ' positive side of a difference. With row 36 at 500 and row 1 at 300, "36,-1" gives 200,
        ' and "1,-36" gives -200, which is clamped to 0.
        If SamoPozitive Then
            If PRET < 0 Then PRET = 0
            If TEK < 0 Then TEK = 0
        End If
        DR = DT.NewRow
        DR.Item("RBR") = RBR
        ' KontoDisplay is stored exactly as passed, without the six-digit padding GetRowA applies.
        ' Callers supply the display text themselves, such as 611000, "100000+200000" or "".
        DR.Item("KONTO") = KontoDisplay
        DR.Item("POZICIJA") = Pozicija
        DR.Item("AOP") = AOP
        DR.Item("BOLD") = Bold
        DR.Item("PRET") = PRET
        DR.Item("TEK") = TEK
        ' The ratio is computed from the combined amounts, not by adding child ratios. Children of
        ' 2/1 and 1/1 combine to 3/2 = 1.5, and a zero combined PRET gives 0.
        If DR.Item("PRET") = 0 Then
            DR.Item("INDEKS") = 0
        Else
            DR.Item("INDEKS") = DR.Item("TEK") / DR.Item("PRET")
        End If
        DT.Rows.Add(DR)
    End Sub
    ''' <summary>
    ''' Adds a heading or placeholder row with empty KONTO and zero amounts. It still takes an RBR,
    ''' so a Niz list that names it adds or subtracts zero.
    ''' </summary>
    Private Sub GetRowA_Blank(ByVal RBR As Integer, _
                    ByVal Pozicija As String, _
                    ByVal AOP As String, _
                    ByVal Bold As Boolean)
        Dim DR As DataRow

        DR = DT.NewRow
        DR.Item("RBR") = RBR
        DR.Item("KONTO") = ""
        DR.Item("POZICIJA") = Pozicija
        DR.Item("AOP") = AOP
        DR.Item("BOLD") = Bold
        DR.Item("PRET") = 0
        DR.Item("TEK") = 0
        DR.Item("INDEKS") = 0
        DT.Rows.Add(DR)
    End Sub
    ''' <summary>
    ''' Builds the prior/current table for class 6 and class 7 accounts. Each group lists its
    ''' sub-accounts, then its total, then the surplus and deficit lines, with blank rows below.
    ''' Each group total comes from GetRowA_Niz over child RBRs or from GetRowA with the shorter
    ''' prefix, depending on chkPoFormulama. The two can differ: the direct query covers every
    ''' account under the prefix, including any without a child row, and applies Math.Abs to the
    ''' whole sum, whereas the formula adds child values that are already absolute.
    ''' </summary>
    Private Sub RacunPrihodaRashoda()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' Defaults fills any empty date box before the first GetRowA call parses them.
        Defaults()

        ' A fresh DataSet and DataTable for each report keeps rows from an earlier report out.
        ' These columns are exactly the ones GetRowA, GetRowA_Niz and GetRowA_Blank write.
        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("POZICIJA", Type.GetType("System.String"))
        DT.Columns.Add("AOP", Type.GetType("System.String"))
        DT.Columns.Add("PRET", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))
        ' Making RBR the primary key lets Rows.Find locate rows by the numbers in Niz lists, and
        ' it rejects duplicate RBRs.
        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        'A.Tekuci rashodi
        GetRowA(4, 6111, "Bruto plaće i naknade", "104", "S", False)
        GetRowA(5, 6112, "Naknade troškova zaposlenih i skupštinskih zastupnika", "105", "S", False)
        ' For RBR 3, checked mode gives PRET and TEK as row 4 plus row 5 (prefixes 6111 and 6112).
        ' Unchecked mode runs one query over every account starting 611.
        If chkPoFormulama.Checked Then
            GetRowA_Niz(3, 611000, "Plaće i naknade troškova zaposlenih (4+5)", "103", "4,5", True, False)
        Else
            GetRowA(3, 611, "Plaće i naknade troškova zaposlenih (4+5)", "103", "S", True)
        End If
        GetRowA(6, 612, "Doprinos poslodavca i ostali doprinosi", "106", "S", True)

        GetRowA(8, 6131, "Putni troškovi", "108", "S", False)
        GetRowA(9, 6132, "Izdaci za energiju", "109", "S", False)
        GetRowA(10, 6133, "Izdaci za komunalne usluge", "110", "S", False)
        GetRowA(11, 6134, "Nabavka materijala", "111", "S", False)
        GetRowA(12, 6135, "Izdaci za usluge prijevoza i goriva", "112", "S", False)
        GetRowA(13, 6136, "Unajmljivanje impovine i opreme", "113", "S", False)
        GetRowA(14, 6137, "Izdaci za tekuće održavanje", "114", "S", False)
        GetRowA(15, 6138, "Izdaci osiguranja, bankarskih usluga i usluga platnog prometa", "115", "S", False)
        GetRowA(16, 6139, "Ugovorne usluge i druge posebne usluge", "116", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(7, 613000, "Izdaci za materijal i usluge (od 8 do 16)", "107", "8,9,10,11,12,13,14,15,16", True, False)
        Else
            GetRowA(7, 613, "Izdaci za materijal i usluge (od 8 do 16)", "107", "S", True)
        End If

        ''grantovi
        GetRowA(18, 6141, "Grantovi drugim nivoima vlade", "118", "S", False)
        GetRowA(19, 6142, "Grantovi pojedincima", "119", "S", False)
        GetRowA(20, 6143, "Grantovi neprifitnim organizacijama", "120", "S", False)
        GetRowA(21, 6144, "Subvencije javnim preduzećima", "121", "S", False)
        GetRowA(22, 6145, "Subvencije privatnim predzećima", "122", "S", False)
        GetRowA(23, 6146, "Subvencije finansijskim institucijama", "123", "S", False)
        GetRowA(24, 6147, "Grantovi u inostranstvo", "124", "S", False)
        GetRowA(25, 6148, "Ostali grantovi - povrat i drugo", "125", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(17, 614000, "Tekući grantovi (od 18 do 25)", "117", "18,19,20,21,22,23,24,25", True, False)
        Else
            GetRowA(17, 614, "Tekući grantovi (od 18 do 25)", "117", "S", True)
        End If

        ''kapitanli grant
        GetRowA(27, 6151, "Kapitalni grantovi drugim nivoima vlasti", "127", "S", False)
        GetRowA(28, 6152, "Kapitalni grantovi pojedincima i neprofitnim ogranizacijama", "128", "S", False)
        GetRowA(29, 6153, "Kapitalni grantovi u inostranstvo", "129", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(26, 615000, "Kapitalni grantovi (27+28+29)", "126", "27,28,29", True, False)
        Else
            GetRowA(26, 615, "Kapitalni grantovi (27+28+29)", "126", "S", True)
        End If

        ''kamate
        GetRowA(31, 6161, "Kamate na pozajmice primljene kroz državu", "131", "S", False)
        GetRowA(32, 6162, "Izdaci za inostrane kamate", "132", "S", False)
        GetRowA(33, 6163, "Kamate za domaće pozajmljivanje", "133", "S", False)
        GetRowA(34, 6164, "Ostale naknade vezane za pozajmljivanje", "134", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(30, 616000, "Izdaci za kamate i ostale naknade (31+32+33+34)", "130", "31,32,33,34", True, False)
            ' In formula mode, row 30 is built before row 2 because row 2 adds it together with
            ' the earlier group totals 3, 6, 7, 17 and 26.
            GetRowA_Niz(2, 610000, "A.Tekući rashodi (3+6+7+17+26+30)", "102", "3,6,7,17,26,30", True, False)
        Else
            GetRowA(30, 616, "Izdaci za kamate i ostale naknade (31+32+33+34)", "130", "S", True)
            GetRowA(2, 61, "A.Tekući rashodi (3+6+7+17+26+30)", "102", "S", True)
        End If
        ' Row 35 always comes from a direct query on prefix 68, and both versions of row 1 include
        ' it: the formula through "2,35", the direct query through prefix 6.
        GetRowA(35, 68, "B. Doznake nižim potrošačkim jedinicama", "135", "S", True)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(1, 600000, "I RASHODI (2+35)", "101", "2,35", True, False)
        Else
            GetRowA(1, 6, "I RASHODI (2+35)", "101", "S", True)
        End If


        'A.Prihodi od poreza
        'dobit
        GetRowA(39, 7111, "Porez na dobit pojedinca", "139", "S", False)
        GetRowA(40, 7112, "Porez na dobit preduzeća", "140", "S", False)
        GetRowA(41, 7119, "Ostali porezi na dobit pojedinca i preduzeća", "141", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(38, 711000, "Porezi na dobit pojedinca i preduzeća (39+40+41)", "138", "39,40,41", True, False)
        Else
            GetRowA(38, 711, "Porezi na dobit pojedinca i preduzeća (39+40+41)", "138", "S", True)
        End If

        GetRowA(42, 712, "Doprinosi za socijalnu zaštitu", "142", "S", True)
        GetRowA(43, 713, "Porez na plaće i radnu snagu", "143", "S", True)

        'imovina
        GetRowA(44, 714, "Porez na imovinu", "144", "S", True)

        'dobra i usluge
        GetRowA(46, 7151, "Porezi na prodaju dobara i usluga, ukupni promet ili dodanu vrijednost", "146", "S", False)
        GetRowA(47, 7152, "Porez na promet posebnih usluga", "147", "S", False)
        GetRowA(48, 7153, "Porezi na upotrebu dobara ili na dozvole za korištenje dobara ili za izvođenje aktivnosti", "148", "S", False)
        GetRowA(49, 7154, "Akcize", "149", "S", False)
        GetRowA(50, 7159, "Ostali porezi na promet proizvoda i usluga", "150", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(45, 715000, "Domaći porezi na dobra u usluge (od 46 do 50)", "145", "46,47,48,49,50", True, False)
        Else
            GetRowA(45, 715, "Domaći porezi na dobra u usluge (od 46 do 50)", "145", "S", True)
        End If

        'MT
        GetRowA(51, 716, "Porezi na međunarodnu trgovinu i transakcije", "151", "S", True)
        GetRowA(52, 717, "Prihodi od indirektnih poreza sa Jedinstvenog računa", "152", "S", True)
        GetRowA(53, 719, "Ostali porezi", "153", "S", True)
        If chkPoFormulama.Checked Then
            ' Rows 42, 43, 44, 51, 52 and 53 are queried directly in both modes, so the formula
            ' for row 37 mixes subtotals with these direct rows.
            GetRowA_Niz(37, 710000, "A. Prizodi od poreza (38+42+43+44+45+51+52+53)", "137", "38,42,43,44,45,51,52,53", True, False)
        Else
            GetRowA(37, 71, "A. Prizodi od poreza (38+42+43+44+45+51+52+53)", "137", "S", True)
        End If

        'B neporezi prihodi
        GetRowA(56, 7211, "Prihodi od nefinansijskih javnih preduzeća i finansijskih javnih ustanova", "156", "S", False)
        GetRowA(57, 7212, "Ostali prihodi od imovine", "157", "S", False)
        GetRowA(58, 7213, "Kamate primljene od pozajmica i učešća u kapitalu", "158", "S", False)
        GetRowA(59, 7214, "Naknade primljene od pozajmica i učešća u kapitalu", "159", "S", False)
        GetRowA(60, 7215, "Prihodi od pozitivnih kursnih razlika", "160", "S", False)
        GetRowA(61, 7216, "Prihodi od privatizacije", "161", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(55, 721000, "Prihodi od nepoduzetničkih aktivnosti i imovine i prihodi od pozitivnih kursnih razliak (od 56 do 61)", "155", "56,57,58,59,60,61", True, False)
        Else
            GetRowA(55, 721, "Prihodi od nepoduzetničkih aktivnosti i imovine i prihodi od pozitivnih kursnih razliak (od 56 do 61)", "155", "S", True)
        End If


        GetRowA(63, 7221, "Administrativne takse", "163", "S", False)
        GetRowA(64, 7222, "Sudske takse", "164", "S", False)
        GetRowA(65, 7223, "Komunalne takse", "165", "S", False)
        GetRowA(66, 7224, "Ostale budžetske naknade", "166", "S", False)
        GetRowA(67, 7225, "Posebne naknade i takse", "167", "S", False)
        GetRowA(68, 7226, "Prihodi od pružanja javnih usluga (prihodi od sopstvene djelatnosti)", "168", "S", False)
        GetRowA(69, 7227, "Neplanirane uplate - prihodi", "169", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(62, 722000, "Naknade i takse i prihodi od pružanja janvnih usluga (od 63 do 69)", "162", "63,64,65,66,67,68,69", True, False)
        Else
            GetRowA(62, 722, "Naknade i takse i prihodi od pružanja janvnih usluga (od 63 do 69)", "162", "S", True)
        End If

        '723
        GetRowA(70, 723, "Novčane kazne (Neporeske prirode)", "170", "S", True)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(54, 720000, "B. Neporezni prihodi (55+62+70)", "154", "55,62,70", True, False)
        Else
            GetRowA(54, 72, "B. Neporezni prihodi (55+62+70)", "154", "S", True)
        End If

        'C potpore
        GetRowA(73, 7311, "Potpore iz inostranstva", "173", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(72, 731000, "Potpore iz inostranstva (73)", "172", "73", True, False)
        Else
            GetRowA(72, 731, "Potpore iz inostranstva (73)", "172", "S", True)
        End If

        GetRowA(75, 7321, "Od ostalih nivoa vlasti", "175", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(74, 732000, "Od ostalih nivoa vlasti (75)", "174", "75", True, False)
            GetRowA_Niz(71, 730000, "C. Tekuće potpore (grantovi) (72+74)", "171", "72,74", True, False)
        Else
            GetRowA(74, 732, "Od ostalih nivoa vlasti (75)", "174", "S", True)
            GetRowA(71, 73, "C. Tekuće potpore (grantovi) (72+74)", "171", "S", True)
        End If

        ' Row 76 is queried directly on prefix 78, and the formula for row 36 adds it to the three
        ' group totals.
        GetRowA(76, 78, "D. Prihodi iz Budžeta", "176", "S", True)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(36, 700000, "II PRIHODI (37+54+71+76)", "136", "37,54,71,76", True, False)
        Else
            GetRowA(36, 7, "II PRIHODI (37+54+71+76)", "136", "S", True)
        End If

        ' Row 77 is a heading only. Rows 78 and 79 below take their values from rows 36 and 1,
        ' which were added above.
        GetRowA_Blank(77, "VIŠAK/MANJAK PRIHODA NAD RASHODIMA", "177", True)
        ' When the totals differ, exactly one of rows 78 and 79 is nonzero, because SamoPozitive
        ' clamps the other difference to zero. Equal totals make both zero.
        GetRowA_Niz(78, "", "VIŠAK PRIHODA NAD RASHODIMA (36 minus 1)", "178", "36,-1", True, True)
        GetRowA_Niz(79, "", "VIŠAK RASHODA NAD PRIHODIMA (1 minus 36)", "179", "1,-36", True, True)

        ' Rows 80 to 83 are placeholders with zero amounts.
        GetRowA_Blank(80, "Pokriveno: iz kredita", "180", True)
        GetRowA_Blank(81, "           iz viška prihoda iz prethodne godine", "181", True)
        GetRowA_Blank(82, "           ostalo", "182", True)
        GetRowA_Blank(83, "Nepokriveno:", "183", True)

        DS.Tables.Add(DT)

        ' OpenReport receives the report key, the DataSet and both date strings, with every other
        ' argument empty. DS is disposed only after the call returns.
        OpenReport("BGA1", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")

        DS.Dispose()
    End Sub
#End Region

#Region " Object B - Bilans stanja "
    ''' <summary>
    ''' Builds the balance table in the same prior/current layout. Every ledger row passes NaDan, so
    ''' the current window starts on 1 January of the start date's year, and the prior window on 1
    ''' January of the year before. Codes are passed as Strings because several start with zero, and
    ''' an Integer would drop that zero and shorten the LEFT length. Assets come first with total
    ''' row 22, then liabilities with total row 42.
    ''' </summary>
    Private Sub BilansStanja()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("POZICIJA", Type.GetType("System.String"))
        DT.Columns.Add("AOP", Type.GetType("System.String"))
        DT.Columns.Add("PRET", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))
        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        'AKTIVE
        'A. Gotovina kratkorocno potrazivanje, razgraz, zalihe
        GetRowA_Blank(1, "I AKTIVA", " ", True)
        GetRowA(3, 11, "Novčana sredstva i plemeniti metali", "185", "S", False, True)
        GetRowA(4, 12, "Vrijednosni papiri", "186", "S", False, True)
        GetRowA(5, 13, "Kratkoročna potraživanja", "187", "S", False, True)
        GetRowA(6, 14, "Kratkoročni plasmani", "188", "S", False, True)
        GetRowA(7, 16, "Finansijki i obračunksi odnosi sa drugim povezanim jedinicama", "189", "S", False, True)
        GetRowA(8, 21, "Zahile materijala i robe", "190", "S", False, True)
        GetRowA(9, 22, "Zahile sitnog inventara", "191", "S", False, True)
        GetRowA(10, 19, "Kratkoročna razgraničenja", "192", "S", False, True)
        ' Row 2 is always a formula over rows 3 to 10, whatever chkPoFormulama says. Its accounts
        ' come from classes 1 and 2, and no single prefix covers both.
        GetRowA_Niz(2, "100000+200000", "A. Gotovina, kratkoročna potraživanja, razganičenja i zalihe (od 3 do 10)", "184", "3,4,5,6,7,8,9,10", True, False)

        '=AOP196+AOP199+AOP202+AOP203
        'B. Stalna sredstva
        GetRowA(12, "011", "Stalna sredstva", "194", "S", False, True, False, "0119")
        GetRowA(13, "0119", "Ispravka vrijednosti", "195", "S", False, True)
        '=AOP194+AOP195
        GetRowA_Niz(14, "011-0119", "Neotpisana vrijednost stalnih sredstava (12-13)", "196", "12,-13", False, False)
        ' Prefixes 02 and 029 work the same way: WithOut "029" keeps row 15 free of what row 16
        ' shows, and row 17 subtracts one from the other.
        GetRowA(15, "02", "Dugoročni plasmani", "197", "S", False, True, False, "029")
        GetRowA(16, "029", "Ispravka vrijednosti dugoročnih plasmana", "198", "S", False, True)
        '=AOP197+AOP198
        GetRowA_Niz(17, "020-029", "Neotpisana vrijednost dugoročnih plasmana (15-16)", "199", "15,-16", False, False)
        ' Prefixes 031 and 0319 repeat the pattern for rows 18, 19 and 20.
        GetRowA(18, "031", "Vrijednosni papiri", "200", "S", False, True, False, "0319")
        GetRowA(19, "0319", "Ispravka vrijednosti vrijednosnih papira", "201", "S", False, True)
        '=AOP200+AOP201
        GetRowA_Niz(20, "031-0319", "Neotpisana vrijednost vrijednosnih papira (18-19)", "202", "18,-19", False, False)
        GetRowA(21, "091", "Dugoročna razganičenja prihoda", "203", "S", False, True)
        '==AOP196+AOP199+AOP202+AOP203
        If chkPoFormulama.Checked Then
            ' In direct mode, the single-character prefix "0" covers the whole class, and the
            ' display padding turns it into "000000".
            GetRowA_Niz(11, "000000", "B. Stalna sredstva (14+17+20+21) ", "193", "14,17,20,21", True, False)
        Else
            GetRowA(11, "0", "B. Stalna sredstva (14+17+20+21) ", "193", "S", True)
        End If

        ' Row 22 is always a formula over rows 2 and 11, so it follows whichever mode built row
        ' 11.
        GetRowA_Niz(22, "", "UKUPNA AKTIVA (2+11) = 42", "204", "2,11", True, False)

        'PASIV
        GetRowA_Blank(23, "II PASIVA", "", True)
        GetRowA(25, "31", "Kratkoročne tekuće obaveze", "206", "S", False, True)
        GetRowA(26, "32", "Obaveze po osnovu vrijednosnih papira", "207", "S", False, True)
        GetRowA(27, "33", "Kratkoročni krediti i zajmovi", "208", "S", False, True)
        GetRowA(28, "34", "Obaveze prema djelatnicima", "209", "S", False, True)
        GetRowA(29, "36", "Finansijski i obračunski odnosi sa drugim povezanim jedinicama", "210", "S", False, True)
        GetRowA(30, "39", "Kratkoročna razgraničenja", "211", "S", False, True)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(24, "300000", "A.Kratkoročne obaveze i razgraničenja (od 25 do 30)", "205", "25,26,27,28,29,30", True, False)
        Else
            GetRowA(24, "3", "A.Kratkoročne obaveze i razgraničenja (od 25 do 30)", "205", "S", True)
        End If

        GetRowA(32, "41", "Dugoročni krediti i zajmovi", "213", "S", False, True)
        GetRowA(33, "42", "Ostale dugoročne obaveze", "214", "S", False, True)
        GetRowA(34, "49", "Dugoročna razgraničenja", "215", "S", False, True)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(31, "400000", "B. Dugoročne obaveze i razganičenja (od 32 do 34)", "212", "32,33,34", True, False)
        Else
            GetRowA(31, "4", "B. Dugoročne obaveze i razganičenja (od 32 do 34)", "212", "S", True)
        End If

        GetRowA(36, "51", "Izvori stalnih sredstava", "217", "S", False, True)
        GetRowA(37, "52", "Ostali izvori sredstava", "218", "S", False, True)
        GetRowA(38, "53", "Izvori sredstava rezervi", "219", "S", False, True)
        GetRowA(39, "58", "Revalorizacioni efekti", "220", "S", False, True)
        GetRowA(40, "59", "Nerasposredjeni višak prihoda nad rashodima", "221", "S", False, True)
        ' Row 41 holds zeros, so the "-41" in row 35's formula subtracts zero.
        GetRowA_Blank(41, "Nerasposredjeni višak prihoda nad rashodima", "221", False)

        If chkPoFormulama.Checked Then
            GetRowA_Niz(35, "500000", "C. Izvori stalnih sredstava (36+37+38+39+40 minus 41)", "216", "36,37,38,39,40,-41", True, False)
        Else
            GetRowA(35, "5", "C. Izvori stalnih sredstava (36+37+38+39+40 minus 41)", "216", "S", True)
        End If

        ' Row 42 adds the three liability-side totals. Like row 22, it is always a formula.
        GetRowA_Niz(42, "", "UKUPNA PASIVA (24+31+35)=22", "223", "24,31,35", True, False)

        '41 = 184-210-211-212-213-214-215-216


        DS.Tables.Add(DT)

        ' Only the end date reaches OpenReport for this report, while the queries above still use
        ' both boxes.
        OpenReport("BGA2", DS, txtDoDat.Text, "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()

    End Sub
#End Region

#Region " Object C - Iskaz novcanih isplata"
    ''' <summary>
    ''' Builds the cash-flow table with receipts in rows 0 to 15, payments in rows 16 to 31, and the
    ''' net in row 32. The AOP column is empty on every row. Subtotals B and C and both grand totals
    ''' are always formulas; only groups A and D switch with chkPoFormulama.
    ''' </summary>
    Private Sub IskazNovcanimTokovima()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("POZICIJA", Type.GetType("System.String"))
        DT.Columns.Add("AOP", Type.GetType("System.String"))
        DT.Columns.Add("PRET", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))
        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        'PRIMICI
        GetRowA_Blank(0, "I NOVČANI PRIMICI", "", True)
        GetRowA(2, 71, "Prihodi od poreza", "", "S", False)
        GetRowA(3, 72, "Neporeski prihodi", "", "S", False)
        GetRowA(4, 73, "Tekuće potpore", "", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(1, 700000, "A. Prihodi (2+3+4)", "", "2,3,4", True, False)
        Else
            ' Direct mode sums every class 7 account except those starting 78, which group D shows
            ' in row 12. Formula mode reaches the same split by adding only rows 2, 3 and 4
            ' (prefixes 71, 72 and 73). The positional True, False, False set Bold, NaDan and
            ' ObrniPredznak.
            GetRowA(1, 7, "A. Prihodi (2+3+4)", "", "S", True, False, False, "78")
        End If

        GetRowA(6, 811, "Kapitalni primici", "", "S", False)
        GetRowA(7, 812, "Kapitalne potpore (grantovi)", "", "S", False)
        ' Row 5 has no direct version and empty KontoDisplay, so it is always rows 6 plus 7.
        GetRowA_Niz(5, "", "B.Kapitalni primici i potpore (6+7)", "", "6,7", True, False)

        ' Row 9 uses Side "D", summing only the debit column of accounts starting 813, while the
        ' rows around it use debit minus credit.
        GetRowA(9, 813, "Primljene otplate danih zajmova i povrata učešća u kapitalu", "", "D", False)
        GetRowA(10, 814, "Dugoročni zajmovi i krediti", "", "S", False)
        GetRowA(11, 815, "Kratkoročni zajmovi i krediti", "", "S", False)
        GetRowA_Niz(8, "", "C.Finansiranje (9+10+11)", "", "9,10,11", True, False)

        GetRowA(13, 781, "Prihodi iz budžeta za tekuće izdatke", "", "S", False)
        GetRowA(14, 788, "Doznake za kapitane izdatke", "", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(12, "780000", "D. Ostalo (13+14)", "", "13,14", True, False)
        Else
            GetRowA(12, 78, "D. Ostalo (13+14)", "", "S", True)
        End If

        ' Row 15 adds the four group totals 1, 5, 8 and 12, so all four must exist before this
        ' line in both modes.
        GetRowA_Niz(15, "", "UKUPNO NOVČANI PRIMICI (1+5+8+12)", "", "1,5,8,12", True, False)

        'ODLIVI
        GetRowA(17, 611, "Plaće i naknade troškova zaposlenih", "", "S", False)
        GetRowA(18, 612, "Doprinosi poslodavca i ostali doprinosi", "", "S", False)
        GetRowA(19, 613, "Izdaci za materijal i usluge", "", "S", False)
        GetRowA(20, 614, "Tekući grantovi", "", "S", False)
        GetRowA(21, 615, "Kapitalni grantovi", "", "S", False)
        GetRowA(22, 616, "Izdaci za kamate i ostale naknade", "", "S", False)

        ' Rows 17 to 22 are queried directly in both modes, and row 16 is always their sum.
        GetRowA_Niz(16, "", "A.Rashodi (od 17 do 22)", "", "17,18,19,20,21,22", True, False)

        GetRowA(24, 821, "Nabavka stalnih sredstava", "", "S", False)
        GetRowA_Niz(23, "", "B.Kapitalni izdaci (24)", "", "24", True, False)

        GetRowA(26, 822, "Pozajmljivanje i učešće u dionicama", "", "S", False)
        GetRowA(27, 823, "Otplate dugova", "", "S", False)
        GetRowA_Niz(25, "", "C.Finansiranje (26+27)", "", "26,27", True, False)

        GetRowA(29, 681, "Doznake nižim potrošačim jedinicama za tekuće izdatke", "", "S", False)
        GetRowA(30, 688, "Doznake za kapitalne izdatke", "", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(28, "680000", "D.Ostalo (29+30)", "", "29,30", True, False)
        Else
            GetRowA(28, 68, "D.Ostalo (29+30)", "", "S", True)
        End If

        ' Row 31 adds the four payment group totals 16, 23, 25 and 28, mirroring row 15.
        GetRowA_Niz(31, "", "UKUPNE NOVČANE ISPLATE (16+23+25+28)", "", "16,23,25,28", True, False)
        ' Row 32 has SamoPozitive False, so it goes negative when payments exceed receipts: 400
        ' received and 500 paid give -100.
        GetRowA_Niz(32, "", "NETO NOVČANI PRIMICI/ISPLATE (15-31) ili (31-15)", "", "15,-31", True, False)
        ' The opening and closing cash rows are placeholders with zero amounts; nothing in this
        ' builder fills them.
        GetRowA_Blank(33, "SALDO GOTOVINE NA POČETKU GODINE", "", True)
        GetRowA_Blank(34, "SALDO GOTOVINE NA KRAJU GODINE (32+33)", "", True)

        DS.Tables.Add(DT)

        ' Both date strings go to OpenReport, as with the A1 table.
        OpenReport("BGA3", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")

        DS.Dispose()
    End Sub
#End Region

#Region " Object D - Iskaz kapitalnih izdataka "
    ''' <summary>
    ''' Builds the capital-outlay table. Outlays under 821, 822 and 823 lead to total row 1, and
    ''' financing sources under 811 to 815 plus 788 lead to total row 21. Both grand totals are
    ''' always formulas, while each group total switches with chkPoFormulama.
    ''' </summary>
    Private Sub IskazKapitalnimIzdacima()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("POZICIJA", Type.GetType("System.String"))
        DT.Columns.Add("AOP", Type.GetType("System.String"))
        DT.Columns.Add("PRET", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))
        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        ' Izdaci za nabavu

        GetRowA(3, 8211, "Nabavka zemljišta, šuma i višegodišnjih zahvata", "226", "S", False)
        GetRowA(4, 8212, "Nabavka građevina", "227", "S", False)
        GetRowA(5, 8213, "Nabavka opreme", "228", "S", False)
        GetRowA(6, 8214, "Nabavka ostalih stalnih sredstava", "229", "S", False)
        GetRowA(7, 8215, "Nabavka stalnih sredstava u obliku prava", "230", "S", False)
        GetRowA(8, 8216, "Rekonstrukcija i investiciono održavanje", "231", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(2, 821000, "Izdaci za nabavku stalnih sredstava (od 3 do 8)", "225", "3,4,5,6,7,8", True, False)
        Else
            GetRowA(2, 821, "Izdaci za nabavku stalnih sredstava (od 3 do 8)", "225", "S", True)
        End If

        GetRowA(10, 8221, "Pozajmljivanje drugim nivoima vlade", "233", "S", False)
        GetRowA(11, 8222, "Pozajmljivanje pojedincima i neprofitnim organizacijama", "234", "S", False)
        GetRowA(12, 8223, "Pozajmljivanje javnim preduzećima", "235", "S", False)
        GetRowA(13, 8224, "Učešće u dionicama javnim preduzeća", "236", "S", False)
        GetRowA(14, 8225, "Učešće u dionicama privatnih preduzeća i u zajedničkim ulaganjima", "237", "S", False)
        GetRowA(15, 8226, "Ostala domaća pozajmljivanja", "238", "S", False)
        GetRowA(16, 8227, "Pozajmljivanja u inostranstvo", "239", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(9, 822000, "Pozajmljivanje i učešće u dionicama (od 10 do 16)", "232", "10,11,12,13,14,15,16", True, False)
        Else
            GetRowA(9, 822, "Pozajmljivanje i učešće u dionicama (od 10 do 16)", "232", "S", True)
        End If

        GetRowA(18, 8231, "Otplate dugova primljenih kroz Državu", "241", "S", False)
        GetRowA(19, 8232, "Spoljne otplate", "242", "S", False)
        GetRowA(20, 8233, "Otplate domaćeg pozajmljivanja", "243", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(17, 823000, "Otplate dugova (18+19+20)", "240", "18,19,20", True, False)
        Else
            GetRowA(17, 823, "Otplate dugova (18+19+20)", "240", "S", True)
        End If

        ' Row 1 is added only after rows 2, 9 and 17 exist. Its smaller RBR does not matter to
        ' Find.
        GetRowA_Niz(1, "", "KAPITALNI IZDACI (2+9+17)", "224", "2,9,17", True, False)

        'Izvori finansiranja
        GetRowA(23, 8111, "Primici od prodaje stalnih sredstava", "246", "S", False)
        GetRowA(24, 8112, "Primici od prodaje federalnih robnih rezervi", "247", "S", False)
        GetRowA(25, 8113, "Kapitalni grantovi od nevladinih izvora", "248", "S", False)
        GetRowA(26, 8119, "Ostali kapitalni primici", "249", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(22, 811000, "Kapitalni primici (23+24+25+26)", "245", "23,24,25,26", True, False)
        Else
            GetRowA(22, 811, "Kapitalni primici (23+24+25+26)", "245", "S", True)
        End If

        GetRowA(28, 8121, "Kapitalne potpore iz inostranstva", "251", "S", False)
        GetRowA(29, 8122, "Kapitalne potpore od ostalih nivoa vlasti", "252", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(27, 812000, "Kapitalni grantovi (potpore) (28+29)", "250", "28,29", True, False)
        Else
            GetRowA(27, 812, "Kapitalni grantovi (potpore) (28+29)", "250", "S", True)
        End If

        GetRowA(31, 8131, "Primljene otplate od pozajmljivanja drugim nivoima vlasti", "254", "S", False)
        GetRowA(32, 8132, "Primljene otplate od pozajmljivanja pojedincima i neprofitnim organizacijama", "255", "S", False)
        GetRowA(33, 8133, "Primljene otplate od pozajmljivanja javnim preduzećima", "256", "S", False)
        GetRowA(34, 8134, "Povrat od učešća u dionicama javnih preduzeća", "257", "S", False)
        GetRowA(35, 8135, "Povrat od učešća u dionicama privatnih preduzeća i u zajedničkim ulaganjima", "258", "S", False)
        GetRowA(36, 8136, "Primljene otplate od ostalih vidova domaćeg pozajmljivanja", "259", "S", False)
        GetRowA(37, 8137, "Primljene otplate od pozajmljivanja u inostranstvo", "260", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(30, 813000, "Primljene otplate danih zajmova i povrata učešća u kapitalu " & _
                    "(31+32+33+34+35+36+37)", "253", "31,32,33,34,35,36,37", True, False)
        Else
            GetRowA(30, 813, "Primljene otplate danih zajmova i povrata učešća u kapitalu " & _
                    "(31+32+33+34+35+36+37)", "253", "S", True)
        End If

        GetRowA(39, 8141, "Zajmovi primljeni kroz Državu", "262", "S", False)
        GetRowA(40, 8142, "Primici od inostranog zaduživanja", "263", "S", False)
        GetRowA(41, 8143, "Primici od domaćeg zaduživanja", "264", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(38, 814000, "Dugoročni krediti i zajmovi (39+40+41)", "261", "39,40,41", True, False)
        Else
            GetRowA(38, 814, "Dugoročni krediti i zajmovi (39+40+41)", "261", "S", True)
        End If

        GetRowA(43, 8151, "Zajmovi primljeni kroz Državu", "266", "S", False)
        GetRowA(44, 8152, "Primici od inostranog zaduživanja", "267", "S", False)
        GetRowA(45, 8153, "Primici od domaćeg zaduživanja", "268", "S", False)
        If chkPoFormulama.Checked Then
            GetRowA_Niz(42, 815000, "Kratkoročni krediti i zajmovi (43+44+45)", "265", "43,44,45", True, False)
        Else
            GetRowA(42, 815, "Kratkoročni krediti i zajmovi (43+44+45)", "265", "S", True)
        End If

        ' Row 46 queries prefix 788 directly in both modes and feeds row 21's formula as a plain
        ' input.
        GetRowA(46, 788, "Doznaka za kapitalne izdatke", "269", "S", True)

        GetRowA_Niz(21, "", "IZVORI FINANSIRANJA (22+27+30+38+42+46)", "244", "22,27,30,38,42,46", True, False)

        DS.Tables.Add(DT)

        OpenReport("BGA4", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")

        DS.Dispose()
    End Sub
#End Region

#Region " Object Bn - Obrasci na kraju godine "
    ''' <summary>
    ''' Adds one row in the plan/realised layout. PLAN comes from tblKontaBudget for the end date's
    ''' year. KUM is everything booked up to the end date, TEK covers the chosen window, and KUMPRE
    ''' is everything up to the same date a year earlier. INDEKS is KUM over KOR. As in GetRowA,
    ''' Konto matches a text prefix of its own length and Side must be D, P or S; Bold goes into an
    ''' Int32 column.
    ''' </summary>
    Private Sub GetRowB(ByVal RBR As Integer, _
                    ByVal Konto As String, _
                    ByVal Opis As String, _
                    ByVal Side As String, _
                    Optional ByVal Bold As Integer = 0, _
                    Optional ByVal NaDan As Boolean = False, _
                    Optional ByVal ObrniPredznak As Boolean = False)

        Dim DR As DataRow
        Dim Sql As String
        Dim aCommand As SqlClient.SqlCommand
        Dim aParameter As SqlClient.SqlParameter
        Dim NetOdDat As Date
        Dim NetDoDat As Date
        Dim NetDoMjesec As Integer

        DR = DT.NewRow
        DR.Item("RBR") = RBR
        DR.Item("OPIS") = Opis
        DR.Item("KONTO") = Konto
        DR.Item("BOLD") = Bold

        NetOdDat = CDate(txtOdDat.Text)
        NetDoDat = CDate(txtDoDat.Text)
        ' NaDan moves only the start of the TEK window. KUM and KUMPRE have no start date, so they
        ' include every earlier year in tblGKMaster.
        If NaDan Then NetOdDat = CDate("01/01/" & Year(NetOdDat))
        ' The end date's month sets how many quarters of the plan count toward PLAN.
        NetDoMjesec = Month(NetDoDat)

        'ovo je zbog zadnjeg reda - definisani ispis u tabeli
        If Opis = "-" Then
            Sql = "SELECT KontoLoc FROM tblKonta WHERE Konto=@KONTO"
            aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
            aCommand.CommandType = CommandType.Text
            aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            aParameter.Value = Konto
            aCommand.Parameters.Add(aParameter)
            DR.Item("OPIS") = NullToPrazno(aCommand.ExecuteScalar)
            aCommand.Dispose()
        End If

        'uzima iz plana
        Sql = "SELECT SUM ( "
        ' December takes Q1 to Q4, September to November take Q1 to Q3, June to August take Q1 and
        ' Q2, and any other month takes Q1 only. An end date of 15 July plans Q1+Q2, while 31
        ' March and 31 May both plan Q1 alone.
        If NetDoMjesec = 12 Then
            Sql &= "Q1+Q2+Q3+Q4)"
        ElseIf NetDoMjesec = 11 Or NetDoMjesec = 10 Or NetDoMjesec = 9 Then
            Sql &= "Q1+Q2+Q3)"
        ElseIf NetDoMjesec = 8 Or NetDoMjesec = 7 Or NetDoMjesec = 6 Then
            Sql &= "Q1+Q2)"
        Else
            Sql &= "Q1)"
        End If
        ' The year enters the SQL text as a number, so plan rows from other years are ignored.
        ' PLAN keeps whatever sign the table holds, because no Math.Abs is applied to it.
        Sql &= " FROM tblKontaBudget WHERE Godina=" & Year(NetDoDat) & " "
        Sql &= " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "
        aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
        aCommand.CommandType = CommandType.Text
        aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        aParameter.Value = Konto
        aCommand.Parameters.Add(aParameter)
        DR.Item("PLAN") = NullToNula(aCommand.ExecuteScalar)
        aCommand.Dispose()
        'ne pise se nigdje vec znamo da je u dogovoru
        DR.Item("REB") = 0
        DR.Item("KOR") = DR.Item("PLAN")

        'vraca vrijednost kumulativa
        Sql = ""
        Select Case Side
            Case "D"
                Sql = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                Sql = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                Sql = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select
        ' The cumulative query has no lower date bound, so KUM counts every entry up to and
        ' including the end date.
        Sql &= " FROM tblGKMaster WHERE DATDOK <= @DODAT "
        Sql &= " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
        aCommand.CommandType = CommandType.Text
        aParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        aParameter.Value = NetDoDat
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        aParameter.Value = Konto
        aCommand.Parameters.Add(aParameter)
        DR.Item("KUM") = Math.Abs(NullToNula(aCommand.ExecuteScalar))
        aCommand.Dispose()

        'tekuci mjesec
        Sql = ""
        Select Case Side
            Case "D"
                Sql = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                Sql = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                Sql = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select
        ' TEK uses the window from the boxes, or the widened one when NaDan is set.
        Sql &= " FROM tblGKMaster WHERE DATDOK BETWEEN @ODDAT AND @DODAT "
        Sql &= " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
        aCommand.CommandType = CommandType.Text
        aParameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        aParameter.Value = NetOdDat
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        aParameter.Value = NetDoDat
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        aParameter.Value = Konto
        aCommand.Parameters.Add(aParameter)
        DR.Item("TEK") = Math.Abs(NullToNula(aCommand.ExecuteScalar))
        aCommand.Dispose()

        'Kumulativ prethodne godine  - do istog dana prosle godine
        Sql = ""
        Select Case Side
            Case "D"
                Sql = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                Sql = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                Sql = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select
        ' KUMPRE also has no lower bound. Its end is the chosen end date moved back a year, so an
        ' end of 30 June covers everything up to 30 June of the previous year.
        Sql &= " FROM tblGKMaster WHERE DATDOK <= @DODAT  "
        Sql &= " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        aCommand = New SqlClient.SqlCommand(Sql, AppGetDB)
        aCommand.CommandType = CommandType.Text
        aParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        aParameter.Value = DateAdd(DateInterval.Year, -1, NetDoDat)
        aCommand.Parameters.Add(aParameter)
        aParameter = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        aParameter.Value = Konto
        aCommand.Parameters.Add(aParameter)
        DR.Item("KUMPRE") = Math.Abs(NullToNula(aCommand.ExecuteScalar))
        aCommand.Dispose()

        ' The flip covers the three ledger amounts but not PLAN or KOR, so INDEKS turns negative
        ' for rows with a positive plan.
        If ObrniPredznak Then
            DR.Item("KUM") = -DR.Item("KUM")
            DR.Item("TEK") = -DR.Item("TEK")
            DR.Item("KUMPRE") = -DR.Item("KUMPRE")
        End If

        ' With KUM 750 and KOR 1000, INDEKS is 0.75. A zero plan stores 0 instead of dividing by
        ' zero.
        If DR.Item("KOR") = 0 Then
            DR.Item("INDEKS") = 0
        Else
            DR.Item("INDEKS") = DR.Item("KUM") / DR.Item("KOR")
        End If

        ' Display padding works as in GetRowA: "712" shows as "712000" after the queries have used
        ' the three-character prefix.
        If Konto.Length < 6 Then
            DR.Item("KONTO") = Konto & Strings.Left("000000", 6 - Konto.Length)
        End If

        DT.Rows.Add(DR)
    End Sub
    ''' <summary>
    ''' Applies the GetRowA_Niz rule to all six amount columns. Each RBR in Niz must already be in
    ''' DT, "-" subtracts, and SamoPozitive clamps each column on its own. INDEKS is recomputed from
    ''' the combined KUM and KOR: children of 300/400 and 200/600 give 500/1000 = 0.5.
    ''' </summary>
    Private Sub GetRowB_Niz(ByVal RBR As Integer, _
                    ByVal KontoDisplay As String, _
                    ByVal Opis As String, _
                    ByVal Niz As String, _
                    ByVal Bold As Integer, _
                    ByVal SamoPozitive As Boolean)
        Dim ArrayF() As String = Niz.Split(",")
        Dim PLAN As Double = 0
        Dim REB As Double = 0
        Dim KOR As Double = 0
        Dim KUM As Double = 0
        Dim TEK As Double = 0
        Dim KUMPRE As Double = 0
        Dim i As Integer = 0
        Dim DR As DataRow

        For i = 0 To ArrayF.Length - 1
            If ArrayF(i).ToString.Substring(0, 1) = "-" Then
                PLAN -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("PLAN")
                REB -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("REB")
                KOR -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("KOR")
                KUM -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("KUM")
                TEK -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("TEK")
                KUMPRE -= DT.Rows.Find(ArrayF(i).ToString.Substring(1)).Item("KUMPRE")
            Else
                PLAN += DT.Rows.Find(ArrayF(i)).Item("PLAN")
                REB += DT.Rows.Find(ArrayF(i)).Item("REB")
                KOR += DT.Rows.Find(ArrayF(i)).Item("KOR")
                KUM += DT.Rows.Find(ArrayF(i)).Item("KUM")
                TEK += DT.Rows.Find(ArrayF(i)).Item("TEK")
                KUMPRE += DT.Rows.Find(ArrayF(i)).Item("KUMPRE")
            End If
        Next

        If SamoPozitive Then
            If PLAN < 0 Then PLAN = 0
            If REB < 0 Then REB = 0
            If KOR < 0 Then KOR = 0
            If KUM < 0 Then KUM = 0
            If TEK < 0 Then TEK = 0
            If KUMPRE < 0 Then KUMPRE = 0
        End If
        DR = DT.NewRow
        DR.Item("RBR") = RBR
        DR.Item("OPIS") = Opis
        DR.Item("KONTO") = KontoDisplay
        DR.Item("PLAN") = PLAN
        DR.Item("REB") = REB
        DR.Item("KOR") = KOR
        DR.Item("KUM") = KUM
        DR.Item("TEK") = TEK
        DR.Item("KUMPRE") = KUMPRE
        DR.Item("BOLD") = Bold
        If DR.Item("KOR") = 0 Then
            DR.Item("INDEKS") = 0
        Else
            DR.Item("INDEKS") = DR.Item("KUM") / DR.Item("KOR")
        End If
        DT.Rows.Add(DR)
    End Sub
    ''' <summary>
    ''' Adds a placeholder row with empty KONTO and zeros in all six amounts and INDEKS. A Niz list
    ''' that names its RBR adds zero for it.
    ''' </summary>
    Private Sub GetRowB_Blank(ByVal RBR As Integer, _
                    ByVal Opis As String, _
                    ByVal Bold As Boolean)
        Dim DR As DataRow

        DR = DT.NewRow
        DR.Item("RBR") = RBR
        DR.Item("OPIS") = Opis
        DR.Item("KONTO") = ""
        DR.Item("PLAN") = 0
        DR.Item("REB") = 0
        DR.Item("KOR") = 0
        DR.Item("KUM") = 0
        DR.Item("TEK") = 0
        DR.Item("KUMPRE") = 0
        DR.Item("BOLD") = Bold
        DR.Item("INDEKS") = 0
        DT.Rows.Add(DR)
    End Sub
    ''' <summary>
    ''' Builds a B-layout table for accounts under 78, 712, 721 and 722, mostly at six-digit level.
    ''' Every group total is a formula over the child rows just before it. The table is then passed
    ''' to OpenReport as "BGB1". Detail rows use Bold 0 and group totals use 2.
    ''' </summary>
    Private Sub PregledPrihodaPrimitakaFinansiranja()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("OPIS", Type.GetType("System.String"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("PLAN", Type.GetType("System.Double"))
        DT.Columns.Add("REB", Type.GetType("System.Double"))
        DT.Columns.Add("KOR", Type.GetType("System.Double"))
        DT.Columns.Add("KUM", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("KUMPRE", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        ' In the B layout, BOLD is Int32, so a row carries a level rather than a true/false flag.
        DT.Columns.Add("BOLD", Type.GetType("System.Int32"))

        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        GetRowB(2, 78, "Prihodi iz Budžeta", "S", True)

        GetRowB(3, 712, "Doprinosi za socijalnu zaštitu", "S", True)

        GetRowB(8, 721111, "Prihodi od dividendi i udjela u profitu u javnim preduzećima i finansijskim institucijama", "S", 0)
        GetRowB(9, 721112, "Prihodi od davanja prava na ekspoataciju prirodnih resursa, patenata i autorskih honorara", "S", 0)
        GetRowB(10, 721119, "Ostali prihodi od finansijske i nematerijalne imovine", "S", 0)
        GetRowB_Niz(7, 721110, "Prihodi od finansijske i nematerijalne imovine (8+9+10)", "8,9,10", 2, False)

        GetRowB(12, 721121, "Prihodi od zemljišne rente", "S", 0)
        GetRowB(13, 721122, "Prihodi od iznajmljivanja poslovnog prostora", "S", 0)
        GetRowB(14, 721123, "Prihodi od iznajmljivanja vozila", "S", 0)
        GetRowB(15, 721124, "Prihodi od iznajmljivanja opreme", "S", 0)
        GetRowB(16, 721129, "Prihodi od iznajmljivanja ostale materijalne imovine", "S", 0)
        GetRowB_Niz(11, 721120, "Prihodi od zemljišne rente i iznajmljivanja (12+13+14+15+16)", "12,13,14,15,16", 2, False)

        GetRowB(18, 721191, "Ostali prihodi od nefinansijksih javnih preduzeća i finasijskih javnih istitucija", "S", 0)
        ' Some total rows share a display code: 721120 here, and 722110 for rows 35, 38 and 40.
        ' Only RBR needs to be unique, since it is the key.
        GetRowB_Niz(17, 721120, "Ostali prihodi od nefinansijksih javnih preduzeća i finasijskih javnih istitucija", "18", 2, False)

        GetRowB(21, 721211, "Prihodi od kamata za depozite u banci", "S", 0)
        GetRowB(22, 721212, "Ostali prihodi od dividendi", "S", 0)
        GetRowB(23, 721213, "Prihodi od davanja autoskih prava na eksploataciju prirodnih resursa, patenata i autorskih honorara", "S", 0)
        GetRowB(24, 721219, "Ostali prihodi od finansijske i nematerijalne imovine", "S", 0)
        GetRowB_Niz(20, 721210, "Ostali prihodi od finansijske i nematerijlane imovine (21+22+23+24)", "21,22,23,24", 2, False)

        GetRowB(26, 721221, "Ostali prihodi od zemljišne rente", "S", 0)
        GetRowB(27, 721222, "Prihodi od iznajmljivanja poslovnih prostora ostalima", "S", 0)
        GetRowB(28, 721223, "Prihodi od izmajmljivanja vozila ostalima", "S", 0)
        GetRowB(29, 721224, "Prihodi od iznajmljivanja opreme ostalima", "S", 0)
        GetRowB(30, 721229, "Prihodi od iznajmljivanja ostale materijalne imovine ostalima", "S", 0)
        GetRowB_Niz(25, 721220, "Ostali prihodi od zemljišne rente i iznajmljivanja (26+27+28+29+30)", "26,27,28,29,30", 2, False)

        GetRowB(32, 721231, "Ostali prihodi od imovine", "S", 0)
        GetRowB_Niz(31, 721230, "Ostali prihodi od imovine (32)", "32", 2, False)

        GetRowB(36, 722111, "Takse za detašmane", "S", 0)
        GetRowB(37, 722112, "Federalne administrative takse u gotovom novcu", "S", 0)
        GetRowB_Niz(35, 722110, "Federalne takse (36+37)", "36,37", 2, False)

        GetRowB(39, 722121, "Kantonalne administrative takse", "S", 0)
        GetRowB_Niz(38, 722110, "Kantonalne takse (39)", "39", 2, False)

        GetRowB(41, 722131, "Općinske administrativne takse", "S", 0)
        GetRowB(42, 722132, "Takse za držanje pasa", "S", 0)
        GetRowB_Niz(40, 722110, "Općinske takse (41+42)", "41,42", 2, False)

        GetRowB(45, 722211, "Federalne sudske takse u gotovom novcu od pravnih lica", "S", 0)
        GetRowB(46, 722212, "Federalne sudske takse u gotovom novcu od građana", "S", 0)
        GetRowB_Niz(44, 722210, "Federalne sudske takse (45+46)", "45,46", 2, False)

        GetRowB(48, 722221, "Kantonalne sudske takse", "S", 0)
        GetRowB_Niz(47, 722220, "Kantonalne sudske takse (48)", "48", 2, False)

        GetRowB(50, 722231, "Općinske sudske takse", "S", 0)
        GetRowB_Niz(49, 722230, "Općinske sudske takse (50)", "50", 2, False)

        GetRowB(53, 722311, "Kantonalne komunalne takse", "S", 0)
        GetRowB_Niz(52, 722310, "Kantonalne komunalne takse (53)", "53", 2, False)

        GetRowB(55, 722321, "Općinske komunalne takse", "S", 0)
        GetRowB_Niz(54, 722320, "Općinske komunalne takse (55)", "55", 2, False)

        GetRowB(58, 722411, "Federalne takse i naknade za pokriće troškova kontrole kvalitete poljoprivrdnih proizvoda u vanjskom prometu", "S", 0)
        GetRowB(59, 722412, "Naknade za pokrivanje troškova i utvrđivanje zdravstvene ispravnosti životnih namjernica i predmeta opće upotrebe koji se uvoze", "S", 0)
        GetRowB(60, 722413, "Ostali prihodi - pražnjenje računa budžetskih korisnika", "S", 0)
        GetRowB_Niz(57, 722410, "Federalne naknade (58+59+60)", "58,59,60", 2, False)

        GetRowB(62, 722421, "Kantonalne naknade", "S", 0)
        GetRowB(63, 722422, "Naknade za korištenje poljoprivrednog zemljišta u nepoljoprivredne svrhe", "S", 0)
        GetRowB(64, 722429, "Ostale kantonalne naknade", "S", 0)
        GetRowB_Niz(61, 722420, "Kantonalne naknade (62,63,64)", "62,63,64", 2, False)

        GetRowB(66, 722431, "Općinske naknade", "S", 0)
        GetRowB(67, 722432, "Općinske naknade", "S", 0)

        DS.Tables.Add(DT)

        OpenReport("BGB1", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")

        DS.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the revenue form in the plan/realised layout. Each group total follows
    ''' chkPoFormulama. Rows 23, 3, 2 and 1 are always formulas and come last, because each refers
    ''' to group rows built earlier. Row 31 is a placeholder, so row 1 adds zero for it.
    ''' </summary>
    Private Sub Obrazac12()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("OPIS", Type.GetType("System.String"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("PLAN", Type.GetType("System.Double"))
        DT.Columns.Add("REB", Type.GetType("System.Double"))
        DT.Columns.Add("KOR", Type.GetType("System.Double"))
        DT.Columns.Add("KUM", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("KUMPRE", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Int32"))

        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        GetRowB(6, 71211, "    1.1. zaposlenih", "S", 0)
        GetRowB(7, 71212, "    1.2. poslodavca", "S", 0)
        GetRowB(8, 71213, "    1.3. samozaposlenih ili nezaposlenih", "S", 0)
        GetRowB(9, 71219, "    1.4. ostali doprinosi", "S", 0)
        If chkPoFormulama.Checked Then
            ' In formula mode, row 4 takes only row 5, while the direct query on prefix 71 covers
            ' every class 71 account.
            GetRowB_Niz(5, 712000, "  1. Doprinosi za socijalno osiguranje", "6,7,8,9", 1, False)
            GetRowB_Niz(4, 710000, "IV POREZNI PRIHODI", "5", 1, False)
        Else
            GetRowB(5, 712, "  1. Doprinosi za socijalno osiguranje", "S", 1, False)
            GetRowB(4, 71, "IV POREZNI PRIHODI", "S", 1, False)
        End If

        GetRowB(12, 7211, "    2.1. Prihodi od nefinansijskih javnih preduzeća i finansijskih javnih institucija", "S", 0)
        GetRowB(13, 7212, "    2.2. Ostali prihodi od imovine", "S", 0)
        GetRowB(14, 7213, "    2.3. Kamate primljene od pozajmica i učešća u kapitalu", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(11, 721000, "  2. Prihodi od poduzetničkih aktivnosti i imovine i prihodi od pozitivnih kursnih razlika", "12,13,14", 1, False)
        Else
            GetRowB(11, 721, "  2. Prihodi od poduzetničkih aktivnosti i imovine i prihodi od pozitivnih kursnih razlika", "S", 1, False)
        End If

        GetRowB(16, 7221, "    3.1. Administrativne takse ", "S", 0)
        ' Rows 18 to 20 use five-digit prefixes, and their direct-mode parent, row 17, queries
        ' 7226. Row 15 then combines 16 and 17, or queries prefix 722 directly.
        GetRowB(18, 72261, "      3.2.1. Prihodi od pružanja usluga građanima ", "S", 0)
        GetRowB(19, 72262, "      3.2.2. Prihodi od pružanja usluga drugim nivoima vlasti ", "S", 0)
        GetRowB(20, 72263, "      3.2.2. Prihodi od pružanja usluga ostalima ", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(17, 722600, "    3.2. Prihodi od pružanja javnih usluga (Prihodi od sopstvene djelatnosti)", "18,19,20", 0, False)
            GetRowB_Niz(15, 722000, "  3. Naknade i takse i prihodi od pružanja javnih usluga", "16,17", 1, False)
            GetRowB_Niz(10, 720000, "V NEOPOREZIVI PRIHODI", "11,15", 1, False)
        Else
            GetRowB(17, 7226, "    3.2. Prihodi od pružanja javnih usluga (Prihodi od sopstvene djelatnosti)", "S", 1, False)
            GetRowB(15, 722, "  3. Naknade i takse i prihodi od pružanja javnih usluga", "S", 1, False)
            GetRowB(10, 72, "V NEOPOREZIVI PRIHODI", "S", 1, False)
        End If

        ' Row 22 is queried directly on 8111 in both modes, and row 21 is either that row alone or
        ' prefix 811.
        GetRowB(22, 8111, "  4. Primici od prodaje stalnih sredstava ", "S", 1)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(21, 811000, "VI KAPITALNI PRIMICI", "22", 1, False)
        Else
            GetRowB(21, 811, "VI KAPITALNI PRIMICI", "S", 1, False)
        End If

        GetRowB(25, 731, "    5.1. iz inostranstva ", "S", 0)
        GetRowB(26, 732, "    5.2. od ostalih nivoa vlasti ", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(24, 730000, "  5. Tekuće potpore (grantovi)", "25,26", 1, False)
        Else
            GetRowB(24, 73, "  5. Tekuće potpore (grantovi)", "S", 1, False)
        End If

        GetRowB(28, 8121, "    6.1. iz inostranstva ", "S", 0)
        GetRowB(29, 8122, "    6.2. od ostalih nivoa vlasti ", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(27, 812000, "  6. Kapitalni grantovi (potpore)", "28,29", 1, False)
        Else
            GetRowB(27, 812, "  6. Kapitalni grantovi (potpore)", "S", 1, False)
        End If

        ' Row 30 is queried directly on prefix 813 in both modes and feeds row 2 below.
        GetRowB(30, 813, "VIII PRIMLJNE OTPLATE DANIH ZAJNOVA I POVRATA UČEŠĆA U KAPITALU", "S", 1, False)

        GetRowB_Blank(31, "IX PRIHODI RANIJEG PERIODA", True)
        ' These four totals depend on each other in order. Row 23 needs 24 and 27; row 3 needs 4,
        ' 10 and 21; row 2 needs 3, 23 and 30; row 1 needs 2 and 31.
        GetRowB_Niz(23, "", "VII GRANTOVI (POTPORE)", "24,27", 1, False)
        GetRowB_Niz(3, "", "III UKUPNI PRIHODI (IV+V+VI)", "4,10,21", 1, False)
        GetRowB_Niz(2, "", "II UKUPNI PRIHODI I PRIMICI (III+VII+VIII)", "3,23,30", 1, False)
        GetRowB_Niz(1, "", "I UKUPNO OSTVARENI PRIHOD (II+IX)", "2,31", 1, False)

        DS.Tables.Add(DT)
        OpenReport("BGB12", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")
        DS.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the expense form in the plan/realised layout, down to six-digit sub-accounts, with
    ''' nested groups rising to row 1. Each group total follows chkPoFormulama. Formula-mode
    ''' subtotals at the inner levels pass Bold 0, while their direct-mode versions pass 1.
    ''' </summary>
    Private Sub Obrazac13()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("OPIS", Type.GetType("System.String"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("PLAN", Type.GetType("System.Double"))
        DT.Columns.Add("REB", Type.GetType("System.Double"))
        DT.Columns.Add("KOR", Type.GetType("System.Double"))
        DT.Columns.Add("KUM", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("KUMPRE", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Int32"))

        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        GetRowB(5, 61111, "      1.1.1. Neto plaće i naknade", "S", 0)
        GetRowB(6, 61112, "      1.1.2. Porezi na plaće", "S", 0)
        GetRowB(7, 61113, "      1.1.3. Doprinos na teret zaposlenih", "S", 0)
        If chkPoFormulama.Checked Then
            ' For row 4 in formula mode, the three five-digit rows 5, 6 and 7 are added. Direct
            ' mode queries the four-digit prefix 6111.
            GetRowB_Niz(4, 611100, "    1.1. Bruto plaće i naknade", "5,6,7", 0, False)
        Else
            GetRowB(4, 6111, "    1.1. Bruto plaće i naknade", "S", 1, False)
        End If

        GetRowB(9, 61121, "      1.2.1. Naknade za prijevoz i troškove smještaja", "S", 0)
        GetRowB(10, 61122, "      1.2.2. Ostale naknade", "S", 0)
        GetRowB(11, 61123, "      1.2.3. Naknade za privremene i povremene poslove", "S", 0)
        GetRowB(12, 61124, "      1.2.4. Naknade skupštinskim zastupnicima", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(8, 611200, "    1.2. Naknade troškova zaposlenih i skupštinskih zastupnika", "9,10,11,12", 0, False)
            GetRowB_Niz(3, 611000, "  1. Plaće i naknade troškova zaposlenih", "4,8", 1, False)
        Else
            GetRowB(8, 6112, "    1.2. Naknade troškova zaposlenih i skupštinskih zastupnika", "S", 1, False)
            GetRowB(3, 611, "  1. Plaće i naknade troškova zaposlenih", "S", 1, False)
        End If

        GetRowB(14, 6121, "      2.1. Doprinosi poslodavca", "S", 0)
        GetRowB(15, 6122, "      2.2. Ostali doprinosi", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(13, 612000, "  2. Doprinosi poslodavca i ostali doprinosi", "14,15", 1, False)
        Else
            GetRowB(13, 612, "  2. Doprinosi poslodavca i ostali doprinosi", "S", 1, False)
        End If

        GetRowB(17, 6131, "      3.1. Putni troškovi", "S", 0)
        GetRowB(18, 6132, "      3.2. Izdaci za energiju", "S", 0)
        GetRowB(19, 6133, "      3.3. Izdaci za komunalne usluge", "S", 0)
        GetRowB(21, 61341, "        3.4.1. Administrativni materijal", "S", 0)
        GetRowB(22, 61342, "        3.4.2. Medicinaski i labaratorijski materijal", "S", 0)
        GetRowB(23, 61343, "        3.4.3. Obrazovni materijal", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(20, 613400, "      3.4. Nabavka materijala", "21,22,23", 0, False)
        Else
            GetRowB(20, 6134, "      3.4. Nabavka materijala", "S", 1, False)
        End If

        GetRowB(24, 6135, "      3.5. Izdaci za usluge prijevoza i goriva", "S", 0)
        GetRowB(25, 6136, "      3.6. Unajmljivanje imovine i opreme", "S", 0)
        GetRowB(26, 6137, "      3.7. Izdaci za tekuće održavanje", "S", 0)
        GetRowB(27, 6138, "      3.8. Izdaci osiguranja bankarskih usluga i usluga platnog prometa", "S", 0)
        GetRowB(29, 61391, "        3.9.1. Izdaci za informisanje", "S", 0)
        GetRowB(31, 613921, "          Usluge održavanja konvencija i obrazovanja", "S", 0)
        GetRowB(32, 613922, "          Usluge stručnog obrazovanja", "S", 0)
        GetRowB(33, 613923, "          Izdaci za specijalizaciju i školovanje", "S", 0)
        GetRowB(34, 613924, "          Izdaci za stručne ispite", "S", 0)
        GetRowB(35, 613925, "          Usluge stručnog usavršavanje nezaposlenih i invalida", "S", 0)
        GetRowB(36, 613926, "          Usluge stručne pripreme tehnoloških viškova", "S", 0)
        If chkPoFormulama.Checked Then
            ' Row 30 sums the six-digit rows 31 to 36 and must be in place before row 28 uses it.
            GetRowB_Niz(30, 613920, "        3.9.2. Usluge za stručno obrazovanje", "31,32,33,34,35,36", 0, False)
        Else
            GetRowB(30, 61392, "        3.9.2. Usluge za stručno obrazovanje", "S", 1, False)
        End If

        GetRowB(37, 61393, "        3.9.3. Stručne usluge", "S", 0)

        GetRowB(39, 613941, "          Usluge primarne zdravstvene zaštite", "S", 0)
        GetRowB(40, 613942, "          Usluge konsultantno-specijalističke zdravstvene zaštite", "S", 0)
        GetRowB(41, 613943, "          Usluge bolničke zaštite", "S", 0)
        GetRowB(42, 613944, "          Usluge hemodijalize", "S", 0)
        GetRowB(43, 613945, "          Usluge liječenja u inostranstvu", "S", 0)
        GetRowB(44, 613949, "          Ostale medicinske i labaratorijske usluge", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(38, 613940, "        3.9.4. Medicinske i labaratorijske usluge", "39,40,41,42,43,44", 0, False)
        Else
            GetRowB(38, 61394, "        3.9.4. Medicinske i labaratorijske usluge", "S", 1, False)
        End If

        GetRowB(45, 61395, "        3.9.5. Usluge ispitivanja okoline", "S", 0)
        GetRowB(46, 61396, "        3.9.6. Zatezne kamate i troškovi spora", "S", 0)
        GetRowB(47, 61399, "        3.9.7. Ostale nespomenute usluge i dadžbine", "S", 0)
        If chkPoFormulama.Checked Then
            ' Row 28 combines its own subtotals 30 and 38 with the directly queried rows 29, 37,
            ' 45, 46 and 47. Row 16 then takes row 28 as one input, so 30 and 38 must exist before
            ' 28, and 28 before 16.
            GetRowB_Niz(28, 613900, "      3.9. Ugovorene usluge", "29,30,37,38,45,46,47", 0, False)
            GetRowB_Niz(16, 613000, "  3. Izdaci za materijal i usluge", "17,18,19,20,24,25,26,27,28", 1, False)
        Else
            GetRowB(28, 6139, "      3.9. Ugovorene usluge", "S", 1, False)
            GetRowB(16, 613, "  3. Izdaci za materijal i usluge", "S", 1, False)
        End If

        GetRowB(48, 616, "  4. Izdaci za kamate i ostale naknade", "S", 1)

        GetRowB(50, 6141, "      5.1. Grantovi drugim nivoima vlasti", "S", 0)

        GetRowB(53, 614211, "          Isplata mirovina/penzija", "S", 0)
        GetRowB(54, 614212, "          Doprinosi zdravstvenog osiguranja na teret penzija", "S", 0)
        GetRowB(55, 614219, "          Ostala davanja pojedincima po osnovu penziono-invalidskog osiguranja", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(52, 614210, "        5.2.1. Grantovi pojedincima po osnovu penzionog osiguranja", "53,54,55", 0, False)
        Else
            GetRowB(52, 61421, "        5.2.1. Grantovi pojedincima po osnovu penzionog osiguranja", "S", 1, False)
        End If

        GetRowB(57, 614221, "          Novčana pomoć zaposlenom", "S", 0)
        GetRowB(58, 614222, "          Novčana pomoć invalidnim licima", "S", 0)
        GetRowB(59, 614223, "          Novčane naknade nezaposlenim licima", "S", 0)
        GetRowB(60, 614224, "          Isplate nezaposlenim licima angažovanim na privremenim i povremenim poslovima", "S", 0)
        GetRowB(61, 614229, "          Ostale isplate pojedincima iz materijalno-socijalne sigurnosti nezaposlenih lica", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(56, 614220, "        5.2.2. Grantoi pojedincima po osnovu materijalno-socijalne sigurnosti", "57,58,59,60,61", 0, False)
            GetRowB_Niz(51, 614200, "      5.2. Grantovi pojedincima", "52,56", 0, False)
        Else
            GetRowB(56, 61422, "        5.2.2. Grantoi pojedincima po osnovu materijalno-socijalne sigurnosti", "S", 1, False)
            GetRowB(51, 6142, "      5.2. Grantovi pojedincima", "S", 1, False)
        End If

        GetRowB(62, 6143, "      5.3. Grantovi neprofitnim ogranizacijama", "S", 0)
        GetRowB(63, 6144, "      5.4. Subvencije javnim preduzećima", "S", 0)
        GetRowB(64, 6145, "      5.5. Subvencije privatnim preduzećima", "S", 0)
        GetRowB(65, 6146, "      5.6. Subvencije finansijskim institucijama", "S", 0)
        GetRowB(66, 6147, "      5.7. Grantovi u inostranstvo", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(49, 614000, "  5. Tekući grantovi", "50,51,62,63,64,65,66", 1, False)
            ' Row 2 adds the five group totals 3, 13, 16, 48 and 49. Row 48 is always a direct
            ' query on prefix 616.
            GetRowB_Niz(2, 610000, "II TEKUĆI IZDACI (1+2+3+4+5)", "3,13,16,48,49", 1, False)
        Else
            GetRowB(49, 614, "  5. Tekući grantovi", "S", 1, False)
            GetRowB(2, 61, "II TEKUĆI IZDACI (1+2+3+4+5)", "S", 1, False)
        End If

        'Kapitalni grantovi
        GetRowB(68, 812, "  6. Kapitalni grantovi", "S", 1)
        GetRowB(70, 8211, "      7.1. Nabavka zemljišta, šuma i višegodišnjih zasada", "S", 0)
        GetRowB(71, 8212, "      7.2. Nabavka građevina", "S", 0)
        GetRowB(72, 8213, "      7.3. Nabavka opreme", "S", 0)
        GetRowB(73, 8214, "      7.4. Nabavka ostalih stalnih sredstava", "S", 0)
        GetRowB(74, 8215, "      7.5. Nabavka stalnih sredstava u obliku prava", "S", 0)
        GetRowB(75, 8216, "      7.6. Rekonstrukcija i investiciono održavanje", "S", 0)
        If chkPoFormulama.Checked Then
            GetRowB_Niz(69, 821000, "  7. Izdaci za nabavku stalnih sredstava", "70,71,72,73,74,75", 1, False)
        Else
            GetRowB(69, 821, "  7. Izdaci za nabavku stalnih sredstava", "S", 1, False)
        End If

        GetRowB(76, 822, "  8. Pozajmice i učešće u dionicama", "S", 1)
        ' Row 67 is always a formula over rows 68, 69 and 76, which all exist by this point.
        GetRowB_Niz(67, "", "III KAPITALNI RASHODI (6+7+8)", "68,69,76", 1, False)

        GetRowB_Blank(77, "IV TEKUĆA REZERVA", True)
        GetRowB_Blank(78, "V RASHODI IZ RANIJEG PERIODA", True)
        ' Row 1 is always a formula. It includes the placeholder rows 77 and 78, which add zero.
        GetRowB_Niz(1, 600000, "I RASHODI (II+III+IV+V)", "2,67,77,78", 1, False)

        DS.Tables.Add(DT)
        OpenReport("BGB13", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")
        DS.Dispose()
    End Sub
    Private Sub Obrazac14()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Defaults()

        DS = New DataSet
        DT = New DataTable
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("OPIS", Type.GetType("System.String"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("PLAN", Type.GetType("System.Double"))
        DT.Columns.Add("REB", Type.GetType("System.Double"))
        DT.Columns.Add("KOR", Type.GetType("System.Double"))
        DT.Columns.Add("KUM", Type.GetType("System.Double"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("KUMPRE", Type.GetType("System.Double"))
        DT.Columns.Add("INDEKS", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Int32"))

        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        GetRowB(2, 71, "  1. Prihodi od poreza", "S", 0)
        GetRowB(3, 72, "  2. Neporezni prihodi", "S", 0)
        GetRowB(4, 811, "  3. Kapitalni primici", "S", 0)
        GetRowB(5, 73, "  4. Potpore (grantovi)", "S", 0)
        GetRowB(6, 813, "  5. Primljene otplate danih zajmova i povrata učešća u kapitalu", "S", 0)
        ' Row 7 is queried on the full six-digit prefix 722792, so only that exact account family
        ' counts.
        GetRowB(7, 722792, "  6. Prihodi iz ranijih perioda", "S", 0)
        GetRowB_Niz(1, 700000, "I PRIHODI I PRIMICI (1+2+3+4+5+6)", "2,3,4,5,6", 1, False)

        GetRowB(9, 61, "  1. Tekući rashodi", "S", 0)
        GetRowB_Blank(10, "  2. Kapitalni rashodi", False)
        GetRowB_Blank(11, "  3. Rashodi iz ranijeg perioda", False)
        GetRowB(12, 822, "  4. Pozajmljivanje i učešće u dionicama", "S", 0)
        GetRowB_Blank(13, "  5. Tekuće rezerve", False)
        ' Row 8 adds the direct rows 9 and 12 to the three placeholder rows, which contribute
        ' zero.
        GetRowB_Niz(8, 600000, "II RASHODI", "9,10,11,12,13", 1, False)

        ' Row 14 takes row 1 minus row 8 without clamping, so a shortfall shows as negative: 900
        ' minus 1000 gives -100 in every amount column.
        GetRowB_Niz(14, "", "VIŠAK (+)/MANJAK (-)  (I-II)", "1,-8", 1, False)

        GetRowB_Blank(15, "III FINANSIRANJE (A-B)", True)
        GetRowB_Blank(16, "  A. Primljeni krediti i zajmovi", True)
        GetRowB_Blank(17, "    1. Primici od dugoročnog pozajmljivanja", True)
        GetRowB_Blank(18, "      1.1. Kroz Državu", False)
        GetRowB_Blank(19, "      1.2. Od inostranog pozajmljivanja", False)
        GetRowB_Blank(20, "      1.3. Od domaćeg pozajmljivanja", False)
        GetRowB_Blank(21, "    2. Primici kratkoročnog pozajmljivanja", True)
        GetRowB_Blank(22, "      2.1. Kroz Državu", False)
        GetRowB_Blank(23, "      2.2. Od inostranog pozajmljivanja", False)
        GetRowB_Blank(24, "      2.3. Od domaćeg pozajmljivanja", False)
        GetRowB_Blank(25, "  B. Ukupne otplate primljenih zajmova", True)
        GetRowB_Blank(26, "    3. Otplate primljenih zajmova", True)
        GetRowB_Blank(27, "      3.1. Otplate dugova primljenih kroz državu", False)
        GetRowB_Blank(28, "      3.2. Spolje otplate", False)
        GetRowB_Blank(29, "      3.3. Otplate domaćeg zaduživanja", False)

        ' The same report call pattern as the other B forms, with key "BGB14" and both date
        ' strings.
        DS.Tables.Add(DT)
        OpenReport("BGB14", DS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")
        DS.Dispose()
    End Sub
#End Region

End Class
