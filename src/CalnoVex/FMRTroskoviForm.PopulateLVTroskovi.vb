Imports System.Data.SqlClient

Partial Public Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the window title by MyPosiljalac, then fills the button, column header and label
    ''' captions from LoadRes, so the form reads in the current language. For "Troskovi" the title
    ''' set here is replaced whenever PopulateLVTroskovi runs, because that method writes resource
    ''' 537 again with the row count appended.
    ''' </summary>
    Private Sub Resursi()
        Select Case MyPosiljalac
            Case "Troskovi"
                Me.Text = LoadRes(537, -1) 'Izveštaj troškovi
            Case "Fakture"
                Me.Text = LoadRes(674, -1) 'Izlazne Fakture-pregled
                ' The transaction filter is hidden in the invoice view.
                lbfTransakcija.Visible = False
                Me.txfTrans.Visible = False
        End Select
        ' With cmdExit as the CancelButton, pressing Escape anywhere on the form clicks cmdExit.
        Me.CancelButton = Me.cmdExit
        Me.cmdModify.Text = LoadRes(42, 0) 'Modifikuj
        Me.cmdExit.Text = LoadRes(22, 0) 'Izlaz
        Me.cmdPrint.Text = LoadRes(44, 0) 'Stampaj
        Me.cmdPovrat.Text = LoadRes(132, 0) 'Reset
        ' The first header is the literal "ID" rather than a resource, so it reads the same in
        ' every language.
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader2.Text = LoadRes(122, -1) 'VN
        Me.ColumnHeader3.Text = LoadRes(84, -1) 'Nalog
        Me.ColumnHeader4.Text = LoadRes(135, -1) 'Konto
        Me.ColumnHeader5.Text = LoadRes(85, -1) 'Partner
        Me.ColumnHeader6.Text = LoadRes(86, -1) 'Dokument
        Me.ColumnHeader7.Text = LoadRes(87, -1) 'Datum dok
        Me.ColumnHeader8.Text = LoadRes(90, -1) 'Opis
        Me.ColumnHeader9.Text = LoadRes(88, -1) 'Duguje
        Me.ColumnHeader10.Text = LoadRes(89, -1) 'Potrazuje
        Me.ColumnHeader11.Text = LoadRes(91, -1) 'Opis Eng
        Me.ColumnHeader12.Text = LoadRes(94, -1) 'Transakcija
        Me.ColumnHeader13.Text = LoadRes(93, -1) 'Izvor
        Me.ColumnHeader14.Text = LoadRes(98, -1) 'Ugovor
        Me.ColumnHeader15.Text = LoadRes(95, -1) 'Vrsta troška
        Me.ColumnHeader16.Text = LoadRes(96, -1) 'Aktivost
        Me.ColumnHeader17.Text = LoadRes(53, -1) 'Projekat
        ' Also a literal, naming the two values the SOE column can show.
        Me.ColumnHeader18.Text = "SOE/SS"
        Me.ColumnHeader19.Text = LoadRes(540, -1) 'obrj
        ' Uses the same resource as ColumnHeader11 with " (Eng)" appended. This matches the last
        ' column, which is filled from OpisEng whatever the user's language.
        Me.ColumnHeader20.Text = LoadRes(91, -1) & " (Eng)" 'Opis Eng

        ' Each label caption is its resource text with a colon appended. The ID label is the one
        ' fixed string.
        Me.lblID.Text = "ID:"
        Me.lblVN.Text = LoadRes(122, -1) & ":"
        Me.lblNalog.Text = LoadRes(84, -1) & ":"
        Me.lblKonto.Text = LoadRes(85, -1) & ":"
        Me.lblPartner.Text = LoadRes(86, -1) & ":"
        Me.lblDok.Text = LoadRes(87, -1) & ":"
        Me.lblDuguje.Text = LoadRes(88, -1) & ":"
        Me.lblPotrazuje.Text = LoadRes(89, -1) & ":"
        Me.lblOpis.Text = LoadRes(91, -1) & ":"
        ' Shares resource 91 with lblOpis and is told apart from it only by the " (Eng):" suffix.
        Me.lblOpisEng.Text = LoadRes(91, -1) & " (Eng):"
        Me.lblIzvor.Text = LoadRes(93, -1) & ":"
        Me.lblTransakcija.Text = LoadRes(94, -1) & ":"
        Me.lblTrosak.Text = LoadRes(95, -1) & ":"
        Me.lblAktivnost.Text = LoadRes(96, -1) & ":"
        Me.lblUgovor.Text = LoadRes(98, -1) & ":"
        Me.lblProject.Text = LoadRes(53, -1) & ":"
        Me.lblObrJed.Text = LoadRes(539, -1) & ":"

        ' These captions reuse the resource numbers of the matching edit labels above, so a
        ' translation change shows in both places. The unit caption is the exception: it uses 540
        ' where lblObrJed uses 539.
        Me.lbfVN.Text = LoadRes(122, -1) & ":"
        Me.lbfNalog.Text = LoadRes(84, -1) & ":"
        Me.lbfPartner.Text = LoadRes(86, -1) & ":"
        Me.lbfIzvor.Text = LoadRes(93, -1) & ":"
        Me.lbfTransakcija.Text = LoadRes(94, -1) & ":"
        Me.lbfTrosak.Text = LoadRes(95, -1) & ":"
        Me.lbfAktivnost.Text = LoadRes(96, -1) & ":"
        Me.lbfUgovor.Text = LoadRes(98, -1) & ":"
        Me.lbfProjekat.Text = LoadRes(53, -1) & ":"

        ' Captions for the date range boxes that DefaultDates fills and PopulateLVTroskovi reads
        ' into @OdDat and @DoDat.
        Me.lbfOdDat.Text = LoadRes(223, -1) & ":"
        Me.lbfDoDat.Text = LoadRes(224, -1) & ":"
        Me.lbfKonto.Text = LoadRes(85, -1) & ":"
        Me.lbfObrJed.Text = LoadRes(540, -1) & ":"

        ' With TabStop set to False, the Tab key passes over these labels and moves between the
        ' input boxes without stopping on them.
        Me.lblIzvor.TabStop = False
        Me.lblTransakcija.TabStop = False
        Me.lblTrosak.TabStop = False
        Me.lblAktivnost.TabStop = False
        Me.lblUgovor.TabStop = False
        Me.lblProject.TabStop = False

        ' The same applies to these filter captions.
        Me.lbfPartner.TabStop = False
        Me.lbfKonto.TabStop = False
        Me.lbfTrosak.TabStop = False
        Me.lbfAktivnost.TabStop = False
        Me.lbfObrJed.TabStop = False
    End Sub
    ''' <summary>
    ''' Only an FI value of exactly 1 changes anything. Any other value leaves the buttons visible
    ''' and MyReadOnly as it was. Save also checks MyReadOnly and returns without doing anything
    ''' while it is True, so setting the flag here blocks saving even apart from the hidden buttons.
    ''' </summary>
    Private Sub UserRights()
        ' FI = 1 makes the form read-only and hides the modify and reset buttons.
        If UserStuff.CurrentUser.FI = 1 Then
            MyReadOnly = True
            Me.cmdModify.Visible = False
            Me.cmdPovrat.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Resursi and PopulateLV both switch on this value. Anything other than "Troskovi" or
    ''' "Fakture" leaves the title unchanged and loads nothing.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub
    ''' <summary>
    ''' Fills the two date filter boxes with the earliest and latest DATDOK in tblGKMaster, so the
    ''' first search spans every document date. The two queries run one after the other, and each
    ''' reader is closed before the next command is created.
    ''' </summary>
    Private Sub DefaultDates()
        Dim SQLString As String = ""
        ' MIN over an empty table returns one row holding NULL, so this fallback stays in place.
        Dim MyDate As Date = CDate("1/1/2000")
        ' An aggregate with no GROUP BY returns exactly one row, so the loop below runs once.
        SQLString = "SELECT MIN(DATDOK) AS MYDATE " & _
                    "FROM dbo.tblGKMaster"

        Dim TCO As New SqlCommand()
        TCO.Connection = AppGetDB()
        TCO.CommandType = CommandType.Text
        TCO.CommandText = SQLString
        Dim TREADER As SqlDataReader = TCO.ExecuteReader()
        TCO.Dispose()
        Do While TREADER.Read
            ' A NULL result leaves the 1/1/2000 fallback in place.
            If Not IsDBNull(TREADER("MYDATE")) Then
                MyDate = TREADER("MYDATE")
            End If
        Loop
        TREADER.Close()
        ' CDate in PopulateLVTroskovi reads this back using the same current culture, so the short
        ' date format round-trips.
        Me.txfOdDat.Text = FormatDateTime(MyDate, DateFormat.ShortDate)
        ' Fallback for the upper bound when MAX is NULL.
        MyDate = Now()
        ' Follows the same pattern as the MIN query, but here a NULL result falls back to the
        ' current date and time.
        SQLString = "SELECT MAX(DATDOK) AS MYDATE " & _
                    "FROM dbo.tblGKMaster"

        Dim TCO1 As New SqlCommand()
        TCO1.Connection = AppGetDB()
        TCO1.CommandType = CommandType.Text
        TCO1.CommandText = SQLString
        Dim TREADER1 As SqlDataReader = TCO1.ExecuteReader()
        TCO1.Dispose()
        Do While TREADER1.Read
            If Not IsDBNull(TREADER1("MYDATE")) Then
                MyDate = TREADER1("MYDATE")
            End If
        Loop
        TREADER1.Close()
        ' On an empty table the boxes end up showing 1/1/2000 and today, both in the current
        ' culture's short date format.
        txfDoDat.Text = FormatDateTime(MyDate, DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Dispatches on MyPosiljalac. PopulateLVTroskovi clears LV before it adds rows, so calling
    ''' this again replaces the list rather than adding to it.
    ''' </summary>
    Private Sub PopulateLV()
        Select Case MyPosiljalac
            Case "Troskovi"
                PopulateLVTroskovi()
            Case "Fakture"
                PopulateLVFakture()
        End Select
    End Sub

    Private Function InParametri(ByVal Prefiks As String, ByVal Vrednosti As String, ByVal Lista As List(Of SqlParameter)) As String
        Dim Delovi() As String = Vrednosti.Split(","c)
        Dim Imena As String = ""
        ' Split always yields at least one piece, and every caller passes non-empty text. So the
        ' returned list, and the IN clause built from it, is never empty.
        For j As Integer = 0 To Delovi.Length - 1
            If Imena <> "" Then Imena &= ","
            Imena &= Prefiks & j
            Lista.Add(New SqlParameter(Prefiks & j, Delovi(j).Trim()))
        Next
        Return Imena
    End Function

    ''' <summary>
    ''' Clears LV, then reads the date range and every filter box. It builds a single SELECT over
    ''' tblGkMaster and its lookup tables and adds one list row per result, in DATDOK order. User
    ''' input reaches the query only as parameter values: only fixed text and generated parameter
    ''' names are joined into the SQL string.
    ''' </summary>
    Private Sub PopulateLVTroskovi()
        Dim SQLString As String = ""
        Dim MyTD As String = ""
        Dim OdDat As Date
        Dim DoDat As Date
        ' Used when a date box is blank. Both values fall inside the SmallDateTime range used for
        ' @OdDat and @DoDat. A non-empty box that CDate cannot parse throws.
        OdDat = CDate("1/1/1995")
        DoDat = CDate("1/1/2059")
        LV.Items.Clear()

        Dim KontoString As String = ""
        Dim MyArray() As String
        Dim StringList As String = ""
        ' Collects the IN-list parameters of every filter, including the account filter, so that
        ' all of them can be added to the command in one call.
        Dim InParams As New List(Of SqlParameter)
        If Me.txfOdDat.Text <> "" Then
            OdDat = CDate(Me.txfOdDat.Text)
        End If
        If Me.txfDoDat.Text <> "" Then
            DoDat = CDate(Me.txfDoDat.Text)
        End If


        ' Builds @Konto0, @Konto1, ... in the same way as InParametri, but the pieces are not
        ' trimmed.
        If Me.txfKonto.Text <> "" Then
            ' For example, "100, 200" gives @Konto0 = "100" and @Konto1 = " 200", keeping the
            ' leading space.
            MyArray = Me.txfKonto.Text.Split(CType(",", Char))
            Dim i As Integer
            For i = 0 To MyArray.Length - 1
                If KontoString = "" Then
                    KontoString = "@Konto" & i
                Else
                    KontoString = KontoString + ",@Konto" & i
                End If
                InParams.Add(New SqlParameter("@Konto" & i, MyArray(i).ToString))

            Next
        End If


        'GKSTUFF
        SQLString = "SELECT     dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID, CAST(dbo.tblGkMaster.NALOG AS nvarchar) AS NALOG, dbo.tblGkMaster.DATNALOG, dbo.tblGkMaster.KONTO,  " & vbCrLf
        SQLString &= "                      dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblGkMaster.PartnerID, ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, dbo.tblGkMaster.DOK,  " & vbCrLf
        SQLString &= "                      dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE, dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.OPISENG,  " & vbCrLf
        SQLString &= "                      CAST(dbo.tblGkMaster.TRANS AS nvarchar) AS TRANS, dbo.tblGkMaster.IzvorID, dbo.tblIzvori.IzvorNazivEng, ISNULL(dbo.tblIzvori.IzvorNazivLoc, N'')  " & vbCrLf
        SQLString &= "                      AS IzvorNazivLoc, dbo.tblGkMaster.UgovorID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, ISNULL(dbo.tblTenderi.NazivLoc, N'') AS NazivLoc,  " & vbCrLf
        SQLString &= "                      dbo.tblGkMaster.TrosakID, dbo.tblTroskovi.TrosakNazivENG, ISNULL(dbo.tblTroskovi.TrosakNazivLOC, N'') AS TrosakNazivLOC, dbo.tblGkMaster.AktivnostID,  " & vbCrLf
        SQLString &= "                      dbo.tblAktivnostiSub.SubAktivnostNazivENG, ISNULL(dbo.tblAktivnostiSub.SubAktivnostNazivLOC, N'') AS SubAktivnostNazivLOC,  " & vbCrLf
        SQLString &= "                      CAST(dbo.tblGkMaster.ProjectID AS nvarchar) AS ProjectID, dbo.tblGkMaster.SOE, dbo.tblGkMaster.ObrJedID, dbo.tblObrJedinice.ObrJedLoc,  " & vbCrLf
        SQLString &= "                      dbo.tblObrJedinice.ObrJedEng, dbo.tblGkMaster.OPISENG " & vbCrLf
        SQLString &= "FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto LEFT OUTER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID LEFT OUTER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID LEFT OUTER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbCrLf
        SQLString &= "                      dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        ' Only rows with Knjizeno = 1 and an account type of 3 or 4 are listed. The INNER JOIN to
        ' tblKonta drops entries whose KONTO has no account row. The other lookups are LEFT OUTER
        ' joins, so missing names show blank instead of removing the row.
        SQLString &= "WHERE     (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblKonta.KontoTypeID = 3 OR " & vbCrLf
        SQLString &= "                      dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) " & vbCrLf

        ' Each filled box adds one AND ... IN (...) clause. A row must therefore match every
        ' filled box, and it may match any value within one box. For example, VN "2" and Partner
        ' "5,9" add "VNID IN (@VN0)" and "PartnerID IN (@Partner0,@Partner1)".
        If Me.txfVN.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.VNID IN (" + InParametri("@VN", Me.txfVN.Text, InParams) + ") "
        End If
        If Me.txfNalog.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.NALOG IN (" + InParametri("@Nalog", Me.txfNalog.Text, InParams) + ") "
        End If
        If Me.txfPartner.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.PartnerID IN (" + InParametri("@Partner", Me.txfPartner.Text, InParams) + ") "
        End If
        If Me.txfTrans.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.TRANS IN (" + InParametri("@Trans", Me.txfTrans.Text, InParams) + ") "
        End If
        If Me.txfIzvor.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.IzvorID IN (" + InParametri("@Izvor", Me.txfIzvor.Text, InParams) + ") "
        End If
        If Me.txfUgovor.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.UgovorID IN (" + InParametri("@Ugovor", Me.txfUgovor.Text, InParams) + ") "
        End If
        If Me.txfTrosak.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.TrosakID IN (" + InParametri("@Trosak", Me.txfTrosak.Text, InParams) + ") "
        End If
        If Me.txfAktivnost.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.AktivnostID IN (" + InParametri("@Aktivnost", Me.txfAktivnost.Text, InParams) + ") "
        End If
        If Me.txfProjekat.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.ProjectID IN (" + InParametri("@Projekat", Me.txfProjekat.Text, InParams) + ") "
        End If
        ' The account filter uses the names already built into KontoString instead of calling
        ' InParametri.
        If Me.txfKonto.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.KONTO IN (" + KontoString + ") "
        End If
        If Me.txfObrJed.Text <> "" Then
            SQLString = SQLString + " AND dbo.tblGkMaster.ObrJedID IN (" + InParametri("@ObrJed", Me.txfObrJed.Text, InParams) + ") "
        End If
        ' Every filter clause ends with a space and the WHERE line ends with a line break, so
        ' ORDER BY is always separated from the text before it.
        SQLString = SQLString + "ORDER BY dbo.tblGkMaster.DATDOK  " & vbCrLf
        CO = New SqlCommand(SQLString, AppGetDB)
        CO.CommandType = CommandType.Text

        Dim PARAM As SqlParameter
        PARAM = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        PARAM.Value = OdDat
        CO.Parameters.Add(PARAM)

        PARAM = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        PARAM.Value = DoDat
        CO.Parameters.Add(PARAM)
        ' Parameters are matched by name, not position, so the order in InParams does not matter.
        ' Each name appears exactly once in SQLString.
        CO.Parameters.AddRange(InParams.ToArray())

        ' The wait cursor stays on while the query runs and the rows are added. It is set back to
        ' the default once the reader is closed.
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim READER As SqlDataReader = CO.ExecuteReader
        Dim LvItem As ListViewItem

        ' Subitems are added in the same order as ColumnHeader1 to ColumnHeader20. Adding,
        ' removing or reordering one shifts every later column.
        Do While READER.Read
            LvItem = New ListViewItem
            LvItem.Text = READER("ID")
            LvItem.SubItems.Add(READER("VNID"))
            ' The "Broj" and "Datum" tags mark numeric and date cells. RepopulateItem sets the
            ' same tags at the same positions, so a refreshed row keeps them.
            LvItem.SubItems.Add(READER("NALOG")).Tag = "Broj"
            LvItem.SubItems.Add(READER("DATNALOG")).Tag = "Datum"

            ' MyTD is reused for each composite cell and is reassigned at the start of each one,
            ' so no text carries over from one column to the next.
            MyTD = NullToPrazno(READER("KONTO"))
            ' Only the exact value "English" selects the English name columns. Any other language
            ' uses the local ones.
            If UserStuff.CurrentUser.Language = "English" Then
                MyTD = MyTD + " - " + NullToPrazno(READER("KontoEng"))
            Else
                MyTD = MyTD + " - " + NullToPrazno(READER("KontoLoc"))
            End If
            LvItem.SubItems.Add(MyTD)

            ' An ID of 0 is shown blank but keeps the " - name" suffix. The same applies to the
            ' source, cost type, activity and unit columns.
            MyTD = NullToPrazno(READER("PartnerID"))
            If MyTD = "0" Then
                MyTD = ""
            End If
            MyTD = MyTD + " - " + NullToPrazno(READER("PartnerName"))
            LvItem.SubItems.Add(MyTD)
            LvItem.SubItems.Add(NullToPrazno(READER("DOK")))
            LvItem.SubItems.Add(NullToPrazno(READER("DATDOK"))).Tag = "Datum"
            ' NULL amounts show as 0.00, formatted to two decimals.
            LvItem.SubItems.Add(FormatNumber(NullToNula(READER("DUGUJE")), 2)).Tag = "Broj"
            LvItem.SubItems.Add(FormatNumber(NullToNula(READER("POTRAZUJE")), 2)).Tag = "Broj"
            If UserStuff.CurrentUser.Language = "English" Then
                LvItem.SubItems.Add(NullToPrazno(READER("OPISENG")))
            Else
                LvItem.SubItems.Add(NullToPrazno(READER("OPISLOC")))
            End If
            ' TRANS arrives as text because of the cast. A NULL transaction shows as 0 through
            ' NullToNula.
            LvItem.SubItems.Add(NullToNula(READER("TRANS")))

            MyTD = NullToPrazno(READER("IzvorID"))
            If MyTD = "0" Then
                MyTD = ""
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                MyTD = MyTD + " - " + NullToPrazno(READER("IzvorNazivEng"))
            Else
                MyTD = MyTD + " - " + NullToPrazno(READER("IzvorNazivLoc"))
            End If
            LvItem.SubItems.Add(MyTD)

            ' A contract ID of 0 shows only the name. Any other ID shows "ID - WBCode - name".
            MyTD = NullToPrazno(READER("UgovorID"))
            If MyTD = "0" Then
                MyTD = ""
            Else
                MyTD = MyTD + " - " + NullToPrazno(READER("WBCODE")) + " - "
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                MyTD = MyTD + NullToPrazno(READER("NazivEng"))
            Else
                MyTD = MyTD + NullToPrazno(READER("NazivLoc"))
            End If
            LvItem.SubItems.Add(MyTD)

            MyTD = NullToPrazno(READER("TrosakID"))
            If MyTD = "0" Then
                MyTD = ""
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                MyTD = MyTD + " - " + NullToPrazno(READER("TrosakNazivEng"))
            Else
                MyTD = MyTD + " - " + NullToPrazno(READER("TrosakNazivLoc"))
            End If
            LvItem.SubItems.Add(MyTD)

            MyTD = NullToPrazno(READER("AktivnostID"))
            If MyTD = "0" Then
                MyTD = ""
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                MyTD = MyTD + " - " + NullToPrazno(READER("SubAktivnostNazivEng"))
            Else
                MyTD = MyTD + " - " + NullToPrazno(READER("SubAktivnostNazivLoc"))
            End If
            LvItem.SubItems.Add(MyTD)



            ' ProjectID is also text because of the cast, and a NULL project shows blank.
            LvItem.SubItems.Add(NullToPrazno(READER("ProjectID")))
            ' 0, including NULL, shows "SOE". Any other value shows "SS".
            If NullToNula(READER("SOE")) = 0 Then
                ' Here each row's own SOE value decides the text, so rows in one list can show
                ' different values.
                LvItem.SubItems.Add("SOE")
            Else
                LvItem.SubItems.Add("SS")
            End If

            MyTD = NullToPrazno(READER("ObrJedID"))
            If MyTD = "0" Then
                MyTD = ""
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                MyTD = MyTD + " - " + NullToPrazno(READER("ObrJedEng"))
            Else
                MyTD = MyTD + " - " + NullToPrazno(READER("ObrJedLoc"))
            End If
            LvItem.SubItems.Add(MyTD)
            ' Filled from OPISENG whatever the user's language, matching the " (Eng)" header set
            ' in Resursi.
            LvItem.SubItems.Add(NullToPrazno(READER("OpisEng")))



            ' Rows are appended in reader order, which is the DATDOK order set by the query.
            Me.LV.Items.Add(LvItem)

        Loop
        READER.Close()
        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' The title always uses resource 537, the cost report title, followed by the row count,
        ' e.g. "(42)".
        Me.Text = LoadRes(537, -1) & " (" & Me.LV.Items.Count & ")"
        ' Selects the first row only when the query returned something.
        If Me.LV.Items.Count > 0 Then
            ' Only the first row is selected. Unlike in RepopulateItem, it is neither focused nor
            ' scrolled into view here.
            Me.LV.Items(0).Selected = True
        End If

    End Sub
End Class
