' Builds report data and opens it through modReports.OpenReport or a DevExpress report preview.
' Most routines follow the same path. They build a SQL string, bind MyID or one element of MyArr
' as an Int parameter, and fill a DataSet through a SqlDataAdapter on the AppGetDB connection.
' They then overwrite columns of the first row with values from helper queries (GetPartnerAdresa,
' GetUplaceno, GetUfakturirano), choose a report name and open it. Form state must be set before a
' routine runs: MyID, MyArr, MyPosiljalac, MyPrijenos, the rb radio buttons, cboProject and the
' U03 controls.
Imports System.Data.SqlClient
Imports CalnoVex.EL_TEXTBOX
Imports DevExpress.XtraReports.UI

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

#Region " Vozila" 'Vozila

    ''' <summary>
    ''' Loads one tblTenderiKupci row for MyID, joined to its partner and to the partner's city
    ''' (PartnerCityID), and opens the "VOZ_Izmireno" report on it. The query is identical to
    ''' ULJA_Izmireno's; only the report name differs, so a column change here usually has to be
    ''' repeated there.
    ''' </summary>
    Private Sub VOZ_Izmireno()

        ' Cursor.Current is not restored here. Windows Forms resets it once the message loop runs
        ' again.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim frmStr As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        frmStr += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        frmStr += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        frmStr += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        frmStr += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        frmStr += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        frmStr += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        frmStr += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        ' INNER JOINs drop the tender row when its partner or the partner's city is missing, so
        ' the table can come back empty even for an existing TenderID.
        frmStr += " WHERE dbo.tblTenderiKupci.TenderID=@TenderID"

        Dim cmdNew As SqlCommand = New SqlCommand(frmStr, AppGetDB)
        cmdNew.CommandType = CommandType.Text
        Dim prmTenderID As SqlParameter = New SqlParameter("@TenderID", SqlDbType.Int) : prmTenderID.Value = MyID : cmdNew.Parameters.Add(prmTenderID)
        Dim DaNew As SqlDataAdapter = New SqlDataAdapter(cmdNew)
        Dim docNew As DataSet = New DataSet

        ' Fill creates Tables(0) from the result schema even when no row matches. The row-count
        ' check below therefore works on an empty result instead of failing on a missing table.
        DaNew.Fill(docNew)
        DaNew.Dispose()
        cmdNew.Dispose()

        ' Only row 0 is patched, because TenderID selects at most the rows of one tender. With no
        ' rows, the report still opens with an empty table.
        If docNew.Tables(0).Rows.Count > 0 Then
            ' PartnerAddress from the query is replaced by whatever GetPartnerAdresa returns for
            ' the row's PartnerID, so the report never shows the raw column.
            docNew.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(docNew.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "VOZ_Izmireno"
        modReports.OpenReport("VOZ_Izmireno", docNew, "", "", "", "", "", "", "", "", "", "", "")

    End Sub

#End Region 'Vozila

#Region " Ulja" 'Ulja

    ''' <summary>
    ''' Same query, parameter and PartnerAddress replacement as VOZ_Izmireno, opening
    ''' "ULJA_Izmireno" instead.
    ''' </summary>
    Private Sub ULJA_Izmireno()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim frmStr As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        frmStr += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        frmStr += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        frmStr += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        frmStr += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        frmStr += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        frmStr += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        frmStr += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        frmStr += " WHERE dbo.tblTenderiKupci.TenderID=@TenderID"

        Dim cmdNew As SqlCommand = New SqlCommand(frmStr, AppGetDB)
        cmdNew.CommandType = CommandType.Text
        Dim prmTenderID As SqlParameter = New SqlParameter("@TenderID", SqlDbType.Int) : prmTenderID.Value = MyID : cmdNew.Parameters.Add(prmTenderID)
        Dim DaNew As SqlDataAdapter = New SqlDataAdapter(cmdNew)
        Dim docNew As DataSet = New DataSet

        DaNew.Fill(docNew)
        DaNew.Dispose()
        cmdNew.Dispose()

        ' With zero rows, the address lookup is skipped and the empty DataSet is still passed to
        ' the report.
        If docNew.Tables(0).Rows.Count > 0 Then
            docNew.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(docNew.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "ULJA_Izmireno"
        modReports.OpenReport("ULJA_Izmireno", docNew, "", "", "", "", "", "", "", "", "", "", "")

    End Sub

#End Region 'Ulja

#Region " Evaluacija" 'Evaluacija

    ''' <summary>
    ''' Runs one query and one OpenReport call per ID in MyArr. Each ID is a
    ''' tblEvaluacijaEfikasnost.ID, joined to partner, city (via LocationID), and project. Example:
    ''' MyArr = {5, 9} gives UI = 2, sets gDirectPrint to 1, and runs two queries and two reports
    ''' before the message box. An empty MyArr skips the loop and only resets gDirectPrint.
    ''' </summary>
    Private Sub EvaluacijaEF_EV01()

        Dim frmStr As String
        Dim cmdNew As SqlCommand
        Dim prmID As SqlParameter
        Dim DaNew As SqlDataAdapter
        Dim docNew As DataSet

        Dim I As Integer = 0
        Dim UI As Integer = MyArr.Length

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' gDirectPrint is a shared flag raised only for batches of more than one ID. It stays 1
        ' for every report in the loop and is cleared after it.
        If (UI > 1) Then gDirectPrint = 1

        For I = 0 To UI - 1

            frmStr = "SELECT      dbo.tblEvaluacijaEfikasnost.ID AS ID, dbo.tblProjects.ProjectLongNameLoc AS PROJEKAT, dbo.tblEvaluacijaEfikasnost.RedniBroj AS RBR,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.Protokol, dbo.tblEvaluacijaEfikasnost.Naziv, dbo.tblGradovi.GradNaziv AS GRAD,  " & vbCrLf
            frmStr += "                        dbo.tblPartners.PartnerAddress AS PARTNER, dbo.tblEvaluacijaEfikasnost.EF11_PO, dbo.tblEvaluacijaEfikasnost.EF12_PO,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF1A_PO, dbo.tblEvaluacijaEfikasnost.EF1B_PO, dbo.tblEvaluacijaEfikasnost.EF1_PO,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF21_PO, dbo.tblEvaluacijaEfikasnost.EF22_PO, dbo.tblEvaluacijaEfikasnost.EF23_PO,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF25_PO, dbo.tblEvaluacijaEfikasnost.EF26_PO, dbo.tblEvaluacijaEfikasnost.EF27_PO,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF28_PO, dbo.tblEvaluacijaEfikasnost.EF24_PO, dbo.tblEvaluacijaEfikasnost.EF2_PO,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF31_PO, dbo.tblEvaluacijaEfikasnost.EF3_PO, dbo.tblEvaluacijaEfikasnost.EF11_BB,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF12_BB, dbo.tblEvaluacijaEfikasnost.EF1A_BB, dbo.tblEvaluacijaEfikasnost.EF1B_BB,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF1_BB, dbo.tblEvaluacijaEfikasnost.EF21_BB, dbo.tblEvaluacijaEfikasnost.EF22_BB,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF23_BB, dbo.tblEvaluacijaEfikasnost.EF24_BB, dbo.tblEvaluacijaEfikasnost.EF25_BB,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF26_BB, dbo.tblEvaluacijaEfikasnost.EF27_BB, dbo.tblEvaluacijaEfikasnost.EF28_BB,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EF2_BB, dbo.tblEvaluacijaEfikasnost.EF31_BB, dbo.tblEvaluacijaEfikasnost.EF3_BB,  " & vbCrLf
            frmStr += "                        dbo.tblEvaluacijaEfikasnost.EFU_PO, dbo.tblEvaluacijaEfikasnost.EFU_BB, "
            ' ISNULL turns a missing EF_Napomena into '-', so NAPOMENA is never NULL in the report
            ' data.
            frmStr += " ISNULL(dbo.tblEvaluacijaEfikasnost.EF_Napomena,N'-') AS NAPOMENA " & vbCrLf
            frmStr += "FROM          dbo.tblEvaluacijaEfikasnost INNER JOIN " & vbCrLf
            frmStr += "                        dbo.tblPartners ON dbo.tblEvaluacijaEfikasnost.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
            frmStr += "                        dbo.tblGradovi ON dbo.tblEvaluacijaEfikasnost.LokacijaID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
            frmStr += "                        dbo.tblProjects ON dbo.tblEvaluacijaEfikasnost.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
            ' Because the query is rebuilt inside the loop, only the @ID value really changes per
            ' pass. A fresh command, adapter, and DataSet are created and disposed each time, so
            ' no rows leak from one report into the next.
            frmStr += "WHERE      (dbo.tblEvaluacijaEfikasnost.ID = @ID) " & vbCrLf

            cmdNew = New SqlCommand(frmStr, AppGetDB)
            cmdNew.CommandType = CommandType.Text
            prmID = New SqlParameter("@ID", SqlDbType.Int) : prmID.Value = MyArr(I) : cmdNew.Parameters.Add(prmID)
            DaNew = New SqlDataAdapter(cmdNew)
            docNew = New DataSet

            DaNew.Fill(docNew)
            DaNew.Dispose()
            cmdNew.Dispose()

            ' Each ID gets its own report call with a single-row (or empty) DataSet.
            modReports.OpenReport("EvaluacijaEF_EV01", docNew, "", "", "", "", "", "", "", "", "", "", "")

            docNew.Dispose()

        Next

        ' The message is shown only when gDirectPrint was raised, i.e. for more than one ID.
        If (UI > 1) Then MsgBox("Poslano direktno na printer")

        ' The flag is reset after every run, including single-ID runs where it was never raised.
        gDirectPrint = 0

    End Sub

    ''' <summary>
    ''' Builds a rptx_JR_01 report per element of MyArr and shows each in a ribbon preview window.
    ''' gDirectPrint follows the same more-than-one rule as EvaluacijaEF_EV01.
    ''' </summary>
    Private Sub EvaluacijaJR_EV01()

        Dim I As Integer = 0
        Dim UI As Integer = MyArr.Length

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        If (UI > 1) Then gDirectPrint = 1

        For I = 0 To UI - 1
            Dim report As DevExpress.XtraReports.UI.XtraReport

            ' The report receives the ID directly and loads its own data; no DataSet is built
            ' here.
            report = New rptx_JR_01(MyArr(I))

            Dim printTool As ReportPrintTool = New ReportPrintTool(report, False)

            printTool.ShowRibbonPreview()

        Next

        If (UI > 1) Then MsgBox("Poslano direktno na printer")

        gDirectPrint = 0

    End Sub

    ''' <summary>
    ''' Passes the whole MyArr at once to a single rptx_JR_02 along with the project selected in
    ''' cboProject. An item must be selected: reading .ID on a Nothing SelectedItem throws
    ''' NullReferenceException.
    ''' </summary>
    Private Sub EvaluacijaJR_EV02()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim report As DevExpress.XtraReports.UI.XtraReport
        report = New rptx_JR_02(MyArr, cboProject.SelectedItem.ID)

        Dim printTool As ReportPrintTool = New ReportPrintTool(report, False)

        printTool.ShowRibbonPreview()

    End Sub

    ''' <summary>
    ''' Same as EvaluacijaJR_EV02 but with rptx_JR_03; it needs a selected cboProject item for the
    ''' same reason.
    ''' </summary>
    Private Sub EvaluacijaJR_EV03()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim report As DevExpress.XtraReports.UI.XtraReport
        report = New rptx_JR_03(MyArr, cboProject.SelectedItem.ID)

        Dim printTool As ReportPrintTool = New ReportPrintTool(report, False)

        printTool.ShowRibbonPreview()

    End Sub

#End Region 'Evaluacija

#Region " Pravna" 'Pravna

    ''' <summary>
    ''' Loads the tender row for MyID with partner, bank fields, and computed obligation columns. It
    ''' fills the computed columns in memory, then chooses a report name from MyPosiljalac, the
    ''' checked rb button, and MyPrijenos.
    ''' </summary>
    Private Sub Pravna()

        Dim frmStr As String
        Dim cmdNew As SqlCommand
        Dim DaNew As SqlDataAdapter
        Dim docNew As DataSet

        Dim I As Integer = 0

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        frmStr = "SELECT dbo.tblTenderiKupci.*, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        frmStr += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, "
        frmStr += " ISNULL(dbo.tblTenderiKupci.Z_BROJ, N'-') AS F02_BROJ, "
        ' Casting Z_DATUM to nvarchar lets ISNULL substitute the text '-'. As a result, F02_DATUM
        ' is always a string, not a date.
        frmStr += " ISNULL(CAST(dbo.tblTenderiKupci.Z_DATUM AS nvarchar), N'-') AS F02_DATUM, "
        frmStr += " ISNULL(dbo.tblTenderiKupci.Z_KM_UKUPNO,0.00) AS F04_IZNOS, " & vbCrLf
        ' Constant placeholder columns make Fill create F06_UPLACENO, F06_DATUM, F07_OSTALO, and
        ' F13_DATUM in the DataTable. Without them, the in-memory assignments below would throw
        ' because the column does not exist.
        frmStr += " 0.00 AS F06_UPLACENO, " & vbCrLf
        frmStr += " N'' AS F06_DATUM, " & vbCrLf
        frmStr += " 0.00 AS F07_OSTALO, " & vbCrLf
        frmStr += " N'' AS F13_DATUM, " & vbCrLf
        frmStr += " F12_DATUM_DOSTAVA AS F14_DATUM_UPLATE, " & vbCrLf
        frmStr += " ISNULL(PartnerBankName1,N'') AS BANKA1, "
        frmStr += " ISNULL(PartnerBankAccount1,N'') AS RACUN1, "
        frmStr += " ISNULL(PartnerBankName2,N'') AS BANKA2, "
        frmStr += " ISNULL(PartnerBankAccount2,N'') AS RACUN2, "
        frmStr += " ISNULL(PartnerBankAddress2,N'') AS BANKA3, "
        frmStr += " ISNULL(PartnerBankCountry2,N'') AS RACUN3, "
        ' Only VRSTA = 1 rows get a nonzero value: 'AA' takes A_KM, 'EE' takes E_KMP, and
        ' everything else gets 0.00. OBAVEZA_OPCA on the next line does the same with A_OPCA_KM
        ' and E_KMO.
        frmStr += " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='AA' THEN A_KM WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN E_KMP ELSE 0.00 END AS OBAVEZA_POSEBNA, "
        frmStr += " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='AA' THEN A_OPCA_KM WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN E_KMO ELSE 0.00 END AS OBAVEZA_OPCA, "
        frmStr += " ISNULL(KAMATA_OPCA,0.00) AS KAMATA_OPCA, "
        frmStr += " ISNULL(KAMATA_POSEBNA,0.00) AS KAMATA_POSEBNA, "
        frmStr += " ISNULL(DANI_OPCA,0.00) AS DANI_OPCA, "
        frmStr += " ISNULL(DANI_POSEBNA,0.00) AS DANI_POSEBNA, "
        frmStr += " dbo.tblTenderiKupci.VRSTA, "
        frmStr += " dbo.tblTenderiKupci.A_KAT_OTPAD, "
        frmStr += " dbo.tblTenderiKupci.F05_DATUM_DOC, "
        frmStr += " dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA, "
        frmStr += " dbo.tblTenderiKupci.F12_DATUM_PRIJEMA"
        frmStr += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        frmStr += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        ' Unlike VOZ_Izmireno, the city comes from the tender's own LocationID rather than from
        ' the partner's city.
        frmStr += " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        frmStr += " WHERE dbo.tblTenderiKupci.TenderID=@TenderID"

        cmdNew = New SqlCommand(frmStr, AppGetDB)
        cmdNew.CommandType = CommandType.Text
        Dim prmTenderID As SqlParameter = New SqlParameter("@TenderID", SqlDbType.Int) : prmTenderID.Value = MyID : cmdNew.Parameters.Add(prmTenderID)
        DaNew = New SqlDataAdapter(cmdNew)
        docNew = New DataSet

        DaNew.Fill(docNew)
        DaNew.Dispose()
        cmdNew.Dispose()

        If docNew.Tables(0).Rows.Count > 0 Then
            docNew.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(docNew.Tables(0).Rows(0)("PartnerID"))
            ' F06_UPLACENO is overwritten with the POTRAZUJE sum from GetUplaceno for this
            ' TenderID.
            docNew.Tables(0).Rows(I)("F06_UPLACENO") = GetUplaceno(docNew.Tables(0).Rows(I)("TenderID"))
            ' F07_OSTALO is the difference between F04_IZNOS and F06_UPLACENO. Example:
            ' Z_KM_UKUPNO 1000.00 and a POTRAZUJE sum of 250.00 give 750.00. A NULL Z_KM_UKUPNO
            ' counts as 0.00, so the result can be negative.
            docNew.Tables(0).Rows(I)("F07_OSTALO") = docNew.Tables(0).Rows(I)("F04_IZNOS") - docNew.Tables(0).Rows(I)("F06_UPLACENO")
        End If

        ' AcceptChanges commits the in-memory edits, so every row's state is Unchanged before the
        ' DataSet is handed to the report.
        docNew.AcceptChanges()

        Dim Izvjestaj As String = ""

        ' The "Zagadjivaci" sender maps rb4 through rb12 directly to fixed report names. Any other
        ' sender uses rb5 through rb12 with a MyPrijenos suffix. The If/ElseIf chains take the
        ' first checked button in order.
        Select Case MyPosiljalac
            Case "Zagadjivaci"
                If rb4.Checked = True Then
                    Izvjestaj = "Pravna_01"
                ElseIf rb5.Checked = True Then
                    Izvjestaj = "Pravna_02"
                ElseIf rb6.Checked = True Then
                    Izvjestaj = "Pravna_03"
                ElseIf rb7.Checked = True Then
                    Izvjestaj = "Pravna_04"
                ElseIf rb8.Checked = True Then
                    Izvjestaj = "Pravna_05"
                ElseIf rb9.Checked = True Then
                    Izvjestaj = "Pravna_06"
                ElseIf rb10.Checked = True Then
                    Izvjestaj = "Pravna_07"
                ElseIf rb11.Checked = True Then
                    Izvjestaj = "Pravna_08"
                ElseIf rb12.Checked = True Then
                    Izvjestaj = "Pravna_14"
                End If

            Case Else
                ' For other senders, rb4 is not tested, so the first case is rb5. Example: rb6
                ' checked with MyPrijenos "Gume" selects "Pravna_10_GUM".
                If rb5.Checked = True Then '09
                    Select Case MyPrijenos
                        Case "Baterije"
                            Izvjestaj = "Pravna_09_BAT"
                        Case "Gume"
                            Izvjestaj = "Pravna_09_GUM"
                        Case "Vozila"
                            Izvjestaj = "Pravna_09_VOZ"
                        Case "Ulja"
                            Izvjestaj = "Pravna_09_ULJA"
                        Case Else
                            Izvjestaj = "Pravna_09"
                    End Select

                ElseIf rb6.Checked = True Then '10
                    Select Case MyPrijenos
                        Case "Baterije"
                            Izvjestaj = "Pravna_10_BAT"
                        Case "Gume"
                            Izvjestaj = "Pravna_10_GUM"
                        Case "Vozila"
                            Izvjestaj = "Pravna_10_VOZ"
                        Case "Ulja"
                            Izvjestaj = "Pravna_10_ULJA"
                        Case Else
                            Izvjestaj = "Pravna_10"
                    End Select

                ElseIf rb7.Checked = True Then '11
                    Izvjestaj = "Pravna_11"

                ElseIf rb8.Checked = True Then '12
                    Select Case MyPrijenos
                        Case "Baterije"
                            Izvjestaj = "Pravna_12_BAT"
                        Case "Gume"
                            Izvjestaj = "Pravna_12_GUM"
                        Case "Vozila"
                            Izvjestaj = "Pravna_12_VOZ"
                        Case "Ulja"
                            Izvjestaj = "Pravna_12_ULJA"
                        Case Else
                            Izvjestaj = "Pravna_12"
                    End Select

                ElseIf rb9.Checked = True Then '13 - Zadržavanja
                    Select Case MyPrijenos
                        Case "Baterije"
                            Izvjestaj = "Pravna_13_BAT"
                        Case "Gume"
                            Izvjestaj = "Pravna_13_GUM"
                        Case "Vozila"
                            Izvjestaj = "Pravna_13_VOZ"
                        Case "Ulja"
                            Izvjestaj = "Pravna_13_ULJA"
                        Case Else
                            Izvjestaj = "Pravna_13"
                    End Select

                ElseIf rb10.Checked = True Then '14
                    ' The four named MyPrijenos values share one report, "Pravna_14_A". Any other
                    ' value, including "AA", gets "Pravna_14".
                    Select Case MyPrijenos
                        Case "Baterije", "Gume", "Vozila", "Ulja"
                            Izvjestaj = "Pravna_14_A"
                        Case Else
                            Izvjestaj = "Pravna_14"
                    End Select

                ElseIf rb11.Checked = True Then
                    ' Here the suffix depends only on whether MyPrijenos is "AA", not on the four
                    ' names used above.
                    If MyPrijenos = "AA" Then
                        Izvjestaj = "Pravna_15_AA"
                    Else
                        Izvjestaj = "Pravna_15"
                    End If

                ElseIf rb12.Checked = True Then
                    If MyPrijenos <> "AA" Then Izvjestaj = "Pravna_16"
                End If

        End Select

        lblIzvjestaj.Text = Izvjestaj
        ' MyPrijenos is passed as the third OpenReport argument as well as being used to pick the
        ' name.
        modReports.OpenReport(Izvjestaj, docNew, MyPrijenos, "", "", "", "", "", "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Sums tblGkMaster.POTRAZUJE for one UgovorID over accounts whose tblKonta.KontoTypeID is 1.
    ''' Pravna and Urneci call it with the row's TenderID. SUM over no matching rows yields NULL, so
    ''' the scalar goes through NullToNula before being typed as Decimal.
    ''' </summary>
    Private Function GetUplaceno(ByVal UgovorID As Integer) As Decimal

        Dim sSQL As String = ""
        sSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS "
        sSQL += " FROM dbo.tblGkMaster INNER JOIN "
        sSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        sSQL += " WHERE(dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = @UgovorID) "

        Dim cmd As SqlCommand = New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim prm As SqlParameter = New SqlParameter("@UgovorID", SqlDbType.Int) : prm.Value = UgovorID : cmd.Parameters.Add(prm)
        ' ExecuteScalar runs on the shared AppGetDB connection, the same one used by the adapters
        ' above.
        Dim MyValue As Decimal = NullToNula(cmd.ExecuteScalar())

        cmd.Dispose()
        GetUplaceno = MyValue

    End Function

    ''' <summary>
    ''' Mirrors GetUplaceno but sums DUGUJE instead of POTRAZUJE, with the same account-type filter
    ''' and the same NULL handling.
    ''' </summary>
    Private Function GetUfakturirano(ByVal UgovorID As Integer) As Decimal

        Dim sSQL As String = ""
        sSQL = "SELECT SUM(dbo.tblGkMaster.DUGUJE) AS IZNOS "
        sSQL += " FROM dbo.tblGkMaster INNER JOIN "
        sSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        sSQL += " WHERE(dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = @UgovorID) "

        Dim cmd As SqlCommand = New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim prm As SqlParameter = New SqlParameter("@UgovorID", SqlDbType.Int) : prm.Value = UgovorID : cmd.Parameters.Add(prm)
        Dim MyValue As Decimal = NullToNula(cmd.ExecuteScalar())

        cmd.Dispose()
        GetUfakturirano = MyValue

    End Function

#End Region 'Pravna

#Region " Ločeni tokovi" 'Ločeni tokovi

    ''' <summary>
    ''' Loads the same tender row as Pravna with a smaller column set. The caller supplies the
    ''' report name and the transfer value, and extra options are read from the U03 controls and
    ''' chkDodatniTroskovnik.
    ''' </summary>
    Private Sub Urneci(ByVal Izvjestaj As String, ByVal Prijenos As String)

        Dim frmStr As String
        Dim cmdNew As SqlCommand
        Dim DaNew As SqlDataAdapter
        Dim docNew As DataSet

        ' Polugod stays 0 when no row is found, and 0 is what the report then receives.
        Dim Polugod As Integer = 0

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        frmStr = "SELECT dbo.tblTenderiKupci.*, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        frmStr += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, "
        frmStr += " ISNULL(dbo.tblTenderiKupci.Z_BROJ, N'-') AS F02_BROJ, "
        frmStr += " ISNULL(CAST(dbo.tblTenderiKupci.Z_DATUM AS nvarchar), N'-') AS F02_DATUM, "
        frmStr += " ISNULL(dbo.tblTenderiKupci.Z_KM_UKUPNO,0.00) AS F04_IZNOS, " & vbCrLf
        ' F04A_IZNOS is a placeholder so the DUGUJE sum has a column to land in. F04_IZNOS still
        ' carries Z_KM_UKUPNO but is not used in F07_OSTALO here.
        frmStr += " 0.00 AS F04A_IZNOS, " & vbCrLf
        frmStr += " 0.00 AS F06_UPLACENO, " & vbCrLf
        frmStr += " N'' AS F06_DATUM, " & vbCrLf
        frmStr += " 0.00 AS F07_OSTALO, " & vbCrLf
        frmStr += " N'' AS F13_DATUM, " & vbCrLf
        frmStr += " F12_DATUM_DOSTAVA AS F14_DATUM_UPLATE "
        frmStr += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        frmStr += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        frmStr += " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        frmStr += " WHERE dbo.tblTenderiKupci.TenderID=@TenderID"

        cmdNew = New SqlCommand(frmStr, AppGetDB)
        cmdNew.CommandType = CommandType.Text
        Dim prmTenderID As SqlParameter = New SqlParameter("@TenderID", SqlDbType.Int) : prmTenderID.Value = MyID : cmdNew.Parameters.Add(prmTenderID)
        DaNew = New SqlDataAdapter(cmdNew)
        docNew = New DataSet

        DaNew.Fill(docNew)
        DaNew.Dispose()
        cmdNew.Dispose()

        If docNew.Tables(0).Rows.Count > 0 Then
            docNew.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(docNew.Tables(0).Rows(0)("PartnerID"))
            docNew.Tables(0).Rows(0)("F06_UPLACENO") = GetUplaceno(docNew.Tables(0).Rows(0)("TenderID"))
            docNew.Tables(0).Rows(0)("F04A_IZNOS") = GetUfakturirano(docNew.Tables(0).Rows(0)("TenderID"))
            ' Unlike Pravna, the remainder here is the DUGUJE sum minus the POTRAZUJE sum.
            ' Example: 1200.00 DUGUJE and 800.00 POTRAZUJE give 400.00.
            docNew.Tables(0).Rows(0)("F07_OSTALO") = docNew.Tables(0).Rows(0)("F04A_IZNOS") - docNew.Tables(0).Rows(0)("F06_UPLACENO")
            ' E_POLUGOD comes from tblTenderiKupci.*, and CInt needs the NullToNula result to
            ' convert a NULL column.
            Polugod = CInt(NullToNula(docNew.Tables(0).Rows(0)("E_POLUGOD")))
        End If

        docNew.AcceptChanges()

        lblIzvjestaj.Text = Izvjestaj

        Dim U03Txt As String = cboU03Tekst.Text
        ' Boolean.ToString yields "True" or "False", and Polugod is sent as text. All report
        ' options therefore reach OpenReport as strings, and the remaining slots are empty
        ' strings.
        modReports.OpenReport(Izvjestaj, docNew, Prijenos, U03Txt, chkU03DodatniTekst.Checked.ToString, CStr(Polugod), chkDodatniTroskovnik.Checked.ToString, "", "", "", "", "", "")

    End Sub

#End Region 'Ločeni tokovi

End Class
