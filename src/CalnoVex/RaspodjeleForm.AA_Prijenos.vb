Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraPrinting
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.mBasDiskSistema
Imports CalnoVex.mNovo
Imports CalnoVex.Varijable
Imports CalnoVex.mPodaci
Imports CalnoVex.mGlavnoKnjigovodstvo


Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one row for each J from 1 to 10, with 21 columns F01 to F21. F04, F07, F10, F13, F16
    ''' and F19 are always 0 here.
    ''' </summary>
    Private Function Zagadjivaci_OLD(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)

        Dim dtZagadjivaci As New DataTable
        Dim R As DataRow

        Dim J As Integer
        Dim Ukupno_111113 As Decimal
        Ukupno_111113 = 0

        dtZagadjivaci.Columns.Add("F01", GetType(Integer))
        dtZagadjivaci.Columns.Add("F02", GetType(String))
        dtZagadjivaci.Columns.Add("F03", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F04", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F05", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F06", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F07", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F08", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F09", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F10", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F11", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F12", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F13", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F14", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F15", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F16", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F17", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F18", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F19", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F20", GetType(Decimal))
        dtZagadjivaci.Columns.Add("F21", GetType(Decimal))
        dtZagadjivaci.AcceptChanges()

        For J = 1 To 10
            R = dtZagadjivaci.NewRow
            R("F01") = J
            R("F02") = GetKanton(J)

            'prihodi po osnovu naknade za zagadjivaca
            R("F03") = GetPromet("722551-" & J.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)
            'prihodi po osnovu kazni za zagadjivaca
            R("F04") = 0
            'prihodi ukupno
            R("F05") = R("F03") + R("F04")

            'plate ukupno
            If J = 7 Then
                'za Kanton 10 isknjizavamo zajedno plate koje se finansiraju iz kanta i opstine
                R("F06") = GetPrometTacno("614141-02-" & J.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                R("F06") = GetPrometTacno("614114-02-" & J.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            'rashodi po studiji zagadjenja
            R("F07") = 0
            'rashodi ukupno
            R("F08") = R("F06") + R("F07")

            ' In January the settlement columns F09 to F11 are all 0, so the shortfall F12 is just
            ' F03 minus F06.
            If Month(DODAT) = 1 Then
                'prihod po osnovu posebne naknade iz decembra prosle godine, vrsi se poravnanje za prosli period
                R("F09") = 0
                'prenosi se iznos od 10% iz studije zagadjenja, za cemu ima pokrica na racunima promptnog placanja
                R("F10") = 0
                R("F11") = 0
            Else
                ' Income up to PREDO gives the settlement: 30% of 1000.00 is 300.00 in F09. F03
                ' instead runs to DODAT, so the two periods differ.
                Ukupno_111113 = GetPromet("722551-" & J.ToString.PadLeft(2, "0"), "P", PREOD, PREDO)
                GetPromet("722552-" & J.ToString.PadLeft(2, "0"), "P", PREOD, PREDO)
                'prihodi po osnovu posebne naknade poravnanje za prethodni period
                R("F09") = FMDec((Ukupno_111113 * 0.3D), 2)
                R("F10") = 0
                'njagdani prihodi po osnovu posebnih naknada, prihodi po osnovu naknade za zagadjivaca,kazni i prenosi iz studije zagadjivanja
                R("F11") = R("F09") + R("F10")
            End If

            'manjak prihoda po osnovu posebne naknade za zagadjivaca
            R("F12") = R("F03") - R("F06") - R("F09")
            ' A remainder of at most one cent either way becomes 0. This stops a rounding leftover
            ' from producing fractions of a cent in F15 and F18.
            If Math.Abs(R("F12")) <= 0.01D Then R("F12") = 0

            R("F13") = 0

            'razlika ukupnih prihoda i rashoda
            R("F14") = R("F05") - R("F08") - R("F11")

            'obaveza za amb.i amb.otpad
            R("F15") = FMDec(R("F12") * 0.7D, 2)
            'obaveza za garazni otpad
            R("F16") = 0
            R("F17") = R("F15") + R("F16")
            'obaveza za vodu
            R("F18") = FMDec(R("F12") * 0.3D, 2)
            R("F19") = 0
            R("F20") = R("F18") + R("F19")

            ' F21 only repeats the water total in F20.
            R("F21") = R("F20")

            dtZagadjivaci.Rows.Add(R)
        Next

        ' After this every row is marked Unchanged, so the table shows no pending additions.
        dtZagadjivaci.AcceptChanges()

        Zagadjivaci_OLD = dtZagadjivaci

    End Function

    ''' <summary>
    ''' Same layout and J range as Zagadjivaci_OLD, but it uses the "-04-" accounts and also fills
    ''' the fine columns F13, F16 and F19.
    ''' </summary>
    Private Function Kese(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)

        Dim dtKese As New DataTable
        Dim R As DataRow

        Dim J As Integer
        Dim promet_720 As Decimal
        promet_720 = 0
        Dim promet_4 As Decimal
        promet_4 = 0

        dtKese.Columns.Add("F01", GetType(Integer))
        dtKese.Columns.Add("F02", GetType(String))
        dtKese.Columns.Add("F03", GetType(Decimal))
        dtKese.Columns.Add("F04", GetType(Decimal))
        dtKese.Columns.Add("F05", GetType(Decimal))
        dtKese.Columns.Add("F06", GetType(Decimal))
        dtKese.Columns.Add("F07", GetType(Decimal))
        dtKese.Columns.Add("F08", GetType(Decimal))
        dtKese.Columns.Add("F09", GetType(Decimal))
        dtKese.Columns.Add("F10", GetType(Decimal))
        dtKese.Columns.Add("F11", GetType(Decimal))
        dtKese.Columns.Add("F12", GetType(Decimal))
        dtKese.Columns.Add("F13", GetType(Decimal))
        dtKese.Columns.Add("F14", GetType(Decimal))
        dtKese.Columns.Add("F15", GetType(Decimal))
        dtKese.Columns.Add("F16", GetType(Decimal))
        dtKese.Columns.Add("F17", GetType(Decimal))
        dtKese.Columns.Add("F18", GetType(Decimal))
        dtKese.Columns.Add("F19", GetType(Decimal))
        dtKese.Columns.Add("F20", GetType(Decimal))
        dtKese.Columns.Add("F21", GetType(Decimal))
        dtKese.AcceptChanges()

        For J = 1 To 10
            R = dtKese.NewRow
            R("F01") = J
            R("F02") = GetKanton(J)

            'prihodi po osnovu naknade za zagadjivaca u
            R("F03") = GetPromet("722551-4-" & J.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)
            'prihodi po osnovu kazni za zagadjivaca u
            R("F04") = GetPromet("722552-04-" & J.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)
            'prihodi ukupno
            R("F05") = R("F03") + R("F04")

            'plate ukupno
            If J = 7 Then
                'za Kanton 10 isknjizavamo zajedno plate koje se finansiraju iz kanta i opstine
                R("F08") = GetPromet("614141-04-" & J.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                R("F08") = GetPromet("614114-04-" & J.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If

            If Month(DODAT) = 1 Then
                'prihod po osnovu posebne naknade iz decembra prosle godine, vrsi se poravnanje za prosli period
                R("F09") = 0
                'prenosi se iznos od 10% iz studije zagadjenja, za cemu ima pokrica na racunima promptnog placanja
                R("F10") = 0
                R("F11") = 0
            Else
                ' F07 is 70% of the fine income up to PREDO, and F06 is the salaries minus that
                ' share. For example, F08 = 500 and promet_4 = 200 give F07 = 140.00 and F06 =
                ' 360.
                promet_4 = GetPromet("722552-04-" & J.ToString.PadLeft(2, "0"), "P", PREOD, PREDO)
                'udio u rashodima posebne naknado u i kazni zbog nepostivanja zakonskih propisa
                R("F07") = FMDec(promet_4 * 0.7D, 2)
                R("F06") = R("F08") - R("F07")

                promet_720 = GetPromet("722551-4-" & J.ToString.PadLeft(2, "0"), "P", PREOD, PREDO)
                'prihodi po osnovu posebne naknade poravnanje za prethodni period 
                R("F09") = promet_720 - R("F06")
                'prihodi po osnovu posebne naknade kazni zbog nepostivanja zakonskih propisa
                R("F10") = FMDec((promet_4 - R("F07")), 2)
                'njagdani prihodi po osnovu posebnih naknada, prihodi po osnovu naknade za zagadjivaca,kazni i prenosi iz studije zagadjivanja
                R("F11") = R("F09") + R("F10")
            End If

            ' In January, F06 and F07 are never assigned and remain DBNull. This block runs before
            ' F12 to F14, which subtract them.
            R("F03") = NullToNula(R("F03"))
            R("F06") = NullToNula(R("F06"))
            R("F09") = NullToNula(R("F09"))

            R("F04") = NullToNula(R("F04"))
            R("F07") = NullToNula(R("F07"))
            R("F10") = NullToNula(R("F10"))

            R("F05") = NullToNula(R("F05"))
            R("F08") = NullToNula(R("F08"))
            R("F11") = NullToNula(R("F11"))

            'manjak prihoda po osnovu posebne naknade za zagadjivaca
            R("F12") = R("F03") - R("F06") - R("F09")
            'manjak prihoda po osnovu posebne naknade kazni zbog nepoostivanja zakonskih propisa
            R("F13") = R("F04") - R("F07") - R("F10")

            'razlika ukupnih prihoda i rashoda
            R("F14") = R("F05") - R("F08") - R("F11")

            'obaveza za amb.i amb.otpad za POSEBNU NAKNADU
            R("F15") = FMDec(R("F12") * 0.7D, 2)
            'obaveza za amb.i amb.otpad od kazni
            R("F16") = FMDec(R("F13") * 0.7D, 2)
            'obaveza za garazni otpad
            R("F17") = R("F15") + R("F16")
            'obaveza za vodu
            R("F18") = FMDec(R("F12") * 0.3D, 2)
            'obaveza za vodu posebna naknada
            R("F19") = FMDec(R("F13") * 0.3D, 2)
            'obaveza za vodu
            R("F20") = R("F18") + R("F19")

            R("F21") = R("F20")

            dtKese.Rows.Add(R)
        Next

        dtKese.AcceptChanges()

        Kese = dtKese

    End Function

    ''' <summary>
    ''' Builds the reconciliation rows in a fixed order: income against inflows, expenses against
    ''' outflows, then balances. IznosVirmana is written through ByRef.
    ''' </summary>
    Private Function AA_Prijenos(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREDO_AA As Date, ByRef IznosVirmana As Decimal)
        Dim dtPrijenos As New DataTable
        Dim R As DataRow
        Dim ukupno As Decimal
        Dim ukupno_prijenos As Decimal

        ukupno = 0
        ukupno_prijenos = 0

        dtPrijenos.Columns.Add("RBR", GetType(String))
        dtPrijenos.Columns.Add("OPIS", GetType(String))
        dtPrijenos.Columns.Add("KONTO", GetType(String))
        dtPrijenos.Columns.Add("IZNOS", GetType(Decimal))
        dtPrijenos.Columns.Add("PRIJENOS", GetType(Decimal))

        ' The rows without an RBR are spacers and section headers. They have no IZNOS, so they
        ' stay DBNull.
        R = dtPrijenos.NewRow
        R("RBR") = ""
        R("OPIS") = ""
        R("KONTO") = ""

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = ""
        R("OPIS") = "USKLAĐENJE PRIHODA I PRILIVA"
        R("KONTO") = ""

        dtPrijenos.Rows.Add(R)

        'prihodi po osnovu posebnih naknada za ambalazu i ambalazni otpad za dekembar prethodne godine
        R = dtPrijenos.NewRow
        R("RBR") = "I"
        R("OPIS") = "Prihodi po osnovu posebnih naknada za amb.i amb.otpad"
        R("KONTO") = "722557-02"
        R("IZNOS") = GetPromet_AA("722557-02", "P", ODDAT, DODAT, "'722557-02-99'", 14)
        R("PRIJENOS") = 0

        ukupno = ukupno + R("IZNOS")
        ukupno_prijenos = ukupno_prijenos + R("PRIJENOS")

        dtPrijenos.Rows.Add(R)

        ' prihodi po osnovu opstih naknada za ambalazu i ambalazni otpad
        R = dtPrijenos.NewRow
        R("RBR") = "II"
        R("OPIS") = "Prihodi po osnovu opštih naknada za amb.i amb.otpad"
        R("KONTO") = "722558-02"
        R("IZNOS") = GetPromet_AA("722558-02", "P", ODDAT, DODAT, "'722558-02-99'", 14)
        ' The general fee income is the only income besides its interest in row IV that goes into
        ' the transfer.
        R("PRIJENOS") = R("IZNOS")

        ukupno = ukupno + R("IZNOS")
        ukupno_prijenos = ukupno_prijenos + R("PRIJENOS")

        dtPrijenos.Rows.Add(R)


        'prihodi od kamata po osnovu posebnih naknada za ambalazu i ambalazni otpad za dekembar prethodne godine
        R = dtPrijenos.NewRow
        R("RBR") = "III"
        R("OPIS") = "Prihodi od kamata po osnovu posebnih naknada za amb.i amb.otpad"
        R("KONTO") = "722557-02-99"
        R("IZNOS") = GetPromet_AA("722557-02-99", "P", ODDAT, DODAT, "", 14)
        R("PRIJENOS") = 0

        ukupno = ukupno + R("IZNOS")
        ukupno_prijenos = ukupno_prijenos + R("PRIJENOS")

        dtPrijenos.Rows.Add(R)

        ' prihodi od kamata po osnovu opstih naknada za ambalazu i ambalazni otpad
        R = dtPrijenos.NewRow
        R("RBR") = "IV"
        R("OPIS") = "Prihodi od kamata po osnovu opštih naknada za amb.i amb.otpad"
        R("KONTO") = "722558-02-99"
        R("IZNOS") = GetPromet_AA("722558-02-99", "P", ODDAT, DODAT, "", 14)
        R("PRIJENOS") = R("IZNOS")

        ukupno = ukupno + R("IZNOS")
        ukupno_prijenos = ukupno_prijenos + R("PRIJENOS")

        dtPrijenos.Rows.Add(R)
        'ostali prihodi - 722791-10
        R = dtPrijenos.NewRow
        R("RBR") = "V"
        R("OPIS") = "Ostali prihodi - Prihodi od povrata sudskih troškova"
        R("KONTO") = "722791-10"
        R("IZNOS") = GetPromet_AA("722791-10", "P", ODDAT, DODAT, "", 14)
        R("PRIJENOS") = 0

        ukupno = ukupno + R("IZNOS")
        ukupno_prijenos = ukupno_prijenos + R("PRIJENOS")

        dtPrijenos.Rows.Add(R)

        'avansi
        R = dtPrijenos.NewRow
        R("RBR") = "VI"
        R("OPIS") = "Obaveze za avanse i pogrešno izvršene uplate (fizička lica)"
        R("KONTO") = "391293"
        R("IZNOS") = GetPromet_AA("391293", "P", ODDAT, DODAT, "", 14)
        R("PRIJENOS") = 0

        ukupno = ukupno + R("IZNOS")
        ukupno_prijenos = ukupno_prijenos + R("PRIJENOS")

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = "VII"
        R("OPIS") = "UKUPNO"
        R("KONTO") = ""
        R("IZNOS") = ukupno
        R("PRIJENOS") = ukupno_prijenos

        dtPrijenos.Rows.Add(R)

        ' The transfer amount is only the PRIJENOS column. Only rows II and IV copy their IZNOS
        ' into it, and the other rows carry 0.
        IznosVirmana = ukupno_prijenos
        'zajednicki racun
        R = dtPrijenos.NewRow
        R("RBR") = "VIII"
        R("OPIS") = "Prijenos sredstava"
        R("KONTO") = "111113"
        R("IZNOS") = GetPromet_AA("111113", "P", ODDAT, DODAT, "", 14)
        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = "IX"
        R("OPIS") = "Dugovni saldo TR  UNION banke - Ambalaža i ambalažni otpad"
        R("KONTO") = "111112-06"
        R("IZNOS") = GetPromet_AA("111112-06", "D", ODDAT, DODAT, "", 14)
        dtPrijenos.Rows.Add(R)

        ' razlika
        R = dtPrijenos.NewRow
        R("RBR") = "X"
        R("OPIS") = "Razlika"
        R("KONTO") = ""
        ' GetRBRIznos finds row IX in the table, so row IX must be added before this line. The
        ' same applies to every later row that looks up an RBR.
        R("IZNOS") = ukupno - GetRBRIznos("IX", dtPrijenos)

        dtPrijenos.Rows.Add(R)


        R = dtPrijenos.NewRow
        R("RBR") = ""
        R("OPIS") = ""
        R("KONTO") = ""

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = ""
        R("OPIS") = "USKLAĐENJE RASHODA I ODLIVA"
        R("KONTO") = ""

        dtPrijenos.Rows.Add(R)
        ' The reset keeps the inflow total out of the outflow total in row XIV. Row VIII is shown
        ' but never added to ukupno.
        ukupno = 0

        ' vracanje vise placenih naknada korisnicima ambalaze i ambalaznog otpada
        R = dtPrijenos.NewRow
        R("RBR") = "XI"
        R("OPIS") = "Naknade za povrat više ili pog.upl.sred."
        R("KONTO") = "614811-03"
        R("IZNOS") = GetPromet_AA("614811-03", "D", ODDAT, DODAT, "", 14)

        ukupno = ukupno + R("IZNOS")

        dtPrijenos.Rows.Add(R)

        'bankarske provizije
        R = dtPrijenos.NewRow
        R("RBR") = "XII"
        R("OPIS") = "Bankarska provizija"
        R("KONTO") = "613822"
        R("IZNOS") = GetPromet_AA("613822", "D", ODDAT, DODAT, "", 14)

        ukupno = ukupno + R("IZNOS")

        dtPrijenos.Rows.Add(R)

        ' Prijenos sredstava na namjenski ruacun
        R = dtPrijenos.NewRow
        R("RBR") = "XIII"
        R("OPIS") = "Prijenos sredstava"
        R("KONTO") = "111113"
        R("IZNOS") = GetPromet_AA("111113", "D", ODDAT, DODAT, "", 14)

        ukupno = ukupno + R("IZNOS")

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = "XIV"
        R("OPIS") = "UKUPNO"
        R("KONTO") = ""
        R("IZNOS") = ukupno

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = "XV"
        R("OPIS") = "Potražni saldo TR  UNION banke - Ambalaža i ambalažni otpad"
        R("KONTO") = "111112-06"
        R("IZNOS") = GetPromet_AA("111112-06", "P", ODDAT, DODAT, "", 14)

        dtPrijenos.Rows.Add(R)

        ' razlika
        R = dtPrijenos.NewRow
        R("RBR") = "XVI"
        R("OPIS") = "Razlika"
        R("KONTO") = ""
        R("IZNOS") = ukupno - GetRBRIznos("XV", dtPrijenos)

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = ""
        R("OPIS") = ""
        R("KONTO") = ""

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = ""
        R("OPIS") = "USKLAĐENJE SALDA"
        R("KONTO") = ""

        dtPrijenos.Rows.Add(R)

        ' Period
        R = dtPrijenos.NewRow
        R("RBR") = "XVII"
        ' FormatDateTime with ShortDate follows the current culture, so the label text depends on
        ' regional settings.
        R("OPIS") = "Prihodi - rashodi za period " & FormatDateTime(ODDAT, DateFormat.ShortDate) & " do " & FormatDateTime(DODAT, DateFormat.ShortDate)
        R("KONTO") = ""
        ' Rows VII and XIV must already be in the table. A different RBR label on those rows would
        ' change this lookup.
        R("IZNOS") = GetRBRIznos("VII", dtPrijenos) - GetRBRIznos("XIV", dtPrijenos)

        dtPrijenos.Rows.Add(R)

        ' Period
        R = dtPrijenos.NewRow
        R("RBR") = "XVIII"
        R("OPIS") = "Prilivi - odlivi za period " & FormatDateTime(ODDAT, DateFormat.ShortDate) & " do " & FormatDateTime(DODAT, DateFormat.ShortDate)
        R("KONTO") = "111112-06"

        R("IZNOS") = GetRBRIznos("IX", dtPrijenos) - GetRBRIznos("XV", dtPrijenos)

        dtPrijenos.Rows.Add(R)

        'razlika
        R = dtPrijenos.NewRow
        R("RBR") = "XIX"
        R("OPIS") = "Razlika"
        R("KONTO") = "111112-06"
        ' This compares the ledger result with the movement on account 111112-06 for the same
        ' ODDAT to DODAT period.
        R("IZNOS") = GetRBRIznos("XVII", dtPrijenos) - GetRBRIznos("XVIII", dtPrijenos)

        dtPrijenos.Rows.Add(R)

        'saldo na pocetni datum
        R = dtPrijenos.NewRow
        R("RBR") = "XX"
        R("OPIS") = "Saldo na " & FormatDateTime(PREDO_AA, DateFormat.ShortDate)
        R("KONTO") = "111112-06"
        ' The balance is taken from a fixed start date up to PREDO_AA, using the "S" mode instead
        ' of "P" or "D".
        R("IZNOS") = GetPromet_AA("111112-06", "S", "2000-01-01", PREDO_AA, "", 14)

        dtPrijenos.Rows.Add(R)

        R = dtPrijenos.NewRow
        R("RBR") = "XXI"
        R("OPIS") = "Saldo na " & FormatDateTime(DODAT, DateFormat.ShortDate)
        R("KONTO") = "111112-06"
        R("IZNOS") = GetPromet_AA("111112-06", "S", "2000-01-01", DODAT, "", 14)

        dtPrijenos.Rows.Add(R)

        dtPrijenos.AcceptChanges()

        AA_Prijenos = dtPrijenos
    End Function


End Class
