Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the electrical-equipment totals for one tender and writes them to
    ''' tblTenderiKupci. Rows are grouped into 14 product classes. The Godina &lt; 2015 check picks
    ''' the rate table. A non-empty PrenNaziv zeroes the processing part. If tblTenderiKupciEE has
    ''' no rows for the tender, the UPDATE still runs and stores zero quantities and amounts
    ''' together with the year's rates.
    ''' </summary>
    Private Sub AzurirajTotalEE(ByVal TenderID As Integer, ByVal Godina As Integer, ByVal PrenNaziv As String)
        ' Declares the fourteen quantity totals, one per product class. The same fourteen suffixes
        ' appear again in several places: the KOEFO and KOEFP rates, the KMO and KMP amounts, the
        ' UPDATE column list and the parameter list. A new class therefore has to be added to each
        ' of those groups and to the Select Case below, or its quantity will never reach the
        ' database.
        Dim dEE_KOM_VELIKI As Decimal, dEE_KOM_HLADJENJE As Decimal, dEE_KOM_MALI As Decimal, dEE_KOM_IT As Decimal, dEE_KOM_MONITORI As Decimal, _
            dEE_KOM_SIROKE As Decimal, dEE_KOM_TV As Decimal, dEE_KOM_OSVJETLJENJE As Decimal, dEE_KOM_SIJALICE As Decimal, dEE_KOM_ALATI As Decimal, _
            dEE_KOM_IGRACKE As Decimal, dEE_KOM_MEDICINSKI As Decimal, dEE_KOM_NADZOR As Decimal, dEE_KOM_AUTOMATI As Decimal
        ' These are running sums for the loop below. They must start at zero because rows are only
        ' ever added to them.
        dEE_KOM_VELIKI = 0.0 : dEE_KOM_HLADJENJE = 0.0 : dEE_KOM_MALI = 0.0 : dEE_KOM_IT = 0.0 : dEE_KOM_MONITORI = 0.0
        dEE_KOM_SIROKE = 0.0 : dEE_KOM_TV = 0.0 : dEE_KOM_OSVJETLJENJE = 0.0 : dEE_KOM_SIJALICE = 0.0 : dEE_KOM_ALATI = 0.0
        dEE_KOM_IGRACKE = 0.0 : dEE_KOM_MEDICINSKI = 0.0 : dEE_KOM_NADZOR = 0.0 : dEE_KOM_AUTOMATI = 0.0

        ' PodRazredIDStr holds the trimmed subclass code of the current row, and PlasiranoFBIH
        ' holds that row's quantity. Both are overwritten on every pass of the loop and are not
        ' read after it ends.
        Dim PodRazredID As Integer = 0, PodRazredIDStr As String = "", PlasiranoFBIH As Decimal = 0.0

        ' strSQL is used twice. It first holds the SELECT that reads the subclass rows, and is
        ' later rebuilt from scratch for the UPDATE, so nothing from the first statement carries
        ' into the second.
        Dim strSQL As String = ""

        'dohvatimo sve podrazrede za razred ... i nacinimo total prodaje
        strSQL = "SELECT * FROM tblTenderiKupciEE WHERE TenderID=" & TenderID
        ' The SELECT returns every column of every subclass row for the tender, but the loop below
        ' reads only PodRazredID and PlasiranoFBIH from the result.
        Dim cmd As New SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Fill loads all matching rows into dt in one call. The loop below then works on this
        ' in-memory table and keeps no reader open on the connection while it runs.
        da.Fill(dt)
        ' The adapter and its command are released right after the fill. The UPDATE further down
        ' builds its own command on a new AppGetDB() call.
        da.Dispose()
        cmd.Dispose()

        ' PodRazredID is used here as the row index into dt, not as a subclass identifier. The
        ' subclass code itself is read into PodRazredIDStr.
        For PodRazredID = 0 To dt.Rows.Count - 1
            ' If PodRazredID is a database null, ToString gives an empty string. Such a row
            ' matches no Case and is skipped in the same way as an unknown code.
            PodRazredIDStr = dt.Rows(PodRazredID).Item("PodRazredID").ToString.Trim
            ' PlasiranoFBIH is read through NullToNula before it is added to a class total.
            PlasiranoFBIH = NullToNula(dt.Rows(PodRazredID).Item("PlasiranoFBIH"))
            ' For each row only the first matching Case runs, and there is no Case Else, so a row
            ' adds its quantity to at most one class. A negative PlasiranoFBIH lowers its class
            ' total. For example, a row "2.3." with 40 and a row "2.10." with 15 give dEE_KOM_MALI
            ' = 55.
            Select Case PodRazredIDStr
                ' The subclass code must match exactly after Trim, including the trailing dot. A
                ' code that no Case lists, such as "1.13." or "1.1", adds nothing to any class and
                ' raises no error. Several rows with the same code are all summed into the class.
                Case "1.1.", "1.2.", "1.3.", "1.4.", "1.5.", "1.6.", "1.7.", "1.8.", "1.9.", "1.10.", "1.11.", "1.12."
                    ' All twelve codes from "1.1." to "1.12." feed this one total. For example, a
                    ' row "1.1." with 5 and a row "1.12." with 3 give dEE_KOM_VELIKI = 8. The code
                    ' "1.10." belongs here and is a different string from "10.1.", which goes to
                    ' dEE_KOM_AUTOMATI.
                    dEE_KOM_VELIKI += PlasiranoFBIH
                Case "1a.1.", "1a.2.", "1a.3.", "1a.4.", "1a.5.", "1a.6."
                    ' The "1a." codes form their own class, apart from the "1." codes. A row
                    ' "1a.1." never reaches dEE_KOM_VELIKI, and from 2015 on its processing rate
                    ' is 1 instead of 0.3.
                    dEE_KOM_HLADJENJE += PlasiranoFBIH
                Case "2.1.", "2.2.", "2.3.", "2.4.", "2.5.", "2.6.", "2.7.", "2.8.", "2.9.", "2.10.", "2.11.", "2.12."
                    dEE_KOM_MALI += PlasiranoFBIH
                ' The IT class covers subclasses "3.1." through "3.19.", all 19 of them.
                Case "3.1.", "3.2.", "3.3.", "3.4.", "3.5.", "3.6.", "3.7.", "3.8.", "3.9.", "3.10.", "3.11.", "3.12.", "3.13.", "3.14.", "3.15.", "3.16.", "3.17.", _
                     "3.18.", "3.19."
                    dEE_KOM_IT += PlasiranoFBIH
                Case "3a.1.", "3a.2."
                    ' Only "3a.1." and "3a.2." go here. They are kept apart from the "3." codes
                    ' counted under IT and have much higher rates: 20 against 1.2 processing
                    ' before 2015, and 4 against 0.6 from 2015.
                    dEE_KOM_MONITORI += PlasiranoFBIH
                Case "4.1.", "4.2.", "4.3.", "4.4.", "4.5.", "4.6."
                    ' The six "4." codes feed dEE_KOM_SIROKE. The single "4a." code is counted
                    ' separately as TV.
                    dEE_KOM_SIROKE += PlasiranoFBIH
                ' The TV class has a single subclass, "4a.1.".
                Case "4a.1."
                    dEE_KOM_TV += PlasiranoFBIH
                Case "5.1.", "5.2.", "5.3.", "5.4."
                    ' The "5." codes and the "5a." codes are separate classes. They share the same
                    ' rates before 2015, but from 2015 the processing rate is 0.3 for this class
                    ' and 5 for dEE_KOM_SIJALICE.
                    dEE_KOM_OSVJETLJENJE += PlasiranoFBIH
                Case "5a.1.", "5a.2.", "5a.3."
                    dEE_KOM_SIJALICE += PlasiranoFBIH
                Case "6.1.", "6.2.", "6.3.", "6.4.", "6.5.", "6.6.", "6.7.", "6.8."
                    ' The eight codes "6.1." to "6.8." are summed into dEE_KOM_ALATI.
                    dEE_KOM_ALATI += PlasiranoFBIH
                Case "7.1.", "7.2.", "7.3.", "7.4.", "7.5.", "7.6."
                    dEE_KOM_IGRACKE += PlasiranoFBIH
                Case "8.1.", "8.2.", "8.3.", "8.4.", "8.5.", "8.6.", "8.7.", "8.8.", "8.9.", "8.10."
                    ' The ten codes "8.1." to "8.10." go to dEE_KOM_MEDICINSKI. The code "8.10."
                    ' is listed on its own and is not matched by "8.1.", because the Case compares
                    ' whole strings.
                    dEE_KOM_MEDICINSKI += PlasiranoFBIH
                Case "9.1.", "9.2.", "9.3.", "9.4.", "9.5."
                    dEE_KOM_NADZOR += PlasiranoFBIH
                Case "10.1.", "10.2.", "10.3.", "10.4.", "10.5."
                    ' Codes from "10.1." to "10.5." go here. No code with a higher major number
                    ' has a Case, so, for example, "11.1." adds nothing.
                    dEE_KOM_AUTOMATI += PlasiranoFBIH
            End Select
        Next
        ' From here on, only the fourteen class totals carry data from the subclass rows.
        dt.Dispose()

        ' Each class has two rates: KOEFO for the collection fee and KOEFP for the processing fee.
        ' Both are set from Godina below and stored with the tender next to the amounts they
        ' produced.
        Dim dEE_KOEFO_VELIKI As Decimal = 0.0, dEE_KOEFP_VELIKI As Decimal = 0.0, dEE_KOEFO_HLADJENJE As Decimal = 0.0, dEE_KOEFP_HLADJENJE As Decimal = 0.0, _
            dEE_KOEFO_MALI As Decimal = 0.0, dEE_KOEFP_MALI As Decimal = 0.0, dEE_KOEFO_IT As Decimal = 0.0, dEE_KOEFP_IT As Decimal = 0.0, _
            dEE_KOEFO_MONITORI As Decimal = 0.0, dEE_KOEFP_MONITORI As Decimal = 0.0, dEE_KOEFO_SIROKE As Decimal = 0.0, dEE_KOEFP_SIROKE As Decimal = 0.0, _
            dEE_KOEFO_TV As Decimal = 0.0, dEE_KOEFP_TV As Decimal = 0.0, dEE_KOEFO_OSVJETLJENJE As Decimal = 0.0, dEE_KOEFP_OSVJETLJENJE As Decimal = 0.0, _
            dEE_KOEFO_SIJALICE As Decimal = 0.0, dEE_KOEFP_SIJALICE As Decimal = 0.0, dEE_KOEFO_ALATI As Decimal = 0.0, dEE_KOEFP_ALATI As Decimal = 0.0, _
            dEE_KOEFO_IGRACKE As Decimal = 0.0, dEE_KOEFP_IGRACKE As Decimal = 0.0, dEE_KOEFO_MEDICINSKI As Decimal = 0.0, dEE_KOEFP_MEDICINSKI As Decimal = 0.0, _
            dEE_KOEFO_NADZOR As Decimal = 0.0, dEE_KOEFP_NADZOR As Decimal = 0.0, dEE_KOEFO_AUTOMATI As Decimal = 0.0, dEE_KOEFP_AUTOMATI As Decimal = 0.0
        ' Godina 2014 and earlier use the first table. Godina 2015 and later use the second. For
        ' example, 100 units in "1.x" subclasses give 100 × 0.6 = 60 collection and 100 × 12 =
        ' 1200 processing for 2014. For 2016 they give 100 × 0.02 = 2 and 100 × 0.3 = 30.
        If Godina < 2015 Then
            ' Any Godina below 2015 takes this branch, and that includes 0 or a negative value.
            ' For example, for 2014 ten units under "4a.1." give dEE_KOM_TV = 10. Collection is
            ' then 10 × 1.4 = 14 and processing 10 × 28 = 280.
            dEE_KOEFO_VELIKI = FMDec(0.6, 2)
            dEE_KOEFO_HLADJENJE = FMDec(2.5, 2)
            dEE_KOEFO_MALI = FMDec(0.06, 2)
            dEE_KOEFO_IT = FMDec(0.06, 2)
            dEE_KOEFO_MONITORI = FMDec(1, 2)
            dEE_KOEFO_SIROKE = FMDec(0.06, 2)
            dEE_KOEFO_TV = FMDec(1.4, 2)
            dEE_KOEFO_OSVJETLJENJE = FMDec(0.06, 2)
            dEE_KOEFO_SIJALICE = FMDec(0.06, 2)
            dEE_KOEFO_ALATI = FMDec(0.06, 2)
            dEE_KOEFO_IGRACKE = FMDec(0.02, 2)
            dEE_KOEFO_MEDICINSKI = FMDec(0.5, 2)
            dEE_KOEFO_NADZOR = FMDec(0.5, 2)
            dEE_KOEFO_AUTOMATI = FMDec(1.2, 2)

            ' In this table every processing rate is exactly twenty times the collection rate of
            ' the same class. For example, 50 = 20 × 2.5 for HLADJENJE and 24 = 20 × 1.2 for
            ' AUTOMATI. For any quantity, the processing amount is therefore twenty times the
            ' collection amount before FMDec is applied.
            dEE_KOEFP_VELIKI = FMDec(12, 2)
            dEE_KOEFP_HLADJENJE = FMDec(50, 2)
            dEE_KOEFP_MALI = FMDec(1.2, 2)
            dEE_KOEFP_IT = FMDec(1.2, 2)
            dEE_KOEFP_MONITORI = FMDec(20, 2)
            dEE_KOEFP_SIROKE = FMDec(1.2, 2)
            dEE_KOEFP_TV = FMDec(28, 2)
            dEE_KOEFP_OSVJETLJENJE = FMDec(1.2, 2)
            dEE_KOEFP_SIJALICE = FMDec(1.2, 2)
            dEE_KOEFP_ALATI = FMDec(1.2, 2)
            dEE_KOEFP_IGRACKE = FMDec(0.4, 2)
            dEE_KOEFP_MEDICINSKI = FMDec(10, 2)
            dEE_KOEFP_NADZOR = FMDec(10, 2)
            dEE_KOEFP_AUTOMATI = FMDec(24, 2)
        Else
            ' From 2015 every class has the same collection rate, 0.02. Only the processing rates
            ' below differ by class.
            dEE_KOEFO_VELIKI = FMDec(0.02, 2)
            dEE_KOEFO_HLADJENJE = FMDec(0.02, 2)
            dEE_KOEFO_MALI = FMDec(0.02, 2)
            dEE_KOEFO_IT = FMDec(0.02, 2)
            dEE_KOEFO_MONITORI = FMDec(0.02, 2)
            dEE_KOEFO_SIROKE = FMDec(0.02, 2)
            dEE_KOEFO_TV = FMDec(0.02, 2)
            dEE_KOEFO_OSVJETLJENJE = FMDec(0.02, 2)
            dEE_KOEFO_SIJALICE = FMDec(0.02, 2)
            dEE_KOEFO_ALATI = FMDec(0.02, 2)
            dEE_KOEFO_IGRACKE = FMDec(0.02, 2)
            dEE_KOEFO_MEDICINSKI = FMDec(0.02, 2)
            dEE_KOEFO_NADZOR = FMDec(0.02, 2)
            dEE_KOEFO_AUTOMATI = FMDec(0.02, 2)

            ' From 2015 the processing rates no longer follow a fixed ratio to the collection
            ' rate. For example, 10 units in a "5a." code give a collection of 10 × 0.02 = 0.2 and
            ' a processing of 10 × 5 = 50.
            dEE_KOEFP_VELIKI = FMDec(0.3, 2)
            dEE_KOEFP_HLADJENJE = FMDec(1, 2)
            dEE_KOEFP_MALI = FMDec(0.3, 2)
            ' From 2015 the IT processing rate is 0.6, twice the 0.3 used for the "1.", "2." and
            ' "5." classes. 250 IT units give 250 × 0.6 = 150.
            dEE_KOEFP_IT = FMDec(0.6, 2)
            dEE_KOEFP_MONITORI = FMDec(4, 2)
            dEE_KOEFP_SIROKE = FMDec(1, 2)
            dEE_KOEFP_TV = FMDec(4, 2)
            dEE_KOEFP_OSVJETLJENJE = FMDec(0.3, 2)
            dEE_KOEFP_SIJALICE = FMDec(5, 2)
            dEE_KOEFP_ALATI = FMDec(0.3, 2)
            dEE_KOEFP_IGRACKE = FMDec(0.6, 2)
            dEE_KOEFP_MEDICINSKI = FMDec(4, 2)
            dEE_KOEFP_NADZOR = FMDec(4, 2)
            dEE_KOEFP_AUTOMATI = FMDec(0.3, 2)
        End If
        ' These are the per-class amounts. The zero starting values are overwritten just below for
        ' all fourteen classes, so each one ends up holding quantity × rate passed through FMDec.
        ' A class whose quantity is zero gets an amount of zero, whatever its rate.
        Dim dEE_KMO_VELIKI As Decimal = 0.0, dEE_KMO_HLADJENJE As Decimal = 0.0, dEE_KMO_MALI As Decimal = 0.0, dEE_KMO_IT As Decimal = 0.0, dEE_KMO_MONITORI As Decimal = 0.0, _
            dEE_KMO_SIROKE As Decimal = 0.0, dEE_KMO_TV As Decimal = 0.0, dEE_KMO_OSVJETLJENJE As Decimal = 0.0, dEE_KMO_SIJALICE As Decimal = 0.0, _
            dEE_KMO_ALATI As Decimal = 0.0, dEE_KMO_IGRACKE As Decimal = 0.0, dEE_KMO_MEDICINSKI As Decimal = 0.0, dEE_KMO_NADZOR As Decimal = 0.0, _
            dEE_KMO_AUTOMATI As Decimal = 0.0, dEE_KMP_VELIKI As Decimal = 0.0, dEE_KMP_HLADJENJE As Decimal = 0.0, dEE_KMP_MALI As Decimal = 0.0, dEE_KMP_IT As Decimal = 0.0, dEE_KMP_MONITORI As Decimal = 0.0, _
                    dEE_KMP_SIROKE As Decimal = 0.0, dEE_KMP_TV As Decimal = 0.0, dEE_KMP_OSVJETLJENJE As Decimal = 0.0, dEE_KMP_SIJALICE As Decimal = 0.0, _
                    dEE_KMP_ALATI As Decimal = 0.0, dEE_KMP_IGRACKE As Decimal = 0.0, dEE_KMP_MEDICINSKI As Decimal = 0.0, dEE_KMP_NADZOR As Decimal = 0.0, _
                    dEE_KMP_AUTOMATI As Decimal = 0.0
        '.. E_KMO
        dEE_KMO_VELIKI = FMDec(dEE_KOM_VELIKI * dEE_KOEFO_VELIKI, 2)
        ' The collection amount for each class uses its own total and its own KOEFO rate. For
        ' example, four "1a." units in 2014 give 4 × 2.5 = 10.
        dEE_KMO_HLADJENJE = FMDec(dEE_KOM_HLADJENJE * dEE_KOEFO_HLADJENJE, 2)
        dEE_KMO_MALI = FMDec(dEE_KOM_MALI * dEE_KOEFO_MALI, 2)
        dEE_KMO_IT = FMDec(dEE_KOM_IT * dEE_KOEFO_IT, 2)
        dEE_KMO_MONITORI = FMDec(dEE_KOM_MONITORI * dEE_KOEFO_MONITORI, 2)
        dEE_KMO_SIROKE = FMDec(dEE_KOM_SIROKE * dEE_KOEFO_SIROKE, 2)
        dEE_KMO_TV = FMDec(dEE_KOM_TV * dEE_KOEFO_TV, 2)
        dEE_KMO_OSVJETLJENJE = FMDec(dEE_KOM_OSVJETLJENJE * dEE_KOEFO_OSVJETLJENJE, 2)
        dEE_KMO_SIJALICE = FMDec(dEE_KOM_SIJALICE * dEE_KOEFO_SIJALICE, 2)
        dEE_KMO_ALATI = FMDec(dEE_KOM_ALATI * dEE_KOEFO_ALATI, 2)
        dEE_KMO_IGRACKE = FMDec(dEE_KOM_IGRACKE * dEE_KOEFO_IGRACKE, 2)
        dEE_KMO_MEDICINSKI = FMDec(dEE_KOM_MEDICINSKI * dEE_KOEFO_MEDICINSKI, 2)
        dEE_KMO_NADZOR = FMDec(dEE_KOM_NADZOR * dEE_KOEFO_NADZOR, 2)
        dEE_KMO_AUTOMATI = FMDec(dEE_KOM_AUTOMATI * dEE_KOEFO_AUTOMATI, 2)
        '.. E_KMP
        dEE_KMP_VELIKI = FMDec(dEE_KOM_VELIKI * dEE_KOEFP_VELIKI, 2)
        ' The processing amount uses the same quantity with the KOEFP rate. The same four "1a."
        ' units in 2014 give 4 × 50 = 200, and in 2016 they give 4 × 1 = 4.
        dEE_KMP_HLADJENJE = FMDec(dEE_KOM_HLADJENJE * dEE_KOEFP_HLADJENJE, 2)
        dEE_KMP_MALI = FMDec(dEE_KOM_MALI * dEE_KOEFP_MALI, 2)
        dEE_KMP_IT = FMDec(dEE_KOM_IT * dEE_KOEFP_IT, 2)
        dEE_KMP_MONITORI = FMDec(dEE_KOM_MONITORI * dEE_KOEFP_MONITORI, 2)
        dEE_KMP_SIROKE = FMDec(dEE_KOM_SIROKE * dEE_KOEFP_SIROKE, 2)
        dEE_KMP_TV = FMDec(dEE_KOM_TV * dEE_KOEFP_TV, 2)
        dEE_KMP_OSVJETLJENJE = FMDec(dEE_KOM_OSVJETLJENJE * dEE_KOEFP_OSVJETLJENJE, 2)
        dEE_KMP_SIJALICE = FMDec(dEE_KOM_SIJALICE * dEE_KOEFP_SIJALICE, 2)
        dEE_KMP_ALATI = FMDec(dEE_KOM_ALATI * dEE_KOEFP_ALATI, 2)
        dEE_KMP_IGRACKE = FMDec(dEE_KOM_IGRACKE * dEE_KOEFP_IGRACKE, 2)
        dEE_KMP_MEDICINSKI = FMDec(dEE_KOM_MEDICINSKI * dEE_KOEFP_MEDICINSKI, 2)
        dEE_KMP_NADZOR = FMDec(dEE_KOM_NADZOR * dEE_KOEFP_NADZOR, 2)
        dEE_KMP_AUTOMATI = FMDec(dEE_KOM_AUTOMATI * dEE_KOEFP_AUTOMATI, 2)

        ' dEE_KMO and dEE_KMP are the collection and processing totals over all classes, and
        ' dEE_KM is the grand total. All three are computed below before PrenNaziv is checked.
        Dim dEE_KMO As Decimal = 0.0, dEE_KMP As Decimal = 0.0, dEE_KM As Decimal = 0.0

        ' The collection total adds up the per-class amounts after each has passed through FMDec.
        ' It is not recomputed from quantity × rate, so the stored total follows the stored
        ' per-class figures.
        dEE_KMO = FMDec(dEE_KMO_VELIKI + dEE_KMO_HLADJENJE + dEE_KMO_MALI + dEE_KMO_IT + dEE_KMO_MONITORI + _
                    dEE_KMO_SIROKE + dEE_KMO_TV + dEE_KMO_OSVJETLJENJE + dEE_KMO_SIJALICE + _
                    dEE_KMO_ALATI + dEE_KMO_IGRACKE + dEE_KMO_MEDICINSKI + dEE_KMO_NADZOR + _
                    dEE_KMO_AUTOMATI, 2)

        ' The processing total is built the same way as the collection total, from the per-class
        ' E_KMP amounts.
        dEE_KMP = FMDec(dEE_KMP_VELIKI + dEE_KMP_HLADJENJE + dEE_KMP_MALI + dEE_KMP_IT + dEE_KMP_MONITORI + _
                    dEE_KMP_SIROKE + dEE_KMP_TV + dEE_KMP_OSVJETLJENJE + dEE_KMP_SIJALICE + _
                    dEE_KMP_ALATI + dEE_KMP_IGRACKE + dEE_KMP_MEDICINSKI + dEE_KMP_NADZOR + _
                    dEE_KMP_AUTOMATI, 2)

        ' Grand total = collection + processing. For example, 2 + 30 = 32 for 100 "1.x" units in
        ' 2016.
        dEE_KM = FMDec(dEE_KMO + dEE_KMP, 2)
        ' The processing amounts are zeroed only after E_KMP and E_KM have been computed, so E_KM
        ' has to be overwritten again below. In Visual Basic, a PrenNaziv of Nothing compares
        ' equal to "", so Nothing keeps the processing part just as an empty string does. The
        ' KOEFP rates are not cleared here and are still saved with their yearly values.
        If PrenNaziv <> "" Then
            ' Any PrenNaziv that is not empty takes this branch, including one made only of
            ' spaces, because it is compared without trimming. For example, with Godina 2016 and
            ' 100 "1." units, dEE_KMP_VELIKI drops from 30 to 0.
            dEE_KMP_VELIKI = FMDec(0.0, 2)
            dEE_KMP_HLADJENJE = FMDec(0.0, 2)
            dEE_KMP_MALI = FMDec(0.0, 2)
            dEE_KMP_IT = FMDec(0.0, 2)
            dEE_KMP_MONITORI = FMDec(0.0, 2)
            dEE_KMP_SIROKE = FMDec(0.0, 2)
            dEE_KMP_TV = FMDec(0.0, 2)
            dEE_KMP_OSVJETLJENJE = FMDec(0.0, 2)
            dEE_KMP_SIJALICE = FMDec(0.0, 2)
            dEE_KMP_ALATI = FMDec(0.0, 2)
            dEE_KMP_IGRACKE = FMDec(0.0, 2)
            dEE_KMP_MEDICINSKI = FMDec(0.0, 2)
            dEE_KMP_NADZOR = FMDec(0.0, 2)
            dEE_KMP_AUTOMATI = FMDec(0.0, 2)

            ' With dEE_KMP cleared, the stored E_KM equals E_KMO. In the 2016 example with 100
            ' "1." units, 2 is written instead of 32.
            dEE_KMP = FMDec(0.0, 2)
            ' With the processing part dropped, the grand total is only the collection total. Any
            ' change to how E_KM is built has to be repeated here.
            dEE_KM = dEE_KMO
        End If
        ' Every row of tblTenderiKupci with this TenderID receives the same values. If no row
        ' matches, nothing is written, and the affected-row count from ExecuteNonQuery is not
        ' checked.
        strSQL = "UPDATE tblTenderiKupci SET "
        ' Each text fragment begins with a space. This keeps column names from running together,
        ' even where the previous fragment ends without vbCrLf. The vbCrLf breaks are plain
        ' whitespace to SQL Server.
        strSQL += " E_KOM_VELIKI = @E_KOM_VELIKI, E_KOM_HLADJENJE = @E_KOM_HLADJENJE,  " & vbCrLf
        strSQL += " E_KOM_MALI = @E_KOM_MALI, E_KOM_IT = @E_KOM_IT, E_KOM_MONITORI = @E_KOM_MONITORI, E_KOM_SIROKE = @E_KOM_SIROKE,  " & vbCrLf
        strSQL += " E_KOM_TV = @E_KOM_TV, E_KOM_OSVJETLJENJE = @E_KOM_OSVJETLJENJE, E_KOM_SIJALICE = @E_KOM_SIJALICE,  " & vbCrLf
        strSQL += " E_KOM_ALATI = @E_KOM_ALATI, E_KOM_IGRACKE = @E_KOM_IGRACKE, E_KOM_MEDICINSKI = @E_KOM_MEDICINSKI,  " & vbCrLf
        strSQL += " E_KOM_NADZOR = @E_KOM_NADZOR, E_KOM_AUTOMATI = @E_KOM_AUTOMATI, "
        ' The SET list runs in this order: the quantities, the collection rates, the collection
        ' amounts, E_KMO, the processing rates, the processing amounts, E_KMP and E_KM. That makes
        ' 73 columns in all, each with its own placeholder.
        strSQL += " E_KOEFO_VELIKI = @E_KOEFO_VELIKI,  " & vbCrLf
        strSQL += " E_KOEFO_HLADJENJE = @E_KOEFO_HLADJENJE, E_KOEFO_MALI = @E_KOEFO_MALI, E_KOEFO_IT = @E_KOEFO_IT,  " & vbCrLf
        strSQL += " E_KOEFO_MONITORI = @E_KOEFO_MONITORI, E_KOEFO_SIROKE = @E_KOEFO_SIROKE, E_KOEFO_TV = @E_KOEFO_TV,  " & vbCrLf
        strSQL += " E_KOEFO_OSVJETLJENJE = @E_KOEFO_OSVJETLJENJE, E_KOEFO_SIJALICE = @E_KOEFO_SIJALICE, E_KOEFO_ALATI = @E_KOEFO_ALATI,  " & vbCrLf
        strSQL += " E_KOEFO_IGRACKE = @E_KOEFO_IGRACKE, E_KOEFO_MEDICINSKI = @E_KOEFO_MEDICINSKI, E_KOEFO_NADZOR = @E_KOEFO_NADZOR,  " & vbCrLf
        strSQL += " E_KOEFO_AUTOMATI = @E_KOEFO_AUTOMATI, E_KMO_VELIKI = @E_KMO_VELIKI, E_KMO_HLADJENJE = @E_KMO_HLADJENJE,  " & vbCrLf
        strSQL += " E_KMO_MALI = @E_KMO_MALI, E_KMO_IT = @E_KMO_IT, E_KMO_MONITORI = @E_KMO_MONITORI, E_KMO_SIROKE = @E_KMO_SIROKE,  " & vbCrLf
        strSQL += " E_KMO_TV = @E_KMO_TV, E_KMO_OSVJETLJENJE = @E_KMO_OSVJETLJENJE, E_KMO_SIJALICE = @E_KMO_SIJALICE,  " & vbCrLf
        strSQL += " E_KMO_ALATI = @E_KMO_ALATI, E_KMO_IGRACKE = @E_KMO_IGRACKE, E_KMO_MEDICINSKI = @E_KMO_MEDICINSKI,  " & vbCrLf
        ' E_KMO ends the collection group. The fragment closes with a comma and a space, and the
        ' next one opens with a space, so the list stays valid when the two are joined.
        strSQL += " E_KMO_NADZOR = @E_KMO_NADZOR, E_KMO_AUTOMATI = @E_KMO_AUTOMATI, E_KMO = @E_KMO, "
        strSQL += " E_KOEFP_VELIKI = @E_KOEFP_VELIKI,  " & vbCrLf
        strSQL += " E_KOEFP_HLADJENJE = @E_KOEFP_HLADJENJE, E_KOEFP_MALI = @E_KOEFP_MALI, E_KOEFP_IT = @E_KOEFP_IT,  " & vbCrLf
        strSQL += " E_KOEFP_MONITORI = @E_KOEFP_MONITORI, E_KOEFP_SIROKE = @E_KOEFP_SIROKE, E_KOEFP_TV = @E_KOEFP_TV,  " & vbCrLf
        strSQL += " E_KOEFP_OSVJETLJENJE = @E_KOEFP_OSVJETLJENJE, E_KOEFP_SIJALICE = @E_KOEFP_SIJALICE, E_KOEFP_ALATI = @E_KOEFP_ALATI,  " & vbCrLf
        strSQL += " E_KOEFP_IGRACKE = @E_KOEFP_IGRACKE, E_KOEFP_MEDICINSKI = @E_KOEFP_MEDICINSKI, E_KOEFP_NADZOR = @E_KOEFP_NADZOR,  " & vbCrLf
        strSQL += " E_KOEFP_AUTOMATI = @E_KOEFP_AUTOMATI, E_KMP_VELIKI = @E_KMP_VELIKI, E_KMP_HLADJENJE = @E_KMP_HLADJENJE,  " & vbCrLf
        strSQL += " E_KMP_MALI = @E_KMP_MALI, E_KMP_IT = @E_KMP_IT, E_KMP_MONITORI = @E_KMP_MONITORI, E_KMP_SIROKE = @E_KMP_SIROKE,  " & vbCrLf
        strSQL += " E_KMP_TV = @E_KMP_TV, E_KMP_OSVJETLJENJE = @E_KMP_OSVJETLJENJE, E_KMP_SIJALICE = @E_KMP_SIJALICE,  " & vbCrLf
        strSQL += " E_KMP_ALATI = @E_KMP_ALATI, E_KMP_IGRACKE = @E_KMP_IGRACKE, E_KMP_MEDICINSKI = @E_KMP_MEDICINSKI,  " & vbCrLf
        ' E_KM is the last item in the SET list and has no trailing comma, so the WHERE clause can
        ' follow directly. A column added after it needs a comma put in front of it.
        strSQL += " E_KMP_NADZOR = @E_KMP_NADZOR, E_KMP_AUTOMATI = @E_KMP_AUTOMATI, E_KMP = @E_KMP, E_KM = @E_KM  " & vbCrLf

        ' TenderID is an Integer, so only its digits are appended to the statement text.
        strSQL += " WHERE TenderID=" & TenderID
        ' The cmd variable is reused for a new command after the SELECT command has been disposed.
        ' AppGetDB() is called again to supply its connection.
        cmd = New SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' One variable, prm, is reused for every parameter. Each New creates a separate
        ' SqlParameter, so reassigning prm does not change the parameters already added to cmd.
        Dim prm As SqlParameter
        ' Each @ placeholder in the UPDATE text needs a parameter added under exactly the same
        ' name, or SQL Server rejects the statement. Parameters are matched by name, so the order
        ' they are added in does not matter.
        prm = New SqlParameter("@E_KOM_VELIKI", SqlDbType.Decimal)
        ' Every value comes from a Decimal local that was set above. None of them can be Nothing,
        ' so no parameter needs DBNull.
        prm.Value = dEE_KOM_VELIKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_HLADJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KOM_HLADJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_MALI", SqlDbType.Decimal)
        prm.Value = dEE_KOM_MALI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_IT", SqlDbType.Decimal)
        prm.Value = dEE_KOM_IT
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_MONITORI", SqlDbType.Decimal)
        prm.Value = dEE_KOM_MONITORI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_SIROKE", SqlDbType.Decimal)
        prm.Value = dEE_KOM_SIROKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_TV", SqlDbType.Decimal)
        prm.Value = dEE_KOM_TV
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_OSVJETLJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KOM_OSVJETLJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_SIJALICE", SqlDbType.Decimal)
        prm.Value = dEE_KOM_SIJALICE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_ALATI", SqlDbType.Decimal)
        prm.Value = dEE_KOM_ALATI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_IGRACKE", SqlDbType.Decimal)
        prm.Value = dEE_KOM_IGRACKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_MEDICINSKI", SqlDbType.Decimal)
        prm.Value = dEE_KOM_MEDICINSKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_NADZOR", SqlDbType.Decimal)
        prm.Value = dEE_KOM_NADZOR
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOM_AUTOMATI", SqlDbType.Decimal)
        prm.Value = dEE_KOM_AUTOMATI
        cmd.Parameters.Add(prm)
        ' The collection rates sent here are always the year's table from the Godina branch,
        ' whatever PrenNaziv holds.
        prm = New SqlParameter("@E_KOEFO_VELIKI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_VELIKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_HLADJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_HLADJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_MALI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_MALI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_IT", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_IT
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_MONITORI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_MONITORI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_SIROKE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_SIROKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_TV", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_TV
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_OSVJETLJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_OSVJETLJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_SIJALICE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_SIJALICE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_ALATI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_ALATI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_IGRACKE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_IGRACKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_MEDICINSKI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_MEDICINSKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_NADZOR", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_NADZOR
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFO_AUTOMATI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFO_AUTOMATI
        cmd.Parameters.Add(prm)
        ' The collection amounts are never cleared by the PrenNaziv branch. They are always
        ' quantity × KOEFO.
        prm = New SqlParameter("@E_KMO_VELIKI", SqlDbType.Decimal)
        prm.Value = dEE_KMO_VELIKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_HLADJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KMO_HLADJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_MALI", SqlDbType.Decimal)
        prm.Value = dEE_KMO_MALI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_IT", SqlDbType.Decimal)
        prm.Value = dEE_KMO_IT
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_MONITORI", SqlDbType.Decimal)
        prm.Value = dEE_KMO_MONITORI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_SIROKE", SqlDbType.Decimal)
        prm.Value = dEE_KMO_SIROKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_TV", SqlDbType.Decimal)
        prm.Value = dEE_KMO_TV
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_OSVJETLJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KMO_OSVJETLJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_SIJALICE", SqlDbType.Decimal)
        prm.Value = dEE_KMO_SIJALICE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_ALATI", SqlDbType.Decimal)
        prm.Value = dEE_KMO_ALATI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_IGRACKE", SqlDbType.Decimal)
        prm.Value = dEE_KMO_IGRACKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_MEDICINSKI", SqlDbType.Decimal)
        prm.Value = dEE_KMO_MEDICINSKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_NADZOR", SqlDbType.Decimal)
        prm.Value = dEE_KMO_NADZOR
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMO_AUTOMATI", SqlDbType.Decimal)
        prm.Value = dEE_KMO_AUTOMATI
        cmd.Parameters.Add(prm)
        ' E_KMO is the sum of the fourteen collection amounts after FMDec, not a value recomputed
        ' from the quantities.
        prm = New SqlParameter("@E_KMO", SqlDbType.Decimal)
        prm.Value = dEE_KMO
        cmd.Parameters.Add(prm)
        ' The processing rates are sent even when PrenNaziv is not empty. A tender row can then
        ' hold nonzero E_KOEFP values next to zero E_KMP amounts.
        prm = New SqlParameter("@E_KOEFP_VELIKI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_VELIKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_HLADJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_HLADJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_MALI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_MALI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_IT", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_IT
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_MONITORI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_MONITORI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_SIROKE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_SIROKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_TV", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_TV
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_OSVJETLJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_OSVJETLJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_SIJALICE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_SIJALICE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_ALATI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_ALATI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_IGRACKE", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_IGRACKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_MEDICINSKI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_MEDICINSKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_NADZOR", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_NADZOR
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KOEFP_AUTOMATI", SqlDbType.Decimal)
        prm.Value = dEE_KOEFP_AUTOMATI
        cmd.Parameters.Add(prm)
        ' These amounts are zero when the PrenNaziv branch ran; otherwise they are quantity ×
        ' KOEFP.
        prm = New SqlParameter("@E_KMP_VELIKI", SqlDbType.Decimal)
        prm.Value = dEE_KMP_VELIKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_HLADJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KMP_HLADJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_MALI", SqlDbType.Decimal)
        prm.Value = dEE_KMP_MALI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_IT", SqlDbType.Decimal)
        prm.Value = dEE_KMP_IT
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_MONITORI", SqlDbType.Decimal)
        prm.Value = dEE_KMP_MONITORI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_SIROKE", SqlDbType.Decimal)
        prm.Value = dEE_KMP_SIROKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_TV", SqlDbType.Decimal)
        prm.Value = dEE_KMP_TV
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_OSVJETLJENJE", SqlDbType.Decimal)
        prm.Value = dEE_KMP_OSVJETLJENJE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_SIJALICE", SqlDbType.Decimal)
        prm.Value = dEE_KMP_SIJALICE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_ALATI", SqlDbType.Decimal)
        prm.Value = dEE_KMP_ALATI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_IGRACKE", SqlDbType.Decimal)
        prm.Value = dEE_KMP_IGRACKE
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_MEDICINSKI", SqlDbType.Decimal)
        prm.Value = dEE_KMP_MEDICINSKI
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_NADZOR", SqlDbType.Decimal)
        prm.Value = dEE_KMP_NADZOR
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@E_KMP_AUTOMATI", SqlDbType.Decimal)
        prm.Value = dEE_KMP_AUTOMATI
        cmd.Parameters.Add(prm)
        ' E_KMP is zero in the PrenNaziv case and the sum of the processing amounts otherwise.
        prm = New SqlParameter("@E_KMP", SqlDbType.Decimal)
        prm.Value = dEE_KMP
        cmd.Parameters.Add(prm)

        ' E_KM carries either E_KMO + E_KMP or, after the PrenNaziv branch, only E_KMO.
        prm = New SqlParameter("@E_KM", SqlDbType.Decimal)
        prm.Value = dEE_KM
        cmd.Parameters.Add(prm)


        ' The per-class quantities, rates, amounts and totals are all written in this one UPDATE
        ' statement.
        cmd.ExecuteNonQuery()
        ' Only the command object is released here. The connection obtained from AppGetDB is not
        ' closed by this method. No Try block surrounds the UPDATE, so any database error from it
        ' reaches the caller.
        cmd.Dispose()
    End Sub

End Class
