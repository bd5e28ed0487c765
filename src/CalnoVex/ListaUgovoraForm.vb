' Lets the user choose tenders, a date range, a currency and a report mode, then builds a DataSet
' with one of three SQL queries and passes it to OpenReport. On load, the captions are set first,
' then the two combos are filled, then the dates are defaulted, and finally the saved settings are
' restored. Selecting a project or toggling cbUgovori refills the tender list. Printing saves
' every setting as one tagged string under "PS_TenderiUgovori", which Load_PS reads back by
' position on the next load. Printing then queries, reshapes the rows per mode and opens the
' report.
Imports System.Data.SqlClient

Public Class ListaUgovoraForm

    Private Sub ListaUgovoraForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This order matters: the combos must be filled before Load_PS can match saved IDs against
        ' their items. Defaults must run before Load_PS so that restored dates overwrite the
        ' computed ones.
        Resursi()
        PopulateCBOProject()
        PopulateCBOValuta()
        Defaults()
        Load_PS()
    End Sub

    Private Sub Resursi()
        Me.Text = JeziciStuff.LoadRes(120, -1) & _
                  "/" & _
                  JeziciStuff.LoadRes(121, -1)
        ' Making cmdExit the CancelButton means pressing Esc runs cmdExit_Click, so Sviraj is
        ' played on that path too.
        Me.CancelButton = cmdExit
        cbUgovori.Text = JeziciStuff.LoadRes(121, -1)
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        ColumnHeader1.Text = JeziciStuff.LoadRes(118, -1)
        ColumnHeader2.Text = "WB Code"
        ColumnHeader5.Text = JeziciStuff.LoadRes(71, -1)
        '' kontrole
        lblOdDat.Text = JeziciStuff.LoadRes(223, -1) & _
                        ":"
        lblDoDat.Text = JeziciStuff.LoadRes(224, -1) & _
                        ":"
        lblProjekat.Text = JeziciStuff.LoadRes(53, -1) & _
                           ":"
        lblValuta.Text = JeziciStuff.LoadRes(240, -1) & _
                         ":"
        rbUgovoreno.Text = JeziciStuff.LoadRes(168, -1)
        rbFond.Text = "Fond"
        rbFondIzvori.Text = "Fond/" & JeziciStuff.LoadRes(28, -1)
        rbIzvoriFond.Text = JeziciStuff.LoadRes(28, -1) & _
                            "/Fond"
        rbBilten.Text = JeziciStuff.LoadRes(789, -1)

        ' When ABSIznos is zero, the two source-split modes are hidden. Their SQL joins
        ' tblTenderiPosto and tblIzvori, which the other modes do not use.
        If SinglesStuff.MojaFirma.ABSIznos = 0 Then
            rbFondIzvori.Visible = False
            rbIzvoriFond.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills only empty date boxes, so Printaj can call it again without overwriting what the user
    ''' typed.
    ''' </summary>
    Private Sub Defaults()
        Dim cmdM As SqlCommand
        Dim MinDat As Date
        Dim objMin As Object
        Dim strSQL As String

        ' The From date defaults to the earliest non-empty Received in tblTenderi. If the table
        ' has no such row, MIN returns DBNull and the box stays empty for the fallback below.
        If txtOdDat.Text = "" Then
            strSQL = "SELECT MIN(Received) AS MMIN FROM dbo.tblTenderi " & _
                     "WHERE ISNULL(Received,N'')<>N''"
            cmdM = New SqlCommand(strSQL, AppGetDB)
            cmdM.CommandType = CommandType.Text
            objMin = cmdM.ExecuteScalar
            cmdM.Dispose()
            If objMin IsNot Nothing AndAlso Not IsDBNull(objMin) Then
                MinDat = CDate(objMin)
                txtOdDat.Text = FormatDateTime(MinDat, DateFormat.ShortDate)
            End If
        End If

        If txtOdDat.Text = "" Then
            ' Fallback is January 1 of the current year, built as a "01-01-" string and parsed by
            ' CDate using the current culture.
            txtOdDat.Text = FormatDateTime(CDate("01-01-" & Year(Now)), DateFormat.ShortDate)
        End If

        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    ''' <summary>
    ''' Reads back the string Printaj saves, taking fields 1 to 7 in the same order Printaj writes
    ''' them. With no saved string, the defaults set earlier stay in place.
    ''' </summary>
    Private Sub Load_PS()
        Dim strPS As String = LoadPS("PS_TenderiUgovori")
        Dim strTemp As String
        Dim linoa As Integer

        If strPS = "" Then Exit Sub

        strTemp = ""
        strTemp = ParsePS(1, strPS)
        ' Any value other than "0" checks the box. If this changes the check state, CheckedChanged
        ' refills LV before field 7 is applied below.
        If strTemp = "0" Then
            cbUgovori.Checked = False
        Else
            cbUgovori.Checked = True
        End If

        strTemp = ParsePS(2, strPS)
        ' The saved project ID is matched against the combo items. On a match,
        ' SelectedIndexChanged refills LV. With no match, the "all" entry selected by
        ' PopulateCBOProject remains.
        For linoa = 0 To Me.cboProjekat.Items.Count - 1
            If strTemp = cboProjekat.Items(linoa).ID Then
                cboProjekat.SelectedIndex = linoa
                Exit For
            End If
        Next

        strTemp = ParsePS(3, strPS)
        ' The saved dates are copied as raw text, replacing the defaults from Defaults.
        txtOdDat.Text = strTemp

        strTemp = ParsePS(4, strPS)
        txtDoDat.Text = strTemp

        strTemp = ParsePS(5, strPS)
        For linoa = 0 To cboValuta.Items.Count - 1
            If strTemp = cboValuta.Items(linoa).ID Then
                cboValuta.SelectedIndex = linoa
                Exit For
            End If
        Next

        strTemp = ParsePS(6, strPS)
        ' A value outside 0 to 4 leaves whichever radio button was already checked.
        If strTemp = "0" Then
            rbUgovoreno.Checked = True
        ElseIf strTemp = "1" Then
            rbFond.Checked = True
        ElseIf strTemp = "2" Then
            rbFondIzvori.Checked = True
        ElseIf strTemp = "3" Then
            rbIzvoriFond.Checked = True
        ElseIf strTemp = "4" Then
            rbBilten.Checked = True
        End If

        strTemp = ParsePS(7, strPS)
        ' Both the list and each ID are wrapped in commas so only whole IDs match. For example,
        ' saved "3,12" becomes ",3,12,". Item "12" finds ",12,", while item "1" looks for ",1,"
        ' and is unchecked.
        strTemp = "," & strTemp & ","
        ' This must run after the project and checkbox restores above, because those can refill LV
        ' and reset every item to checked.
        For linoa = 0 To LV.Items.Count - 1
            If strTemp.IndexOf("," & LV.Items(linoa).Text & ",") <> -1 Then
                LV.Items(linoa).Checked = True
            Else
                LV.Items(linoa).Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' The first entry uses ID "%", which PopulateLV passes to a LIKE filter, so it matches every
    ''' project. A real ProjectID contains no wildcard and so matches only itself.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim cmdC As SqlCommand
        Dim hold As clsComboHolder
        Dim rtb As SqlDataReader

        Cursor.Current = Cursors.WaitCursor

        cboProjekat.Items.Clear()
        hold = New clsComboHolder
        hold.ID = "%"
        hold.Naziv = JeziciStuff.LoadRes(183, -1)
        cboProjekat.Items.Add(hold)

        cmdC = New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
        cmdC.CommandType = CommandType.Text
        rtb = cmdC.ExecuteReader
        cmdC.Dispose()

        Do While rtb.Read
            hold = New clsComboHolder
            hold.ID = CType(rtb("ProjectID"), String)
            hold.Naziv = NullToPrazno(rtb("ProjectShortName"))
            cboProjekat.Items.Add(hold)
        Loop
        rtb.Close()

        ' Setting index 0 fires cboProjekat_SelectedIndexChanged, so LV is first filled here
        ' during load.
        cboProjekat.SelectedIndex = 0
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the company's own currency first, then every ValutaID from GetValute, using the ID as
    ''' both value and caption.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        Dim tblC As DataTable
        Dim hold As clsComboHolder
        Dim linoa As Short

        Cursor.Current = Cursors.WaitCursor

        cboValuta.Items.Clear()
        tblC = New DataTable
        tblC = GetValute()

        hold = New clsComboHolder
        ' Index 0 is the home currency. Printaj sends "XXX" for @Valuta instead of this ID
        ' whenever index 0 is selected.
        hold.ID = SinglesStuff.MojaFirma.Currency
        hold.Naziv = "<" & SinglesStuff.MojaFirma.Currency & ">"
        cboValuta.Items.Add(hold)

        For linoa = 0 To CShort(tblC.Rows.Count - 1)
            hold = New clsComboHolder
            hold.ID = CType(tblC.Rows(linoa)("ValutaID"), String)
            hold.Naziv = CType(tblC.Rows(linoa)("ValutaID"), String)
            cboValuta.Items.Add(hold)
        Next
        tblC.Dispose()
        ' The Count check always passes because the home-currency item was just added, so index 0
        ' is always selected.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the tender checklist from the selected project, keeping only signed tenders when
    ''' cbUgovori is checked. This clears any checks the user made.
    ''' </summary>
    Private Sub PopulateLV()
        Dim cmdN As SqlCommand
        Dim rstN As SqlDataReader
        Dim lvItem As ListViewItem
        Dim strSQL As String

        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        strSQL = ""
        strSQL = "SELECT TenderID, WBCode, ProjectID, NazivEng, NazivLoc "
        strSQL = strSQL & "FROM dbo.tblTenderi "
        If cbUgovori.Checked Then
            ' A tender counts as signed when SignedOn is neither NULL nor empty. This matches the
            ' way Defaults tests Received.
            strSQL = strSQL & "WHERE ISNULL(SignedOn,N'')<>N'' "
            strSQL = strSQL & "AND CAST(ProjectID as nvarchar) LIKE @ProjectID"
        Else
            strSQL = strSQL & "WHERE CAST(ProjectID as nvarchar) LIKE @ProjectID"
        End If

        cmdN = New SqlCommand(strSQL, AppGetDB)
        cmdN.CommandType = CommandType.Text
        ' The selected item's ID is "%" for all projects or a single ProjectID. The cast to
        ' nvarchar lets numeric IDs be compared with LIKE.
        cmdN.Parameters.Add("@ProjectID", SqlDbType.NVarChar, 30).Value = cboProjekat.SelectedItem.ID
        rstN = cmdN.ExecuteReader
        cmdN.Dispose()
        LV.Items.Clear()
        Do While rstN.Read
            lvItem = New ListViewItem
            lvItem.Text = CType(rstN("TenderID"), String)
            lvItem.SubItems.Add(NullToPrazno(rstN("WBCODE")))
            ' Only the exact value "English" selects NazivEng; every other language shows
            ' NazivLoc.
            If UserStuff.CurrentUser.Language = "English" Then
                lvItem.SubItems.Add(NullToPrazno(rstN("NazivEng")))
            Else
                lvItem.SubItems.Add(NullToPrazno(rstN("NazivLoc")))
            End If
            ' New items start checked, so by default the report covers every listed tender.
            lvItem.Checked = True
            LV.Items.Add(lvItem)
        Loop
        rstN.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub cboProjekat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProjekat.SelectedIndexChanged
        Call PopulateLV()
    End Sub

    Private Sub cbUgovori_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUgovori.CheckedChanged
        PopulateLV()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Printaj()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking any column header inverts each item's check. This acts as a quick select-all or
    ''' select-none toggle.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        Dim linoa As Integer

        For linoa = 0 To LV.Items.Count - 1
            LV.Items(linoa).Checked = Not LV.Items(linoa).Checked
        Next
    End Sub

    ''' <summary>
    ''' Saves the settings, then runs the query for the chosen mode with the checked tender IDs and
    ''' date range. It adjusts the rows and opens either the TenderiUgovori or Bilten report.
    ''' </summary>
    Private Sub Printaj()
        Dim cmdP As SqlCommand
        Dim parP As SqlParameter
        Dim y As Integer
        Dim x As Integer
        Dim RelatedID As String = ""
        Dim strSQL As String
        Dim strPS As String = ""
        Dim strDetail As String = ""
        Dim CheckUgovoreno As Integer = 0
        Dim CheckFond As Integer = 0
        Dim ds As DataSet

        ' Returning early when nothing is checked also keeps the Substring below from running on
        ' an empty string.
        If LV.CheckedItems.Count = 0 Then Exit Sub

        ' Fills any date box the user cleared, so the saved settings and the @OdDat/@DoDat
        ' parameters are never empty.
        Call Defaults()

        '' spasimo prije nego krenemo
        ds = New DataSet
        Cursor.Current = Cursors.WaitCursor

        For y = 0 To LV.CheckedItems.Count - 1
            RelatedID = RelatedID & LV.CheckedItems(y).Text & ","
        Next
        ' Drops the trailing comma. For example, checked IDs 5 and 9 build "5,9," and become
        ' "5,9".
        RelatedID = RelatedID.Substring(0, RelatedID.Length - 1)

        ' Each value is followed by its position tag <1> to <7>, in the same order Load_PS reads
        ' them. The mode is stored as 0 to 4, matching the radio buttons.
        If Not cbUgovori.Checked Then strPS = "<0>0<1>" Else strPS = "<0>1<1>"
        strPS = strPS & cboProjekat.SelectedItem.ID & "<2>"
        strPS = strPS & txtOdDat.Text & "<3>"
        strPS = strPS & txtDoDat.Text & "<4>"
        strPS = strPS & cboValuta.SelectedItem.ID & "<5>"
        If rbUgovoreno.Checked Then
            strPS = strPS & "0<6>"
        ElseIf rbFond.Checked Then
            strPS = strPS & "1<6>"
        ElseIf rbFondIzvori.Checked Then
            strPS = strPS & "2<6>"
        ElseIf rbIzvoriFond.Checked Then
            strPS = strPS & "3<6>"
        ElseIf rbBilten.Checked Then
            strPS = strPS & "4<6>"
        End If
        strPS = strPS & RelatedID & "<7>"
        SavePS("PS_TenderiUgovori", strPS)

        If rbFondIzvori.Checked Or rbIzvoriFond.Checked Then
            ' Produces one row per source record in tblTenderiPosto. Plan maps to PLACENO and
            ' Posto to UGOVORENO, both converted by VratiKurs_fn at the Received date. FAKTURIRANO
            ' is fixed at 0. Columns use the same aliases as the default query so one report
            ' layout fits both.
            strSQL = "SELECT     CAST(dbo.tblTenderi.TenderID AS nvarchar(256)) AS SUPER, dbo.tblProjects.ProjectShortName, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, " & _
                     "                      dbo.tblTenderi.NazivLoc, dbo.tblTenderi.Received, 0 AS FAKTURIRANO, dbo.tblIzvori.IzvorID AS SignedOn, dbo.tblIzvori.IzvorNazivEng AS DETAIL, " & _
                     "                      dbo.tblIzvori.IzvorNazivLoc, dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.Received, ISNULL(dbo.tblTenderiPosto.[Plan], 0)) AS PLACENO, " & _
                     "                      dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.Received, ISNULL(dbo.tblTenderiPosto.Posto, 0)) AS UGOVORENO, 1 AS BROJ, dbo.tblTenderi.TenderID, " & _
                     "                      dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.Received, ISNULL(dbo.tblTenderi.PL_FOND, 0)) AS FOND, dbo.tblTenderi.TMPCurrentStatus " & _
                     " FROM         dbo.tblTenderi INNER JOIN " & _
                     "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & _
                     "                      dbo.fn_SplitInputValues(@NIZTENDERA) fn_SplitInputValues ON dbo.tblTenderi.TenderID = fn_SplitInputValues.OrderID INNER JOIN " & _
                     "                      dbo.tblTenderiPosto ON dbo.tblTenderi.TenderID = dbo.tblTenderiPosto.TenderID INNER JOIN " & _
                     "                      dbo.tblIzvori ON dbo.tblTenderiPosto.IzvorID = dbo.tblIzvori.IzvorID "
            ' The date range filters on Received unless cbUgovori is checked, in which case it
            ' filters on SignedOn. The same rule is repeated in all three queries.
            If Not cbUgovori.Checked Then
                strSQL = strSQL & " WHERE     (dbo.tblTenderi.Received BETWEEN @OdDat AND @DoDat) "
            Else
                strSQL = strSQL & " WHERE     (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) "
            End If

        ElseIf rbBilten.Checked Then
            ' The Bilten query returns descriptive columns and pictures with no amounts, so it
            ' takes no @Valuta parameter.
            strSQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.ProjectID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.OpisLoc, " & _
                     "                      dbo.tblTenderi.OpisEng, dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameEng, dbo.tblProjects.ProjectLongNameLoc, " & _
                     "                      dbo.tblTenderi.Slika, dbo.tblTenderi.Slika2 " & _
                     " FROM         dbo.tblTenderi INNER JOIN " & _
                     "                      dbo.fn_SplitInputValues(@NIZTENDERA) fn_SplitInputValues ON dbo.tblTenderi.TenderID = fn_SplitInputValues.OrderID INNER JOIN " & _
                     "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID "
            If Not cbUgovori.Checked Then
                strSQL = strSQL & " WHERE     (dbo.tblTenderi.Received BETWEEN @OdDat AND @DoDat) "
            Else
                strSQL = strSQL & " WHERE     (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) "
            End If
            strSQL = strSQL & " ORDER BY dbo.tblTenderi.TenderID "
        Else
            ' SUPER is the partner name. The payments and invoices functions are LEFT joined over
            ' the same currency and date range, so tenders without payments or invoices still
            ' appear with 0 amounts.
            strSQL = "SELECT dbo.tblPartners.PartnerName AS SUPER, dbo.tblProjects.ProjectShortName, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, " & _
                     " dbo.tblTenderi.NazivLoc, dbo.tblTenderi.Received, ISNULL(Tenderi_Fakture_Valuta_Datum_fn.FAKTURIRANO, 0) AS FAKTURIRANO, " & _
                     " Tenderi_Placanja_Valuta_Datum_Izvor_fn.IzvorID AS SignedOn, Tenderi_Placanja_Valuta_Datum_Izvor_fn.IzvorNazivEng AS DETAIL, " & _
                     " Tenderi_Placanja_Valuta_Datum_Izvor_fn.IzvorNazivLoc, ISNULL(Tenderi_Placanja_Valuta_Datum_Izvor_fn.PLACENO, 0) AS PLACENO, " & _
                     " dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.Received, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0)) AS UGOVORENO, " & _
                     " 1 AS BROJ, dbo.tblTenderi.TenderID, dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.Received, ISNULL(dbo.tblTenderi.PL_FOND, 0)) AS FOND, " & _
                     " dbo.tblTenderi.OpisLoc, dbo.tblTenderi.OpisEng "
            strSQL = strSQL & " FROM          dbo.tblTenderi INNER JOIN "
            strSQL = strSQL & " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
            strSQL = strSQL & " dbo.fn_SplitInputValues(@NIZTENDERA) fn_SplitInputValues ON dbo.tblTenderi.TenderID = fn_SplitInputValues.OrderID INNER JOIN "
            strSQL = strSQL & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN "
            strSQL = strSQL & " dbo.Tenderi_Placanja_Valuta_Datum_Izvor_fn(@Valuta, @OdDat, @DoDat) Tenderi_Placanja_Valuta_Datum_Izvor_fn ON " & _
                              " dbo.tblTenderi.TenderID = Tenderi_Placanja_Valuta_Datum_Izvor_fn.UgovorID LEFT OUTER JOIN "
            strSQL = strSQL & " dbo.Tenderi_Fakture_Valuta_Datum_fn(@Valuta, @OdDat, @DoDat) Tenderi_Fakture_Valuta_Datum_fn ON " & _
                              " dbo.tblTenderi.TenderID = Tenderi_Fakture_Valuta_Datum_fn.UgovorID "
            If Not cbUgovori.Checked Then
                strSQL = strSQL & " WHERE     (dbo.tblTenderi.Received BETWEEN @OdDat AND @DoDat) "
            Else
                strSQL = strSQL & " WHERE     (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) "
            End If

        End If

        cmdP = New SqlCommand(strSQL, AppGetDB)
        cmdP.CommandType = CommandType.Text
        ' Only the Bilten query lacks @Valuta, so the parameter is added for every other mode.
        If Not rbBilten.Checked Then
            parP = New SqlParameter("@Valuta", SqlDbType.NVarChar, 6)
            If cboValuta.SelectedIndex = 0 Then
                parP.Value = "XXX"
            Else
                parP.Value = cboValuta.SelectedItem.ID
            End If
            cmdP.Parameters.Add(parP)
        End If
        parP = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' Dates are passed as the text in the boxes, and conversion to SmallDateTime happens when
        ' the command runs.
        parP.Value = txtOdDat.Text
        cmdP.Parameters.Add(parP)
        parP = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parP.Value = txtDoDat.Text
        cmdP.Parameters.Add(parP)
        ' The whole checked-ID list travels in this one parameter, sent as nvarchar(max).
        parP = New SqlParameter("@NIZTENDERA", SqlDbType.NVarChar, -1)
        parP.Value = RelatedID
        cmdP.Parameters.Add(parP)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(cmdP)
        da.Fill(ds)
        cmdP.Dispose()
        da.Dispose()

        ' The non-Bilten rows are rewritten so the report can read fixed columns whatever the mode
        ' and language.
        If Not rbBilten.Checked Then
            For y = 0 To ds.Tables(0).Rows.Count - 1
                If UserStuff.CurrentUser.Language = "English" Then
                    If Not rbUgovoreno.Checked Then
                        ds.Tables(0).Rows(y).Item("SUPER") = ds.Tables(0).Rows(y).Item("SUPER") & " - " & _
                                                             ds.Tables(0).Rows(y).Item("NazivEng")
                    End If
                Else
                    If Not rbUgovoreno.Checked Then
                        ds.Tables(0).Rows(y).Item("SUPER") = ds.Tables(0).Rows(y).Item("SUPER") & " - " & _
                                                             ds.Tables(0).Rows(y).Item("NazivLoc")

                    End If
                    ' For non-English users, the local names overwrite the Eng and DETAIL columns,
                    ' so the report only needs to read those columns.
                    ds.Tables(0).Rows(y).Item("NazivEng") = ds.Tables(0).Rows(y).Item("NazivLoc")
                    ds.Tables(0).Rows(y).Item("DETAIL") = ds.Tables(0).Rows(y).Item("IzvorNazivLoc")
                End If

                ''fond
                If rbFond.Checked Then
                    ds.Tables(0).Rows(y).Item("UGOVORENO") = ds.Tables(0).Rows(y).Item("FOND")
                    CheckFond = 1
                ElseIf rbFondIzvori.Checked Or rbIzvoriFond.Checked Then
                    CheckFond = 2
                End If

                ' Counts rows sharing this row's TenderID, including itself, so the result is at
                ' least 1. The payment join can repeat a tender once per payment source.
                CheckUgovoreno = 0
                For x = 0 To ds.Tables(0).Rows.Count - 1
                    If ds.Tables(0).Rows(y).Item("TenderID") = ds.Tables(0).Rows(x).Item("TenderID") Then
                        CheckUgovoreno = CheckUgovoreno + 1
                    End If
                Next

                If CheckUgovoreno = 0 Then CheckUgovoreno = 1
                ' Dividing spreads the tender-level amounts over its repeated rows so that report
                ' totals add up. For example, a contract of 900 on 3 rows becomes 300 per row. The
                ' source-split modes skip this because their amounts are already per source.
                If rbUgovoreno.Checked Or rbFond.Checked Then
                    ds.Tables(0).Rows(y).Item("UGOVORENO") = ds.Tables(0).Rows(y).Item("UGOVORENO") / CheckUgovoreno
                    ds.Tables(0).Rows(y).Item("FAKTURIRANO") = ds.Tables(0).Rows(y).Item("FAKTURIRANO") / CheckUgovoreno
                End If

                If rbFondIzvori.Checked Or rbIzvoriFond.Checked Then
                    ' IzvoriFond swaps SUPER and DETAIL so rows group by source instead of by
                    ' tender. It then prefixes the resource text looked up by TMPCurrentStatus.
                    ' FondIzvori instead appends that text to the tender.
                    If rbIzvoriFond.Checked Then
                        strDetail = ds.Tables(0).Rows(y).Item("SUPER")
                        ds.Tables(0).Rows(y).Item("SUPER") = ds.Tables(0).Rows(y).Item("DETAIL")
                        ds.Tables(0).Rows(y).Item("DETAIL") = strDetail
                        ds.Tables(0).Rows(y).Item("SUPER") = JeziciStuff.LoadRes(ds.Tables(0).Rows(y).Item("TMPCurrentStatus"), -1) & " - " & ds.Tables(0).Rows(y).Item("SUPER")
                    Else
                        ds.Tables(0).Rows(y).Item("SUPER") = ds.Tables(0).Rows(y).Item("SUPER") & " - " & JeziciStuff.LoadRes(ds.Tables(0).Rows(y).Item("TMPCurrentStatus"), -1)
                    End If
                End If
            Next

            ' na kraju sredjujemo i popunjavamo report
            OpenReport("TenderiUgovori", ds, _
                        cboValuta.Text, _
                        cbUgovori.Checked, _
                        txtOdDat.Text, _
                        txtDoDat.Text, _
                        CheckFond, _
                        "", _
                        "", _
                        "", _
                        "", _
                        "", _
                        "")
            ds.Dispose()
        Else

            ' The Bilten report receives the two date strings in the positions where
            ' TenderiUgovori receives the currency caption and the cbUgovori flag.
            OpenReport("Bilten", ds, _
                        txtOdDat.Text, _
                        txtDoDat.Text, _
                        "", _
                        "", _
                        "", _
                        "", _
                        "", _
                        "", _
                        "", _
                        "", _
                        "")
            ds.Dispose()
        End If

    End Sub

End Class
