' Builds datasets for evaluation and fee reports and passes each one to OpenReport with a report
' name and eleven further arguments. The two evaluation printers loop over the IDs in MyArr and
' open one report per ID. When the batch has more than one ID they set gDirectPrint to 1 before
' the loop, and afterwards they show a message and reset the flag to 0. The ranking report reads
' the ID list in MyPrijenos, and DodajEvIDParametre turns that list into numbered SQL parameters
' for an IN clause. The fee and Word printers read the single tender keyed by MyID and patch the
' first row before opening the report.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one report per evaluation ID in MyArr. If MyArr is empty, the loop never runs and no
    ''' report opens. The INNER JOINs to tblProjects and tblPartners mean that an ID whose project
    ''' or partner row is missing yields an empty table, and a report is still opened for it.
    ''' </summary>
    Private Sub Evaluacija2_E_EU_02()
        Dim sSQL As String
        Dim cmdT As SqlClient.SqlCommand
        Dim prm As SqlClient.SqlParameter
        Dim dsEVAL As System.Data.DataSet
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Brojac As Integer
        Dim myLen As Integer
        ' MyArr must already be assigned, because its Length is read before anything else happens.
        myLen = MyArr.Length

        Cursor.Current = Cursors.WaitCursor

        ' Only a batch of two or more IDs raises the direct-print flag; a single ID such as {17}
        ' leaves gDirectPrint unchanged.
        If myLen > 1 Then
            gDirectPrint = 1
        End If

        Cursor.Current = Cursors.WaitCursor

        For Brojac = 0 To myLen - 1
            ' The aliases REF, PROTOKOL, REGISTAR, APLIKANT and PROGRAM are the column names the
            ' dataset carries into OpenReport, so renaming them changes what the report receives.
            sSQL = "SELECT dbo.tblEvaluacija2.EvID AS ID, dbo.tblProjects.ProjectLongNameLoc AS REF, dbo.tblEvaluacija2.BrojProtokola AS PROTOKOL,  " & vbCrLf
            sSQL = sSQL & " dbo.tblEvaluacija2.RedniBroj AS REGISTAR, dbo.tblPartners.PartnerName AS APLIKANT, dbo.tblEvaluacija2.Tip AS PROGRAM,  " & vbCrLf
            sSQL = sSQL & " dbo.tblEvaluacija2.Naziv, dbo.tblEvaluacija2.Evaluator, dbo.tblEvaluacija2.DOD1, dbo.tblEvaluacija2.DOD2, dbo.tblEvaluacija2.DOD3,  " & vbCrLf
            sSQL = sSQL & " dbo.tblEvaluacija2.DOD4, dbo.tblEvaluacija2.DOD5, dbo.tblEvaluacija2.DOD6, dbo.tblEvaluacija2.DOD7, dbo.tblEvaluacija2.DOD8,  " & vbCrLf
            sSQL = sSQL & " dbo.tblEvaluacija2.DOD9 " & vbCrLf
            sSQL = sSQL & " FROM dbo.tblEvaluacija2 INNER JOIN " & vbCrLf
            sSQL = sSQL & " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
            sSQL = sSQL & " dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
            sSQL = sSQL & " WHERE (dbo.tblEvaluacija2.EvID = @EVID) " & vbCrLf

            cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmdT.CommandType = CommandType.Text
            ' The parameter is typed Int, so each MyArr element must convert to an integer or the
            ' command fails when Fill runs.
            prm = New SqlClient.SqlParameter("@EVID", SqlDbType.Int)
            prm.Value = MyArr(Brojac)
            cmdT.Parameters.Add(prm)

            Dim adaptVP As New SqlClient.SqlDataAdapter(cmdT)

            dsEVAL = New DataSet
            ' Fill creates Tables(0) even when nothing matches, so the substitution loop below
            ' then runs zero times instead of failing.
            adaptVP.Fill(dsEVAL)
            adaptVP.Dispose()
            cmdT.Dispose()

            ' Any DOD1 to DOD9 value for which NullToPrazno returns an empty string is replaced
            ' with "-", so the report gets a dash instead of a blank or null.
            For j = 0 To dsEVAL.Tables(0).Rows.Count - 1
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD1")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD1") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD2")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD2") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD3")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD3") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD4")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD4") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD5")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD5") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD6")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD6") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD7")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD7") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD8")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD8") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD9")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD9") = "-"
                End If
            Next j
            ' Commits the dash substitutions so the rows reach OpenReport in the Unchanged state.
            dsEVAL.AcceptChanges()
            ' The dataset is disposed as soon as OpenReport returns, and a fresh one is built for
            ' the next ID.
            OpenReport("Evaluacija2_E_EU_02", dsEVAL, "", "", "", "", "", "", "", "", "", "", "")
            dsEVAL.Dispose()
        Next Brojac

        ' The message appears whenever the flag is 1 at this point, and the reset keeps a later
        ' single-ID print from inheriting the batch flag.
        If gDirectPrint = 1 Then
            MsgBox("Poslano direktno na printer")
        End If
        gDirectPrint = 0
    End Sub

    ''' <summary>
    ''' Same per-ID loop as Evaluacija2_E_EU_02, with project, partner and city joins, the T1 to T5
    ''' and TT scores aliased E to J, and a second read that fills the EMAX to IMAX maximum columns.
    ''' </summary>
    Private Sub Evaluacija2_E_EU_03()
        Dim sSQL As String
        Dim cmdT As SqlClient.SqlCommand
        Dim prm As SqlClient.SqlParameter
        Dim dsEVAL As System.Data.DataSet
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Brojac As Integer
        Dim myLen As Integer
        myLen = MyArr.Length

        Cursor.Current = Cursors.WaitCursor

        If myLen > 1 Then
            gDirectPrint = 1
        End If

        For Brojac = 0 To myLen - 1
            ' EMAX to IMAX start as 0.00 placeholders and are filled by the second query below.
            ' The INNER JOIN on tblEvaluacijaListovi2 means an evaluation with no sheet rows
            ' returns no rows at all. An evaluation with several sheet rows still returns only once.
            sSQL = "SELECT      dbo.tblEvaluacija2.EvID, dbo.tblEvaluacija2.Naziv AS D, dbo.tblProjects.ProjectLongNameLoc AS PROJECT, dbo.tblEvaluacija2.TenderID,  " & vbCrLf
            sSQL = sSQL & "                        dbo.tblPartners.PartnerName AS C, dbo.tblEvaluacija2.RedniBroj AS RedniBr, dbo.tblEvaluacija2.BrojProtokola AS B,  " & vbCrLf
            sSQL = sSQL & "                        dbo.tblGradovi.GradNaziv AS LOKACIJA, dbo.tblEvaluacija2.Tip AS A, dbo.tblEvaluacija2.Napomena AS NAPOMENA, dbo.tblEvaluacija2.T1 AS E,  " & vbCrLf
            sSQL = sSQL & "                        dbo.tblEvaluacija2.T2 AS F, dbo.tblEvaluacija2.T3 AS G, dbo.tblEvaluacija2.T4 AS H, dbo.tblEvaluacija2.T5 AS I, dbo.tblEvaluacija2.TT AS J,  " & vbCrLf
            sSQL = sSQL & "                        0.00 AS EMAX, 0.00 AS FMAX, 0.00 AS GMAX, 0.00 AS HMAX, 0.00 AS IMAX, dbo.tblEvaluacija2.RedniBroj, dbo.tblEvaluacija2.ProjectID,  " & vbCrLf
            sSQL = sSQL & "                        dbo.tblEvaluacija2.DOD1, dbo.tblEvaluacija2.DOD2, dbo.tblEvaluacija2.DOD3, dbo.tblEvaluacija2.DOD4, dbo.tblEvaluacija2.DOD5,  " & vbCrLf
            sSQL = sSQL & "                        dbo.tblEvaluacija2.DOD6, dbo.tblEvaluacija2.DOD7, dbo.tblEvaluacija2.DOD8, dbo.tblEvaluacija2.DOD9 " & vbCrLf
            sSQL = sSQL & "FROM          dbo.tblProjects INNER JOIN " & vbCrLf
            sSQL = sSQL & "                        dbo.tblEvaluacija2 ON dbo.tblProjects.ProjectID = dbo.tblEvaluacija2.ProjectID INNER JOIN " & vbCrLf
            sSQL = sSQL & "                        dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
            sSQL = sSQL & "                        dbo.tblGradovi ON dbo.tblEvaluacija2.LokacijaID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
            sSQL = sSQL & "                        (SELECT DISTINCT EVID FROM dbo.tblEvaluacijaListovi2) AS L2 ON dbo.tblEvaluacija2.EvID = L2.EVID " & vbCrLf
            sSQL = sSQL & "WHERE      (dbo.tblEvaluacija2.EvID = @EvID) " & vbCrLf

            cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmdT.CommandType = CommandType.Text
            prm = New SqlClient.SqlParameter("@EVID", SqlDbType.Int)
            prm.Value = MyArr(Brojac)
            cmdT.Parameters.Add(prm)

            Dim adaptVP As New SqlClient.SqlDataAdapter(cmdT)

            dsEVAL = New DataSet
            adaptVP.Fill(dsEVAL)
            adaptVP.Dispose()
            cmdT.Dispose()

            ' Empty DOD fields become "-", exactly as in Evaluacija2_E_EU_02.
            For j = 0 To dsEVAL.Tables(0).Rows.Count - 1
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD1")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD1") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD2")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD2") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD3")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD3") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD4")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD4") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD5")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD5") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD6")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD6") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD7")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD7") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD8")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD8") = "-"
                End If
                If NullToPrazno(dsEVAL.Tables(0).Rows(j).Item("DOD9")) = "" Then
                    dsEVAL.Tables(0).Rows(j).Item("DOD9") = "-"
                End If
            Next j

            dsEVAL.AcceptChanges()

            ' Only the sheet with RBR = 1 supplies the maximum points. They are written into
            ' Rows(0), and are skipped when the first query returned no row. If several RBR = 1
            ' rows exist, the last one read wins.
            sSQL = "SELECT * FROM dbo.tblEvaluacijaListovi2 WHERE EVID=@EVID AND RBR=1 "
            ' A second command is built in the same cmdT variable; the first was already disposed
            ' after Fill.
            cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmdT.CommandType = CommandType.Text
            prm = New SqlClient.SqlParameter("@EVID", SqlDbType.Int)
            prm.Value = MyArr(Brojac)
            cmdT.Parameters.Add(prm)

            Dim rdr1 As SqlClient.SqlDataReader

            ' The reader runs on the connection from AppGetDB, and the Finally block closes it.
            ' This frees the connection for the commands that follow, since an open reader blocks
            ' further commands on the same connection.
            rdr1 = cmdT.ExecuteReader

            Try
                ' Because AndAlso checks Rows.Count first, rdr1.Read is not called at all when the
                ' evaluation query returned nothing.
                While dsEVAL.Tables(0).Rows.Count > 0 AndAlso rdr1.Read
                    dsEVAL.Tables(0).Rows(0).Item("EMAX") = NullToNula(rdr1.Item("F1MAX"))
                    dsEVAL.Tables(0).Rows(0).Item("FMAX") = NullToNula(rdr1.Item("F2MAX"))
                    dsEVAL.Tables(0).Rows(0).Item("GMAX") = NullToNula(rdr1.Item("F3MAX"))
                    dsEVAL.Tables(0).Rows(0).Item("HMAX") = NullToNula(rdr1.Item("F4MAX"))
                    dsEVAL.Tables(0).Rows(0).Item("IMAX") = NullToNula(rdr1.Item("F5MAX"))
                End While
            Finally
                rdr1.Close()
            End Try
            cmdT.Dispose()

            ' The maxima are written after AcceptChanges, so Rows(0) reaches OpenReport with those
            ' columns still marked as modified.
            OpenReport("Evaluacija2_E_EU_03", dsEVAL, "", "", "", "", "", "", "", "", "", "", "")
            dsEVAL.Dispose()
        Next Brojac

        If gDirectPrint = 1 Then
            MsgBox("Poslano direktno na printer")
        End If
        gDirectPrint = 0
    End Sub

    ''' <summary>
    ''' Prints one ranking list for all evaluations whose IDs are in MyPrijenos, highest TT first.
    ''' It passes SaPosto as the text "True" or "False", followed by cboIzvor.Text and the project
    ''' ID taken from MyID.
    ''' </summary>
    Private Sub Evaluacija2_E_EU_5B(Optional ByVal SaPosto As Boolean = False)
        Dim sSQL As String
        Dim cmdT As SqlClient.SqlCommand
        Dim dsPrintReport As DataSet
        Dim i As Integer = 0
        Dim MyPR As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        ' This lookup is a guard and a report argument only: the main query below filters by
        ' MyPrijenos, not by this ProjectID.
        sSQL = "SELECT ProjectID FROM dbo.tblEvaluacija2 WHERE EvID=" & MyID
        cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmdT.CommandType = CommandType.Text
        ' When NullToNula yields 0, the method restores the default cursor, shows "No Data" and
        ' returns without opening a report.
        MyPR = NullToNula(cmdT.ExecuteScalar)
        cmdT.Dispose()

        If MyPR = 0 Then
            Cursor.Current = Cursors.Default
            MsgBox("No Data")
            Exit Sub
        End If

        ' RBR starts as a 0 placeholder and is numbered after Fill. LL and SUFINANSIRANJE are
        ' constant columns, and ListBr and PROJEKAT both carry ProjectLongNameLoc.
        sSQL = "SELECT 0 AS RBR, '' AS LL, dbo.tblProjects.ProjectLongNameLoc AS ListBr, dbo.tblEvaluacija2.BrojProtokola AS PROTOKOL, dbo.tblGradovi.Regija AS Kanton, dbo.tblEvaluacija2.Naziv,  "
        sSQL = sSQL & " dbo.tblEvaluacija2.Tip AS VRIJEDNOST, dbo.tblEvaluacija2.Kategorija AS TRAZENO, dbo.tblEvaluacija2.RedniBroj AS PRIJEDLOG, 0.00 AS SUFINANSIRANJE, dbo.tblEvaluacija2.TT,  "
        sSQL = sSQL & " dbo.tblPartners.PartnerName AS PARTNER, dbo.tblProjects.ProjectLongNameLoc AS PROJEKAT, dbo.tblEvaluacija2.ProjectID "
        sSQL = sSQL & " FROM dbo.tblEvaluacija2 INNER JOIN "
        sSQL = sSQL & " dbo.tblGradovi ON dbo.tblEvaluacija2.LokacijaID = dbo.tblGradovi.GradID INNER JOIN "
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        sSQL = sSQL & " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID "
        ' The command is created before the WHERE clause is built, so DodajEvIDParametre can add
        ' its parameters to it. Its text and connection are assigned only once the SQL is
        ' complete.
        cmdT = New SqlClient.SqlCommand()
        ' MyPrijenos must hold at least one ID; otherwise the clause becomes IN ( ) and Fill
        ' raises a SQL error.
        sSQL = sSQL & " WHERE dbo.tblEvaluacija2.EvID IN (" & DodajEvIDParametre(cmdT, MyPrijenos) & ") "
        ' The sort order sets the rank: RBR is assigned in exactly this row order, and rows with
        ' equal TT come back in an order SQL Server does not fix.
        sSQL = sSQL & " ORDER BY dbo.tblEvaluacija2.TT DESC "

        cmdT.CommandText = sSQL
        cmdT.Connection = AppGetDB
        cmdT.CommandType = CommandType.Text

        Dim adaptVP As New SqlClient.SqlDataAdapter(cmdT)
        dsPrintReport = New DataSet
        adaptVP.Fill(dsPrintReport)
        adaptVP.Dispose()
        cmdT.Dispose()

        ' Ranks are 1-based in row order. For example, rows with TT 85, 72 and 72 get RBR 1, 2 and
        ' 3, so equal scores still get distinct ranks.
        For i = 0 To dsPrintReport.Tables(0).Rows.Count - 1
            dsPrintReport.Tables(0).Rows(i).Item("RBR") = i + 1
        Next i
        dsPrintReport.AcceptChanges()
        OpenReport("EvaluacijaE_EU_5B", dsPrintReport, SaPosto.ToString, cboIzvor.Text, MyPR, "", "", "", "", "", "", "", "")
        dsPrintReport.Dispose()
    End Sub

    Private Function DodajEvIDParametre(ByVal cmd As SqlClient.SqlCommand, ByVal lista As String) As String
        Dim imena As New System.Collections.Generic.List(Of String)
        For Each dio As String In lista.Split(","c)
            If dio.Trim() = "" Then Continue For
            ' The index comes from imena.Count, not from the loop position, so skipped blanks
            ' leave no gaps in the numbering.
            Dim ime As String = "@EVID" & imena.Count.ToString()
            cmd.Parameters.Add(ime, SqlDbType.Int).Value = Integer.Parse(dio.Trim())
            imena.Add(ime)
        Next
        Return String.Join(", ", imena)
    End Function

    Private Sub cboProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        ' The source combo is refilled on every project change, except when MyPosiljalac is
        ' "TenderiSingle".
        If MyPosiljalac <> "TenderiSingle" Then PopulateCBOIzvor()
    End Sub

    ''' <summary>
    ''' Prints the fee calculation for the tender MyID. It returns one row per emission point in
    ''' tblTenderiKupciIspusti, and each row repeats the tender and partner columns. ISPUST is built
    ''' as "Ispust " plus the point number, and RUKOVODILAC is UserID cast to text. A tender with no
    ''' emission points gives an empty table.
    ''' </summary>
    Private Sub Ispusti_Obracun()
        Dim sSQL As String
        Dim adaptVP As SqlClient.SqlDataAdapter
        Dim cmdT As SqlClient.SqlCommand
        Dim dsPrintReport As DataSet

        Cursor.Current = Cursors.WaitCursor

        sSQL = " SELECT dbo.tblTenderiKupci.WBCode AS GODINA, dbo.tblPartners.PartnerName AS NAZIV, dbo.tblPartners.PartnerAddress AS ADRESA,  "
        sSQL = sSQL & " dbo.tblTenderiKupci.Z_IZBROJ AS BROJ, dbo.tblTenderiKupci.Z_KM_UKUPNO AS UKUPNO, dbo.tblTenderiKupci.Z_KM_POPUST AS POPUST,  "
        sSQL = sSQL & " dbo.tblTenderiKupci.Z_KM_OBAVEZA AS OBAVEZA, dbo.tblTenderiKupci.Z_KM_SO2 AS SO2, dbo.tblTenderiKupci.Z_KM_NO2 AS NO2,  "
        sSQL = sSQL & " dbo.tblTenderiKupci.Z_KM_PRASINA AS PRASINA, dbo.tblTenderiKupciIspusti.SO2_E, dbo.tblTenderiKupciIspusti.SO2_ET,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.SO2_P, dbo.tblTenderiKupciIspusti.SO2_N1, dbo.tblTenderiKupciIspusti.SO2_K1, dbo.tblTenderiKupciIspusti.SO2_K2,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.SO2_K3, dbo.tblTenderiKupciIspusti.SO2_N, dbo.tblTenderiKupciIspusti.NO2_E, dbo.tblTenderiKupciIspusti.NO2_ET,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.NO2_P, dbo.tblTenderiKupciIspusti.NO2_N1, dbo.tblTenderiKupciIspusti.NO2_K1, dbo.tblTenderiKupciIspusti.NO2_K2,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.NO2_K3, dbo.tblTenderiKupciIspusti.NO2_N, dbo.tblTenderiKupciIspusti.PR_E, dbo.tblTenderiKupciIspusti.PR_ET,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.PR_P, dbo.tblTenderiKupciIspusti.PR_N1, dbo.tblTenderiKupciIspusti.PR_K1, dbo.tblTenderiKupciIspusti.PR_K2,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.PR_K3, dbo.tblTenderiKupciIspusti.PR_N, dbo.tblTenderiKupciIspusti.TOTAL, 'Ispust ' + CAST(dbo.tblTenderiKupciIspusti.Ispust as nvarchar(50)) AS ISPUST,  "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti.Naziv AS NAZIVISPUSTA, CAST(dbo.tblTenderiKupci.UserID as nvarchar(50)) AS RUKOVODILAC, dbo.tblTenderiKupci.PartnerID, ISNULL(dbo.tblTenderiKupci.Z_NAPOMENARJESENJE,N'') AS NAPOMENARJESENJE "
        sSQL = sSQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        sSQL = sSQL & " dbo.tblTenderiKupciIspusti ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciIspusti.TenderID INNER JOIN "
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        ' MyID is placed directly into the SQL text, so it must hold a numeric tender ID.
        sSQL = sSQL & " WHERE dbo.tblTenderiKupciIspusti.TenderID=" & MyID

        cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmdT.CommandType = CommandType.Text

        adaptVP = New Data.SqlClient.SqlDataAdapter(cmdT)
        dsPrintReport = New DataSet
        adaptVP.Fill(dsPrintReport)
        adaptVP.Dispose()
        cmdT.Dispose()

        ' Only the first row gets the address from GetPartnerAdresa and the note prefix; the other
        ' rows keep PartnerAddress from tblPartners.
        If dsPrintReport.Tables(0).Rows.Count > 0 Then
            dsPrintReport.Tables(0).Rows(0).Item("ADRESA") = GetPartnerAdresa(dsPrintReport.Tables(0).Rows(0).Item("PartnerID"))
            ' The comparison with "" relies on the ISNULL in the query, which turns a missing note
            ' into N''. A note such as "X" becomes "Napomena: X", and an empty note stays empty.
            If dsPrintReport.Tables(0).Rows(0).Item("NAPOMENARJESENJE") <> "" Then
                dsPrintReport.Tables(0).Rows(0).Item("NAPOMENARJESENJE") = "Napomena: " & dsPrintReport.Tables(0).Rows(0).Item("NAPOMENARJESENJE")
            End If
        End If

        ' The label shows the name of the report being opened.
        lblIzvjestaj.Text = "Ispusti_Obracun"
        OpenReport("Ispusti_Obracun", dsPrintReport, "", "", "", "", "", "", "", "", "", "", "")
        dsPrintReport.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Ispusti_Obracun, but with no join to the emission points, so the result is at
    ''' most one row per tender. That row carries the asphalt production, factor, emission and fee
    ''' columns.
    ''' </summary>
    Private Sub Asfalt_Obracun()
        Dim sSQL As String
        Dim adaptVP As SqlClient.SqlDataAdapter
        Dim cmdT As SqlClient.SqlCommand
        Dim dsPrintReport As DataSet

        Cursor.Current = Cursors.WaitCursor

        sSQL = "SELECT dbo.tblTenderiKupci.WBCode AS GODINA, dbo.tblPartners.PartnerName AS NAZIV, dbo.tblPartners.PartnerAddress AS ADRESA, dbo.tblTenderiKupci.Z_IZBROJ AS BROJ,  " & vbCrLf
        sSQL = sSQL & " dbo.tblTenderiKupci.Z_KM_UKUPNO AS UKUPNO, dbo.tblTenderiKupci.Z_KM_POPUST AS POPUST, dbo.tblTenderiKupci.Z_KM_OBAVEZA AS OBAVEZA, " & vbCrLf
        sSQL = sSQL & " dbo.tblTenderiKupci.Z_KMA_Proizvodnja AS PROIZVODNJA, dbo.tblTenderiKupci.Z_KMA_Faktor AS FAKTOR,  " & vbCrLf
        sSQL = sSQL & " dbo.tblTenderiKupci.Z_KMA_Emisija AS EMISIJA, dbo.tblTenderiKupci.Z_KMA_Naknada AS NAKNADA, "
        sSQL = sSQL & " CAST(dbo.tblTenderiKupci.UserID as nvarchar(50)) AS RUKOVODILAC, dbo.tblTenderiKupci.PartnerID, ISNULL(dbo.tblTenderiKupci.Z_NAPOMENARJESENJE,N'') AS NAPOMENARJESENJE " & vbCrLf
        sSQL = sSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        sSQL = sSQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmdT.CommandType = CommandType.Text

        adaptVP = New Data.SqlClient.SqlDataAdapter(cmdT)
        dsPrintReport = New DataSet
        adaptVP.Fill(dsPrintReport)
        adaptVP.Dispose()
        cmdT.Dispose()

        If dsPrintReport.Tables(0).Rows.Count > 0 Then
            dsPrintReport.Tables(0).Rows(0).Item("ADRESA") = GetPartnerAdresa(dsPrintReport.Tables(0).Rows(0).Item("PartnerID"))
            If dsPrintReport.Tables(0).Rows(0).Item("NAPOMENARJESENJE") <> "" Then
                dsPrintReport.Tables(0).Rows(0).Item("NAPOMENARJESENJE") = "Napomena: " & dsPrintReport.Tables(0).Rows(0).Item("NAPOMENARJESENJE")
            End If
        End If

        lblIzvjestaj.Text = "Asfalt_Obracun"
        OpenReport("Asfalt_Obracun", dsPrintReport, "", "", "", "", "", "", "", "", "", "", "")
        dsPrintReport.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the tender header for MyID, with partner, city and municipality fields, for the
    ''' Ispusti_Word report. The join is on LocationID, so a tender with no matching city row
    ''' returns nothing.
    ''' </summary>
    Private Sub Ispusti_Word()
        Dim sSQL As String
        Dim adaptVP As SqlClient.SqlDataAdapter
        Dim cmdT As SqlClient.SqlCommand
        Dim dsPrintReport As DataSet

        Cursor.Current = Cursors.WaitCursor

        sSQL = "SELECT     dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerAddress,  " & vbCrLf
        sSQL = sSQL & "                      dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA,  " & vbCrLf
        sSQL = sSQL & "                      dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, " & vbCrLf
        ' The correlated subquery counts the tender's emission points into BR. A tender with no
        ' points still returns its row, with BR = 0, because the count is not a join.
        sSQL = sSQL & "                          (SELECT     COUNT(ID) " & vbCrLf
        sSQL = sSQL & "                            FROM          dbo.tblTenderiKupciIspusti " & vbCrLf
        sSQL = sSQL & "                            WHERE      dbo.tblTenderiKupciIspusti.TenderID = dbo.tblTenderiKupci.TenderID) AS BR, dbo.tblTenderiKupci.NazivEng, dbo.tblGradovi.GradNaziv,  " & vbCrLf
        sSQL = sSQL & "                      dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA " & vbCrLf
        sSQL = sSQL & "FROM         dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        sSQL = sSQL & "                      dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        sSQL = sSQL & "                      dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        sSQL = sSQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        cmdT = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmdT.CommandType = CommandType.Text

        adaptVP = New Data.SqlClient.SqlDataAdapter(cmdT)
        dsPrintReport = New DataSet
        adaptVP.Fill(dsPrintReport)
        adaptVP.Dispose()
        cmdT.Dispose()

        ' Overwrites PartnerAddress in the first row with the value from GetPartnerAdresa, as the
        ' fee printers do with ADRESA.
        If dsPrintReport.Tables(0).Rows.Count > 0 Then
            dsPrintReport.Tables(0).Rows(0).Item("PartnerAddress") = GetPartnerAdresa(dsPrintReport.Tables(0).Rows(0).Item("PartnerID"))
        End If

        lblIzvjestaj.Text = "Ispusti_Word"
        OpenReport("Ispusti_Word", dsPrintReport, "", "", "", "", "", "", "", "", "", "", "")
    End Sub
End Class
