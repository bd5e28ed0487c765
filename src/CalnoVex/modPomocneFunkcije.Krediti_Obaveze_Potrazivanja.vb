' Posts instalment rows from tblTenderiOtplatni to the general ledger. The routine loads every row
' dated on or before the given date that has Isplata 0, no VN yet and a tender with KR_Privremeni
' 0. For each row it calls the GKMasterNew stored procedure up to six times: three debit lines and
' three mirroring credit lines for the Glavnica, Kamata and KNS amounts. It then stamps the row
' with the KR_VNPotrazivanja code and journal number, so a later run skips it. The rows are read
' before the transaction opens, and all ledger inserts and stamps share that one transaction.
' Afterwards it either offers to open GKDnevniForm or shows an information message naming the
' date.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.PivotGridField
Partial Module modPomocneFunkcije

    ''' <summary>
    ''' Datum is both the cut-off for the instalments selected and the date written on every ledger
    ''' line. NalogPotrazivanja is the journal number given to all lines and stored back on each
    ''' posted row.
    ''' </summary>
    Friend Sub Krediti_Obaveze_Potrazivanja(ByVal Datum As Date, ByVal NalogObaveza As Integer, ByVal NalogPotrazivanja As Integer)
        ' The wait cursor stays until the default cursor is restored after the transaction block.
        Cursor.Current = Cursors.WaitCursor

        Dim StrSQL As String = ""
        Dim SQLqueryCmd As SqlCommand
        Dim SQLparam As SqlParameter
        Dim Kamate As DataTable
        Dim SQLtrans As SqlTransaction
        ' CVor is the row index of the loop. It is also tested against 0 so the summary text is
        ' written only once.
        Dim CVor As Integer = 0
        ' Knjizeno collects the summary shown at the end. Because it is filled only on the first
        ' row, it stays empty exactly when the query returns no rows, and that choice drives the
        ' final message branch.
        Dim Knjizeno As String = ""

        ' Row selection: the schedule date is on or before @Datum, Isplata is 0, VN is null or
        ' empty, and the parent tender's KR_Privremeni is 0. The stamp written later in the loop
        ' fills VN, so rerunning with the same date finds none of the rows posted here. For
        ' example, a row dated two days before Datum with VN empty is picked, and after this run
        ' it is not.
        StrSQL = "SELECT dbo.tblTenderi.*, dbo.tblTenderiOtplatni.* "
        StrSQL &= " FROM dbo.tblTenderi INNER JOIN "
        ' Both tables expose TenderID. When the adapter fills a DataTable with duplicate column
        ' names, it renames the second one TenderID1, so reads of "TenderID" get the tblTenderi
        ' value. The join makes the two values equal anyway.
        StrSQL &= " dbo.tblTenderiOtplatni ON dbo.tblTenderi.TenderID = dbo.tblTenderiOtplatni.TenderID "
        StrSQL &= " WHERE     (dbo.tblTenderiOtplatni.Datum <= @Datum) AND (dbo.tblTenderiOtplatni.Isplata = 0) AND (ISNULL(dbo.tblTenderiOtplatni.VN, N'') = N'') "
        StrSQL &= " AND (dbo.tblTenderi.KR_Privremeni=0) "
        ' Ordering by TenderID keeps the lines of one tender together in the journal. Rows of the
        ' same tender have no further ordering.
        StrSQL &= " ORDER BY dbo.tblTenderi.TenderID "

        SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
        SQLqueryCmd.CommandType = CommandType.Text
        ' SmallDateTime holds minute precision, so any seconds on Datum are rounded away before
        ' the comparison.
        SQLparam = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        SQLparam.Value = Datum
        SQLqueryCmd.Parameters.Add(SQLparam)

        Kamate = New DataTable
        Dim SQLAdapter As SqlDataAdapter = New SqlDataAdapter(SQLqueryCmd)
        ' All rows are buffered in memory before any insert runs. This leaves no open reader on
        ' the connection while the loop sends further commands on it.
        SQLAdapter.Fill(Kamate)
        SQLAdapter.Dispose()
        SQLqueryCmd.Dispose()

        ' All postings and markings go in one transaction, so an error on any call rolls back
        ' the lines already posted and leaves every instalment unmarked for the next run.
        SQLtrans = AppGetDB().BeginTransaction()
        Try
        ' Each row produces up to six lines that balance among themselves. For Glavnica 1000,
        ' Kamata 50 and KNS 0, the debits are 1000 and 50 and the credits are 1000 and 50. The two
        ' KNS lines are skipped, so four lines are posted and debit 1050 equals credit 1050.
        For CVor = 0 To Kamate.Rows.Count - 1

            If CVor = 0 Then
                ' The summary holds one line with the journal code and number, however many rows
                ' follow.
                Knjizeno &= MojaFirma.KR_VNPotrazivanja & " - " & NalogPotrazivanja & vbCrLf
            End If

            ' First line: debit KR_KontoPotGla with the row's Glavnica.
            StrSQL = "GKMasterNew"
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            ' SqlClient refuses to run a command on a connection with a pending local transaction
            ' unless the command is enlisted in it. Every command in the loop therefore sets
            ' Transaction.
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.StoredProcedure
            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            ' @ID is declared as an output parameter, and its value is not read here.
            SQLparam.Direction = ParameterDirection.Output
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            ' @DATNALOG gets the short-date text of Datum, which drops any time of day. @DATDOK
            ' below gets Datum itself.
            SQLparam.Value = FormatDateTime(Datum, DateFormat.ShortDate)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = MojaFirma.KR_KontoPotGla
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' ProjectID, PartnerID, ObrJedID and TenderID are copied from the same row into all
            ' six lines, so every line of an instalment carries the same analytic keys.
            SQLparam.Value = Kamate.Rows(CVor)("ProjectID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("PartnerID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            ' Resource 673 supplies the same @DOK text for every line posted by this routine.
            SQLparam.Value = LoadRes(673, -1)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLparam.Value = Datum
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLparam.Value = Kamate.Rows(CVor)("Glavnica")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' The local description is resource 840 followed by the tender id in parentheses, for
            ' example " (42)" for TenderID 42. This lets each ledger line be traced back to its
            ' tender.
            SQLparam.Value = LoadRes(840, -1) & " (" & Kamate.Rows(CVor)("TenderID") & ")"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = ""
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@UgovorID", SqlDbType.Int)
            ' @UgovorID receives the tender id, linking the ledger line to the tender as its
            ' contract.
            SQLparam.Value = Kamate.Rows(CVor)("TenderID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLparam.Value = "Receivables"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            ' Every line is written with @Knjizeno set to 1.
            SQLparam.Value = 1
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ObrJedID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            ' The command is fully built even for a zero amount but runs only when Glavnica is
            ' non-zero. Either way it is disposed before the next command is built.
            If Kamate.Rows(CVor)("Glavnica") <> 0 Then

                SQLqueryCmd.ExecuteNonQuery()

            End If

            SQLqueryCmd.Dispose()
            ' Second line: debit KR_KontoPotKam with the row's Kamata. Its description uses
            ' resource 841, which the Kamata credit line also uses.
            StrSQL = "GKMasterNew"
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.StoredProcedure
            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            SQLparam.Direction = ParameterDirection.Output
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLparam.Value = FormatDateTime(Datum, DateFormat.ShortDate)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = MojaFirma.KR_KontoPotKam
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ProjectID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("PartnerID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLparam.Value = LoadRes(673, -1)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLparam.Value = Datum
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLparam.Value = Kamate.Rows(CVor)("Kamata")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLparam.Value = LoadRes(841, -1) & " (" & Kamate.Rows(CVor)("TenderID") & ")"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = ""
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("TenderID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLparam.Value = "Receivables"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLparam.Value = 1
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ObrJedID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            ' A zero Kamata skips both this debit and the matching credit further down, so the
            ' journal stays balanced.
            If Kamate.Rows(CVor)("Kamata") <> 0 Then

                SQLqueryCmd.ExecuteNonQuery()

            End If

            SQLqueryCmd.Dispose()
            REM Dugujem KNS                      (BALANS)

            StrSQL = "GKMasterNew"
            ' Third line: debit KR_KontoKNSPot with KNS. The KNS credit line further down mirrors
            ' it.
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.StoredProcedure
            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            SQLparam.Direction = ParameterDirection.Output
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLparam.Value = FormatDateTime(Datum, DateFormat.ShortDate)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = MojaFirma.KR_KontoKNSPot
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ProjectID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("PartnerID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLparam.Value = LoadRes(673, -1)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLparam.Value = Datum
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            ' KNS is read through NullToNula both here and in the check before execution, so the
            ' posted value and the tested value are the same.
            SQLparam.Value = NullToNula(Kamate.Rows(CVor)("KNS"))
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' The two KNS lines add " KNS" before the tender id, which tells them apart from the
            ' Kamata lines that share resource 841.
            SQLparam.Value = LoadRes(841, -1) & " KNS (" & Kamate.Rows(CVor)("TenderID") & ")"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = ""
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("TenderID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            ' "Receivables IUF" as the English description marks only the two KNS lines. The other
            ' four use "Receivables".
            SQLparam.Value = "Receivables IUF"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLparam.Value = 1
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ObrJedID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            If NullToNula(Kamate.Rows(CVor)("KNS")) <> 0 Then

                SQLqueryCmd.ExecuteNonQuery()

            End If

            SQLqueryCmd.Dispose()

            ' Fourth line: credit KR_KontoDugKred with Glavnica, the counterpart of the first
            ' line's debit.
            StrSQL = "GKMasterNew"
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.StoredProcedure
            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            SQLparam.Direction = ParameterDirection.Output
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLparam.Value = FormatDateTime(Datum, DateFormat.ShortDate)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = MojaFirma.KR_KontoDugKred
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ProjectID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("PartnerID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLparam.Value = LoadRes(673, -1)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLparam.Value = Datum
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            ' This line fills the credit side (@POTRAZUJE) and leaves the debit at 0, the reverse
            ' of the first line.
            SQLparam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            SQLparam.Value = Kamate.Rows(CVor)("Glavnica")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' Resource 853 gives this credit line its own local description, distinct from the
            ' debit line's resource 840.
            SQLparam.Value = LoadRes(853, -1) & " (" & Kamate.Rows(CVor)("TenderID") & ")"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = ""
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("TenderID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLparam.Value = "Receivables"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLparam.Value = 1
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ObrJedID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            ' The same non-zero test as the first line means the Glavnica debit and credit are
            ' posted together or not at all.
            If Kamate.Rows(CVor)("Glavnica") <> 0 Then

                SQLqueryCmd.ExecuteNonQuery()

            End If

            SQLqueryCmd.Dispose()
            ' Fifth line: credit KR_KontoPrihKam with Kamata, the counterpart of the second line's
            ' debit.
            StrSQL = "GKMasterNew"
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.StoredProcedure
            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            SQLparam.Direction = ParameterDirection.Output
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLparam.Value = FormatDateTime(Datum, DateFormat.ShortDate)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = MojaFirma.KR_KontoPrihKam
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ProjectID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("PartnerID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLparam.Value = LoadRes(673, -1)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLparam.Value = Datum
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            SQLparam.Value = Kamate.Rows(CVor)("Kamata")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLparam.Value = LoadRes(841, -1) & " (" & Kamate.Rows(CVor)("TenderID") & ")"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = ""
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("TenderID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLparam.Value = "Receivables"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLparam.Value = 1
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ObrJedID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            If Kamate.Rows(CVor)("Kamata") <> 0 Then

                SQLqueryCmd.ExecuteNonQuery()

            End If

            SQLqueryCmd.Dispose()
            ' Sixth line: credit KR_KontoKNSPrih with KNS, the counterpart of the third line's
            ' debit.
            StrSQL = "GKMasterNew"
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.StoredProcedure
            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            SQLparam.Direction = ParameterDirection.Output
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLparam.Value = FormatDateTime(Datum, DateFormat.ShortDate)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = MojaFirma.KR_KontoKNSPrih
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ProjectID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("PartnerID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLparam.Value = LoadRes(673, -1)
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLparam.Value = Datum
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            SQLparam.Value = NullToNula(Kamate.Rows(CVor)("KNS"))
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLparam.Value = LoadRes(841, -1) & " KNS (" & Kamate.Rows(CVor)("TenderID") & ")"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLparam.Value = ""
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("TenderID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLparam.Value = "Receivables IUF"
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLparam.Value = 1
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLparam.Value = Kamate.Rows(CVor)("ObrJedID")
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLparam.Value = 0
            SQLqueryCmd.Parameters.Add(SQLparam)

            ' The test uses the same NullToNula value as the third line's check, so the two KNS
            ' lines are posted or skipped together.
            If NullToNula(Kamate.Rows(CVor)("KNS")) <> 0 Then

                SQLqueryCmd.ExecuteNonQuery()

            End If

            SQLqueryCmd.Dispose()

            ' This stamp stores the KR_VNPotrazivanja code and journal number on the instalment
            ' row. It runs even when all three amounts are zero and no ledger line was written, so
            ' such a row is also taken out of later selections.
            StrSQL = "UPDATE dbo.tblTenderiOtplatni "
            StrSQL &= "SET VN=@VN, Nalog=@Nalog "
            StrSQL &= "WHERE ID=@ID"
            SQLqueryCmd = New SqlCommand(StrSQL, AppGetDB())
            SQLqueryCmd.Transaction = SQLtrans
            SQLqueryCmd.CommandType = CommandType.Text
            SQLparam = New SqlParameter("@VN", SqlDbType.NVarChar)
            SQLparam.Value = MojaFirma.KR_VNPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@Nalog", SqlDbType.Int)
            SQLparam.Value = NalogPotrazivanja
            SQLqueryCmd.Parameters.Add(SQLparam)

            SQLparam = New SqlParameter("@ID", SqlDbType.Int)
            ' The row is matched by its ID column from the buffered row.
            SQLparam.Value = Kamate.Rows(CVor)("ID")
            SQLqueryCmd.Parameters.Add(SQLparam)
            SQLqueryCmd.ExecuteNonQuery()
            SQLqueryCmd.Dispose()
        Next
        ' The commit comes only after every row is posted and stamped, so the journal lines and
        ' stamps of one run become visible together.
        SQLtrans.Commit()
        Catch ex As Exception
            ' After the rollback, Throw rethrows the original exception. The caller receives the
            ' failure, and the summary and form code below do not run.
            SQLtrans.Rollback()
            Throw
        End Try
        Kamate.Dispose()
        Cursor.Current = Cursors.Default

        ' The summary is non-empty when at least one row was selected, even if every amount was
        ' zero. Resource 875 heads the text listing the journal code and number, and resource 876
        ' is the dialog title.
        If Knjizeno <> "" Then
            ShowYesNo(LoadRes(875, -1) & ":" & vbCrLf & Knjizeno, LoadRes(876, -1), "FMS.Sys")
            ' gYesNo carries the answer from ShowYesNo.
            If gYesNo Then
                Try
                    ' Close is attempted first and any error from it is ignored. The form is then
                    ' shown as an MDI child of MainForm.
                    GKDnevniForm.Close()
                Catch ex As Exception

                End Try
                GKDnevniForm.MdiParent = MainForm
                GKDnevniForm.Show()
                GKDnevniForm.BringToFront()
                ' The checkbox is set after Show, so it applies to the form instance just
                ' displayed.
                GKDnevniForm.cbKnjizeno.Checked = True
            End If
        Else
            ' When no row was selected, resource 877 is shown with the short date, and no
            ' transaction work is left behind because nothing was inserted.
            MsgBox(LoadRes(877, -1) & ": " & FormatDateTime(Datum, DateFormat.ShortDate), MsgBoxStyle.Information)
        End If

    End Sub

End Module
