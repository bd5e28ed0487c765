' Builds a per-partner balance report for a given date. One SQL query sums debit minus credit for
' each partner, tender and account. The rows are then reshaped, filtered and numbered in memory
' and handed to the report's dataset. Everything happens in the constructor, so every option must
' be passed at construction. BezKonta hides the detail bands, MakniSaUkupnimSaldomNula chooses
' which rows or partners are dropped, and a non-empty PartnerID narrows the query and hides the
' footer; a second grouping by account fills up to twenty fixed label pairs as a recapitulation.
Partial Public Class rptx_IOSFZOl
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' For MakniSaUkupnimSaldomNula, 0 keeps every row and any positive value drops rows whose
    ''' balance rounds to zero. A value of 1 then also drops partners whose total is not above
    ''' 2.9999, while 2 keeps only partners whose rows net to zero. BezKonta = 1 hides the detail
    ''' bands, and any other value leaves the layout unchanged.
    ''' </summary>
    Public Sub New(ByVal StanjeNaDan As Date, ByVal MakniSaUkupnimSaldomNula As Short, Optional ByVal BezKonta As Short = 0, Optional ByVal PartnerID As String = "")

        '  This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim SQL As String
        Dim cmdMain As SqlClient.SqlCommand
        Dim prmStanjeNaDan As SqlClient.SqlParameter

        Dim data As New System.Data.DataTable
        Dim vStanjeNaDan As String
        Dim i As Integer
        Dim j As Integer

        ' The short date text uses the current culture and only feeds label captions; the query
        ' gets the date as a typed parameter instead.
        vStanjeNaDan = FormatDateTime(StanjeNaDan, DateFormat.ShortDate)
        i = 0
        j = 0
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' BROJ starts as an empty string so the column exists for the numbering step further down.
        ' STANJE is debit minus credit summed over ledger entries dated up to and including the
        ' given date, and the GROUP BY yields one row per tender, partner and account combination.
        SQL = "SET NOCOUNT ON SELECT '' AS BROJ, dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.PartnerID, "
        SQL = SQL & " dbo.tblPartners.PartnerName AS P_NAZIV, dbo.tblPartners.PartnerAddress AS P_ADRESA, dbo.tblPartners.PartnerZip AS P_ZIP,  "
        SQL = SQL & " dbo.tblGradovi.GradNaziv AS P_GRAD, dbo.tblDrzave.DrzavaNaziv AS P_DRZAVA, "
        SQL = SQL & " dbo.tblPartners.PartnerPhone AS P_TEL, dbo.tblPartners.PartnerFax AS P_FAX, "
        SQL = SQL & " ISNULL(dbo.tblTenderiKupci.Z_BROJ,'') AS BROJ_RJESENJA, "
        SQL = SQL & " dbo.tblKonta.Konto AS KONTO,  "
        SQL = SQL & " dbo.tblTenderiKupci.NazivLoc AS OPIS, "
        SQL = SQL & " SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS STANJE "
        SQL = SQL & " FROM dbo.tblKonta INNER JOIN "
        SQL = SQL & " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO INNER JOIN "
        SQL = SQL & " dbo.tblDrzave INNER JOIN "
        SQL = SQL & " dbo.tblGradovi ON dbo.tblDrzave.DrzavaID = dbo.tblGradovi.DrzavaID INNER JOIN "
        SQL = SQL & " dbo.tblTenderiKupci INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID ON dbo.tblGradovi.GradID = dbo.tblPartners.PartnerCityID ON  "
        SQL = SQL & " dbo.tblGkMaster.UgovorID = dbo.tblTenderiKupci.TenderID "
        ' Only accounts with KontoTypeID 1 enter the sums.
        SQL = SQL & " WHERE (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.DATDOK <= @StanjeNaDan) "
        ' The filter applies to the ledger entry's PartnerID, and the matching parameter is added
        ' below under the same condition, so the two checks must change together.
        If PartnerID <> "" Then
            SQL = SQL & " AND dbo.tblGKMaster.PartnerID=@PartnerID "
        End If
        SQL = SQL & " GROUP BY dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblPartners.PartnerZip, dbo.tblGradovi.GradNaziv,  " & vbNewLine
        SQL = SQL & " dbo.tblDrzave.DrzavaNaziv, dbo.tblPartners.PartnerPhone, dbo.tblPartners.PartnerFax, dbo.tblKonta.Konto, dbo.tblTenderiKupci.NazivLoc, ISNULL(dbo.tblTenderiKupci.Z_BROJ,'') "
        ' Rows arrive ordered by partner name, which lets the numbering loop below see each
        ' partner's rows next to each other.
        SQL = SQL & " ORDER BY dbo.tblPartners.PartnerName, dbo.tblTenderiKupci.NazivLoc, dbo.tblKonta.Konto "

        cmdMain = New SqlClient.SqlCommand(SQL, AppGetDB())
        cmdMain.CommandType = CommandType.Text
        ' SqlDbType.Date sends only the date part, so any time of day in StanjeNaDan is dropped
        ' before the comparison with DATDOK.
        prmStanjeNaDan = New SqlClient.SqlParameter("@StanjeNaDan", SqlDbType.Date)
        prmStanjeNaDan.Value = StanjeNaDan
        cmdMain.Parameters.Add(prmStanjeNaDan)
        If PartnerID <> "" Then
            cmdMain.Parameters.AddWithValue("@PartnerID", PartnerID)
        End If

        Dim da As New SqlClient.SqlDataAdapter(cmdMain)
        ' Fill opens the connection itself if it is closed and returns it to that state
        ' afterwards.
        da.Fill(data)
        da.Dispose()

        '-------------------------------------------------------------------------------
        i = data.Rows.Count - 1
        ' Each row's P_ZIP becomes "zip city, country" and OPIS gets the decision number appended
        ' after a space, so the report shows these two combined columns. Because Z_BROJ is turned
        ' into an empty string when null, such a row's OPIS ends in a trailing space.
        Do While i >= 0
            data.Rows(i).Item("P_ZIP") = data.Rows(i).Item("P_ZIP") & " " & data.Rows(i).Item("P_GRAD") & ", " & data.Rows(i).Item("P_DRZAVA")
            data.Rows(i).Item("OPIS") = data.Rows(i).Item("OPIS") & " " & data.Rows(i).Item("BROJ_RJESENJA")
            i = i - 1
        Loop
        data.AcceptChanges()

        '-------------------------------------------------------------------------------
        'Makni sve note des
        '-------------------------------------------------------------------------------
        If BezKonta = 1 Then
            ' With BezKonta = 1 the group header, detail and two group footers are hidden and
            ' GroupFooter1 no longer forces a page break, so the remaining bands print one after
            ' another.
            Me.GroupHeader1.Visible = False
            Me.Detail.Visible = False
            Me.GroupFooter2.Visible = False
            Me.GroupFooter3.Visible = False
            Me.GroupFooter1.PageBreak = DevExpress.XtraReports.UI.PageBreak.None
        End If

        '-------------------------------------------------------------------------------
        If MakniSaUkupnimSaldomNula > 0 Then
            ' The loop walks backwards so RemoveAt never shifts rows not yet visited. Balances
            ' with an absolute value below 0.0049 print as 0.00 at two decimals and are dropped:
            ' 0.004 goes, while 0.005 stays.
            For i = data.Rows.Count - 1 To 0 Step -1
                If Math.Abs(data.Rows(i).Item("STANJE")) < 0.0049D Then
                    data.Rows.RemoveAt(i)
                End If
            Next
            data.AcceptChanges()
        End If

        If MakniSaUkupnimSaldomNula = 1 Then
            Dim dsHelperP As New DataSetHelper
            Dim dtP As New System.Data.DataTable
            ' Partner totals are computed from the rows left after the zero filter. Any partner
            ' whose total is not greater than 2.9999 loses all its rows, so one with rows of 5.00
            ' and -3.00 (total 2.00) disappears, as does every partner with a negative total.
            dtP = dsHelperP.SelectGroupByInto("DT3", data, "PartnerID,SUM(STANJE) STANJE3", "", "PartnerID")
            dtP.AcceptChanges()
            For j = 0 To dtP.Rows.Count - 1
                ' Backwards iteration again keeps RemoveAt from skipping rows; each partner total
                ' is checked against every remaining row.
                For i = data.Rows.Count - 1 To 0 Step -1
                    If data.Rows(i).Item("PartnerID") = dtP.Rows(j).Item("PartnerID") AndAlso Not dtP.Rows(j).Item("STANJE3") > 2.9999D Then
                        data.Rows.RemoveAt(i)
                    End If
                Next
            Next
            data.AcceptChanges()
            dtP.Dispose()
        End If

        If MakniSaUkupnimSaldomNula = 2 Then
            Dim dsHelperP2 As New DataSetHelper
            Dim dtP2 As New System.Data.DataTable
            dtP2 = dsHelperP2.SelectGroupByInto("DT3", data, "PartnerID,SUM(STANJE) STANJE3", "", "PartnerID")
            dtP2.AcceptChanges()
            ' This mode keeps only partners whose remaining rows net to zero. Rows of 100.00 and
            ' -100.00 give a total of 0 and stay, while a partner totalling 0.01 is removed
            ' entirely.
            For i = data.Rows.Count - 1 To 0 Step -1
                For j = dtP2.Rows.Count - 1 To 0 Step -1
                    If data.Rows(i).Item("PartnerID") = dtP2.Rows(j).Item("PartnerID") Then
                        If Math.Abs(dtP2.Rows(j).Item("STANJE3")) >= 0.0049D Then
                            data.Rows.RemoveAt(i)
                            ' After RemoveAt, index i points at a different row or past the end,
                            ' so the inner loop must stop before comparing again.
                            Exit For
                        End If
                    End If
                Next
            Next
            data.AcceptChanges()
            dtP2.Dispose()
        End If

        '-------------------------------------------------------------------------------
        'Sredjujem brojevi
        '-------------------------------------------------------------------------------
        Dim nBr As Integer
        Dim sBr As String
        Dim nPartner As Integer
        nBr = 0
        sBr = ""
        nPartner = 0
        ' nPartner starts at 0, so the first row opens number 001 unless its PartnerID is 0.
        ' Numbers are handed out after all filtering, so only printed partners consume them.
        For i = 0 To data.Rows.Count - 1
            If data.Rows(i).Item("PartnerID") <> nPartner Then
                nBr = nBr + 1
                ' PadLeft pads to three digits but never truncates, so a thousandth partner gets
                ' "1000". For example, every row of the third partner gets "01-08-39-003-".
                sBr = nBr.ToString.PadLeft(3, "0")
            End If
            data.Rows(i).Item("BROJ") = "01-08-39-" & sBr & "-"
            nPartner = data.Rows(i).Item("PartnerID")
        Next
        data.AcceptChanges()

        '-------------------------------------------------------------------------------
        Me.DS_IZVJESTAJIX1.Tables.Clear()
        ' A copy is added because data is disposed at the end of this constructor. It goes in under the
        ' report's DataMember, which its bindings name.
        data.TableName = "DTIOSFZO"
        Me.DS_IZVJESTAJIX1.Tables.Add(data.Copy)
        ' The [DATUM] placeholders in the label texts are replaced once here; a label lacking the
        ' placeholder keeps its text unchanged.
        Me.lblGore.Text = Me.lblGore.Text.Replace("[DATUM]", vStanjeNaDan)
        Me.lblDole.Text = Me.lblDole.Text.Replace("[DATUM]", vStanjeNaDan)
        Me.lblStanje.Text = "Stanje " & vStanjeNaDan
        Me.lblRekapitulacija.Text = "REKAPITULACIJA PO KONTIMA na " & vStanjeNaDan
        ' All twenty recapitulation pairs start hidden, and the loop below shows one pair for each
        ' account total.
        Me.lblKonto1.Visible = False
        Me.fldKonto1.Visible = False
        Me.lblKonto2.Visible = False
        Me.fldKonto2.Visible = False
        Me.lblKonto3.Visible = False
        Me.fldKonto3.Visible = False
        Me.lblKonto4.Visible = False
        Me.fldKonto4.Visible = False
        Me.lblKonto5.Visible = False
        Me.fldKonto5.Visible = False
        Me.lblKonto6.Visible = False
        Me.fldKonto6.Visible = False
        Me.lblKonto7.Visible = False
        Me.fldKonto7.Visible = False
        Me.lblKonto8.Visible = False
        Me.fldKonto8.Visible = False
        Me.lblKonto9.Visible = False
        Me.fldKonto9.Visible = False
        Me.lblKonto10.Visible = False
        Me.fldKonto10.Visible = False
        Me.lblKonto11.Visible = False
        Me.fldKonto11.Visible = False
        Me.lblKonto12.Visible = False
        Me.fldKonto12.Visible = False
        Me.lblKonto13.Visible = False
        Me.fldKonto13.Visible = False
        Me.lblKonto14.Visible = False
        Me.fldKonto14.Visible = False
        Me.lblKonto15.Visible = False
        Me.fldKonto15.Visible = False
        Me.lblKonto16.Visible = False
        Me.fldKonto16.Visible = False
        Me.lblKonto17.Visible = False
        Me.fldKonto17.Visible = False
        Me.lblKonto18.Visible = False
        Me.fldKonto18.Visible = False
        Me.lblKonto19.Visible = False
        Me.fldKonto19.Visible = False
        Me.lblKonto20.Visible = False
        Me.fldKonto20.Visible = False

        Dim dsHelper As New DataSetHelper
        Dim dtK As New System.Data.DataTable
        ' Account totals come from the already filtered rows, so the recapitulation matches the
        ' rows the report prints.
        dtK = dsHelper.SelectGroupByInto("DT2", data, "KONTO,SUM(STANJE) STANJE2", "", "KONTO")
        With New DataView(dtK)
            .Sort = "KONTO"
            dtK.Dispose()
            dtK = .Table
            dtK.AcceptChanges()
            .Dispose()
        End With

        ' Slots map by position, so row 0 fills lblKonto1 and fldKonto1. Accounts past the
        ' twentieth match no Case and are not shown. FormatNumber prints two decimals with the
        ' culture's digit grouping.
        For i = 0 To dtK.Rows.Count - 1
            Select Case i + 1
                Case 1
                    Me.lblKonto1.Visible = True
                    Me.fldKonto1.Visible = True
                    Me.lblKonto1.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto1.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 2
                    Me.lblKonto2.Visible = True
                    Me.fldKonto2.Visible = True
                    Me.lblKonto2.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto2.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 3
                    Me.lblKonto3.Visible = True
                    Me.fldKonto3.Visible = True
                    Me.lblKonto3.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto3.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 4
                    Me.lblKonto4.Visible = True
                    Me.fldKonto4.Visible = True
                    Me.lblKonto4.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto4.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 5
                    Me.lblKonto5.Visible = True
                    Me.fldKonto5.Visible = True
                    Me.lblKonto5.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto5.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 6
                    Me.lblKonto6.Visible = True
                    Me.fldKonto6.Visible = True
                    Me.lblKonto6.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto6.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 7
                    Me.lblKonto7.Visible = True
                    Me.fldKonto7.Visible = True
                    Me.lblKonto7.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto7.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 8
                    Me.lblKonto8.Visible = True
                    Me.fldKonto8.Visible = True
                    Me.lblKonto8.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto8.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 9
                    Me.lblKonto9.Visible = True
                    Me.fldKonto9.Visible = True
                    Me.lblKonto9.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto9.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 10
                    Me.lblKonto10.Visible = True
                    Me.fldKonto10.Visible = True
                    Me.lblKonto10.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto10.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 11
                    Me.lblKonto11.Visible = True
                    Me.fldKonto11.Visible = True
                    Me.lblKonto11.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto11.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 12
                    Me.lblKonto12.Visible = True
                    Me.fldKonto12.Visible = True
                    Me.lblKonto12.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto12.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 13
                    Me.lblKonto13.Visible = True
                    Me.fldKonto13.Visible = True
                    Me.lblKonto13.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto13.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 14
                    Me.lblKonto14.Visible = True
                    Me.fldKonto14.Visible = True
                    Me.lblKonto14.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto14.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 15
                    Me.lblKonto15.Visible = True
                    Me.fldKonto15.Visible = True
                    Me.lblKonto15.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto15.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 16
                    Me.lblKonto16.Visible = True
                    Me.fldKonto16.Visible = True
                    Me.lblKonto16.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto16.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 17
                    Me.lblKonto17.Visible = True
                    Me.fldKonto17.Visible = True
                    Me.lblKonto17.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto17.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 18
                    Me.lblKonto18.Visible = True
                    Me.fldKonto18.Visible = True
                    Me.lblKonto18.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto18.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 19
                    Me.lblKonto19.Visible = True
                    Me.fldKonto19.Visible = True
                    Me.lblKonto19.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto19.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
                Case 20
                    Me.lblKonto20.Visible = True
                    Me.fldKonto20.Visible = True
                    Me.lblKonto20.Text = dtK.Rows(i).Item("KONTO")
                    Me.fldKonto20.Text = FormatNumber(dtK.Rows(i).Item("STANJE2"), 2)
            End Select
        Next

        '-------------------------------------------------------------------------------
        data.Dispose()
        dtK.Dispose()
        ' A run for a single partner hides the report footer.
        If PartnerID <> "" Then
            Me.ReportFooter.Visible = False
        End If
        Me.lblDirektor.Text = MojaFirma.Director
    End Sub
End Class
