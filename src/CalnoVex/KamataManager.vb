''' <summary>
''' Shows a filterable, sortable list of customer contracts with their delivery delays, warning-day
''' counts and interest amounts, and opens the selected contract in one of two detail forms. On load
''' it sizes the form and columns, fills the project combo, then fills the ListView; afterwards
''' every filter control or the checkbox triggers a full reload through PopulateLV. PopulateLV runs
''' one SQL query built from whichever filters are filled in. When the checkbox is on, a second
''' ledger query supplies missing delivery dates. Day counts are then worked out row by row in a
''' DataTable before the rows are copied into the ListView. The myLoading flag keeps event handlers
''' from reloading while the form is still being set up.
''' </summary>
Public Class KamataManager
    Inherits System.Windows.Forms.Form

    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Other code can set this to False to make PopulateLV return at once and keep the current
    ''' rows.
    ''' </summary>
    Friend MyRepopulate As Boolean = True
    ''' <summary>
    ''' Shared by PopulateLV, which detaches and reattaches it around a fill, and by LV_ColumnClick,
    ''' which sets its column, type and order.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Base caption; PopulateLV appends the row count to it.
    ''' </summary>
    Dim myTitle As String = "Kamate"
    ''' <summary>
    ''' True while the form is being set up, so filter handlers don't call PopulateLV before the
    ''' combo and the list are ready.
    ''' </summary>
    Dim myLoading As Boolean = True
    Private Sub KamataManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PopulateLV runs before the sorter is created, so its final reassignment of
        ' ListViewItemSorter attaches Nothing on this first pass; the sorter is attached
        ' afterwards.
        myLoading = True
        Resursi()
        PopulateCBOFilter()
        PopulateLV()
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
        myLoading = False
    End Sub
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        PostaviVelicinuForme()

    End Sub

    ''' <summary>
    ''' Called from the constructor after InitializeComponent, so LV and its designer-defined
    ''' columns already exist when widths are adjusted.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Spare width beyond a fixed 940 plus a 40 margin is shared evenly across all columns, but
        ' only when it exceeds 100. Example: LV width 1400 gives 420; with 15 columns each column
        ' grows by 28.
        Dim MyDelTa As Integer = LV.Width - 940 - 40
        Dim I As Integer
        If MyDelTa > 100 Then
            MyDelTa = CInt(MyDelTa / LV.Columns.Count)
            For I = 0 To LV.Columns.Count - 1
                LV.Columns(I).Width = LV.Columns(I).Width + MyDelTa
            Next I
        End If


        ' Each filter box is placed above its column: x is the sum of the widths of the preceding
        ' columns plus a 12 pixel offset, and its width equals its column's width. Column 3 gets
        ' no box, so txfGodina skips past it to column 4.
        cboFilter.Location = New Point(LV.Columns(0).Width + 12, 12)
        cboFilter.Size = New System.Drawing.Size(LV.Columns(1).Width, 21)

        txfBroj.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + 12, 12)
        txfBroj.Size = New System.Drawing.Size(LV.Columns(2).Width, 21)

        txfGodina.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + 12, 12)
        txfGodina.Size = New System.Drawing.Size(LV.Columns(4).Width, 21)

        txfNaziv.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + 12, 12)
        txfNaziv.Size = New System.Drawing.Size(LV.Columns(5).Width, 21)

        txfNacin.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + 12, 12)
        txfNacin.Size = New System.Drawing.Size(LV.Columns(6).Width, 21)

        txfZagadjivac.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + 12, 12)
        txfZagadjivac.Size = New System.Drawing.Size(LV.Columns(7).Width, 21)

        txfLokacija.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + 12, 12)
        txfLokacija.Size = New System.Drawing.Size(LV.Columns(8).Width, 21)

        txfStatus.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + LV.Columns(8).Width + 12, 12)
        txfStatus.Size = New System.Drawing.Size(LV.Columns(9).Width, 21)

        txfDatumPrijema.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + LV.Columns(8).Width + LV.Columns(9).Width + 12, 12)
        txfDatumPrijema.Size = New System.Drawing.Size(LV.Columns(10).Width, 21)

        txfDatumDoc.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + LV.Columns(8).Width + LV.Columns(9).Width + LV.Columns(10).Width + 12, 12)
        txfDatumDoc.Size = New System.Drawing.Size(LV.Columns(11).Width, 21)

        txfKasni.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + LV.Columns(8).Width + LV.Columns(9).Width + LV.Columns(10).Width + LV.Columns(11).Width + 12, 12)
        txfKasni.Size = New System.Drawing.Size(LV.Columns(12).Width, 21)
    End Sub


    ''' <summary>
    ''' Sets the caption, lets Esc close the form through cmdExit, and loads button captions by
    ''' numeric resource id.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = myTitle
        Me.CancelButton = cmdExit

        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        cmdModify.Text = JeziciStuff.LoadRes(42, 0)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list from the database using the current filter values; it is called on
    ''' load, on refresh and on every filter change.
    ''' </summary>
    Private Sub PopulateLV()
        If Not (MyRepopulate) Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        LV.BeginUpdate()
        ' The sorter is detached while items are added, so the list isn't re-sorted on each
        ' insert; it is reattached at the end.
        LV.ListViewItemSorter = Nothing
        LV.Items.Clear()

        Dim strSQL As String = ""
        Dim rstRecord As SqlClient.SqlDataReader
        Dim cmdSQL As SqlClient.SqlCommand
        Dim I As Integer
        Dim lstStavka As ListViewItem
        Dim ItemCount As Integer = 0
        Dim MyDatumObrade As Date = Date.MinValue

        strSQL = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblTenderiKupci.WBCode, "
        ' Z_NACIN holds either the method or the waste category, depending on VRSTA, and the
        ' txfNacin filter below searches both source columns.
        strSQL &= " CASE WHEN VRSTA=0 THEN Z_NACIN ELSE A_KAT_OTPAD END AS Z_NACIN,  "
        strSQL &= " dbo.tblTenderiKupci.NazivLoc, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.Potpisan,  "
        strSQL &= " dbo.tblTenderiKupci.Napomena, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_BROJ, "
        strSQL &= " dbo.tblTenderiKupci.Z_STATUS, dbo.tblTenderiKupci.NazivEng, dbo.tblTenderiKupci.ID_BROJ, dbo.tblTenderiKupci.ID_DATUM, "
        ' Dates come back as strings with NULL turned into an empty string, so the loop below
        ' tests for "" to mean "no date" and parses non-empty values with CDate.
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_PRIJEMA AS NVARCHAR(16)),'') AS F12_DATUM_PRIJEMA, "
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_DOSTAVA AS NVARCHAR(16)),'') AS F12_DATUM_DOSTAVA, "
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F05_DATUM_DOC AS NVARCHAR(16)),'') AS F05_DATUM_DOC, "
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_D AS NVARCHAR(16)),'') AS F09_DATUM_D, "
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_ZAPRIMANJA AS NVARCHAR(16)),'') AS F09_DATUM_ZAPRIMANJA, "
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_ZAPRIMANJA AS NVARCHAR(16)),'') AS F10_DATUM_ZAPRIMANJA, "
        strSQL &= " ISNULL(CAST(dbo.tblTenderiKupci.F14_DATUM_DOC AS NVARCHAR(16)),'') AS F14_DATUM_DOC, "
        ' DOCNIJA and OPOMENA are placeholder zero columns, so the DataTable has slots for the day
        ' counts computed in the loop.
        strSQL &= " 0 AS DOCNIJA, "
        strSQL &= " 0 AS OPOMENA, "
        strSQL &= " dbo.tblTenderiKupci.F16_KAMATA, "
        strSQL &= " dbo.tblTenderiKupci.F16_KAMATANULA "
        strSQL &= " FROM dbo.tblTenderiKupci INNER JOIN "
        strSQL &= " dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
        strSQL &= " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
        strSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        strSQL &= " WHERE 1=1 "

        ' Index 0 is the "all projects" entry added by PopulateCBOFilter, so only a real project
        ' adds the ProjectID condition.
        If cboFilter.SelectedIndex > 0 Then
            strSQL += " AND dbo.tblTenderiKupci.ProjectID=@ProjectID "
        End If
        If txfBroj.Text <> "" Then
            ' User text is wrapped in % and matched with LIKE, so any % or _ typed by the user
            ' still acts as a wildcard; NULL columns are treated as empty and match only an empty
            ' filter.
            strSQL += " AND ISNULL(dbo.tblTenderiKupci.Z_BROJ,N'') LIKE '%' + @Broj + '%' "
        End If
        If txfGodina.Text <> "" Then
            strSQL += " AND ISNULL(dbo.tblTenderiKupci.WBCODE,N'') LIKE '%' + @Godina + '%' "
        End If
        If txfNaziv.Text <> "" Then
            strSQL += " AND ISNULL(dbo.tblTenderiKupci.NazivLoc,N'') LIKE '%' + @Naziv + '%' "
        End If
        If txfNacin.Text <> "" Then
            strSQL += " AND (ISNULL(dbo.tblTenderiKupci.Z_NACIN,N'') LIKE '%' + @Nacin + '%'  OR "
            strSQL += "      ISNULL(dbo.tblTenderiKupci.A_KAT_OTPAD,N'') LIKE '%' + @Nacin + '%') "

        End If
        If txfZagadjivac.Text <> "" Then
            strSQL += " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE '%' + @Zagadjivac + '%' "

        End If
        If txfLokacija.Text <> "" Then
            strSQL += " AND ISNULL(dbo.tblGradovi.GradNaziv,N'') LIKE '%' + @Lokacija + '%' "

        End If
        If txfStatus.Text <> "" Then
            strSQL += " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,N'') LIKE '%' + @Status + '%' "
        End If

        If chkFilter.Checked Then
            ' The checkbox limits the list to contracts with zero interest, no zero-interest flag
            ' and no F17 date; DOCNIJA>0 is applied later in the DataView.
            strSQL += " AND (dbo.tblTenderiKupci.F16_KAMATA = 0 AND ISNULL(F16_KAMATANULA,0)=0 AND ISNULL(F17_DATUM,'')='' ) "
        End If

        strSQL += " ORDER BY dbo.tblTenderiKupci.TenderID "

        cmdSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text
        If cboFilter.SelectedIndex > 0 Then
            cmdSQL.Parameters.AddWithValue("@ProjectID", cboFilter.SelectedItem.ID)
        End If
        ' Every text parameter is bound, whether or not its clause was appended; only the appended
        ' clauses refer to them.
        cmdSQL.Parameters.AddWithValue("@Broj", txfBroj.Text)
        cmdSQL.Parameters.AddWithValue("@Godina", txfGodina.Text)
        cmdSQL.Parameters.AddWithValue("@Naziv", txfNaziv.Text)
        cmdSQL.Parameters.AddWithValue("@Nacin", txfNacin.Text)
        cmdSQL.Parameters.AddWithValue("@Zagadjivac", txfZagadjivac.Text)
        cmdSQL.Parameters.AddWithValue("@Lokacija", txfLokacija.Text)
        cmdSQL.Parameters.AddWithValue("@Status", txfStatus.Text)
        Dim da As New SqlClient.SqlDataAdapter(cmdSQL)
        Dim dtLijekovi As New DataTable

        da.Fill(dtLijekovi)

        da.Dispose()
        cmdSQL.Dispose()

        Dim dtIzvod As New DataTable


        If chkFilter.Checked Then
            ' Returns the latest ledger document date for each UgovorID, taken from credit
            ' postings on accounts of type 1 and leaving out the 'PREK' entries. It is used as a
            ' fallback delivery date.
            strSQL = "SELECT UgovorID, MAX(DATDOK) AS DatPlac "
            strSQL += " FROM dbo.tblGkMaster INNER JOIN  " & vbCrLf
            strSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto  " & vbCrLf
            strSQL += " WHERE(dbo.tblKonta.KontoTypeID = 1) AND  (dbo.tblGkMaster.POTRAZUJE>0)  " & vbCrLf
            strSQL += " AND UgovorID>0 " & vbCrLf
            strSQL &= " AND dbo.tblGkMaster.VNID<>'PREK' "
            strSQL += " GROUP BY UgovorID " & vbCrLf

            cmdSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
            cmdSQL.CommandType = CommandType.Text
            Dim da1 As New SqlClient.SqlDataAdapter(cmdSQL)


            da1.Fill(dtIzvod)

            da1.Dispose()
            cmdSQL.Dispose()

            ' The primary key is needed so Rows.Find below can look rows up by UgovorID; here the
            ' value it is given is the contract's TenderID.
            dtIzvod.PrimaryKey = New DataColumn() {dtIzvod.Columns("UgovorID")}
        End If

        Dim foundRow As DataRow

        For I = 0 To dtLijekovi.Rows.Count - 1
            If chkFilter.Checked Then
                ' With the checkbox on, an empty delivery date is replaced by the latest payment
                ' date, so those contracts can still get a delay count.
                If dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") = "" Then
                    foundRow = dtIzvod.Rows.Find(dtLijekovi.Rows(I)("TenderID"))
                    If foundRow IsNot Nothing Then
                        dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") = FormatDateTime(foundRow("DatPlac"), DateFormat.ShortDate)
                    End If
                End If
            End If
            ' DOCNIJA counts days to delivery from the first start date present: F10 receipt, then
            ' F09_DATUM_D, then F05. The name is tagged Ž, Z or P to show which start date was
            ' used. Example: F10 on 1 March and delivery on 15 March give 14 and the name "Ž
            ' name".
            If dtLijekovi.Rows(I)("F10_DATUM_ZAPRIMANJA") <> "" AndAlso dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" Then
                dtLijekovi.Rows(I)("DOCNIJA") = DateDiff(DateInterval.Day, CDate(dtLijekovi.Rows(I)("F10_DATUM_ZAPRIMANJA")), CDate(dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA")))
                dtLijekovi.Rows(I)("NazivLoc") = "Ž " & dtLijekovi.Rows(I)("NazivLoc")
            ElseIf dtLijekovi.Rows(I)("F09_DATUM_D") <> "" AndAlso dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" Then
                dtLijekovi.Rows(I)("DOCNIJA") = DateDiff(DateInterval.Day, CDate(dtLijekovi.Rows(I)("F09_DATUM_D")), CDate(dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA")))
                dtLijekovi.Rows(I)("NazivLoc") = "Z " & dtLijekovi.Rows(I)("NazivLoc")
            ElseIf dtLijekovi.Rows(I)("F05_DATUM_DOC") <> "" AndAlso dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" Then
                dtLijekovi.Rows(I)("DOCNIJA") = DateDiff(DateInterval.Day, CDate(dtLijekovi.Rows(I)("F05_DATUM_DOC")), CDate(dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA")))
                dtLijekovi.Rows(I)("NazivLoc") = "P " & dtLijekovi.Rows(I)("NazivLoc")
            End If

            ' A present F14 date adds a leading C. If delivery is on or before that date, the
            ' delay is cleared to 0 and N is added in front, giving for example "NCŽ name".
            If dtLijekovi.Rows(I)("F14_DATUM_DOC") <> "" Then
                dtLijekovi.Rows(I)("NazivLoc") = "C" & dtLijekovi.Rows(I)("NazivLoc")


                If dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" AndAlso dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <= CDate(dtLijekovi.Rows(I)("F14_DATUM_DOC")) Then
                    dtLijekovi.Rows(I)("DOCNIJA") = 0
                    dtLijekovi.Rows(I)("NazivLoc") = "N" & dtLijekovi.Rows(I)("NazivLoc")
                End If
            End If


            ' OPOMENA counts days to delivery from F09 receipt, or failing that from F12 receipt;
            ' negative results are clamped to 0 below.
            If dtLijekovi.Rows(I)("F09_DATUM_ZAPRIMANJA") <> "" AndAlso dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" Then
                dtLijekovi.Rows(I)("OPOMENA") = DateDiff(DateInterval.Day, CDate(dtLijekovi.Rows(I)("F09_DATUM_ZAPRIMANJA")), CDate(dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA")))
            ElseIf dtLijekovi.Rows(I)("F12_DATUM_PRIJEMA") <> "" AndAlso dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" Then
                dtLijekovi.Rows(I)("OPOMENA") = DateDiff(DateInterval.Day, CDate(dtLijekovi.Rows(I)("F12_DATUM_PRIJEMA")), CDate(dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA")))
            End If


            ' Dates are reformatted to short form only after all DateDiff calls for the row,
            ' because those calls parse the original strings.
            If dtLijekovi.Rows(I)("F12_DATUM_PRIJEMA") <> "" Then
                dtLijekovi.Rows(I)("F12_DATUM_PRIJEMA") = FormatDateTime(dtLijekovi.Rows(I)("F12_DATUM_PRIJEMA"), DateFormat.ShortDate)
            End If
            If dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") <> "" Then
                dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA") = FormatDateTime(dtLijekovi.Rows(I)("F12_DATUM_DOSTAVA"), DateFormat.ShortDate)
            End If
            If dtLijekovi.Rows(I)("F05_DATUM_DOC") <> "" Then
                dtLijekovi.Rows(I)("F05_DATUM_DOC") = FormatDateTime(dtLijekovi.Rows(I)("F05_DATUM_DOC"), DateFormat.ShortDate)
            End If

            If dtLijekovi.Rows(I)("OPOMENA") < 0 Then
                dtLijekovi.Rows(I)("OPOMENA") = 0
            End If

            If dtLijekovi.Rows(I)("F10_DATUM_ZAPRIMANJA") <> "" Then
                dtLijekovi.Rows(I)("F10_DATUM_ZAPRIMANJA") = FormatDateTime(dtLijekovi.Rows(I)("F10_DATUM_ZAPRIMANJA"), DateFormat.ShortDate)
            End If
            If dtLijekovi.Rows(I)("F14_DATUM_DOC") <> "" Then
                dtLijekovi.Rows(I)("F14_DATUM_DOC") = FormatDateTime(dtLijekovi.Rows(I)("F14_DATUM_DOC"), DateFormat.ShortDate)
            End If
        Next I
        ' Commits the in-memory edits before the DataView filter reads the rows.
        dtLijekovi.AcceptChanges()

        Dim dvLijekovi As New DataView(dtLijekovi)
        Dim myFilter As String = ""
        If chkFilter.Checked Then
            ' With the checkbox on, only contracts with a positive delay are listed.
            myFilter = " DOCNIJA>0 "
        End If
        If myFilter <> "" Then
            dvLijekovi.RowFilter = myFilter
        End If
        For I = 0 To dvLijekovi.Count - 1
            lstStavka = New ListViewItem
            ' Column 0 holds TenderID, which Modify converts to the contract id; the Tag keeps
            ' ProjectID.
            lstStavka.Text = dvLijekovi(I)("TenderID")
            lstStavka.Tag = dvLijekovi(I)("ProjectID")
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("ProjectShortName")))

            ' Columns 2 and 3 show Z_BROJ and Z_DATUM when a Z number exists, and otherwise fall
            ' back to ID_BROJ and ID_DATUM.
            If NullToPrazno(dvLijekovi(I)("Z_BROJ")) = "" Then
                lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("ID_BROJ")))
                lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("ID_DATUM")))
            Else
                lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("Z_BROJ")))
                lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("Z_DATUM")))
            End If

            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("WBCode")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("NazivLoc")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("Z_NACIN")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("PartnerName")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("GradNaziv")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("Z_STATUS")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("F12_DATUM_PRIJEMA")))
            lstStavka.SubItems.Add(NullToPrazno(dvLijekovi(I)("F12_DATUM_DOSTAVA")))
            ' Columns 12 to 14 are the delay, warning days and interest; LV_ColumnClick sorts them
            ' as numbers.
            lstStavka.SubItems.Add(FormatNumber(NullToNula(dvLijekovi(I)("DOCNIJA")), 0))
            lstStavka.SubItems.Add(dvLijekovi(I)("OPOMENA"))
            lstStavka.SubItems.Add(FormatNumber(NullToNula(dvLijekovi(I)("F16_KAMATA")), 2))


            ' Rows that have a Z_DATUM are drawn in bold.
            If NullToPrazno(dvLijekovi(I)("Z_DATUM")) = "" Then
                lstStavka.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Else
                lstStavka.Font = New Font("Tahoma", 8, FontStyle.Bold)
            End If

            LV.Items.Add(lstStavka)
            ItemCount += 1

        Next I

        dtLijekovi.Dispose()
        dvLijekovi.Dispose()
        dtIzvod.Dispose()

        ' Clears any selection carried over, so Modify acts only on a row the user picks after the
        ' reload.
        If LV.Items.Count > 0 Then
            LV.SelectedItems.Clear()
        End If
        Me.Text = myTitle & " (" & CStr(ItemCount) & ")"
        LV.ListViewItemSorter = lvwColumnSorter
        LV.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills the project combo: first an "all projects" entry with ID "%", then the projects
    ''' returned for the current user by the ProjectsFilter stored procedure.
    ''' </summary>
    Private Sub PopulateCBOFilter()
        Dim rstData As SqlClient.SqlDataReader
        Dim prmTemp As SqlClient.SqlParameter
        Dim cmdTemp As SqlClient.SqlCommand
        Dim NewComboItem As clsComboHolder

        cboFilter.Items.Clear()

        NewComboItem = New clsComboHolder
        NewComboItem.ID = "%"
        NewComboItem.Naziv = ""
        cboFilter.Items.Add(NewComboItem)

        cmdTemp = New SqlClient.SqlCommand
        cmdTemp.CommandText = "ProjectsFilter"
        cmdTemp.Connection = AppGetDB()
        cmdTemp.CommandType = CommandType.StoredProcedure
        prmTemp = New SqlClient.SqlParameter
        prmTemp.ParameterName = "@UserID"
        prmTemp.SqlDbType = SqlDbType.Int
        prmTemp.Value = UserStuff.CurrentUser.UserID
        cmdTemp.Parameters.Add(prmTemp)
        rstData = cmdTemp.ExecuteReader()
        ' Disposing the command leaves the open reader usable; the reader is closed after the
        ' loop.
        cmdTemp.Dispose()

        Do While rstData.Read
            NewComboItem = New clsComboHolder
            NewComboItem.ID = rstData("ProjectID")
            NewComboItem.Naziv = NullToPrazno(rstData("ProjectShortName"))
            cboFilter.Items.Add(NewComboItem)
        Loop
        rstData.Close()
    End Sub
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        PopulateLV()
    End Sub

    Private Sub cmdModify_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    ''' <summary>
    ''' This handler and the text-change handlers below reload the list on each change, so each
    ''' keystroke runs the queries again.
    ''' </summary>
    Private Sub cboFilter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFilter.SelectedIndexChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfBroj_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfBroj.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfGodina_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfGodina.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfNaziv_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfNaziv.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfNacin_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfNacin.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfZagadjivac_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfZagadjivac.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfStatus_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfStatus.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub txfLokacija_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txfLokacija.TextChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub LV_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' TenderID and columns 12 to 14 sort as numbers, and columns 3, 10 and 11 sort as dates.
        ' Any other column takes its type from the Tag of that subitem in the first row.
        If eventArgs.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf eventArgs.Column = 12 Or eventArgs.Column = 13 Or eventArgs.Column = 14 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf eventArgs.Column = 10 Or eventArgs.Column = 11 Or eventArgs.Column = 3 Then
            lvwColumnSorter.SetType = "Datum"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = CStr(LV.Items(0).SubItems(eventArgs.Column).Tag)
        End If
        ' Clicking the current sort column flips the order; clicking a new column sorts it
        ' ascending.
        If eventArgs.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = SortOrder.Descending Then
                lvwColumnSorter.Order = SortOrder.Ascending
            Else
                lvwColumnSorter.Order = SortOrder.Descending
            End If
        Else
            lvwColumnSorter.SortColumn = eventArgs.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If
        LV.Sort()
        ' After sorting, the top row is selected and scrolled into view.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Opens the selected contract. The method text in column 6 decides the form: three values go
    ''' to the polluter contract form, and all others go to the packaging form.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If LV.SelectedItems(0).SubItems(6).Text = "Ispusti" Or LV.SelectedItems(0).SubItems(6).Text = "Asfaltne baze" Or LV.SelectedItems(0).SubItems(6).Text = "Površinske emisije" Then
            Try
                ' Closes any open instance first, so the form is reopened for the new id; an error
                ' from Close is ignored.
                UgovoriKupcizagadjivaci.Close()
            Catch ex As Exception

            End Try
            ' GmyID is set before Show, and the id comes from the TenderID text in column 0; the
            ' form opens as an MDI child of MainForm.
            UgovoriKupcizagadjivaci.GmyID = CInt(LV.SelectedItems(0).Text)
            UgovoriKupcizagadjivaci.MdiParent = MainForm
            UgovoriKupcizagadjivaci.Show()
            UgovoriKupcizagadjivaci.BringToFront()
        Else
            Try
                UgovoriKupciAmbalaza.Close()
            Catch ex As Exception

            End Try
            UgovoriKupciAmbalaza.GmyID = CInt(LV.SelectedItems(0).Text)
            UgovoriKupciAmbalaza.MdiParent = MainForm
            UgovoriKupciAmbalaza.Show()
            UgovoriKupciAmbalaza.BringToFront()

        End If

    End Sub

    Private Sub chkFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilter.CheckedChanged
        If myLoading Then Exit Sub
        PopulateLV()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report is built from the current caption, including the row count, and the ListView
        ' as shown, so it prints the filtered and sorted rows.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub
End Class
