' Builds the in-memory DataTables behind the form's distribution reports for electrical and
' electronic waste fees. Each table is filled from account turnovers returned by helper lookups
' such as GetPromet, GetPromet_AA and GetPrometTacno. EE_Prijenos assembles a three-part
' reconciliation of revenues, expenses and bank balances, and hands back the transfer amount
' through a ByRef argument. Kantoni lists the towns of the region chosen in cboKanton with their
' per-account inflows and 70% shares. AARasp and EERasp build twelve numbered rows with the same
' split logic over two different account families, and every builder returns a freshly built table
' with its changes accepted.
Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

#Region "UTILITY FUNCTIONS"


    ''' <summary>
    ''' Returns a reconciliation table keyed by Roman-numeral RBR codes and sets IznosVirmana to the
    ''' PRIJENOS total of rows I–VI. Totals and differences further down are read back out of the
    ''' table by GetRBRIznos, so each referenced row must be added before the line that looks it up.
    ''' </summary>
    Private Function EE_Prijenos(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREDO_AA As Date, ByRef IznosVirmana As Decimal)
        Dim DT As New DataTable
        Dim Row As DataRow
        ' cUkupno accumulates IZNOS and cPrijenos accumulates PRIJENOS for the first section;
        ' cUkupno is reused later for the expense section.
        Dim cUkupno As Decimal = 0
        Dim cPrijenos As Decimal = 0

        ' RBR is the lookup key for GetRBRIznos. IZNOS and PRIJENOS are Decimal, and rows that
        ' never assign them (blank lines, headings, and rows IX onward for PRIJENOS) keep DBNull,
        ' which any consumer summing the columns has to tolerate.
        DT.Columns.Add("RBR", GetType(String))
        DT.Columns.Add("OPIS", GetType(String))
        DT.Columns.Add("KONTO", GetType(String))
        DT.Columns.Add("IZNOS", GetType(Decimal))
        DT.Columns.Add("PRIJENOS", GetType(Decimal))

        'PRAZAN RED
        Row = DT.NewRow
        Row("RBR") = ""
        Row("OPIS") = ""
        Row("KONTO") = ""
        DT.Rows.Add(Row)

        'Uskladjenje PVP i PLP
        Row = DT.NewRow
        Row("RBR") = ""
        Row("OPIS") = "USKLAĐENJE PRIHODA I PRILIVA"
        Row("KONTO") = ""
        DT.Rows.Add(Row)

        'I.Prihodi po osnovu posebnih naknada za el.i elektr.otpad
        Row = DT.NewRow
        Row("RBR") = "I"
        Row("OPIS") = "Prihodi po osnovu posebnih naknada za el.i elektr.otpad"
        Row("KONTO") = "722557-03"
        Row("IZNOS") = GetPromet_AA("722557-03", "P", ODDAT, DODAT, "'722557-03-99'", 15)
        Row("PRIJENOS") = 0
        cUkupno += Row("IZNOS")
        cPrijenos += Row("PRIJENOS")
        DT.Rows.Add(Row)

        'II.Prihodi po osnovu opštih naknada za el.i elektr.otpad
        Row = DT.NewRow
        Row("RBR") = "II"
        Row("OPIS") = "Prihodi po osnovu opštih naknada za el.i elektr.otpad"
        Row("KONTO") = "722558-03"
        Row("IZNOS") = GetPromet_AA("722558-03", "P", ODDAT, DODAT, "'722558-03-99'", 15)
        ' Only rows II and IV carry their full IZNOS into PRIJENOS, while rows I, III, V and VI
        ' put 0. For II = 500.00 and IV = 20.00 the transfer total is therefore 520.00, whatever
        ' the other rows hold.
        Row("PRIJENOS") = Row("IZNOS")
        cUkupno += Row("IZNOS")
        cPrijenos += Row("PRIJENOS")
        DT.Rows.Add(Row)

        'III.Prihodi od kamata po osnovu posebnih naknada za el.i elektr.otpad
        Row = DT.NewRow
        Row("RBR") = "III"
        Row("OPIS") = "Prihodi od kamata po osnovu posebnih naknada za el.i elektr.otpad"
        Row("KONTO") = "722557-03-99"
        Row("IZNOS") = GetPromet_AA("722557-03-99", "P", ODDAT, DODAT, "", 15)
        Row("PRIJENOS") = 0
        cUkupno += Row("IZNOS")
        cPrijenos += Row("PRIJENOS")
        DT.Rows.Add(Row)

        'IV.Prihodi od kamata po osnovu opštih naknada za el.i elektr.otpad
        Row = DT.NewRow
        Row("RBR") = "IV"
        Row("OPIS") = "Prihodi od kamata po osnovu opštih naknada za el.i elektr.otpad"
        Row("KONTO") = "722558-03-99"
        Row("IZNOS") = GetPromet_AA("722558-03-99", "P", ODDAT, DODAT, "", 15)
        Row("PRIJENOS") = Row("IZNOS")
        cUkupno += Row("IZNOS")
        cPrijenos += Row("PRIJENOS")
        DT.Rows.Add(Row)

        'V.Obaveze za primljene avanse
        Row = DT.NewRow
        Row("RBR") = "V"
        Row("OPIS") = "Obaveze za primljene avanse"
        Row("KONTO") = "391293-01"
        Row("IZNOS") = GetPromet_AA("391293-01", "P", ODDAT, DODAT, "", 15)
        Row("PRIJENOS") = 0
        cUkupno += Row("IZNOS")
        cPrijenos += Row("PRIJENOS")
        DT.Rows.Add(Row)

        'VI.Prihodi po osnovu ostalih neplaniranih uplata -uplate s  pogrešnom vrstom prihoda
        Row = DT.NewRow
        Row("RBR") = "VI"
        Row("OPIS") = "Prihodi po osnovu ostalih neplaniranih uplata -uplate s  pogrešnom vrstom prihoda"
        Row("KONTO") = "391293-02"
        Row("IZNOS") = GetPromet_AA("391293-02", "P", ODDAT, DODAT, "", 15)
        Row("PRIJENOS") = 0
        cUkupno += Row("IZNOS")
        cPrijenos += Row("PRIJENOS")
        DT.Rows.Add(Row)

        'VII. UKUPNO
        Row = DT.NewRow
        Row("RBR") = "VII"
        Row("OPIS") = "UKUPNO"
        Row("KONTO") = ""
        ' At this point cUkupno is the sum of IZNOS for rows I–VI and cPrijenos the sum of
        ' PRIJENOS; IznosVirmana is set from cPrijenos right after, so the caller receives the
        ' same figure shown in row VII's PRIJENOS.
        Row("IZNOS") = cUkupno
        Row("PRIJENOS") = cPrijenos
        DT.Rows.Add(Row)
        'Iznos virmana prema raspodjeli EE
        IznosVirmana = cPrijenos

        'IX.Dugovni saldo TR  UNION banke - el.i elektr.otpad
        Row = DT.NewRow
        Row("RBR") = "IX"
        Row("OPIS") = "Dugovni saldo TR  UNION banke - el.i elektr.otpad"
        Row("KONTO") = "111112-07"
        ' Row IX reads account 111112-07 with flag "D" and row XV reads the same account with flag
        ' "P"; both figures feed the differences in rows X, XVI and XVIII.
        Row("IZNOS") = GetPromet_AA("111112-07", "D", ODDAT, DODAT, "", 15)
        DT.Rows.Add(Row)

        'X. Razlika
        Row = DT.NewRow
        Row("RBR") = "X"
        Row("OPIS") = "Razlika"
        Row("KONTO") = ""
        ' Section total minus row IX; e.g. a total of 520.00 and row IX of 515.00 gives 5.00.
        Row("IZNOS") = cUkupno - GetRBRIznos("IX", DT)
        DT.Rows.Add(Row)

        'PRAZAN RED
        Row = DT.NewRow
        Row("RBR") = ""
        Row("OPIS") = ""
        Row("KONTO") = ""
        DT.Rows.Add(Row)

        'Uskladjenje RO i PLO
        Row = DT.NewRow
        Row("RBR") = ""
        Row("OPIS") = "USKLAĐENJE RASHODA I ODLIVA"
        Row("KONTO") = ""
        DT.Rows.Add(Row)

        ' Reset so that the expense total in row XIV covers rows XI–XIII only; without it the
        ' revenue total would be carried into XIV and from there into XVI and XVII.
        cUkupno = 0
        'XI.Naknade za povrat više ili pog.upl.sred.
        Row = DT.NewRow
        Row("RBR") = "XI"
        Row("OPIS") = "Naknade za povrat više ili pog.upl.sred."
        Row("KONTO") = "614811-04"
        Row("IZNOS") = GetPromet_AA("614811-04", "D", ODDAT, DODAT, "", 15)
        cUkupno += Row("IZNOS")
        DT.Rows.Add(Row)

        'XII.Bankarska provizija
        Row = DT.NewRow
        Row("RBR") = "XII"
        Row("OPIS") = "Bankarska provizija"
        Row("KONTO") = "613822"
        Row("IZNOS") = GetPromet_AA("613822", "D", ODDAT, DODAT, "", 15)
        cUkupno += Row("IZNOS")
        DT.Rows.Add(Row)

        'XIII.Prijenos sredstava
        Row = DT.NewRow
        Row("RBR") = "XIII"
        Row("OPIS") = "Prijenos sredstava"
        Row("KONTO") = "111113"
        Row("IZNOS") = GetPromet_AA("111113", "D", ODDAT, DODAT, "", 15)
        cUkupno += Row("IZNOS")
        DT.Rows.Add(Row)

        'XIV. UKUPNO
        Row = DT.NewRow
        Row("RBR") = "XIV"
        Row("OPIS") = "UKUPNO"
        Row("KONTO") = ""
        ' cUkupno here equals XI + XII + XIII, and row XVI subtracts row XV from it.
        Row("IZNOS") = cUkupno
        DT.Rows.Add(Row)

        'XV.Potražni saldo TR  UNION banke - el.i elektr.otpad
        Row = DT.NewRow
        Row("RBR") = "XV"
        Row("OPIS") = "Potražni saldo TR  UNION banke - el.i elektr.otpad"
        Row("KONTO") = "111112-07"
        Row("IZNOS") = GetPromet_AA("111112-07", "P", ODDAT, DODAT, "", 15)
        DT.Rows.Add(Row)

        'XVI. Razlika
        Row = DT.NewRow
        Row("RBR") = "XVI"
        Row("OPIS") = "Razlika"
        Row("KONTO") = ""
        Row("IZNOS") = cUkupno - GetRBRIznos("XV", DT)
        DT.Rows.Add(Row)

        'PRAZAN RED
        Row = DT.NewRow
        Row("RBR") = ""
        Row("OPIS") = ""
        Row("KONTO") = ""
        DT.Rows.Add(Row)

        'Uskladjenje SALDA
        Row = DT.NewRow
        Row("RBR") = ""
        Row("OPIS") = "USKLAĐENJE SALDA"
        Row("KONTO") = ""
        DT.Rows.Add(Row)

        'XVII. Prihodi - rashodi
        Row = DT.NewRow
        Row("RBR") = "XVII"
        Row("OPIS") = "Prihodi - rashodi za period " & FormatDateTime(ODDAT, DateFormat.ShortDate) & " do " & FormatDateTime(DODAT, DateFormat.ShortDate)
        Row("KONTO") = ""
        ' Net result for the period: row VII minus row XIV, both already in the table.
        Row("IZNOS") = GetRBRIznos("VII", DT) - GetRBRIznos("XIV", DT)
        DT.Rows.Add(Row)

        'XVIII. Prilivi - odlivi
        Row = DT.NewRow
        Row("RBR") = "XVIII"
        Row("OPIS") = "Prilivi - odlivi za period " & FormatDateTime(ODDAT, DateFormat.ShortDate) & " do " & FormatDateTime(DODAT, DateFormat.ShortDate)
        Row("KONTO") = "111112-07"
        ' Net movement on account 111112-07: row IX minus row XV.
        Row("IZNOS") = GetRBRIznos("IX", DT) - GetRBRIznos("XV", DT)
        DT.Rows.Add(Row)

        'XIX. Razlika
        Row = DT.NewRow
        Row("RBR") = "XIX"
        Row("OPIS") = "Razlika"
        Row("KONTO") = "111112-07"
        ' XIX compares the two nets; e.g. XVII = 300.00 and XVIII = 298.50 gives 1.50.
        Row("IZNOS") = GetRBRIznos("XVII", DT) - GetRBRIznos("XVIII", DT)
        DT.Rows.Add(Row)

        'XX. Saldo na   PREDO_AA
        Row = DT.NewRow
        Row("RBR") = "XX"
        Row("OPIS") = "Saldo na " & FormatDateTime(PREDO_AA, DateFormat.ShortDate)
        Row("KONTO") = "111112-07"
        ' Rows XX and XXI read account 111112-07 with flag "S" from the same fixed start
        ' "2000-01-01", one up to PREDO_AA and the other up to DODAT.
        Row("IZNOS") = GetPromet_AA("111112-07", "S", "2000-01-01", PREDO_AA, "", 15)
        DT.Rows.Add(Row)

        'XXI. Saldo na   DODAT
        Row = DT.NewRow
        Row("RBR") = "XXI"
        Row("OPIS") = "Saldo na " & FormatDateTime(DODAT, DateFormat.ShortDate)
        Row("KONTO") = "111112-07"
        Row("IZNOS") = GetPromet_AA("111112-07", "S", "2000-01-01", DODAT, "", 15)
        DT.Rows.Add(Row)

        ' Marks every row Unchanged so the returned table carries no pending Added state.
        DT.AcceptChanges()
        Return DT
    End Function
    ''' <summary>
    ''' Builds one row per town of the region selected in cboKanton, holding five inflow accounts
    ''' per town, their sum, and a 70% share of each. The region name and the account-code segment
    ''' both come from cboKanton, not from the Regija argument, and reading SelectedItem.ID needs an
    ''' item to be selected.
    ''' </summary>
    Private Function Kantoni(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date, ByVal Regija As String)
        Dim DT_RaspodjeleEE As New DataTable
        Dim Row As DataRow
        Dim i As Integer = 0

        DT_RaspodjeleEE.Columns.Add("F01", GetType(Integer))
        DT_RaspodjeleEE.Columns.Add("F02", GetType(String))
        DT_RaspodjeleEE.Columns.Add("SIF", GetType(String))
        DT_RaspodjeleEE.Columns.Add("F03", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F04", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F05", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F06", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F07", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F08", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F09", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F10", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F11", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F12", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F13", GetType(Decimal))
        DT_RaspodjeleEE.Columns.Add("F14", GetType(Decimal))
        DT_RaspodjeleEE.AcceptChanges()

        ' strCID is inserted into every account code built below, between the base account and the
        ' town's PLACE_SIFOPCINE.
        Dim strCID As String = CStr(cboKanton.SelectedItem.ID)
        Dim strRegija As String = cboKanton.Text

        Dim DT_KANTONI As New DataTable
        Dim cmdKantoni As SqlClient.SqlCommand
        Dim sSQL As String = ""

        'DOBAVI GRADOVE ZA KOJE JE IZDATO RJESENJE
        sSQL = "SELECT GRADNAZIV, PLACE_SIFOPCINE FROM tblGradovi WHERE Regija=@Regija "
        sSQL &= " AND ISNULL(PLACE_SIFOPCINE,'')<>'' "

        cmdKantoni = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmdKantoni.CommandType = CommandType.Text
        ' The region name goes in as a parameter rather than being concatenated into the SQL.
        cmdKantoni.Parameters.AddWithValue("@Regija", strRegija)

        Dim DaKantoni As New SqlClient.SqlDataAdapter(cmdKantoni)

        DaKantoni.Fill(DT_KANTONI)

        DaKantoni.Dispose()
        cmdKantoni.Dispose()

        ' The first pass creates the rows with all amounts at 0; the second loop fills them,
        ' reading SIF back from the row just stored.
        For i = 0 To DT_KANTONI.Rows.Count - 1
            Row = DT_RaspodjeleEE.NewRow
            'Kolone
            Row("F01") = i + 1
            Row("F02") = DT_KANTONI.Rows(i)("GRADNAZIV") & " - " & DT_KANTONI.Rows(i)("PLACE_SIFOPCINE")
            Row("SIF") = DT_KANTONI.Rows(i)("PLACE_SIFOPCINE")
            Row("F03") = 0
            Row("F04") = 0
            Row("F05") = 0
            Row("F06") = 0
            Row("F07") = 0
            Row("F08") = 0
            Row("F09") = 0
            Row("F10") = 0
            Row("F11") = 0
            Row("F12") = 0
            Row("F13") = 0
            Row("F14") = 0
            DT_RaspodjeleEE.Rows.Add(Row)
        Next

        DT_KANTONI.Dispose()

        For i = 0 To DT_RaspodjeleEE.Rows.Count - 1
            ' Account codes follow the pattern base-strCID-SIF, except that F04 adds a "-4"
            ' segment after 722551 and F05 uses base 722552-04. For example, strCID "5" and SIF
            ' "077" give "722551-5-077" for F03.
            DT_RaspodjeleEE.Rows(i)("F03") = GetPrometTacno("722551-" & strCID & "-" & DT_RaspodjeleEE.Rows(i)("SIF"), "P", ODDAT, DODAT)
            DT_RaspodjeleEE.Rows(i)("F04") = GetPrometTacno("722551-4-" & strCID & "-" & DT_RaspodjeleEE.Rows(i)("SIF"), "P", ODDAT, DODAT)
            DT_RaspodjeleEE.Rows(i)("F05") = GetPrometTacno("722552-04-" & strCID & "-" & DT_RaspodjeleEE.Rows(i)("SIF"), "P", ODDAT, DODAT)
            DT_RaspodjeleEE.Rows(i)("F06") = GetPrometTacno("722555-" & strCID & "-" & DT_RaspodjeleEE.Rows(i)("SIF"), "P", ODDAT, DODAT)
            DT_RaspodjeleEE.Rows(i)("F07") = GetPrometTacno("722556-" & strCID & "-" & DT_RaspodjeleEE.Rows(i)("SIF"), "P", ODDAT, DODAT)
            DT_RaspodjeleEE.Rows(i)("F08") = DT_RaspodjeleEE.Rows(i)("F03") + DT_RaspodjeleEE.Rows(i)("F04") + DT_RaspodjeleEE.Rows(i)("F05") + DT_RaspodjeleEE.Rows(i)("F06") + DT_RaspodjeleEE.Rows(i)("F07")
            'EE naknade
            DT_RaspodjeleEE.Rows(i)("F09") = FMDec(DT_RaspodjeleEE.Rows(i)("F03") * 0.7D, 2)
            DT_RaspodjeleEE.Rows(i)("F10") = FMDec(DT_RaspodjeleEE.Rows(i)("F04") * 0.7D, 2)
            DT_RaspodjeleEE.Rows(i)("F11") = FMDec(DT_RaspodjeleEE.Rows(i)("F05") * 0.7D, 2)
            DT_RaspodjeleEE.Rows(i)("F12") = FMDec(DT_RaspodjeleEE.Rows(i)("F06") * 0.7D, 2)
            DT_RaspodjeleEE.Rows(i)("F13") = FMDec(DT_RaspodjeleEE.Rows(i)("F07") * 0.7D, 2)
            DT_RaspodjeleEE.Rows(i)("F14") = DT_RaspodjeleEE.Rows(i)("F09") + DT_RaspodjeleEE.Rows(i)("F10") + DT_RaspodjeleEE.Rows(i)("F11") + DT_RaspodjeleEE.Rows(i)("F12") + DT_RaspodjeleEE.Rows(i)("F13")
        Next

        DT_RaspodjeleEE.AcceptChanges()

        Return DT_RaspodjeleEE
    End Function
    ''' <summary>
    ''' Builds twelve numbered rows, one per GetKanton(i) for i = 1 to 12, from the 722557-02 and
    ''' 722558-02 accounts and from expense accounts under 614114-02-02 (614141-02-02 for row 7).
    ''' </summary>
    Private Function AARasp(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)
        Dim DT_EE_RASP As New DataTable
        Dim Row As DataRow
        Dim i As Integer = 0

        DT_EE_RASP.Columns.Add("F01", GetType(Integer))
        DT_EE_RASP.Columns.Add("F02", GetType(String))
        DT_EE_RASP.Columns.Add("F03", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F04", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F05", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F06", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F07", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F08", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F09", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F10", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F11", GetType(Decimal))
        DT_EE_RASP.AcceptChanges()

        For i = 1 To 12
            Row = DT_EE_RASP.NewRow
            'Kolone
            Row("F01") = i
            Row("F02") = GetKanton(i)
            ' F03 is taken from PREOD to DODAT while F04 covers ODDAT to DODAT. The two-digit
            ' suffix comes from PadLeft, so i = 3 gives "722557-02-03".
            Row("F03") = GetPromet("722557-02-" & i.ToString.PadLeft(2, "0"c), "P", PREOD, DODAT)
            Row("F04") = GetPromet("722558-02-" & i.ToString.PadLeft(2, "0"c), "P", ODDAT, DODAT)
            Row("F05") = Row("F03") + Row("F04")
            ' When DODAT falls in May 2023, F06 is forced to 0 for every row; otherwise it is read
            ' from the same account and range as F07 below. Row 7 uses base 614141 in place of
            ' 614114.
            If Year(DODAT) = 2023 AndAlso Month(DODAT) = 5 Then
                Row("F06") = 0
            ElseIf i = 7 Then
                Row("F06") = GetPromet("614141-02-02-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            Else
                Row("F06") = GetPromet("614114-02-02-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            End If
            If i = 7 Then
                Row("F07") = GetPromet("614141-02-02-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            Else
                Row("F07") = GetPromet("614114-02-02-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            End If

            ' F07 is scaled from a 70% amount to the matching 30%: a raw 70.00 becomes 70.00 / 0.7
            ' * 0.3 = 30.00.
            Row("F07") = FMDec(Row("F07") / 0.7D * 0.3D, 2)

            ' F08 is what remains of F03 after F06 and F07; residues within ±0.02 are zeroed so
            ' cent leftovers are not split further.
            Row("F08") = Row("F03") - Row("F06") - Row("F07")
            If Math.Abs(Row("F08")) <= 0.02D Then Row("F08") = 0
            ' The remainder is split 70/30, each part rounded separately, so F08 = 100.00 gives
            ' F09 = 70.00 and F10 = 30.00. F11 then adds the 30% part to F04.
            Row("F09") = FMDec(Row("F08") * 0.7D, 2)
            Row("F10") = FMDec(Row("F08") * 0.3D, 2)
            Row("F11") = Row("F04") + Row("F10")
            DT_EE_RASP.Rows.Add(Row)
        Next
        DT_EE_RASP.AcceptChanges()

        Return DT_EE_RASP
    End Function
    ''' <summary>
    ''' Same twelve-row layout and arithmetic as AARasp, but on the 722557-03 and 722558-03 revenue
    ''' accounts. The expense accounts are 614114-03 and 614141-03, with no extra -02 segment.
    ''' </summary>
    Private Function EERasp(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)
        Dim DT_EE_RASP As New DataTable
        Dim Row As DataRow
        Dim i As Integer = 0

        DT_EE_RASP.Columns.Add("F01", GetType(Integer))
        DT_EE_RASP.Columns.Add("F02", GetType(String))
        DT_EE_RASP.Columns.Add("F03", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F04", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F05", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F06", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F07", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F08", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F09", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F10", GetType(Decimal))
        DT_EE_RASP.Columns.Add("F11", GetType(Decimal))
        DT_EE_RASP.AcceptChanges()

        For i = 1 To 12
            Row = DT_EE_RASP.NewRow
            'Kolone
            Row("F01") = i
            Row("F02") = GetKanton(i)
            Row("F03") = GetPromet("722557-03-" & i.ToString.PadLeft(2, "0"c), "P", PREOD, DODAT)
            Row("F04") = GetPromet("722558-03-" & i.ToString.PadLeft(2, "0"c), "P", ODDAT, DODAT)
            Row("F05") = Row("F03") + Row("F04")
            ' Same May 2023 rule and row-7 account switch as in AARasp.
            If Year(DODAT) = 2023 AndAlso Month(DODAT) = 5 Then
                Row("F06") = 0
            ElseIf i = 7 Then
                Row("F06") = GetPromet("614141-03-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            Else
                Row("F06") = GetPromet("614114-03-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            End If
            If i = 7 Then
                Row("F07") = GetPromet("614141-03-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            Else
                Row("F07") = GetPromet("614114-03-" & i.ToString.PadLeft(2, "0"c), "D", PREOD, PREDO)
            End If

            ' Same 70%-to-30% rescaling as AARasp: 35.00 becomes 15.00.
            Row("F07") = FMDec(Row("F07") / 0.7D * 0.3D, 2)

            ' Same remainder, ±0.02 zeroing and 70/30 split as AARasp. For example, F03 = 200.00,
            ' F06 = 40.00 and F07 = 60.00 give F08 = 100.00, F09 = 70.00 and F10 = 30.00.
            Row("F08") = Row("F03") - Row("F06") - Row("F07")
            If Math.Abs(Row("F08")) <= 0.02D Then Row("F08") = 0
            Row("F09") = FMDec(Row("F08") * 0.7D, 2)
            Row("F10") = FMDec(Row("F08") * 0.3D, 2)
            Row("F11") = Row("F04") + Row("F10")
            DT_EE_RASP.Rows.Add(Row)
        Next
        ' Accepts the added rows before returning, as the other builders do.
        DT_EE_RASP.AcceptChanges()

        Return DT_EE_RASP
    End Function



#End Region


End Class
