' Builds an aged balance report per contract as of the cutoff date DoDat and binds it to this
' DevExpress report. The constructor first sums ledger debits and credits per UgovorID on accounts
' with KontoTypeID 1. It then loads the contract list, filtered by kind, subkind and an optional
' project list, and matches each TenderID against those two sums to get an open balance. Rows with
' a balance of 0.01 or less are dropped. Each remaining row is numbered and its balance is placed
' into exactly one age bucket by days overdue. An optional analytic pass overwrites two columns
' with per-account-suffix balances, and the finished table replaces every table in DS_IZVJESTAJIX3
' before the footer labels are filled.
Imports DevExpress.XtraReports.UI

Partial Public Class rptx_Rocnost
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel

    Friend WithEvents DS_IZVJESTAJIX3 As DS_IZVJESTAJIX
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbr20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel50 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel66 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel63 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' All work happens in the constructor, and any exception is reported in a message box rather
    ''' than rethrown. DTX is ByRef and receives a copy of the finished table. NizProjekata is a
    ''' comma-separated list of project IDs, which may be wrapped in single quotes.
    ''' </summary>
    Sub New(ByVal OdDat As Date, ByVal DoDat As Date, ByVal Vrsta As Integer, ByVal PodVrsta As String, ByVal isAna As Boolean, Optional ByRef DTX As DataTable = Nothing, Optional ByRef NizProjekata As String = "")
        InitializeComponent()
        Cursor.Current = Cursors.WaitCursor

        Try
            Dim cmm As SqlClient.SqlCommand
            Dim prm As SqlClient.SqlParameter
            Dim cnt As Integer = 0
            Dim stp As Decimal = 0
            Dim STR As String = ""
            Dim DT As DataTable
            Dim DTX2 As DataTable 'Fakture
            Dim DTX3 As DataTable 'Uplate
            Dim DR As DataRow

            DT = New DataTable("DTX_Rocna")
            lblSubTitle.Text = "Stanje na dan " & FormatDateTime(DoDat, DateFormat.ShortDate)
            ' Only Vrsta 0 and 1 set a title; any other value leaves lblTitle with its designer
            ' text.
            If Vrsta = 0 Then
                lblTitle.Text = "Ročna struktura po osnovu posebnih naknada zagađivača zraka"
            ElseIf Vrsta = 1 Then
                If PodVrsta = "SVE" Then
                    lblTitle.Text = "Ročna struktura po osnovu posebnih naknada za ambalažu"
                Else
                    lblTitle.Text = "Ročna struktura po osnovu posebnih naknada za " & PodVrsta
                End If
            End If

            'Fakture
            STR = ""
            ' Gives total debits per contract up to and including DoDat. Rows with UgovorID 0 or a
            ' zero debit are excluded, so a contract with no invoices has no row here.
            STR = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.DUGUJE) AS Faktura "
            STR = STR & " FROM dbo.tblGkMaster INNER JOIN "
            STR = STR & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            STR = STR & " WHERE(dbo.tblKonta.KontoTypeID = 1) "
            STR = STR & " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.DUGUJE<>0 "
            STR = STR & " AND dbo.tblGkMaster.DatDok<=@DoDat "
            STR = STR & " GROUP BY dbo.tblGkMaster.UgovorID "
            cmm = New SqlClient.SqlCommand(STR, AppGetDB())
            cmm.CommandType = CommandType.Text
            prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            prm.Value = DoDat
            cmm.Parameters.Add(prm)
            Dim DaXX2 As New SqlClient.SqlDataAdapter(cmm)
            DTX2 = New DataTable()
            DaXX2.Fill(DTX2)
            DaXX2.Dispose() : cmm.Dispose()
            ' The key on UgovorID is what lets Rows.Find in the matching loop look up a contract
            ' by its TenderID.
            DTX2.PrimaryKey = {DTX2.Columns("UgovorID")}

            'Uplate
            STR = ""
            ' Mirrors the invoice query but sums credits (payments) per contract, with the same
            ' cutoff and exclusions.
            STR = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje "
            STR = STR & " FROM dbo.tblGkMaster INNER JOIN "
            STR = STR & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            STR = STR & " WHERE(dbo.tblKonta.KontoTypeID = 1) "
            STR = STR & " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.POTRAZUJE<>0 "
            STR = STR & " AND dbo.tblGkMaster.DatDok<=@DoDat "
            STR = STR & " GROUP BY dbo.tblGkMaster.UgovorID "
            cmm = New SqlClient.SqlCommand(STR, AppGetDB())
            cmm.CommandType = CommandType.Text
            prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            prm.Value = DoDat
            cmm.Parameters.Add(prm)
            Dim DaXX3 As New SqlClient.SqlDataAdapter(cmm)
            DTX3 = New DataTable()
            DaXX3.Fill(DTX3)
            DaXX3.Dispose() : cmm.Dispose()
            DTX3.PrimaryKey = {DTX3.Columns("UgovorID")}

            'Glavni
            STR = ""
            ' The literal 0 and 0.00 columns are placeholders. They give DT integer and decimal
            ' columns that the loops below fill in, and '' gives F21 a text column. In the CASE
            ' expressions, each F09_ field is used unless it is NULL or empty, in which case the
            ' alternative column is taken.
            STR = "SELECT 0 AS F00, "
            STR = STR & " dbo.tblTenderiKupci.TenderID,  " & vbCrLf
            STR = STR & " dbo.tblPartners.PartnerName AS F01, "
            STR = STR & " CASE WHEN ISNULL(F09_BROJ,'')=''  THEN Z_BROJ  ELSE F09_BROJ  END AS F02,  " & vbCrLf
            STR = STR & " CASE WHEN ISNULL(F09_DATUM,'')='' THEN Z_DATUM ELSE F09_DATUM END AS F03, " & vbCrLf
            STR = STR & " CASE WHEN ISNULL(F09_DATUM_ZAPRIMANJA,'')='' THEN dbo.tblTenderiKupci.F03_DATUM_PRIJEMA ELSE F09_DATUM_ZAPRIMANJA END AS F04, "
            STR = STR & " 0.00 AS F05, "         'Fakture
            STR = STR & " 0.00 AS F06, "         'Primljeni iznos
            STR = STR & " dbo.tblTenderiKupci.F12_DATUM_DOSTAVA AS F07, "
            STR = STR & " 0.00 AS F08, "   'ZADUZENJE (F05-F06)
            ' F09 is the date overdue days are counted from, and F10 repeats the cutoff date so
            ' both dates sit in the same row.
            STR = STR & " CASE WHEN ISNULL(F09_DATUM_D,'')='' THEN F05_DATUM_DOC ELSE F09_DATUM_D END AS F09, "
            STR = STR & " @DoDat AS F10, "
            STR = STR & " 0 AS F11, "           'Broj dana kasnjenja
            STR = STR & " 0.00 AS F12, "        'Sadasnje
            STR = STR & " 0.00 AS F13, "        'DO 30 DANA
            STR = STR & " 0.00 AS F14, "        'DO 60 DANA
            STR = STR & " 0.00 AS F15, "        'DO 90 DANA
            STR = STR & " 0.00 AS F16, "        'DO 120 DANA
            STR = STR & " 0.00 AS F17, "        'DO 180 DANA
            STR = STR & " 0.00 AS F18, "        'PREKO 180 DANA
            STR = STR & " 0.00 AS F19, "        'UKUPNA DOSPJELE
            STR = STR & " 0.00 AS F20, "        'UKUPNO DOSPJELO I TEKUCE
            STR = STR & " dbo.tblTenderiKupci.F17_DATUM AS F21_Datum,  "
            STR = STR & " '' AS F21, "
            STR = STR & " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='AA' THEN A_KM WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN E_KMP ELSE 0.00 END AS POSEBNA, "
            STR = STR & " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='AA' THEN A_OPCA_KM WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN E_KMO ELSE 0.00 END AS OPCA, "
            STR = STR & " CASE WHEN VRSTA=0 THEN 'Zagađivači' ELSE A_KAT_OTPAD END AS PROJEKAT "
            STR = STR & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
            STR = STR & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
            ' ISNULL treats a contract with no VRSTA as kind 0.
            STR = STR & " WHERE (ISNULL(dbo.tblTenderiKupci.VRSTA, 0) = " & Vrsta & ") " & vbCrLf
            If Vrsta = 1 AndAlso PodVrsta <> "SVE" Then
                STR = STR & " AND (ISNULL(dbo.tblTenderiKupci.A_KAT_OTPAD, '') = @PodVrsta) " & vbCrLf
            End If
            Dim PrjValues As New List(Of String)
            If NizProjekata <> "" Then
                Dim PrjNames As New List(Of String)
                ' Each list entry is trimmed of spaces and single quotes and bound as its own
                ' parameter. For example, "'5', '7'" becomes @Prj0=5 and @Prj1=7 and the clause IN
                ' (@Prj0,@Prj1).
                For Each Prj As String In NizProjekata.Split(","c)
                    PrjNames.Add("@Prj" & PrjValues.Count)
                    PrjValues.Add(Prj.Trim().Trim("'"c))
                Next
                STR = STR & " AND dbo.tblTenderiKupci.ProjectID IN (" & String.Join(",", PrjNames) & ") "
            End If
            STR = STR & " ORDER BY dbo.tblTenderiKupci.TenderID "
            cmm = New SqlClient.SqlCommand(STR, AppGetDB())
            cmm.CommandType = CommandType.Text
            prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            prm.Value = DoDat
            cmm.Parameters.Add(prm)
            ' This parameter is added under exactly the same condition that put @PodVrsta into the
            ' WHERE clause.
            If Vrsta = 1 AndAlso PodVrsta <> "SVE" Then
                cmm.Parameters.AddWithValue("@PodVrsta", If(PodVrsta, ""))
            End If
            For PrjIdx As Integer = 0 To PrjValues.Count - 1
                cmm.Parameters.AddWithValue("@Prj" & PrjIdx, PrjValues(PrjIdx))
            Next
            Dim DaXX As New SqlClient.SqlDataAdapter(cmm)
            DaXX.Fill(DT)
            DaXX.Dispose() : cmm.Dispose()

            ' A contract missing from either lookup keeps 0.00 for that column. For example, 1000
            ' invoiced and 400 paid gives F05=1000, F06=400 and F08=600.
            For cnt = 0 To DT.Rows.Count - 1
                DR = DTX2.Rows.Find(DT.Rows(cnt).Item("TenderID"))
                If DR IsNot Nothing Then DT.Rows(cnt).Item("F05") = DR("Faktura")

                DR = DTX3.Rows.Find(DT.Rows(cnt).Item("TenderID"))
                If DR IsNot Nothing Then DT.Rows(cnt).Item("F06") = DR("Placanje")

                DT.Rows(cnt).Item("F08") = DT.Rows(cnt).Item("F05") - DT.Rows(cnt).Item("F06")
            Next : DT.AcceptChanges()

            ' The loop runs backwards so RemoveAt does not shift rows that have not been checked
            ' yet. Zero, near-zero and overpaid (negative) balances are all removed.
            For cnt = DT.Rows.Count - 1 To 0 Step -1
                If DT.Rows(cnt).Item("F08") <= 0.01D Then DT.Rows.RemoveAt(cnt)
            Next : DT.AcceptChanges()

            ' Numbering happens after the removal, so F00 runs 1, 2, 3… with no gaps.
            For cnt = 0 To DT.Rows.Count - 1
                DT.Rows(cnt).Item("F00") = cnt + 1

                ' F11 is the number of days from F09 to the cutoff. If either date is missing, F11
                ' stays 0 and the row counts as current.
                If NullToPrazno(DT.Rows(cnt).Item("F09")) <> "" AndAlso NullToPrazno(DT.Rows(cnt).Item("F10")) <> "" Then
                    DT.Rows(cnt).Item("F11") = DateDiff(DateInterval.Day, DT.Rows(cnt).Item("F09"), DT.Rows(cnt).Item("F10"))
                End If

                stp = 0
                ' Exactly one bucket receives F08, and F19 holds the overdue part. For example,
                ' F11=45 puts 600 into F14 and F19, so F20 = 0 + 600. F11=-3 puts 600 into F12
                ' with F19=0, so F20 = 600 + 0. Either way F20 ends up equal to F08.
                Select Case DT.Rows(cnt).Item("F11")
                    Case Is <= 0
                        DT.Rows(cnt).Item("F12") = DT.Rows(cnt).Item("F08")
                        stp = 0
                    Case 1 To 30
                        DT.Rows(cnt).Item("F13") = DT.Rows(cnt).Item("F08")
                        stp = DT.Rows(cnt).Item("F08")
                    Case 31 To 60
                        DT.Rows(cnt).Item("F14") = DT.Rows(cnt).Item("F08")
                        stp = DT.Rows(cnt).Item("F08")
                    Case 61 To 90
                        DT.Rows(cnt).Item("F15") = DT.Rows(cnt).Item("F08")
                        stp = DT.Rows(cnt).Item("F08")
                    Case 91 To 120
                        DT.Rows(cnt).Item("F16") = DT.Rows(cnt).Item("F08")
                        stp = DT.Rows(cnt).Item("F08")
                    Case 121 To 180
                        DT.Rows(cnt).Item("F17") = DT.Rows(cnt).Item("F08")
                        stp = DT.Rows(cnt).Item("F08")
                    Case Else
                        DT.Rows(cnt).Item("F18") = DT.Rows(cnt).Item("F08")
                        stp = DT.Rows(cnt).Item("F08")
                End Select
                DT.Rows(cnt).Item("F19") = stp
                DT.Rows(cnt).Item("F20") = DT.Rows(cnt).Item("F12") + DT.Rows(cnt).Item("F19")

                ' F21 becomes "+" when F21_Datum is present and "-" otherwise.
                If NullToPrazno(DT.Rows(cnt).Item("F21_Datum")) <> "" Then
                    DT.Rows(cnt).Item("F21") = "+"
                Else
                    DT.Rows(cnt).Item("F21") = "-"
                End If
            Next : DT.AcceptChanges()

            ' For kind 1 in analytic mode, F20 and F21 are replaced by the ledger balances on
            ' accounts ending in "0" and "1", and the column captions are relabelled to match.
            ' FormatNumber produces two-decimal text, which F21 keeps as text and the decimal F20
            ' column converts back to a number.
            If isAna = True And Vrsta = 1 Then
                lbl20.Text = "Opća Naknada"
                lbl21.Text = "Posebna Naknada"
                lbr20.Text = "20"
                For cnt = 0 To DT.Rows.Count - 1
                    DT.Rows(cnt).Item("F20") = GetAnaliticki(DT.Rows(cnt).Item("TenderID"), 0, DoDat)
                    DT.Rows(cnt).Item("F21") = GetAnaliticki(DT.Rows(cnt).Item("TenderID"), 1, DoDat)
                    DT.Rows(cnt).Item("F20") = FormatNumber(DT.Rows(cnt).Item("F20"), 2)
                    DT.Rows(cnt).Item("F21") = FormatNumber(DT.Rows(cnt).Item("F21"), 2)
                Next
                DT.AcceptChanges()
            End If

            ' A copy is passed back only when the caller supplied a non-Nothing table. Passing
            ' Nothing returns nothing.
            If DTX IsNot Nothing Then DTX = DT.Copy

            ' Clearing first leaves DT as the only table the report binds to.
            DS_IZVJESTAJIX3.Tables.Clear()
            DS_IZVJESTAJIX3.Tables.Add(DT)
            DT.Dispose() : DTX3.Dispose() : DTX2.Dispose()

            Footer()
        Catch ex As Exception
            MsgBox("Report:" & ex.ToString, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Returns debits minus credits for one contract, up to DoDat, on KontoTypeID 1 accounts whose
    ''' code ends in the character Vrsta. The integer arguments 0 and 1 from the constructor arrive
    ''' here as "0" and "1". When no rows match, SUM yields NULL, and the value goes through
    ''' NullToNula before being returned.
    ''' </summary>
    Private Function GetAnaliticki(ByVal TenderID As Integer, ByVal Vrsta As String, ByVal DoDat As Date) As Decimal
        Dim strSQL As String = "", SQL As SqlClient.SqlCommand, PRM As SqlClient.SqlParameter
        Dim Temp As Decimal = 0

        strSQL = "SELECT SUM(dbo.tblGkMaster.DUGUJE-dbo.tblGkMaster.POTRAZUJE) AS Faktura "
        strSQL = strSQL & " FROM dbo.tblGkMaster INNER JOIN "
        strSQL = strSQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        strSQL = strSQL & " WHERE dbo.tblKonta.KontoTypeID=1 "
        strSQL = strSQL & " AND dbo.tblGkMaster.UgovorID=@UgovorID "
        strSQL = strSQL & " AND RIGHT(dbo.tblGkMaster.KONTO,1)=@Vrsta "
        strSQL = strSQL & " AND dbo.tblGkMaster.DatDok<=@DoDat "
        SQL = New SqlClient.SqlCommand(strSQL, AppGetDB())
        SQL.CommandType = CommandType.Text

        PRM = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        PRM.Value = TenderID
        SQL.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Vrsta", SqlDbType.NVarChar)
        PRM.Value = If(Vrsta, "")
        SQL.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        PRM.Value = DoDat
        SQL.Parameters.Add(PRM)

        Temp = NullToNula(SQL.ExecuteScalar())
        SQL.Dispose()
        Return Temp
    End Function

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub

End Class
