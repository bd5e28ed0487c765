' Builds a fixed-layout report table of fee revenues and their split for a date range, and holds
' the SQL helpers that sum general-ledger movements from tblGKMaster. Obrazac7 fills one DataRow
' per report line. It reads totals through GetPromet, GetPrometProjekat and GetPrometBezKamata,
' which differ only in the extra WHERE filter they add to the same prefix-on-KONTO, date-range,
' KNJIZENO query. All helpers run synchronously on the connection from AppGetDB, which
' ExecuteScalar requires to be open already. GetPrometTacno, GetPromet_AA and GetKanton follow the
' same patterns but are not called by Obrazac7.
Imports CalnoVex.modPomocneFunkcije
Imports System.Data.SqlClient

Partial Public Class RaspodjeleForm
    Inherits Form

#Region "Obrasci"

    ''' <summary>
    ''' Returns the filled DataTable typed as Object, so callers must cast it back. ODDAT and DODAT
    ''' are passed unchanged to every query as an inclusive BETWEEN range. Each report line costs
    ''' one to four database round trips.
    ''' </summary>
    Private Function Obrazac7(ODDAT As Date, DODAT As Date) As Object

        Dim dtObrazac7 As New DataTable()
        Dim drObrazac7 As DataRow
        ' Iznos is a scratch accumulator reused by every multi-query row; it is reset to 0 before
        ' each sum so that a previous row's total never leaks into the next one.
        Dim Iznos As Decimal = 0

        ' KUM, FOND and KAN are Decimal amounts, where FOND is KUM minus KAN wherever it is
        ' computed. FONDSTR and KANSTR hold display text for the same amounts, so the two pairs
        ' must be kept in step.
        dtObrazac7.Columns.Add("GRUPA", GetType(String))
        dtObrazac7.Columns.Add("RBR", GetType(String))
        dtObrazac7.Columns.Add("NAZIV", GetType(String))
        dtObrazac7.Columns.Add("VRSTA", GetType(String))
        dtObrazac7.Columns.Add("KUM", GetType(Decimal))
        dtObrazac7.Columns.Add("FOND", GetType(Decimal))
        dtObrazac7.Columns.Add("KAN", GetType(Decimal))
        dtObrazac7.Columns.Add("FONDSTR", GetType(String))
        dtObrazac7.Columns.Add("KANSTR", GetType(String))
        ' At this point the table has columns but no rows, so this call leaves no row state
        ' behind; rows added below stay in the Added state until the call at the end.
        dtObrazac7.AcceptChanges()

        ''I. Vodne naknade

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "01."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za zaštitu voda za transportna sredstva koja za pogon koriste naftu ili naftne derivate"
        drObrazac7.Item("VRSTA") = "722521"
        ' Credit-side ("P") total of every account whose code starts with 722521, for example
        ' 722521-01, in the date range and across all projects.
        drObrazac7.Item("KUM") = GetPromet("722521", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "02."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za zaštitu voda (ispuštanje otpadnih voda, uzgoj ribe, upotrebu vještačkih đubriva i hemikalija za zaštitu bilja)"
        drObrazac7.Item("VRSTA") = "722522"
        drObrazac7.Item("KUM") = GetPromet("722522", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "03."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za korištenje površinskih i podzemnih voda za javnu vodoopskrbu"
        drObrazac7.Item("VRSTA") = "722523"
        drObrazac7.Item("KUM") = GetPromet("722523", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "04."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za korištenje površ. i podzemnih voda za flaširanje vode i min. vode za uzgoj ribe u ribnjacima za navod. i dr. namjene"
        drObrazac7.Item("VRSTA") = "722524"
        drObrazac7.Item("KUM") = GetPromet("722524", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "05."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za korištenje površinskih i podzemnih voda za industrijske procese, uključujući i termoelektrane"
        drObrazac7.Item("VRSTA") = "722525"
        drObrazac7.Item("KUM") = GetPromet("722525", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "06."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za korištenje vode za proizvodnju električne energije u hidroelektranama"
        drObrazac7.Item("VRSTA") = "722526"
        drObrazac7.Item("KUM") = GetPromet("722526", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "07."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za vađenje materijala iz vodotoka"
        drObrazac7.Item("VRSTA") = "722527"
        drObrazac7.Item("KUM") = GetPromet("722527", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "08."
        drObrazac7.Item("NAZIV") = "Posebna vodna naknada za zaštitu od poplava"
        drObrazac7.Item("VRSTA") = "722528"
        drObrazac7.Item("KUM") = GetPromet("722528", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "09."
        drObrazac7.Item("NAZIV") = "Opća vodna naknada"
        drObrazac7.Item("VRSTA") = "722529"
        drObrazac7.Item("KUM") = GetPromet("722529", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "I. Vodne naknade (1-10)"
        drObrazac7.Item("RBR") = "10."
        drObrazac7.Item("NAZIV") = "Prihodi od zakupa  javnog vodnog dobra na površinskim vodama I kategorije"
        drObrazac7.Item("VRSTA") = "721225"
        drObrazac7.Item("KUM") = GetPromet("721225", "P", ODDAT, DODAT)
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FONDSTR") = ""
        drObrazac7.Item("KANSTR") = ""
        dtObrazac7.Rows.Add(drObrazac7)

        ''II. Naknade u oblasti zaštite okoliša (1-8)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "1."
        drObrazac7.Item("NAZIV") = "Naknada zagađivača okoliša pravnih i fizičkih osoba"
        drObrazac7.Item("VRSTA") = "722551"
        ' KUM for this row combines all 722551 credits regardless of project with only the
        ' project-11 credits of 722552.
        Iznos = 0
        Iznos = GetPromet("722551", "P", ODDAT, DODAT)
        Iznos = Iznos + GetPrometProjekat("722552", "P", ODDAT, DODAT, 11)
        drObrazac7.Item("KUM") = Iznos
        Iznos = 0
        ' KAN is the debit side ("D") of the 614114 and 614141 prefixes, restricted to project 11.
        ' For example, 300 and 200 give a KAN of 500.
        Iznos = GetPrometProjekat("614114", "D", ODDAT, DODAT, 11)
        Iznos = Iznos + GetPrometProjekat("614141", "D", ODDAT, DODAT, 11)
        drObrazac7.Item("KAN") = Iznos
        ' Items are read back as Object and subtracted through late binding; both hold Decimal, so
        ' a KUM of 1200 with a KAN of 500 stores 700.
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        ' FormatNumber with 0 digits rounds for display only; FOND and KAN keep their decimals in
        ' the Decimal columns.
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "2."
        drObrazac7.Item("NAZIV") = "Naknada za plastične kese tregerice stavljene u promet"
        drObrazac7.Item("VRSTA") = "722552"
        Iznos = 0
        ' Unlike row 1, both credit accounts here are limited to project 20, and KAN uses the same
        ' project.
        Iznos = GetPrometProjekat("722551", "P", ODDAT, DODAT, 20)
        Iznos = Iznos + GetPrometProjekat("722552", "P", ODDAT, DODAT, 20)
        drObrazac7.Item("KUM") = Iznos
        Iznos = 0
        Iznos = GetPrometProjekat("614114", "D", ODDAT, DODAT, 20)
        Iznos = Iznos + GetPrometProjekat("614141", "D", ODDAT, DODAT, 20)
        drObrazac7.Item("KAN") = Iznos
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "3."
        drObrazac7.Item("NAZIV") = "Naknada za posebne kategorije otpada (gume i akumulatori)"
        drObrazac7.Item("VRSTA") = "722553"
        drObrazac7.Item("KUM") = GetPromet("722553", "P", ODDAT, DODAT)
        Iznos = 0
        ' KAN sums debits from two account prefixes across two projects, 57 and 59, so four
        ' queries feed one value.
        Iznos = GetPrometProjekat("614114", "D", ODDAT, DODAT, 57)
        Iznos = Iznos + GetPrometProjekat("614141", "D", ODDAT, DODAT, 57)
        Iznos = Iznos + GetPrometProjekat("614114", "D", ODDAT, DODAT, 59)
        Iznos = Iznos + GetPrometProjekat("614141", "D", ODDAT, DODAT, 59)
        drObrazac7.Item("KAN") = Iznos
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "4."
        drObrazac7.Item("NAZIV") = "Naknada za posebne kategorije otpada (ulja i vozila)"
        drObrazac7.Item("VRSTA") = "722554"
        drObrazac7.Item("KUM") = GetPromet("722554", "P", ODDAT, DODAT)
        Iznos = 0
        ' Same four-query pattern as row 3, but with projects 58 and 60.
        Iznos = GetPrometProjekat("614114", "D", ODDAT, DODAT, 58)
        Iznos = Iznos + GetPrometProjekat("614141", "D", ODDAT, DODAT, 58)
        Iznos = Iznos + GetPrometProjekat("614114", "D", ODDAT, DODAT, 60)
        Iznos = Iznos + GetPrometProjekat("614141", "D", ODDAT, DODAT, 60)
        drObrazac7.Item("KAN") = Iznos
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        ''Naknade za transportna sredstva RADJENO JE ODVOJENO - Ali su u isti file 
        Dim IznosG5 As Decimal = GetPromet("722555", "P", ODDAT, DODAT) 'Prometi
        ' Rows 5 and 6 share one calculation and are therefore computed before either row is
        ' built; their KAN values depend on each other through the balance adjustment below.
        Dim IznosG6 As Decimal = GetPromet("722556", "P", ODDAT, DODAT) 'Prometi
        ' KAN for each row starts as 0.7 of its credit total, passed through FMDec with 2 as its
        ' second argument.
        Dim KanG5 As Decimal = FMDec(IznosG5 * 0.7D, 2) 'Kantonalni ost.
        Dim KanG6 As Decimal = FMDec(IznosG6 * 0.7D, 2) 'Kantonalni ost.
        ' Sum of the two computed KAN values, which is compared below with what was actually
        ' debited.
        Dim PocetnoStanjeSaldoKonto722557 As Decimal = KanG5 + KanG6

        Iznos = 0
        ' The trailing dash makes the prefix match only 614114-01-… and 614141-01-… accounts, for
        ' project 1. A 614114-02- account does not match.
        Iznos = GetPrometProjekat("614114-01-", "D", ODDAT, DODAT, 1)
        Iznos = Iznos + GetPrometProjekat("614141-01-", "D", ODDAT, DODAT, 1)

        Dim SaldoKonto6141101 As Decimal = 0
        ' Difference between actual project-1 debits and the computed 0.7 shares. Example: totals
        ' of 1000 and 2000 give shares of 700 and 1400, which sum to 2100. Debits of 2200 then
        ' give a difference of 100.
        SaldoKonto6141101 = Iznos - PocetnoStanjeSaldoKonto722557

        ' The whole difference goes to row 6 and none to row 5. In the example, KanG6 becomes
        ' 1500, so row 6 shows a FOND of 500 and row 5 still shows 300. Adding zero would change
        ' nothing, so the If only skips a no-op.
        If Not SaldoKonto6141101 = 0 Then
            KanG6 = KanG6 + SaldoKonto6141101
        End If

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "5."
        drObrazac7.Item("NAZIV") = "Posebne naknade za okoliš koje plaćaju pravn osobe pri svakoj registraciji motornih vozila"
        drObrazac7.Item("VRSTA") = "722555"
        ' KUM and KAN come from the precomputed variables and not from new queries, so rows 5 and
        ' 6 must stay after that block.
        drObrazac7.Item("KUM") = IznosG5
        drObrazac7.Item("KAN") = KanG5
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "6."
        drObrazac7.Item("NAZIV") = "Posebne naknade za okoliš koje plaćaju fizičke osobe pri svakoj registraciji motornih vozila"
        drObrazac7.Item("VRSTA") = "722556"
        ' KAN here includes the adjustment, so KUM minus KAN can go negative if actual debits
        ' exceed the credit total by enough.
        drObrazac7.Item("KUM") = IznosG6
        drObrazac7.Item("KAN") = KanG6
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "7."
        drObrazac7.Item("NAZIV") = "Naknada za ambalažu i ambalažni otpad, električne i elektronske proizvode"
        drObrazac7.Item("VRSTA") = "722557"
        ' Uses the variant that drops any account whose code contains "-99", so those postings are
        ' left out of KUM for this row only.
        drObrazac7.Item("KUM") = GetPrometBezKamata("722557", "P", ODDAT, DODAT)
        Iznos = 0
        ' The -02- debits are limited to project 14, while the -03- debits just below are summed
        ' over all projects.
        Iznos = GetPrometProjekat("614114-02-", "D", ODDAT, DODAT, 14)
        Iznos = Iznos + GetPrometProjekat("614141-02-", "D", ODDAT, DODAT, 14)
        Iznos = Iznos + GetPromet("614114-03-", "D", ODDAT, DODAT)
        Iznos = Iznos + GetPromet("614141-03-", "D", ODDAT, DODAT)
        drObrazac7.Item("KAN") = Iznos
        drObrazac7.Item("FOND") = drObrazac7.Item("KUM") - drObrazac7.Item("KAN")
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        drObrazac7 = dtObrazac7.NewRow
        drObrazac7.Item("GRUPA") = "II. Naknade za zaštitu okoliša (1-8)"
        drObrazac7.Item("RBR") = "8."
        drObrazac7.Item("NAZIV") = "Opća naknada zagađivača okoliša"
        drObrazac7.Item("VRSTA") = "722558" 'Nema rashoda
        drObrazac7.Item("KUM") = GetPrometBezKamata("722558", "P", ODDAT, DODAT)
        ' KAN and FOND are fixed at 0 rather than derived from KUM, so FOND does not equal KUM
        ' minus KAN on this line.
        drObrazac7.Item("KAN") = 0
        drObrazac7.Item("FOND") = 0
        drObrazac7.Item("FONDSTR") = FormatNumber(drObrazac7.Item("FOND"), 0)
        drObrazac7.Item("KANSTR") = FormatNumber(drObrazac7.Item("KAN"), 0)
        dtObrazac7.Rows.Add(drObrazac7)

        ' Marks every added row as Unchanged, so consumers checking GetChanges or RowState see no
        ' pending changes.
        dtObrazac7.AcceptChanges()
        Return dtObrazac7

    End Function

    ''' <summary>
    ''' Sums one side of ledger movements for every account whose code begins with Konto, within the
    ''' inclusive date range, over rows with nonzero KNJIZENO.
    ''' </summary>
    Private Function GetPromet(Konto As String, Side As String, OdDat As Date, DoDat As Date) As Decimal

        Dim SQL As String = ""
        Dim paramKonto As SqlParameter
        Dim paramOdDat As SqlParameter
        Dim paramDoDat As SqlParameter
        Dim cmdPromet As SqlCommand
        ' The prefix length is written into the SQL text as a number, while the prefix itself goes
        ' in as the @KONTO parameter. The two must describe the same string.
        Dim KontoLen As Integer = Konto.Length

        SQL = "Select "
        ' "D" sums DUGUJE and "P" sums POTRAZUJE. Any other value, including lowercase, yields the
        ' net DUGUJE minus POTRAZUJE.
        If Side = "D" Then
            SQL = SQL & " SUM(DUGUJE) As IZNOS"
        ElseIf Side = "P" Then
            SQL = SQL & " SUM(POTRAZUJE) As IZNOS"
        Else
            SQL = SQL & " SUM(DUGUJE-POTRAZUJE) As IZNOS"
        End If
        SQL = SQL & " FROM tblGKMaster WHERE "
        ' Comparing LEFT of KONTO to the full prefix makes a prefix match. For example, "722551"
        ' of length 6 matches 722551-03-001, but also any longer code that shares those six
        ' characters.
        SQL = SQL & " LEFT(KONTO," & KontoLen & ")=@KONTO "
        ' BETWEEN includes both endpoints, and the parameters are typed as SqlDbType.Date, so only
        ' the date part of each bound is sent.
        SQL = SQL & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQL = SQL & " AND KNJIZENO<>0 "

        ' AppGetDB supplies the connection; ExecuteScalar needs it to be open already and does not
        ' open it.
        cmdPromet = New SqlCommand(SQL, AppGetDB)
        cmdPromet.CommandType = CommandType.Text
        paramKonto = New SqlParameter("@KONTO", SqlDbType.VarChar)
        paramKonto.Value = Konto
        cmdPromet.Parameters.Add(paramKonto)
        paramOdDat = New SqlParameter("@ODDAT", SqlDbType.Date)
        paramOdDat.Value = OdDat
        cmdPromet.Parameters.Add(paramOdDat)
        paramDoDat = New SqlParameter("@DODAT", SqlDbType.Date)
        paramDoDat.Value = DoDat
        cmdPromet.Parameters.Add(paramDoDat)
        ' SQL SUM returns NULL when no row matches, so the scalar goes through NullToNula before
        ' it becomes the Decimal result.
        GetPromet = NullToNula(cmdPromet.ExecuteScalar)
        cmdPromet.Dispose()

    End Function

    ''' <summary>
    ''' Same query as GetPromet with an added ProjectID equality. For example, Konto "614114" with
    ''' project 11 sums only project-11 rows of that prefix.
    ''' </summary>
    Private Function GetPrometProjekat(Konto As String, Side As String, OdDat As Date, DoDat As Date, ProjekatID As Integer) As Decimal

        Dim SQL As String = ""
        Dim paramKonto As SqlParameter
        Dim paramOdDat As SqlParameter
        Dim paramDoDat As SqlParameter
        Dim cmdPromet As SqlCommand
        Dim KontoLen As Integer = Konto.Length

        SQL = "Select "
        If Side = "D" Then
            SQL = SQL & " SUM(DUGUJE) As IZNOS"
        ElseIf Side = "P" Then
            SQL = SQL & " SUM(POTRAZUJE) As IZNOS"
        Else
            SQL = SQL & " SUM(DUGUJE-POTRAZUJE) As IZNOS"
        End If
        SQL = SQL & " FROM tblGKMaster WHERE "
        SQL = SQL & " LEFT(KONTO," & KontoLen & ")=@KONTO "
        SQL = SQL & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQL = SQL & " AND KNJIZENO<>0 "
        ' ProjekatID is an Integer, so concatenating it yields a plain numeric literal in the SQL
        ' text.
        SQL = SQL & " AND ProjectID=" & ProjekatID

        cmdPromet = New SqlCommand(SQL, AppGetDB)
        cmdPromet.CommandType = CommandType.Text
        paramKonto = New SqlParameter("@KONTO", SqlDbType.VarChar)
        paramKonto.Value = Konto
        cmdPromet.Parameters.Add(paramKonto)
        paramOdDat = New SqlParameter("@ODDAT", SqlDbType.Date)
        paramOdDat.Value = OdDat
        cmdPromet.Parameters.Add(paramOdDat)
        paramDoDat = New SqlParameter("@DODAT", SqlDbType.Date)
        paramDoDat.Value = DoDat
        cmdPromet.Parameters.Add(paramDoDat)
        GetPrometProjekat = NullToNula(cmdPromet.ExecuteScalar)
        cmdPromet.Dispose()

    End Function

    ''' <summary>
    ''' Same as GetPromet but also excludes accounts whose code contains "-99" anywhere.
    ''' </summary>
    Private Function GetPrometBezKamata(Konto As String, Side As String, OdDat As Date, DoDat As Date) As Decimal

        Dim SQL As String = ""
        Dim paramKonto As SqlParameter
        Dim paramOdDat As SqlParameter
        Dim paramDoDat As SqlParameter
        Dim cmdPromet As SqlCommand
        Dim KontoLen As Integer = Konto.Length

        SQL = "Select "
        If Side = "D" Then
            SQL = SQL & " SUM(DUGUJE) As IZNOS"
        ElseIf Side = "P" Then
            SQL = SQL & " SUM(POTRAZUJE) As IZNOS"
        Else
            SQL = SQL & " SUM(DUGUJE-POTRAZUJE) As IZNOS"
        End If
        SQL = SQL & " FROM tblGKMaster WHERE "
        SQL = SQL & " LEFT(KONTO," & KontoLen & ")=@KONTO "
        SQL = SQL & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQL = SQL & " AND KNJIZENO<>0 "
        ' CHARINDEX returns 0 when the substring is absent, so 722557-02-01 is kept and
        ' 722557-99-01 is dropped.
        SQL = SQL & " AND CHARINDEX('-99',KONTO)=0 "

        cmdPromet = New SqlCommand(SQL, AppGetDB)
        cmdPromet.CommandType = CommandType.Text
        paramKonto = New SqlParameter("@KONTO", SqlDbType.VarChar)
        paramKonto.Value = Konto
        cmdPromet.Parameters.Add(paramKonto)
        paramOdDat = New SqlParameter("@ODDAT", SqlDbType.Date)
        paramOdDat.Value = OdDat
        cmdPromet.Parameters.Add(paramOdDat)
        paramDoDat = New SqlParameter("@DODAT", SqlDbType.Date)
        paramDoDat.Value = DoDat
        cmdPromet.Parameters.Add(paramDoDat)
        GetPrometBezKamata = NullToNula(cmdPromet.ExecuteScalar)
        cmdPromet.Dispose()

    End Function

    ''' <summary>
    ''' Matches KONTO exactly instead of by prefix, so "722557" alone does not pick up 722557-02-…
    ''' sub-accounts.
    ''' </summary>
    Private Function GetPrometTacno(Konto As String, Side As String, OdDat As Date, DoDat As Date) As Decimal

        Dim SQL As String = ""
        Dim paramKonto As SqlParameter
        Dim paramOdDat As SqlParameter
        Dim paramDoDat As SqlParameter
        Dim cmdPromet As SqlCommand
        Dim Kamata As Boolean = False

        Kamata = Konto = "722557-02-09-108" Or Konto = "722557-02-03-036"

        SQL = "Select "
        If Side = "D" Then
            SQL = SQL & " SUM(DUGUJE) As IZNOS"
        ElseIf Side = "P" Then
            SQL = SQL & " SUM(POTRAZUJE) As IZNOS"
        Else
            SQL = SQL & " SUM(DUGUJE-POTRAZUJE) As IZNOS"
        End If
        SQL = SQL & " FROM tblGKMaster WHERE "
        ' With exact equality, the length of Konto does not enter the query, unlike in the prefix
        ' variants.
        SQL = SQL & " KONTO=@KONTO "
        SQL = SQL & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQL = SQL & " AND KNJIZENO<>0 "

        cmdPromet = New SqlCommand(SQL, AppGetDB)
        cmdPromet.CommandType = CommandType.Text
        paramKonto = New SqlParameter("@KONTO", SqlDbType.VarChar)
        paramKonto.Value = Konto
        cmdPromet.Parameters.Add(paramKonto)
        paramOdDat = New SqlParameter("@ODDAT", SqlDbType.Date)
        paramOdDat.Value = OdDat
        cmdPromet.Parameters.Add(paramOdDat)
        paramDoDat = New SqlParameter("@DODAT", SqlDbType.Date)
        paramDoDat.Value = DoDat
        cmdPromet.Parameters.Add(paramDoDat)
        GetPrometTacno = NullToNula(cmdPromet.ExecuteScalar)
        cmdPromet.Dispose()

    End Function

    ''' <summary>
    ''' Prefix and project filter as in GetPrometProjekat, plus an optional list of exact account
    ''' codes to exclude.
    ''' </summary>
    Private Function GetPromet_AA(Konto As String, Side As String, OdDat As Date, DoDat As Date, Izuzeci As String, ProjekatID As Integer) As Decimal

        Dim SQL As String = ""
        Dim paramKonto As SqlParameter
        Dim paramOdDat As SqlParameter
        Dim paramDoDat As SqlParameter
        Dim cmdPromet As SqlCommand
        Dim KontoLen As Integer = Konto.Length

        SQL = "SELECT "
        If Side = "D" Then
            SQL = SQL & " SUM(DUGUJE) AS IZNOS"
        ElseIf Side = "P" Then
            SQL = SQL & " SUM(POTRAZUJE) AS IZNOS"
        Else
            SQL = SQL & " SUM(DUGUJE-POTRAZUJE) AS IZNOS"
        End If
        SQL = SQL & " FROM tblGKMaster WHERE "
        SQL = SQL & " LEFT(KONTO," & KontoLen & ")=@KONTO "
        SQL = SQL & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQL = SQL & " AND KNJIZENO<>0 "
        SQL = SQL & " AND PROJECTID=" & ProjekatID & " "
        ' Izuzeci is inserted verbatim inside IN (…), so it must already be a comma-separated list
        ' of quoted SQL string literals. An empty string adds no exclusion.
        If Not Izuzeci = "" Then
            SQL = SQL & " AND NOT(KONTO IN (" & Izuzeci & ")) "
        End If

        cmdPromet = New SqlCommand(SQL, AppGetDB)
        cmdPromet.CommandType = CommandType.Text
        paramKonto = New SqlParameter("@KONTO", SqlDbType.VarChar)
        paramKonto.Value = Konto
        cmdPromet.Parameters.Add(paramKonto)
        paramOdDat = New SqlParameter("@ODDAT", SqlDbType.Date)
        paramOdDat.Value = OdDat
        cmdPromet.Parameters.Add(paramOdDat)
        paramDoDat = New SqlParameter("@DODAT", SqlDbType.Date)
        paramDoDat.Value = DoDat
        cmdPromet.Parameters.Add(paramDoDat)
        GetPromet_AA = NullToNula(cmdPromet.ExecuteScalar)
        cmdPromet.Dispose()

    End Function

    ''' <summary>
    ''' Maps 1 through 12 to fixed short codes. Any other number, including 0 or a negative value,
    ''' returns "NA" through Case Else, so the initial empty string is never returned.
    ''' </summary>
    Private Function GetKanton(RBR As Integer) As String

        GetKanton = ""

        Select Case RBR
            Case 1 : GetKanton = "USK"
            Case 2 : GetKanton = "PK"
            Case 3 : GetKanton = "TK"
            Case 4 : GetKanton = "ZDK"
            Case 5 : GetKanton = "BPK"
            Case 6 : GetKanton = "SBK"
            Case 7 : GetKanton = "HNK"
            Case 8 : GetKanton = "ZHK"
            Case 9 : GetKanton = "KS"
            Case 10 : GetKanton = "K10"
            Case 11 : GetKanton = "BD"
            Case 12 : GetKanton = "RS"
            Case Else : GetKanton = "NA"
        End Select

    End Function

#End Region

End Class
