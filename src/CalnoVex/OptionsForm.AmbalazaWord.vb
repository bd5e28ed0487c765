' Each private routine here loads one tender's customer row and hands it to OpenReport under a
' fixed report name. They all follow the same path. Each builds a SELECT that joins
' tblTenderiKupci to tblPartners and tblGradovi, filtered by the form's MyID, and fills a DataSet
' through AppGetDB(). It then replaces the first row's PartnerAddress with GetPartnerAdresa, sets
' lblIzvjestaj to the report name and opens the report. The routines differ only in the extra
' tender columns they select and, for the EE routines, in choosing between a SamoOpca and an Obje
' template from E_KMO and E_KMP. None of them runs an update, so nothing is written back to the
' database.
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Selects the base column set plus A_OPCA_KOEF, which the 2012 and Operater queries lack, so
    ''' the AA_Word_2020 report gets that column in its DataSet. A_OPCA_KOEF is written without the
    ''' dbo.tblTenderiKupci prefix. It resolves only while no other joined table has a column of
    ''' that name.
    ''' </summary>
    Private Sub AA_Word_2020()
        ' The wait cursor is not restored in this routine. WinForms resets Cursor.Current once the
        ' form processes messages again, so the cursor covers the query and the report opening.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The query text is built in fragments. Each fragment ends with a space or vbCrLf, so
        ' column lists and keywords do not run together when concatenated.
        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SqlOsnovni += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA, A_OPCA_KOEF " & vbCrLf
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        ' MyID is appended as-is and must already hold the TenderID of the tender being reported;
        ' with MyID = 42 the clause reads TenderID=42. Because both joins are INNER, a tender
        ' whose partner or partner city has no match yields no row.
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        ' AppGetDB() supplies the connection and is not disposed here; only the command and
        ' adapter are. Fill opens a closed connection itself and closes it again afterwards.
        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        ' The adapter and command can be disposed straight after Fill because the rows now live in
        ' dstTemp, which stays usable without them.
        datTemp.Dispose()
        cmdTemp.Dispose()

        ' Only the first row is patched, and only when one exists. GetPartnerAdresa gets that
        ' row's PartnerID, and its result replaces the address read from tblPartners in the
        ' in-memory row, which is what OpenReport receives.
        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        ' The label is set to the same string as the report name passed on the next line, so the
        ' two must be kept in step when a report is renamed.
        lblIzvjestaj.Text = "AA_Word_2020"
        ' OpenReport receives the report name, the filled DataSet and eleven empty strings for its
        ' remaining parameters.
        OpenReport("AA_Word_2020", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Same query as AA_Word_Operater, without A_OPCA_KOEF; only the label text and report name
    ''' differ.
    ''' </summary>
    Private Sub AA_Word_2012()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SqlOsnovni += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        ' The column list ends at E_PNB_POSEBNA here, whereas the 2020 query adds A_OPCA_KOEF
        ' after it.
        SqlOsnovni += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "AA_Word_2012"
        OpenReport("AA_Word_2012", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Its SELECT matches AA_Word_2012 column for column, so a column added to one of these reports
    ''' has to be added to the other separately.
    ''' </summary>
    Private Sub AA_Word_Operater()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor


        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SqlOsnovni += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "AA_Word_Operater"
        OpenReport("AA_Word_Operater", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Selects E_POLUGOD, E_KMO and E_KMP instead of the A_KM and A_OPCA_KM pair, then picks
    ''' between two templates once the row is loaded.
    ''' </summary>
    Private Sub EE_Word()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerAddress,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.NazivEng, dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.E_POLUGOD,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE, " & vbCrLf
        ' This fragment has no vbCrLf. The leading space of the FROM fragment is what keeps
        ' E_PNB_POSEBNA and FROM apart.
        SqlOsnovni += " dbo.tblTenderiKupci.E_KMO, dbo.tblTenderiKupci.E_KMP, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA  "
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        ' OrElse stops before Rows(0) is touched when the table is empty, so a missing row falls
        ' to EE_Word_SamoOpca. For example, E_KMP = 0 gives EE_Word_SamoOpca, while E_KMP = 150
        ' gives EE_Word_Obje whatever E_KMO holds.
        If dstTemp.Tables(0).Rows.Count = 0 OrElse dstTemp.Tables(0).Rows(0)("E_KMP") = 0D Then
            lblIzvjestaj.Text = "EE_Word_SamoOpca"
            OpenReport("EE_Word_SamoOpca", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
        Else
            ' Reached only with a loaded row whose E_KMP is nonzero.
            lblIzvjestaj.Text = "EE_Word_Obje"
            OpenReport("EE_Word_Obje", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
        End If

    End Sub

    ''' <summary>
    ''' Same selection as EE_Word plus E_POSTO and E_POSTO_KM, routed to the _2015 templates.
    ''' </summary>
    Private Sub EE_Word_2015()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerAddress,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.NazivEng, dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.E_POLUGOD,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE, " & vbCrLf
        ' E_POSTO and E_POSTO_KM are not read by the branching below; they reach the report only
        ' through the DataSet.
        SqlOsnovni += " dbo.tblTenderiKupci.E_KMO, dbo.tblTenderiKupci.E_KMP, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA, dbo.tblTenderiKupci.E_POSTO, dbo.tblTenderiKupci.E_POSTO_KM  "
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        ' The And evaluates both comparisons, but it is only reached after AndAlso has confirmed a
        ' row exists. Traced cases: E_KMO = 0 with E_KMP = 40 takes this branch. E_KMO = 25 with
        ' E_KMP = 40 reaches the inner Else and opens the same EE_Word_Obje_2015 report. E_KMP = 0
        ' opens EE_Word_SamoOpca_2015 whatever E_KMO is.
        If dstTemp.Tables(0).Rows.Count > 0 AndAlso ((dstTemp.Tables(0).Rows(0)("E_KMO") = 0D) And (dstTemp.Tables(0).Rows(0)("E_KMP") <> 0D)) Then
            lblIzvjestaj.Text = "EE_Word_Obje_2015"
            OpenReport("EE_Word_Obje_2015", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
        Else
            ' This point is reached when there is no row, E_KMO is nonzero or E_KMP is 0.
            If dstTemp.Tables(0).Rows.Count = 0 OrElse dstTemp.Tables(0).Rows(0)("E_KMP") = 0D Then
                lblIzvjestaj.Text = "EE_Word_SamoOpca_2015"
                OpenReport("EE_Word_SamoOpca_2015", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
            Else
                ' A row exists here with both E_KMO and E_KMP nonzero, so every row with a nonzero
                ' E_KMP ends at EE_Word_Obje_2015.
                lblIzvjestaj.Text = "EE_Word_Obje_2015"
                OpenReport("EE_Word_Obje_2015", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same query and branching as EE_Word_2015, pointing at the _2016 report names; the two
    ''' routines must be kept in step by hand.
    ''' </summary>
    Private Sub EE_Word_2016()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerAddress,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.NazivEng, dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.E_POLUGOD,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE, " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.E_KMO, dbo.tblTenderiKupci.E_KMP, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA, dbo.tblTenderiKupci.E_POSTO, dbo.tblTenderiKupci.E_POSTO_KM  "
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        ' With no row the count check fails here, and the inner OrElse then sends the empty
        ' DataSet to EE_Word_SamoOpca_2016 without reading Rows(0).
        If dstTemp.Tables(0).Rows.Count > 0 AndAlso ((dstTemp.Tables(0).Rows(0)("E_KMO") = 0D) And (dstTemp.Tables(0).Rows(0)("E_KMP") <> 0D)) Then
            lblIzvjestaj.Text = "EE_Word_Obje_2016"
            OpenReport("EE_Word_Obje_2016", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
        Else
            If dstTemp.Tables(0).Rows.Count = 0 OrElse dstTemp.Tables(0).Rows(0)("E_KMP") = 0D Then
                lblIzvjestaj.Text = "EE_Word_SamoOpca_2016"
                OpenReport("EE_Word_SamoOpca_2016", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
            Else
                lblIzvjestaj.Text = "EE_Word_Obje_2016"
                OpenReport("EE_Word_Obje_2016", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Selects the base columns plus K_KM and K_UK. GUM_Word and VOZ_Word use exactly this query
    ''' with different report names.
    ''' </summary>
    Private Sub BAT_Word()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor


        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SqlOsnovni += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.K_KM, dbo.tblTenderiKupci.E_PNB_POSEBNA, dbo.tblTenderiKupci.K_UK " & vbCrLf
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "BAT_Word"
        OpenReport("BAT_Word", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Query and address patching are identical to BAT_Word; only the label and the report name
    ''' GUM_Word differ.
    ''' </summary>
    Private Sub GUM_Word()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SqlOsnovni += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.K_KM, dbo.tblTenderiKupci.E_PNB_POSEBNA, dbo.tblTenderiKupci.K_UK " & vbCrLf
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "GUM_Word"
        OpenReport("GUM_Word", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
    End Sub


    ''' <summary>
    ''' Query identical to BAT_Word and GUM_Word; the report opened is VOZ_Word.
    ''' </summary>
    Private Sub VOZ_Word()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SqlOsnovni As String = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SqlOsnovni += " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SqlOsnovni += " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.K_KM, dbo.tblTenderiKupci.E_PNB_POSEBNA, dbo.tblTenderiKupci.K_UK " & vbCrLf
        SqlOsnovni += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SqlOsnovni += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SqlOsnovni += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdTemp As New SqlCommand(SqlOsnovni, AppGetDB())
        cmdTemp.CommandType = CommandType.Text
        Dim datTemp As New SqlDataAdapter(cmdTemp)
        Dim dstTemp As New DataSet
        datTemp.Fill(dstTemp)
        datTemp.Dispose()
        cmdTemp.Dispose()

        If dstTemp.Tables(0).Rows.Count > 0 Then
            dstTemp.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(dstTemp.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "VOZ_Word"
        ' As in the other routines, an empty result still reaches OpenReport. No routine here
        ' stops or warns when MyID matches no tender.
        OpenReport("VOZ_Word", dstTemp, "", "", "", "", "", "", "", "", "", "", "")
    End Sub


End Class
