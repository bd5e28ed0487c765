' Builds the data for reports about the tender whose ID is in MyID. Each routine runs one SELECT
' against tblTenderiKupci joined to tblPartners and loads the result into a DataSet. It then
' replaces the partner address in the first row and passes the set to OpenReport under the
' routine's own report name. The *_Neplacanje routines leave out the city table and add BR, a
' count of tblTenderiKupciIspusti rows for the tender. ULJA_Word and the *_Izmireno routines also
' join tblGradovi for the city name and code. Beyond MyID and the connection from AppGetDB, the
' routines share no state and may be called in any order.
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the tender's partner, city and amount fields and opens the ULJA_Word report; K_KM and
    ''' K_UK are selected here and by no other routine in the class.
    ''' </summary>
    Private Sub ULJA_Word()
        ' Fill runs synchronously on the UI thread, so the wait cursor is set before the query to
        ' cover the time spent waiting for the server.
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        ' The vbCrLf breaks only make the SQL text readable; SQL Server reads them as whitespace,
        ' so the trailing spaces on these fragments are not needed to keep tokens apart.
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SQL = SQL & " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SQL = SQL & " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.K_KM, dbo.tblTenderiKupci.E_PNB_POSEBNA, dbo.tblTenderiKupci.K_UK " & vbCrLf
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        ' Both joins are INNER, so if the partner's PartnerCityID matches no tblGradovi row, or is
        ' NULL, the query returns no row and the report opens on an empty table.
        SQL = SQL & " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        ' MyID is pasted into the SQL as text, so its string form must be a valid TenderID value;
        ' the filter is expected to match a single tender row.
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        ' Fill opens the connection from AppGetDB if it is closed and restores its earlier state
        ' afterwards, so no explicit Open or Close is needed.
        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        ' Disposing the adapter and the command does not close or dispose the connection they
        ' used; that connection stays with whatever AppGetDB returned.
        DA.Dispose()
        command.Dispose()

        ' Fill creates Tables(0) even when nothing matches, so only this Rows.Count check guards
        ' the Rows(0) access; with zero rows the address step is skipped and the report still
        ' opens.
        If DT.Tables(0).Rows.Count > 0 Then
            ' Only the first row's PartnerAddress is overwritten, with the value GetPartnerAdresa
            ' returns for that row's PartnerID; this replaces the raw tblPartners column that the
            ' SELECT returned.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        ' The label and the report name carry the same string; OpenReport receives the DataSet
        ' plus eleven empty strings for its remaining parameters.
        lblIzvjestaj.Text = "ULJA_Word" : OpenReport("ULJA_Word", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Loads partner and obligation fields, the BR count and AE_NEPLACANJE, and opens
    ''' AA_Neplacanje; with no tblGradovi join, a partner without a city still yields a row.
    ''' </summary>
    Private Sub AA_Neplacanje()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        ' These fragments have no vbCrLf, so the leading or trailing space on each one is what
        ' keeps the concatenated SQL tokens apart.
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, "
        ' BR is a correlated subquery that counts tblTenderiKupciIspusti rows whose TenderID
        ' equals this tender's; when none exist COUNT gives 0, not NULL.
        SQL = SQL & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, "
        ' Z_IZBROJ appears a second time in the SELECT list; Fill adds the repeated column under a
        ' numbered name (Z_IZBROJ1), so a report field bound to Z_IZBROJ reads the first one.
        SQL = SQL & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.AE_NEPLACANJE "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' This report takes its address from GetPartnerAdresaBox rather than GetPartnerAdresa,
            ' and again only the first row is rewritten.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "AA_Neplacanje" : OpenReport("AA_Neplacanje", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Same flow and columns as AA_Neplacanje, with E_POLUGOD added, feeding the EE_Neplacanje
    ''' report.
    ''' </summary>
    Private Sub EE_Neplacanje()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, "
        SQL = SQL & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, "
        ' E_POLUGOD is the only column this query adds over the other *_Neplacanje queries; the
        ' lowercase tbltenderiKupci resolves to the same table under a case-insensitive collation.
        SQL = SQL & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.AE_NEPLACANJE, dbo.tbltenderiKupci.E_POLUGOD "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' As in AA_Neplacanje, the boxed address form replaces PartnerAddress in the first row
            ' only, and an empty result skips this step.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "EE_Neplacanje" : OpenReport("EE_Neplacanje", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Runs exactly the SQL text of AA_Neplacanje; only the report name shown in lblIzvjestaj and
    ''' passed to OpenReport differs.
    ''' </summary>
    Private Sub BAT_Neplacanje()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, "
        SQL = SQL & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.AE_NEPLACANJE "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        ' The TenderID filter is the only condition, so the BR count and all tender columns refer
        ' to the one tender that MyID names.
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "BAT_Neplacanje" : OpenReport("BAT_Neplacanje", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Same query and address handling as AA_Neplacanje, opening GUM_Neplacanje; a change to the
    ''' shared column list has to be repeated in every *_Neplacanje routine.
    ''' </summary>
    Private Sub GUM_Neplacanje()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, "
        SQL = SQL & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.AE_NEPLACANJE "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' The address replacement needs PartnerID in the SELECT list, so that column must stay
            ' there even if the report does not show it.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "GUM_Neplacanje" : OpenReport("GUM_Neplacanje", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Identical to AA_Neplacanje apart from the report name VOZ_Neplacanje.
    ''' </summary>
    Private Sub VOZ_Neplacanje()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, "
        SQL = SQL & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.AE_NEPLACANJE "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' Uses GetPartnerAdresaBox, like every *_Neplacanje routine in this class.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "VOZ_Neplacanje" : OpenReport("VOZ_Neplacanje", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Despite the shared ULJA prefix, this uses the Neplacanje query without city or K_ columns,
    ''' not the ULJA_Word query.
    ''' </summary>
    Private Sub ULJA_Neplacanje()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  "
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, "
        SQL = SQL & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, "
        SQL = SQL & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.AE_NEPLACANJE "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' The first row's PartnerAddress gets the boxed address here, while ULJA_Word uses
            ' GetPartnerAdresa for the same partner.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "ULJA_Neplacanje" : OpenReport("ULJA_Neplacanje", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Selects the same columns as ULJA_Word except K_KM and K_UK and opens AA_Izmireno;
    ''' BAT_Izmireno and GUM_Izmireno run this identical SQL.
    ''' </summary>
    Private Sub AA_Izmireno()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SQL = SQL & " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SQL = SQL & " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        ' Because of the tblGradovi inner join, a partner without a matching city drops the whole
        ' row; the *_Neplacanje queries avoid this by not joining the city table.
        SQL = SQL & " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' Izmireno reports take the plain GetPartnerAdresa form, like ULJA_Word, not the box
            ' form used by the Neplacanje reports.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "AA_Izmireno" : OpenReport("AA_Izmireno", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Differs from AA_Izmireno in its amount columns: E_KMO, E_KMP and E_POLUGOD take the place of
    ''' A_KM and A_OPCA_KM.
    ''' </summary>
    Private Sub EE_Izmireno()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerAddress,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.NazivEng, dbo.tblGradovi.GradNaziv,  " & vbCrLf
        SQL = SQL & " dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE, " & vbCrLf
        ' This fragment and the next lack vbCrLf, so the trailing space after E_POLUGOD is what
        ' separates it from FROM.
        SQL = SQL & " dbo.tblTenderiKupci.E_KMO, dbo.tblTenderiKupci.E_KMP, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA,  "
        SQL = SQL & " dbo.tblTenderiKupci.E_POLUGOD "
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' Same first-row address replacement as the other Izmireno routines; with zero rows
            ' the report opens unchanged.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "EE_Izmireno" : OpenReport("EE_Izmireno", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Same SQL and address handling as AA_Izmireno; only the report name BAT_Izmireno differs.
    ''' </summary>
    Private Sub BAT_Izmireno()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SQL = SQL & " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SQL = SQL & " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            ' The city and code come from the join, but the printed address comes solely from
            ' GetPartnerAdresa.
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        lblIzvjestaj.Text = "BAT_Izmireno" : OpenReport("BAT_Izmireno", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Same SQL and address handling as AA_Izmireno, opening the GUM_Izmireno report.
    ''' </summary>
    Private Sub GUM_Izmireno()
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
        SQL = SQL & " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
        SQL = SQL & " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
        SQL = SQL & " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf
        SQL = SQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SQL = SQL & " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        SQL = SQL & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim command As SqlCommand = New SqlCommand(SQL, AppGetDB())
        command.CommandType = CommandType.Text

        Dim DA As SqlDataAdapter = New SqlDataAdapter(command)
        Dim DT As DataSet = New DataSet
        DA.Fill(DT)
        DA.Dispose()
        command.Dispose()

        If DT.Tables(0).Rows.Count > 0 Then
            DT.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(DT.Tables(0).Rows(0)("PartnerID"))
        End If

        ' As everywhere in this class, the label text is set just before OpenReport, so it already
        ' shows this report's name while the report opens.
        lblIzvjestaj.Text = "GUM_Izmireno" : OpenReport("GUM_Izmireno", DT, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

End Class
