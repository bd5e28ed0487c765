' Builds a payment-order report for the contract selected in the list on UgovoriODjelu_MN. Four
' stored procedures run in turn with that contract's ID, and each is expected to add one row to
' the same report table: the net payment, the pension contribution, the tax and the surtax. After
' each fill, the new row is reworded and its amount Ukupno is split into IDA and Vlada shares,
' using the percentage GetPostoDatum returns for the row's cost, project and date. The finished
' dataset is passed to OpenReport.
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

#Region "PLMN"

    Private Sub PLMN_Nalog()
        Dim ds As New dsReports
        Dim SQLString As String
        Dim cmd As SqlCommand
        Dim Row As Integer
        Dim Vrijednost As Double = 0
        Dim PID, RID As Integer

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        SQLString = "UgovoriODjeluNalogNeto_MN"
        cmd = New SqlCommand(SQLString, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        Dim parID As New SqlParameter("@ID", SqlDbType.Int)
        parID.Value = UgovoriODjelu_MN.LV.SelectedItems(0).Text
        cmd.Parameters.Add(parID)

        Dim ad As New SqlDataAdapter(cmd)
        ad.Fill(ds)
        ad.Dispose()


        ' Row 0 is the net-payment row. Bank name, place of payment and account are joined with
        ' spaces into PartnerBankName1, and WBCODE gets the tender ID and the month/year appended,
        ' e.g. "code [TenderID] (Mjesec/GODINA)".
        Row = 0
        ds.Tables(0).Rows(Row)("PartnerBankName1") = NullToPrazno(ds.Tables(0).Rows(Row)("PartnerBankName1")) + " " + NullToPrazno(ds.Tables(0).Rows(Row)("MJESTOISPLATERACUN")) + " " + NullToPrazno(ds.Tables(0).Rows(Row)("TEKRACUN"))
        ds.Tables(0).Rows(Row)("WBCODE") = NullToPrazno(ds.Tables(0).Rows(Row)("WBCODE")) + " [" + NullToPrazno(ds.Tables(0).Rows(Row)("TenderID")) + "] (" + NullToPrazno(ds.Tables(0).Rows(Row)("Mjesec")) + "/" + NullToPrazno(ds.Tables(0).Rows(Row)("GODINA")) + ")"
        ' The konto is kept and followed by a hyphen and whatever CheckKonto returns for that same
        ' konto.
        ds.Tables(0).Rows(Row)("KontoTroska") = NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")) + "-" + CheckKonto(NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")))
        Vrijednost = NullToNula(ds.Tables(0).Rows(Row)("Ukupno"))
        PID = ds.Tables(0).Rows(Row)("ProjekatID")
        RID = ds.Tables(0).Rows(Row)("TrosakID")
        ' The split gives IDA the percentage from GetPostoDatum and gives Vlada the remainder of
        ' 100. IDA is Ukupno times that percentage over 100, rounded to 2 places. VLADA is Ukupno
        ' minus the rounded IDA, so the two shares add up to Ukupno to the cent. For example,
        ' Ukupno 1234.57 with IDA_Posto 85 gives IDA 1049.38, Vlada_Posto 15 and VLADA 185.19.
        ' CInt rounds a fractional percentage to a whole number first.
        ds.Tables(0).Rows(Row)("IDA_Posto") = GetPostoDatum(ds.Tables(0).Rows(Row)("TrosakID"), ds.Tables(0).Rows(Row)("ProjekatID"), ds.Tables(0).Rows(Row)("Datum"))
        ds.Tables(0).Rows(Row)("Vlada_Posto") = 100 - CInt(ds.Tables(0).Rows(Row)("IDA_Posto"))
        ds.Tables(0).Rows(Row)("IDA") = FormatNumber(CDbl(Vrijednost) * CInt(ds.Tables(0).Rows(Row)("IDA_Posto")) / 100, 2)
        ds.Tables(0).Rows(Row)("VLADA") = FormatNumber(CDbl(Vrijednost) - CDbl(ds.Tables(0).Rows(Row)("IDA")), 2)

        ' Row is set before the fill. The PIO row lands at index 1 only if the first procedure
        ' added exactly one row. The same holds for rows 2 and 3.
        Row = 1
        SQLString = "UgovoriODjeluNalogPIO_MN"
        cmd = New SqlCommand(SQLString, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        Dim parID1 As New SqlParameter("@ID", SqlDbType.Int)
        parID1.Value = UgovoriODjelu_MN.LV.SelectedItems(0).Text
        cmd.Parameters.Add(parID1)

        Dim ad1 As New SqlDataAdapter(cmd)
        ad1.Fill(ds)
        ad1.Dispose()

        ' Contribution rows take fixed text for partner and WBCODE: what is being paid and the law
        ' it rests on. The konto and split steps below repeat the row-0 logic.
        ds.Tables(0).Rows(Row)("PartnerName") = "Doprinos za PIO na teret zaposlenog"
        ds.Tables(0).Rows(Row)("WBCODE") = "Zakon o penzijskom i invalidskom osiguranju"
        ds.Tables(0).Rows(Row)("KontoTroska") = NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")) + "-" + CheckKonto(NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")))
        Vrijednost = NullToNula(ds.Tables(0).Rows(Row)("Ukupno"))
        ds.Tables(0).Rows(Row)("IDA_Posto") = GetPostoDatum(ds.Tables(0).Rows(Row)("TrosakID"), ds.Tables(0).Rows(Row)("ProjekatID"), ds.Tables(0).Rows(Row)("Datum"))
        ds.Tables(0).Rows(Row)("Vlada_Posto") = 100 - CInt(ds.Tables(0).Rows(Row)("IDA_Posto"))
        ds.Tables(0).Rows(Row)("IDA") = FormatNumber(CDbl(Vrijednost) * CInt(ds.Tables(0).Rows(Row)("IDA_Posto")) / 100, 2)
        ds.Tables(0).Rows(Row)("VLADA") = FormatNumber(CDbl(Vrijednost) - CDbl(ds.Tables(0).Rows(Row)("IDA")), 2)

        Row = 2
        SQLString = "UgovoriODjeluNalogPorez_MN"
        cmd = New SqlCommand(SQLString, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        Dim parID2 As New SqlParameter("@ID", SqlDbType.Int)
        parID2.Value = UgovoriODjelu_MN.LV.SelectedItems(0).Text
        cmd.Parameters.Add(parID2)

        Dim ad2 As New SqlDataAdapter(cmd)
        ad2.Fill(ds)
        ad2.Dispose()

        ' The tax row is worded the same way as the PIO row, with its own fixed texts.
        ds.Tables(0).Rows(Row)("PartnerName") = "Porez na ostala lična primanja"
        ds.Tables(0).Rows(Row)("WBCODE") = "Zakon o porezu na dohodak fizičkih lica"
        ds.Tables(0).Rows(Row)("KontoTroska") = NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")) + "-" + CheckKonto(NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")))
        Vrijednost = NullToNula(ds.Tables(0).Rows(Row)("Ukupno"))
        ds.Tables(0).Rows(Row)("IDA_Posto") = GetPostoDatum(ds.Tables(0).Rows(Row)("TrosakID"), ds.Tables(0).Rows(Row)("ProjekatID"), ds.Tables(0).Rows(Row)("Datum"))
        ds.Tables(0).Rows(Row)("Vlada_Posto") = 100 - CInt(ds.Tables(0).Rows(Row)("IDA_Posto"))
        ds.Tables(0).Rows(Row)("IDA") = FormatNumber(CDbl(Vrijednost) * CInt(ds.Tables(0).Rows(Row)("IDA_Posto")) / 100, 2)
        ds.Tables(0).Rows(Row)("VLADA") = FormatNumber(CDbl(Vrijednost) - CDbl(ds.Tables(0).Rows(Row)("IDA")), 2)

        Row = 3
        SQLString = "UgovoriODjeluNalogPrirez_MN"
        cmd = New SqlCommand(SQLString, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        Dim parID3 As New SqlParameter("@ID", SqlDbType.Int)
        parID3.Value = UgovoriODjelu_MN.LV.SelectedItems(0).Text
        cmd.Parameters.Add(parID3)

        Dim ad3 As New SqlDataAdapter(cmd)
        ad3.Fill(ds)
        ad3.Dispose()

        ' The surtax row follows the same pattern as the tax row.
        ds.Tables(0).Rows(Row)("PartnerName") = "Prirez na porez"
        ds.Tables(0).Rows(Row)("WBCODE") = "Zakon o opštinskim prihodima"
        ds.Tables(0).Rows(Row)("KontoTroska") = NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")) + "-" + CheckKonto(NullToPrazno(ds.Tables(0).Rows(Row)("KontoTroska")))
        Vrijednost = NullToNula(ds.Tables(0).Rows(Row)("Ukupno"))
        ds.Tables(0).Rows(Row)("IDA_Posto") = GetPostoDatum(ds.Tables(0).Rows(Row)("TrosakID"), ds.Tables(0).Rows(Row)("ProjekatID"), ds.Tables(0).Rows(Row)("Datum"))
        ds.Tables(0).Rows(Row)("Vlada_Posto") = 100 - CInt(ds.Tables(0).Rows(Row)("IDA_Posto"))
        ds.Tables(0).Rows(Row)("IDA") = FormatNumber(CDbl(Vrijednost) * CInt(ds.Tables(0).Rows(Row)("IDA_Posto")) / 100, 2)
        ds.Tables(0).Rows(Row)("VLADA") = FormatNumber(CDbl(Vrijednost) - CDbl(ds.Tables(0).Rows(Row)("IDA")), 2)

        ' OpenReport receives the four prepared rows under this report name, and the dataset is
        ' disposed as soon as the call returns.
        OpenReport("UgovoriODjeluNalog_MN", ds)
        ds.Dispose()
    End Sub


#End Region

End Class
