' Builds two tender reports for this form: an overview and a financial card. Each report is keyed
' by MyID. Rows come from stored procedures and direct SQL over ledger tables. When cboProject is
' on any entry but index 0, every amount is passed through GetKurs with the selected item's ID and
' a date. The card merges contracted, invoiced and paid rows into one table, whose schema comes
' from a probe call, and hands it to OpenReport. VratiIzvorNaziv supplies each row's source name
' in the current user's language.
Imports CalnoVex.JeziciStuff
Imports CalnoVex.UserStuff
Imports CalnoVex.SinglesStuff
Imports CalnoVex.modDatabase
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modReports

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

#Region " Tenders "

    ''' <summary>
    ''' Fills a DataSet from TenderReport for MyID and opens it as a report. Unless the project
    ''' combo is at index 0, it first rewrites UGOVORENO and Aneks in place on every row.
    ''' </summary>
    Private Sub TenderiSingleOverView()

        Dim ds As New DataSet
        Cursor.Current = Cursors.WaitCursor
        Dim strSQL As String = "TenderReport"
        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlClient.SqlParameter
        param = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        param.Value = MyID
        cmd.Parameters.Add(param)
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(ds)
        da.Dispose()

        ' Index 0 leaves amounts exactly as the procedure returned them. Any other index sends
        ' both amount columns through GetKurs.
        If cboProject.SelectedIndex <> 0 Then
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim X As Date
                ' A row with no SignedOn value is converted as of today's short date, so GetKurs
                ' always receives a date.
                If NullToPrazno(ds.Tables(0).Rows(i)("SignedOn")) = Nothing Then
                    X = FormatDateTime(Now, DateFormat.ShortDate)
                Else
                    X = ds.Tables(0).Rows(i)("SignedOn")
                End If
                ds.Tables(0).Rows(i)("UGOVORENO") = GetKurs(cboProject.SelectedItem.ID, X, ds.Tables(0).Rows(i)("UGOVORENO"))
                ds.Tables(0).Rows(i)("Aneks") = GetKurs(cboProject.SelectedItem.ID, X, ds.Tables(0).Rows(i)("Aneks"))
            Next
        End If

        ' The selected index is passed as well as the text, so the report receives both the label
        ' and the conversion choice.
        OpenReport("TenderReport", ds, MyID, cboProject.Text, cboProject.SelectedIndex, "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Assembles the financial card: contracted rows, then invoice rows, then payment rows, all
    ''' appended to ds.Tables(0). Columns Ugov, Fakt and Plac each carry the amount for one kind of
    ''' row and are 0 otherwise. IsABS changes where the per-source split comes from.
    ''' </summary>
    Private Sub TenderiSingleKartica()

        Dim IsABS As Boolean
        ' A nonzero MojaFirma.ABSIznos selects ABS mode. That mode switches the card procedure and
        ' the percentage query, and stops contracted and invoiced amounts from being split by
        ' percentage here.
        If MojaFirma.ABSIznos = 0 Then
            IsABS = False
        Else
            IsABS = True
        End If

        Dim strSQL As String = ""

        Dim ds = New DataSet
        Dim dtKartica As New DataTable
        Dim dtIzvori As New DataTable
        Dim dtKnjizenje As New DataTable
        Dim dtAmortizacija As New DataTable
        Dim dtr As DataRow
        Dim i As Integer = 0
        Dim x As Integer = 0

        Cursor.Current = Cursors.WaitCursor
        strSQL = "Tenderi_FinKarticaOsnovno"
        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlClient.SqlParameter
        param = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        ' This call with TenderID -1 only fills ds. Its first table provides the columns that
        ' every later NewRow uses.
        param.Value = -1
        cmd.Parameters.Add(param)
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(ds)
        cmd.Dispose()
        da.Dispose()

        ' The real card data for MyID goes into dtKartica. In ABS mode it comes from the ABS
        ' procedure and may hold one row per source.
        If IsABS = False Then
            strSQL = "Tenderi_FinKarticaOsnovno"
            cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure
            param = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
            param.Value = MyID
            cmd.Parameters.Add(param)
            da = New SqlClient.SqlDataAdapter(cmd)
            da.Fill(dtKartica)
            cmd.Dispose()
            da.Dispose()
        Else
            strSQL = "Tenderi_FinKarticaOsnovnoABS"
            cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure
            param = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
            param.Value = MyID
            cmd.Parameters.Add(param)
            da = New SqlClient.SqlDataAdapter(cmd)
            da.Fill(dtKartica)
            cmd.Dispose()
            da.Dispose()
        End If

        ' This reads Rows(0), so the procedure must return at least one row. An empty DATUM in
        ' that row shows resource 586 and ends the method before any further query runs.
        If NullToPrazno(dtKartica.Rows(0)("DATUM")) = "" Then
            MsgBox(LoadRes(586, -1))
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        If IsABS = False Then
            ' Sources with a zero Posto are excluded. In this mode Posto is used directly as a
            ' percentage.
            strSQL = "SELECT IzvorID, Posto FROM dbo.tblTenderiPosto WHERE Posto<>0 AND TenderID=@TenderID"
        Else
            ' In ABS mode the stored Posto is turned into a percentage of the tender's
            ' Ugovoreno+Aneks, rounded to 2 places. For example, Posto 25000 with a total of
            ' 100000 gives 25.00.
            strSQL = "SELECT IzvorID, ROUND(Posto * 100 /(SELECT Ugovoreno+Aneks AS TOTAL FROM dbo.tblTenderi WHERE dbo.tblTenderi.TenderID=dbo.tblTenderiPosto.TenderID),2) AS Posto " & _
                    "FROM dbo.tblTenderiPosto WHERE Posto<>0 AND TenderID=@TenderID"
        End If


        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        param = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        param.Value = MyID
        cmd.Parameters.Add(param)
        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dtIzvori)
        cmd.Dispose()
        da.Dispose()

        ' Without ABS, the tender's single contracted amount is split across sources. For example,
        ' Posto 40 and Ugov 50000 give a row of 20000 labelled with the source name and "(40%)".
        If IsABS = False Then
            For i = 0 To dtIzvori.Rows.Count - 1
                dtr = ds.Tables(0).NewRow
                dtr("TenderID") = MyID
                dtr("IzvorID") = dtIzvori.Rows(i)("IzvorID")
                dtr("IzvorNaziv") = VratiIzvorNaziv(dtIzvori.Rows(i)("IzvorID")) & " (" & dtIzvori.Rows(i)("Posto") & "%)"
                dtr("Datum") = dtKartica.Rows(0)("Datum")
                If cboProject.SelectedIndex = 0 Then
                    dtr("Ugov") = (dtIzvori.Rows(i)("Posto") * dtKartica.Rows(0)("Ugov")) / 100
                Else
                    dtr("Ugov") = GetKurs(cboProject.SelectedItem.ID, dtKartica.Rows(0)("Datum"), (dtIzvori.Rows(i)("Posto") * dtKartica.Rows(0)("Ugov")) / 100)
                End If
                dtr("Fakt") = 0
                dtr("Plac") = 0
                ' Contracted rows get the fixed note text from resource 98, because they have no
                ' ledger document to describe.
                dtr("Napomena") = LoadRes(98, -1)
                ds.Tables(0).Rows.Add(dtr)
            Next
        Else
            ' In ABS mode each dtKartica row already belongs to one source, so its Ugov and Datum
            ' are copied without splitting.
            For i = 0 To dtKartica.Rows.Count - 1
                dtr = ds.Tables(0).NewRow
                dtr("TenderID") = MyID
                dtr("IzvorID") = dtKartica.Rows(i)("IzvorID")
                dtr("IzvorNaziv") = VratiIzvorNaziv(dtKartica.Rows(i)("IzvorID"))
                dtr("Datum") = dtKartica.Rows(i)("Datum")
                If cboProject.SelectedIndex = 0 Then
                    dtr("Ugov") = dtKartica.Rows(i)("Ugov")
                Else
                    dtr("Ugov") = GetKurs(cboProject.SelectedItem.ID, dtKartica.Rows(i)("Datum"), dtKartica.Rows(i)("Ugov"))
                End If
                dtr("Fakt") = 0
                dtr("Plac") = 0
                dtr("Napomena") = LoadRes(98, -1)
                ds.Tables(0).Rows.Add(dtr)
            Next
        End If

        ' Invoices are credit-side ledger entries on accounts of type 2 whose UgovorID equals the
        ' tender ID.
        strSQL = "SELECT dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG,  dbo.tblGkMaster.DATDOK, "
        strSQL = strSQL & "dbo.tblGkMaster.POTRAZUJE, dbo.tblGkMaster.OPISENG, dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.IzvorID, dbo.tblGkMaster.KONTO  "
        strSQL = strSQL & "FROM dbo.tblGkMaster INNER JOIN "
        strSQL = strSQL & "dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto  "
        strSQL = strSQL & "WHERE dbo.tblKonta.KontoTypeID=2 AND dbo.tblGkMaster.POTRAZUJE<>0 AND dbo.tblGkMaster.UgovorID=@UgovorID"

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        param = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        param.Value = MyID
        cmd.Parameters.Add(param)
        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dtKnjizenje)
        cmd.Dispose()
        da.Dispose()

        ' Without ABS, each invoice entry is split across every source, so the rows added equal
        ' sources times entries. For example, 2 sources and 3 entries give 6 rows, each holding
        ' its own percentage of the entry's amount.
        If IsABS = False Then

            For i = 0 To dtIzvori.Rows.Count - 1
                For x = 0 To dtKnjizenje.Rows.Count - 1
                    dtr = ds.Tables(0).NewRow
                    dtr("TenderID") = MyID
                    dtr("IzvorID") = dtIzvori.Rows(i)("IzvorID")
                    dtr("IzvorNaziv") = VratiIzvorNaziv(dtIzvori.Rows(i)("IzvorID")) & " (" & dtIzvori.Rows(i)("Posto") & "%)"
                    dtr("Datum") = dtKnjizenje.Rows(x)("DatDok")
                    dtr("Ugov") = 0
                    If cboProject.SelectedIndex = 0 Then
                        dtr("Fakt") = (dtIzvori.Rows(i)("Posto") * dtKnjizenje.Rows(x)("Potrazuje")) / 100
                    Else
                        ' Conversion uses the document date of the entry, not the tender date, so
                        ' one tender can mix several dates.
                        dtr("Fakt") = GetKurs(cboProject.SelectedItem.ID, dtKnjizenje.Rows(x)("DatDok"), (dtIzvori.Rows(i)("Posto") * dtKnjizenje.Rows(x)("Potrazuje")) / 100)
                    End If

                    dtr("Plac") = 0
                    ' The note is built as "VNID-NALOG", two spaces, the description in the user's
                    ' language, two spaces, then the account in brackets. Any language other than
                    ' "English" gets OPISLOC.
                    If UserStuff.CurrentUser.Language = "English" Then
                        dtr("Napomena") = dtKnjizenje.Rows(x)("VNID") & "-" & dtKnjizenje.Rows(x)("NALOG") & "  " & dtKnjizenje.Rows(x)("OPISENG") & "  [" & dtKnjizenje.Rows(x)("KONTO") & "]"
                    Else
                        dtr("Napomena") = dtKnjizenje.Rows(x)("VNID") & "-" & dtKnjizenje.Rows(x)("NALOG") & "  " & dtKnjizenje.Rows(x)("OPISLOC") & "  [" & dtKnjizenje.Rows(x)("KONTO") & "]"
                    End If
                    ds.Tables(0).Rows.Add(dtr)
                Next
            Next
        Else
            ' In ABS mode an invoice entry keeps its own IzvorID and full amount. Entries are
            ' therefore attributed by the ledger rather than by percentage.
            For x = 0 To dtKnjizenje.Rows.Count - 1
                dtr = ds.Tables(0).NewRow
                dtr("TenderID") = MyID
                dtr("IzvorID") = dtKnjizenje.Rows(x)("IzvorID")
                dtr("IzvorNaziv") = VratiIzvorNaziv(dtKnjizenje.Rows(x)("IzvorID"))
                dtr("Datum") = dtKnjizenje.Rows(x)("DatDok")
                dtr("Ugov") = 0
                If cboProject.SelectedIndex = 0 Then
                    dtr("Fakt") = dtKnjizenje.Rows(x)("Potrazuje")
                Else
                    dtr("Fakt") = GetKurs(cboProject.SelectedItem.ID, dtKnjizenje.Rows(x)("DatDok"), dtKnjizenje.Rows(x)("Potrazuje"))
                End If

                dtr("Plac") = 0
                If UserStuff.CurrentUser.Language = "English" Then
                    dtr("Napomena") = dtKnjizenje.Rows(x)("VNID") & "-" & dtKnjizenje.Rows(x)("NALOG") & "  " & dtKnjizenje.Rows(x)("OPISENG") & "  [" & dtKnjizenje.Rows(x)("KONTO") & "]"
                Else
                    dtr("Napomena") = dtKnjizenje.Rows(x)("VNID") & "-" & dtKnjizenje.Rows(x)("NALOG") & "  " & dtKnjizenje.Rows(x)("OPISLOC") & "  [" & dtKnjizenje.Rows(x)("KONTO") & "]"
                End If
                ds.Tables(0).Rows.Add(dtr)
            Next
        End If

        ' Payments are credit entries on account types 3 or 4 with TRANS 5 or 55. The inner join
        ' with tblIzvori keeps only entries whose IzvorID matches a source row.
        strSQL = "SELECT dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE, dbo.tblGkMaster.OPISENG,  "
        strSQL = strSQL & "dbo.tblGkMaster.OPISLOC, dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc, dbo.tblGkMaster.KONTO "
        strSQL = strSQL & "FROM dbo.tblGkMaster INNER JOIN "
        strSQL = strSQL & "dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        strSQL = strSQL & "dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        strSQL = strSQL & "WHERE     (dbo.tblKonta.KontoTypeID = 3 OR "
        strSQL = strSQL & "dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
        strSQL = strSQL & "dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.UgovorID = @UgovorID) AND (dbo.tblGkMaster.POTRAZUJE <> 0) "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        param = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        param.Value = MyID
        cmd.Parameters.Add(param)
        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dtAmortizacija)
        cmd.Dispose()
        da.Dispose()

        ' Payment rows are never split by percentage in either mode. Each entry's full Potrazuje
        ' goes into Plac under its own source.
        For i = 0 To dtAmortizacija.Rows.Count - 1
            dtr = ds.Tables(0).NewRow
            dtr("TenderID") = MyID
            dtr("IzvorID") = dtAmortizacija.Rows(i)("IzvorID")
            dtr("IzvorNaziv") = VratiIzvorNaziv(dtAmortizacija.Rows(i)("IzvorID"))
            dtr("Datum") = dtAmortizacija.Rows(i)("DatDok")
            dtr("Ugov") = 0
            dtr("Fakt") = 0
            If cboProject.SelectedIndex = 0 Then
                dtr("Plac") = dtAmortizacija.Rows(i)("Potrazuje")
            Else
                dtr("Plac") = GetKurs(cboProject.SelectedItem.ID, dtAmortizacija.Rows(i)("DatDok"), dtAmortizacija.Rows(i)("Potrazuje"))
            End If

            If UserStuff.CurrentUser.Language = "English" Then
                dtr("Napomena") = dtAmortizacija.Rows(i)("VNID") & "-" & dtAmortizacija.Rows(i)("NALOG") & "  " & dtAmortizacija.Rows(i)("OPISENG") & "  [" & dtAmortizacija.Rows(i)("KONTO") & "]"
            Else
                dtr("Napomena") = dtAmortizacija.Rows(i)("VNID") & "-" & dtAmortizacija.Rows(i)("NALOG") & "  " & dtAmortizacija.Rows(i)("OPISLOC") & "  [" & dtAmortizacija.Rows(i)("KONTO") & "]"
            End If
            ds.Tables(0).Rows.Add(dtr)
        Next

        ' The helper tables are released here. Only ds, which now holds every merged row, is still
        ' needed for the report.
        dtKartica.Dispose()
        dtIzvori.Dispose()
        dtKnjizenje.Dispose()
        dtAmortizacija.Dispose()

        ' The merged table goes to the TenderFinKartica report with the tender ID and the project
        ' text. No selected index is passed here, unlike the overview.
        OpenReport("TenderFinKartica", ds, MyID, cboProject.Text, "", "", "", "", "", "", "", "", "")

        ds.Dispose()
    End Sub

    ''' <summary>
    ''' Looks up one source's name by ID and picks the English or local column by the current user's
    ''' language. It returns an empty string when no row matches or the value is null. If several
    ''' rows match, the last one read wins. It is called once for every row added, so each row costs
    ''' one query.
    ''' </summary>
    Private Function VratiIzvorNaziv(ByVal IzvorID As Integer) As String
        Dim strIzvorNaziv As String = ""
        Dim strSQL As String = ""

        strSQL = "SELECT IzvorNazivEng, IzvorNazivLoc FROM dbo.tblIzvori WHERE IzvorID=@IzvorID"

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB) With {
            .CommandType = CommandType.Text
        }
        cmd.Parameters.Add(New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)).Value = IzvorID
        Dim dtr As SqlClient.SqlDataReader
        ' The command is disposed right after ExecuteReader, but the open reader still holds the
        ' shared connection. It is closed below, before the next query can use that connection.
        dtr = cmd.ExecuteReader
        cmd.Dispose()

        While dtr.Read
            If UserStuff.CurrentUser.Language = "English" Then
                strIzvorNaziv = NullToPrazno(dtr("IzvorNazivEng"))
            Else
                strIzvorNaziv = NullToPrazno(dtr("IzvorNazivLoc"))
            End If
        End While
        dtr.Close()

        VratiIzvorNaziv = strIzvorNaziv
    End Function

#End Region


End Class
