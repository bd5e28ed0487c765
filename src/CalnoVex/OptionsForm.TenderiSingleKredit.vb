' Builds two report views of the credit rows for the tender held in MyID. Each method first calls
' Kredit_Zatvaranja, then reads the TenderiSingleKredit stored procedure. It replaces the coded
' calculation type and method with text, and recomputes Zatvoreno as the remaining difference.
' When any project but the first combo entry is selected, every amount column goes through GetKurs
' with that project's ID and a date. TenderiSingleKredit passes the rows on to OpenReport under
' the caller's Vrsta. TenderiSingleKreditDospjeca numbers repayments by quarter, moves them onto
' quarter-end dates and groups the rows before opening the report as "Dospjeca".
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms

Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraReports.UI

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid.ViewInfo

Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Vrsta is passed on to OpenReport as the report kind, and only the value "Kredit" also marks
    ''' rows whose Zatvoreno stays away from zero.
    ''' </summary>
    Private Sub TenderiSingleKredit(ByVal Vrsta As String)
        Dim cmd As SqlClient.SqlCommand
        Dim myds As New DataSet
        Dim mysqldap As SqlClient.SqlDataAdapter
        Dim myparam As SqlClient.SqlParameter
        Dim iRowCntr As Integer = 0
        Dim testDate As Date
        Dim dt As DataTable

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'zatvaranje kredita
        Kredit_Zatvaranja(MyID)

        ' Runs after Kredit_Zatvaranja(MyID) and sends the same MyID as @TenderID; only the first
        ' table of the result is used below.
        cmd = New SqlClient.SqlCommand("TenderiSingleKredit", modDatabase.AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        myparam = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        myparam.Value = MyID
        cmd.Parameters.Add(myparam)

        mysqldap = New SqlClient.SqlDataAdapter(cmd)
        mysqldap.Fill(myds)
        mysqldap.Dispose()
        For iRowCntr = 0 To myds.Tables(0).Rows.Count - 1 Step 1
            ' The numeric codes are replaced by the text from VratiVrstuObracuna and VratiMetod,
            ' so CInt needs these columns to arrive as non-null integers.
            myds.Tables(0).Rows(iRowCntr).Item("KR_VrstaObracuna") = VratiVrstuObracuna(CInt(myds.Tables(0).Rows(iRowCntr).Item("KR_VrstaObracuna")))
            myds.Tables(0).Rows(iRowCntr).Item("KR_METOD") = VratiMetod(CInt(myds.Tables(0).Rows(iRowCntr).Item("KR_METOD")))
            ' VN is joined with the old NALOG before the next line overwrites NALOG with BALANCE;
            ' VN "A" with NALOG 12 gives "A-12". Swapping the two lines would put the balance into
            ' VN instead.
            myds.Tables(0).Rows(iRowCntr).Item("VN") = myds.Tables(0).Rows(iRowCntr).Item("VN") & "-" & myds.Tables(0).Rows(iRowCntr).Item("NALOG")
            myds.Tables(0).Rows(iRowCntr).Item("NALOG") = myds.Tables(0).Rows(iRowCntr).Item("BALANCE")
            ' Zatvoreno becomes Isplata + Glavnica + Kamata + KNS minus the incoming Zatvoreno,
            ' and NullToNula counts a null KNS as zero; for example 100 + 0 + 0 + null - 40 gives
            ' 60.
            myds.Tables(0).Rows(iRowCntr).Item("Zatvoreno") = myds.Tables(0).Rows(iRowCntr).Item("Isplata") + myds.Tables(0).Rows(iRowCntr).Item("Glavnica") + myds.Tables(0).Rows(iRowCntr).Item("Kamata") + NullToNula(myds.Tables(0).Rows(iRowCntr).Item("KNS")) - myds.Tables(0).Rows(iRowCntr).Item("Zatvoreno")
            If Vrsta = "Kredit" Then
                'dodati plus znak za kredite koji nisu zatvoreni
                If Math.Abs(myds.Tables(0).Rows(iRowCntr).Item("Zatvoreno")) > 0.01 Then
                    ' The 0.01 tolerance ignores rounding residue, so the 60 above turns RBR "3"
                    ' into "3 +" while 0.004 leaves it alone. This test runs before currency
                    ' conversion and sees the amounts as returned.
                    myds.Tables(0).Rows(iRowCntr).Item("RBR") = myds.Tables(0).Rows(iRowCntr).Item("RBR") & " +"
                End If
            End If
        Next iRowCntr
        ' Contract amounts Ugovoreno and Aneks are converted at SignedOn, and every other amount
        ' at the row's Datum.
        If cboProject.SelectedIndex <> 0 Then
            With myds.Tables(0)
                'Kurs ugovaranja
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Ugovoreno") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("SignedOn")), CDbl(.Rows(iRowCntr).Item("Ugovoreno")))
                Next iRowCntr
                'Kurs ugovaranja
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Aneks") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("SignedOn")), CDbl(.Rows(iRowCntr).Item("Aneks")))
                Next iRowCntr

                'Kurs isplate
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Isplata") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Isplata")))
                Next iRowCntr
                'Kurs glavnice
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Glavnica") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Glavnica")))
                Next iRowCntr
                'Kurs kamate
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Kamata") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Kamata")))
                Next iRowCntr
                'Kurs banke
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    ' KNS can be null, so it goes through NullToNula rather than CDbl before
                    ' conversion.
                    .Rows(iRowCntr).Item("KNS") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), NullToNula(.Rows(iRowCntr).Item("KNS")))
                Next iRowCntr
                'Kurs zatvaranja
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    ' Zatvoreno was already recomputed above, so the difference is taken in the
                    ' original amounts and then converted as one figure.
                    .Rows(iRowCntr).Item("Zatvoreno") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Zatvoreno")))
                Next iRowCntr
                'Kurs rate
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Rata") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Rata")))
                Next iRowCntr
            End With
        End If

        ' Among the trailing arguments only the project text is filled. The dataset is disposed
        ' right after this call returns.
        OpenReport("TenderiSingleKredit", myds, Vrsta,
                   cboProject.Text,
                   "",
                   "",
                   "",
                   "",
                   "",
                   "",
                   "",
                   "", "")
        myds.Dispose()

    End Sub

    ''' <summary>
    ''' Gives the due-date view. It loads and converts the rows the same way as TenderiSingleKredit,
    ''' then renumbers and re-dates repayments by quarter and sums the rows that end up alike.
    ''' </summary>
    Private Sub TenderiSingleKreditDospjeca()
        Dim cmd As SqlClient.SqlCommand
        ' Filled directly as a DataTable, so rows are read from myds itself rather than from
        ' Tables(0).
        Dim myds As DataTable = New DataTable
        Dim fpDs As DataTable = New DataTable
        Dim mysqldap As SqlClient.SqlDataAdapter
        Dim myparam As SqlClient.SqlParameter
        Dim iRowCntr As Integer = 0
        Dim iRBr As Integer = 0
        Dim sKvartal As String = ""
        Dim testDate As Date
        Dim dt As DataTable

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'zatvaranje kredita
        Kredit_Zatvaranja(MyID)

        cmd = New SqlClient.SqlCommand("TenderiSingleKredit", modDatabase.AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        myparam = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        myparam.Value = MyID
        cmd.Parameters.Add(myparam)

        mysqldap = New SqlClient.SqlDataAdapter(cmd)
        mysqldap.Fill(myds)
        mysqldap.Dispose()
        For iRowCntr = 0 To myds.Rows.Count - 1 Step 1
            myds.Rows(iRowCntr).Item("KR_VrstaObracuna") = VratiVrstuObracuna(CInt(myds.Rows(iRowCntr).Item("KR_VrstaObracuna")))
            myds.Rows(iRowCntr).Item("KR_METOD") = VratiMetod(CInt(myds.Rows(iRowCntr).Item("KR_METOD")))
            ' VN, NALOG and BALANCE are set to the same value on every row, so they cannot split
            ' the grouping at the end; the summed Balance therefore comes out as zero.
            myds.Rows(iRowCntr).Item("VN") = ""
            myds.Rows(iRowCntr).Item("NALOG") = 0
            myds.Rows(iRowCntr).Item("BALANCE") = 0
            myds.Rows(iRowCntr).Item("Zatvoreno") = myds.Rows(iRowCntr).Item("Isplata") + myds.Rows(iRowCntr).Item("Glavnica") + myds.Rows(iRowCntr).Item("Kamata") + NullToNula(myds.Rows(iRowCntr).Item("KNS")) - myds.Rows(iRowCntr).Item("Zatvoreno")
            ' The numbering step below assigns RBR again on every row.
            myds.Rows(iRowCntr).Item("RBR") = myds.Rows(iRowCntr).Item("RBR") & " +"
        Next iRowCntr
        ' Same per-column GetKurs conversion as in TenderiSingleKredit, again applied after
        ' Zatvoreno was recomputed.
        If cboProject.SelectedIndex <> 0 Then
            With myds
                'Kurs ugovaranja
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Ugovoreno") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("SignedOn")), CDbl(.Rows(iRowCntr).Item("Ugovoreno")))
                Next iRowCntr
                'Kurs Aneksa
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Aneks") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("SignedOn")), CDbl(.Rows(iRowCntr).Item("Aneks")))
                Next iRowCntr
                'Kurs isplate
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Isplata") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Isplata")))
                Next iRowCntr
                'Kurs glavnice
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Glavnica") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Glavnica")))
                Next iRowCntr
                'Kurs kamate
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Kamata") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Kamata")))
                Next iRowCntr
                'Kurs banke
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("KNS") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), NullToNula(.Rows(iRowCntr).Item("KNS")))
                Next iRowCntr
                'Kurs zatvaranja
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Zatvoreno") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Zatvoreno")))
                Next iRowCntr
                'Kurs rate
                For iRowCntr = 0 To .Rows.Count - 1 Step 1
                    .Rows(iRowCntr).Item("Rata") = GetKurs(cboProject.SelectedItem.ID, CDate(.Rows(iRowCntr).Item("Datum")), CDbl(.Rows(iRowCntr).Item("Rata")))
                Next iRowCntr
            End With
        End If
        '2.St.Algoritam dajemo redne brojeve za dospjeća
        For iRowCntr = 0 To myds.Rows.Count - 1 Step 1
            'rate koje su založene
            If myds.Rows(iRowCntr).Item("Isplata") <> 0 Then
                ' Rows with a nonzero Isplata get RBR 0 and leave iRBr and sKvartal untouched, so
                ' they do not affect repayment numbering.
                myds.Rows(iRowCntr).Item("RBR") = 0
            Else
                'Ovo je prva rata
                If iRBr = 0 Then
                    ' The first repayment starts the count at 1, and iRBr never returns to 0
                    ' afterwards.
                    iRBr = 1
                End If
                ' This relies on rows arriving ordered by Datum. The number advances at the first
                ' repayment in a later month than a March, June, September or December row, so
                ' repayments in Jan, Feb, Mar, Mar, Apr get 1, 1, 1, 1, 2.
                If sKvartal <> "" And sKvartal <> Format(CDate(myds.Rows(iRowCntr).Item("Datum")), "yyyyMM") Then
                    iRBr += 1
                    ' Clearing sKvartal means the next increment has to wait for another March,
                    ' June, September or December row.
                    sKvartal = ""
                End If
                myds.Rows(iRowCntr).Item("RBR") = iRBr
                'provjera da li je u pitanju 3,6,9 i 12 mjesec,ako je ne povecavamo redni broj
                Select Case Month(CDate(myds.Rows(iRowCntr).Item("Datum")))
                Case 3, 6, 9, 12
                Case Else
                    ' Rows outside those four months skip the assignment below, so sKvartal keeps
                    ' the last quarter-end month seen.
                    Continue For
                End Select

                ' Stored as yyyyMM, so several rows in the same quarter-end month compare equal
                ' and keep one number.
                sKvartal = Format(CDate(myds.Rows(iRowCntr).Item("Datum")), "yyyyMM")
            End If
        Next iRowCntr
        '3.St.Algoritam
        For iRowCntr = myds.Rows.Count - 1 To 0 Step -1
            ' Walking backwards, testDate starts as the last row's Datum, so repayments after the
            ' final quarter-end month take that date.
            If iRowCntr = (myds.Rows.Count - 1) Then
                testDate = CDate(myds.Rows(iRowCntr).Item("Datum"))
            End If
            ' Rows with a nonzero Isplata keep their own date and do not move testDate.
            If myds.Rows(iRowCntr).Item("Isplata") <> 0 Then
            Else
                Select Case Month(CDate(myds.Rows(iRowCntr).Item("Datum")))
                Case 3, 6, 9, 12
                    'zadnji datum je kad treba da promjenimo
                    ' Entries of one such month all take its last date, so they stay one due date.
                    If Format(testDate, "yyyyMM") <> Format(CDate(myds.Rows(iRowCntr).Item("Datum")), "yyyyMM") Then testDate = CDate(myds.Rows(iRowCntr).Item("Datum"))
                Case Else
                End Select
                ' With repayments on Jan 15, Feb 15, Mar 10, Mar 31 and a last row on Apr 15, the
                ' Jan, Feb and both March rows become Mar 31 and April keeps Apr 15, which matches
                ' the numbers 1, 1, 1, 1, 2 from the step above. This overwrite must stay after
                ' the GetKurs loops, which read the original Datum.
                myds.Rows(iRowCntr).Item("Datum") = testDate
            End If

        Next iRowCntr

        Dim SelHelp As New DataSetHelper
        Dim sSelect As String = ""
        Dim sGroupBy As String = ""

        sSelect = ""
        sSelect += "TenderID,ProjectShortName,WBCode,NazivEng,NazivLoc,PartnerName,"
        sSelect += "SignedOn,Ugovoreno,Aneks,KR_METOD,KR_VrstaObracuna,KR_Kamata,KR_EurBor,KR_NoPayments,KR_PrvaGlavnica,"
        sSelect += "KR_PrvaKamata,RBR,Datum,VN,Nalog"

        sGroupBy = ""
        sGroupBy += "Sum(Isplata) Isplata,Sum(Glavnica) Glavnica,Sum(Kamata) Kamata,Sum(Zatvoreno) Zatvoreno,"
        sGroupBy += "Sum(Balance) Balance,Sum(Rata) Rata, Sum(KNS) KNS"

        ' The descriptive columns serve both as the output fields and as the group-by list, with
        ' the Sum columns appended to the fields. Rows equal in RBR, Datum and the other listed
        ' columns therefore fall into one group of the table "Final".
        fpDs = SelHelp.SelectGroupByInto("Final", myds, sSelect & "," & sGroupBy, "", sSelect)

        Dim lDs As New DataSet
        ' OpenReport takes a DataSet, so the grouped table is wrapped in a new one.
        lDs.Tables.Add(fpDs)

        ' The report kind is fixed to "Dospjeca" here instead of coming from a parameter.
        OpenReport("TenderiSingleKredit", lDs, "Dospjeca",
                       cboProject.Text,
                       "",
                       "",
                       "",
                       "",
                       "",
                       "",
                       "",
                       "", "")
        myds.Dispose()
        fpDs.Dispose()
        lDs.Dispose()

    End Sub

End Class
