' Builds two report datasets for this wizard form and opens them with OpenReport. ROEE loads
' tblTenderiKupci rows with category 'EE' and then fills placeholder columns row by row, including
' per-RazredID sums from tblTenderiKupciEE. ROKT loads 'Kese' rows, adds producer names through
' Get_OdKoga and replaces empty texts with "-". Both methods read filters from cboGodina and
' cboPolugodiste, fill one DataSet through a data adapter and then run one or more extra queries
' per loaded row. Each calls AcceptChanges before handing the DataSet to OpenReport.
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CalnoVex.Utils
Imports CalnoVex.modFunkcije
Imports CalnoVex.modDatabase
Imports DevExpress.PivotGrid

Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    '-------------------------------------------
    Private Sub ROEE()
        ' ROEE selects VRSTA = 1 rows of category 'EE', reshapes each row in memory and opens
        ' "Ambalaza_ROEE". It issues a GetDatumUplate call and a grouped detail query for every
        ' row, so the number of round trips grows with the row count.
        Dim SQLString As String
        Dim SQLComm As SqlCommand
        Dim ds As New DataSet
        Dim rsData As SqlDataReader
        Dim RW As Integer = 0

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'ubuduće u stavke
        SQLString = "SELECT dbo.tblTenderiKupci.TenderID, 1 AS RBR, dbo.tblPartners.PartnerName AS NAZIV, dbo.tblGradovi.Regija AS KANTON, dbo.tblGradovi.GradNaziv AS GRAD,  " & vbCrLf
        ' The N'-' and NULL-mapped columns (SISTEM, PRVI and the others further down) only reserve
        ' string-typed slots in the DataTable. The loop below overwrites them with text, which
        ' would fail on a non-string column.
        SQLString = SQLString & " dbo.tblPartners.PartnerZip AS ZIP, dbo.tblPartners.PartnerAddress AS ADRESA, ISNULL(dbo.tblTenderiKupci.A_PREN_NAZIV,N'') AS A_PREN_NAZIV, N'-' AS SISTEM, dbo.tblTenderiKupci.Z_IZDATUM, N'-' AS PRVI,  " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci.Z_STATUS AS KOMENTAR, dbo.tblTenderiKupci.Z_DOPUNA, N'-' AS VALIDNI, "
        ' The constant 0.000 columns give the DataTable decimal slots for every class and region.
        ' A class with no detail rows keeps 0.000 in all three of its columns.
        SQLString = SQLString & " 0.000 AS F1, 0.000 AS F1A, 0.000 AS F2, 0.000 AS F3, 0.000 AS F3A, 0.000 AS F4, 0.000 AS F4A, 0.000 AS F5, 0.000 AS F5A, "
        SQLString = SQLString & " 0.000 AS F6, 0.000 AS F7, 0.000 AS F8, 0.000 AS F9, 0.000 AS F10, "
        SQLString = SQLString & " 0.000 AS F1_RS, 0.000 AS F1A_RS, 0.000 AS F2_RS, 0.000 AS F3_RS, 0.000 AS F3A_RS, 0.000 AS F4_RS, 0.000 AS F4A_RS, 0.000 AS F5_RS, 0.000 AS F5A_RS, "
        SQLString = SQLString & " 0.000 AS F6_RS, 0.000 AS F7_RS, 0.000 AS F8_RS, 0.000 AS F9_RS, 0.000 AS F10_RS, "
        SQLString = SQLString & " 0.000 AS F1_BD, 0.000 AS F1A_BD, 0.000 AS F2_BD, 0.000 AS F3_BD, 0.000 AS F3A_BD, 0.000 AS F4_BD, 0.000 AS F4A_BD, 0.000 AS F5_BD, 0.000 AS F5A_BD, "
        SQLString = SQLString & " 0.000 AS F6_BD, 0.000 AS F7_BD, 0.000 AS F8_BD, 0.000 AS F9_BD, 0.000 AS F10_BD, "
        ' F2A and its variants sit at the end of the list, but the loop addresses columns by name,
        ' so their position has no effect.
        SQLString = SQLString & " 0.000 AS F2A, 0.000 AS F2A_RS, 0.000 AS F2A_BD, "
        SQLString = SQLString & " dbo.tblTenderiKupci.E_KMO AS OPCA, dbo.tblTenderiKupci.E_KMP AS POSEBNA,  " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci.Z_DATUM, N'-' AS RJESENJE, N'-' AS UPLATA, N'-' AS OPOMENA, dbo.tblTenderiKupci.Napomena AS NAPOMENA, " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci.ID_DATUM, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.ID_BROJ "
        SQLString = SQLString & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        SQLString = SQLString & " WHERE (dbo.tblTenderiKupci.VRSTA = 1) AND (dbo.tblTenderiKupci.A_KAT_OTPAD = N'EE') " & vbCrLf
        ' A NULL Z_STATUS makes this comparison unknown, so such rows are dropped as well as the
        ' rows that hold this exact text.
        SQLString = SQLString & " AND Z_STATUS <> 'STORNO RJEŠENJA' "


        ' Index 0 means no year filter. A SelectedIndex of -1 also passes this test, so the filter
        ' then uses whatever text the combo holds.
        If cboGodina.SelectedIndex <> 0 Then
            SQLString = SQLString & " AND (dbo.tblTenderiKupci.WBCode = @Godina) " & vbCrLf
        End If

        ' The status filter applies only for an index of 1 or more. ISNULL lets an empty combo
        ' text match rows whose Z_STATUS is NULL.
        If cboROEEStatus.SelectedIndex > 0 Then
            SQLString = SQLString & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS,N'') = @Status) " & vbCrLf
        End If


        ' Index 1 or 2 restricts E_POLUGOD to that value, and any other index adds no condition.
        ' Because NULL becomes 0, rows with no E_POLUGOD value are excluded whenever a half is
        ' chosen.
        If cboPolugodiste.SelectedIndex = 1 Then
            SQLString = SQLString & " AND (ISNULL(dbo.tblTenderiKupci.E_POLUGOD,0) = 1) " & vbCrLf
        ElseIf cboPolugodiste.SelectedIndex = 2 Then
            SQLString = SQLString & " AND (ISNULL(dbo.tblTenderiKupci.E_POLUGOD,0) = 2) " & vbCrLf
        End If

        SQLString = SQLString & " ORDER BY dbo.tblPartners.PartnerName "

        SQLComm = New SqlClient.SqlCommand(SQLString, AppGetDB())
        SQLComm.CommandType = CommandType.Text
        ' Both parameters are always added, even when the SQL text does not reference them.
        ' AddWithValue passes the combo texts as strings.
        SQLComm.Parameters.AddWithValue("@Godina", cboGodina.Text)
        SQLComm.Parameters.AddWithValue("@Status", cboROEEStatus.Text)
        Dim da As New SqlClient.SqlDataAdapter(SQLComm)
        da.Fill(ds)
        da.Dispose()
        SQLComm.Dispose()


        ' RBR numbers rows 1..n in the PartnerName order of the query. For example, the third row
        ' gets 3.
        For RW = 0 To ds.Tables(0).Rows.Count - 1
            ds.Tables(0).Rows(RW)("RBR") = RW + 1
            ds.Tables(0).Rows(RW)("UPLATA") = GetDatumUplate(ds.Tables(0).Rows(RW)("TenderID"))

            ' RJESENJE takes Z_DATUM when it is present and otherwise ID_DATUM. Either way the
            ' value goes through DatumTOMinus.
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("Z_DATUM")) <> "" Then
                ds.Tables(0).Rows(RW)("RJESENJE") = DatumTOMinus(modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("Z_DATUM")))
            Else
                'rješenje ili ID
                ds.Tables(0).Rows(RW)("RJESENJE") = DatumTOMinus(modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ID_DATUM")))
            End If

            ds.Tables(0).Rows(RW)("PRVI") = DatumTOMinus(modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("Z_IZDATUM")))
            ds.Tables(0).Rows(RW)("VALIDNI") = DatumTOMinus(modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("Z_DOPUNA")))

            ' NULL was already turned into '' by ISNULL in the query, so an empty A_PREN_NAZIV
            ' shows as "Fond" and any other value is copied into SISTEM.
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("A_PREN_NAZIV")) = "" Then
                ds.Tables(0).Rows(RW)("SISTEM") = "Fond"
            Else
                ds.Tables(0).Rows(RW)("SISTEM") = modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("A_PREN_NAZIV"))
            End If


            ' OPOMENA prefers Z_BROJ and falls back to ID_BROJ.
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("Z_BROJ")) <> "" Then
                ds.Tables(0).Rows(RW)("OPOMENA") = modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("Z_BROJ"))
            Else
                'rješenje ili opomena ID
                ds.Tables(0).Rows(RW)("OPOMENA") = modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ID_BROJ"))
            End If

            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("NAPOMENA")) = "" Then
                ds.Tables(0).Rows(RW)("NAPOMENA") = "-"
            End If
            ' This check has to come after the fallback above, so "-" appears only when both
            ' Z_BROJ and ID_BROJ are empty.
            If ds.Tables(0).Rows(RW)("OPOMENA") = "" Then
                ds.Tables(0).Rows(RW)("OPOMENA") = "-"
            End If

            ' This adds one grouped row per RazredID for the current tender, with the three region
            ' columns summed separately. TenderID is taken from the row just loaded and
            ' concatenated into the SQL text.
            SQLString = "SELECT RazredID, SUM(PlasiranoFBIH) AS FBIH, SUM(PlasiranoRS) AS RS, SUM(PlasiranoBD) AS BD " & vbCrLf
            SQLString = SQLString & " FROM dbo.tblTenderiKupciEE " & vbCrLf
            SQLString = SQLString & " WHERE (TenderID = " & ds.Tables(0).Rows(RW)("TenderID") & ") " & vbCrLf
            SQLString = SQLString & " GROUP BY RazredID " & vbCrLf

            SQLComm = New SqlClient.SqlCommand(SQLString, AppGetDB())
            SQLComm.CommandType = CommandType.Text
            rsData = SQLComm.ExecuteReader
            ' The Finally block closes the reader and disposes the command even if a column
            ' assignment throws, before the next row opens its own reader.
            Try
            Do While rsData.Read
                ' RazredID is compared as upper-cased text, so "1a" maps to F1A, and unknown
                ' classes fall into Case Else and are ignored. Example: detail rows for classes 1
                ' and 3A set only the F1 and F3A trios, and every other F column stays 0.000. A
                ' SUM over only NULL values returns NULL, which writes DBNull over the
                ' placeholder.
                Select Case rsData.Item("RazredID").ToString.ToUpper
                    Case "1"
                        ds.Tables(0).Rows(RW)("F1") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F1_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F1_BD") = rsData.Item("BD")

                    Case "1A"
                        ds.Tables(0).Rows(RW)("F1A") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F1A_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F1A_BD") = rsData.Item("BD")

                    Case "2"
                        ds.Tables(0).Rows(RW)("F2") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F2_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F2_BD") = rsData.Item("BD")

                    Case "2A"
                        ds.Tables(0).Rows(RW)("F2A") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F2A_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F2A_BD") = rsData.Item("BD")

                    Case "3"
                        ds.Tables(0).Rows(RW)("F3") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F3_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F3_BD") = rsData.Item("BD")

                    Case "3A"
                        ds.Tables(0).Rows(RW)("F3A") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F3A_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F3A_BD") = rsData.Item("BD")

                    Case "4"
                        ds.Tables(0).Rows(RW)("F4") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F4_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F4_BD") = rsData.Item("BD")

                    Case "4A"
                        ds.Tables(0).Rows(RW)("F4A") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F4A_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F4A_BD") = rsData.Item("BD")

                    Case "5"
                        ds.Tables(0).Rows(RW)("F5") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F5_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F5_BD") = rsData.Item("BD")

                    Case "5A"
                        ds.Tables(0).Rows(RW)("F5A") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F5A_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F5A_BD") = rsData.Item("BD")

                    Case "6"
                        ds.Tables(0).Rows(RW)("F6") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F6_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F6_BD") = rsData.Item("BD")


                    Case "7"
                        ds.Tables(0).Rows(RW)("F7") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F7_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F7_BD") = rsData.Item("BD")


                    Case "8"
                        ds.Tables(0).Rows(RW)("F8") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F8_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F8_BD") = rsData.Item("BD")


                    Case "9"
                        ds.Tables(0).Rows(RW)("F9") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F9_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F9_BD") = rsData.Item("BD")


                    Case "10"
                        ds.Tables(0).Rows(RW)("F10") = rsData.Item("FBIH")
                        ds.Tables(0).Rows(RW)("F10_RS") = rsData.Item("RS")
                        ds.Tables(0).Rows(RW)("F10_BD") = rsData.Item("BD")

                    Case Else

                End Select

            Loop
            Finally
            rsData.Close()
            SQLComm.Dispose()
            End Try

        Next
        ' AcceptChanges marks every edited row as unchanged. Nothing is written back to the
        ' database, because the adapter has already been disposed.
        ds.AcceptChanges()

        ' The report receives the year and half-year combo texts, and the remaining nine arguments
        ' are empty strings.
        OpenReport("Ambalaza_ROEE", ds, cboGodina.Text, cboPolugodiste.Text, "", "", "", "", "", "", "", "", "")
        ds.Dispose()

    End Sub
    '-------------------------------------------

    Private Sub ROKT()
        ' ROKT selects VRSTA = 1 rows of category 'Kese' and opens "Ambalaza_ROKT". Unlike ROEE it
        ' has no status filter, and it joins tblGradovi through the partner's PartnerCityID
        ' instead of the tender's LocationID.
        Dim SQLString As String
        Dim SQLComm As SqlCommand
        Dim ds As New DataSet
        Dim RW As Integer = 0
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        SQLString = "SELECT 0 AS RBR, dbo.tblTenderiKupci.TenderID, dbo.tblPartners.PartnerName AS NAZIV, dbo.tblGradovi.Regija AS KANTON, dbo.tblGradovi.GradNaziv AS GRAD, dbo.tblPartners.PartnerZip AS ZIP,  " & vbCrLf
        ' Both dates are cast to NVARCHAR(50) so their columns are strings, which lets the loop
        ' store "-" or the formatted short date text in them.
        SQLString = SQLString & " dbo.tblPartners.PartnerAddress AS ADRESA, CAST(dbo.tblTenderiKupci.Z_IZDATUM AS NVARCHAR(50)) AS ZAP_IZVJESTAJ, CAST(dbo.tblTenderiKupci.ID_DATUM AS NVARCHAR(50)) AS ZAP_UPLATA,  " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci.Z_STATUS AS STATUS, dbo.tblTenderiKupci.K_PS AS PS, dbo.tblTenderiKupci.K_KU AS KU, dbo.tblTenderiKupci.K_PR AS PR,  " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci.K_ZS AS ZS, dbo.tblTenderiKupci.K_UK AS UK, dbo.tblTenderiKupci.K_KM AS KM, N'' AS ODKOGA,  " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci.K_PRILOG AS NAPOMENA,dbo.tblTenderiKupci.ID_DATUM, dbo.tblTenderiKupci.K_BROJ3 AS REF " & vbCrLf
        SQLString = SQLString & " FROM dbo.tblPartners INNER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblTenderiKupci ON dbo.tblPartners.PartnerID = dbo.tblTenderiKupci.PartnerID " & vbCrLf
        ' The NULL-status exclusion described for ROEE applies here in the same way.
        SQLString = SQLString & " WHERE (dbo.tblTenderiKupci.VRSTA = 1) AND (dbo.tblTenderiKupci.A_KAT_OTPAD = N'Kese') " & vbCrLf
        SQLString = SQLString & " AND Z_STATUS <> 'STORNO RJEŠENJA' "

        ' The year and half-year filters follow the same index rules as in ROEE. Only @Godina is
        ' needed because there is no status filter.
        If cboGodina.SelectedIndex <> 0 Then
            SQLString = SQLString & " AND (dbo.tblTenderiKupci.WBCode = @Godina) " & vbCrLf
        End If

        If cboPolugodiste.SelectedIndex = 1 Then
            SQLString = SQLString & " AND (ISNULL(dbo.tblTenderiKupci.E_POLUGOD,0) = 1) " & vbCrLf
        ElseIf cboPolugodiste.SelectedIndex = 2 Then
            SQLString = SQLString & " AND (ISNULL(dbo.tblTenderiKupci.E_POLUGOD,0) = 2) " & vbCrLf
        End If

        SQLString = SQLString & " ORDER BY dbo.tblPartners.PartnerName "


        SQLComm = New SqlClient.SqlCommand(SQLString, AppGetDB())
        SQLComm.CommandType = CommandType.Text
        SQLComm.Parameters.AddWithValue("@Godina", cboGodina.Text)
        Dim da As New SqlClient.SqlDataAdapter(SQLComm)
        da.Fill(ds)
        da.Dispose()
        SQLComm.Dispose()

        For RW = 0 To ds.Tables(0).Rows.Count - 1
            ds.Tables(0).Rows(RW)("RBR") = RW + 1
            ' Get_OdKoga runs one more query per row to build the ODKOGA text.
            ds.Tables(0).Rows(RW)("ODKOGA") = Get_OdKoga(ds.Tables(0).Rows(RW)("TenderID"))

            ' An empty ZAP_UPLATA becomes "-". Otherwise FormatDateTime converts the text to a
            ' short date in the current culture, and text it cannot parse is caught and replaced
            ' by "-".
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ZAP_UPLATA")) = "" Then
                ds.Tables(0).Rows(RW)("ZAP_UPLATA") = "-"
            Else
                Try
                    ds.Tables(0).Rows(RW)("ZAP_UPLATA") = FormatDateTime(ds.Tables(0).Rows(RW)("ZAP_UPLATA"), DateFormat.ShortDate)
                Catch ex As Exception
                    ds.Tables(0).Rows(RW)("ZAP_UPLATA") = "-"
                End Try
            End If

            ' Every empty descriptive field is replaced by "-", so the report never receives an
            ' empty value in these columns.
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("KANTON")) = "" Then
                ds.Tables(0).Rows(RW)("KANTON") = "-"
            End If
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("GRAD")) = "" Then
                ds.Tables(0).Rows(RW)("GRAD") = "-"
            End If
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ZIP")) = "" Then
                ds.Tables(0).Rows(RW)("ZIP") = "-"
            End If
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ADRESA")) = "" Then
                ds.Tables(0).Rows(RW)("ADRESA") = "-"
            End If
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("STATUS")) = "" Then
                ds.Tables(0).Rows(RW)("STATUS") = "-"
            End If
            ' Get_OdKoga returns "" when no producer name exists, and this check turns that into
            ' "-".
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ODKOGA")) = "" Then
                ds.Tables(0).Rows(RW)("ODKOGA") = "-"
            End If

            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("NAPOMENA")) = "" Then
                ds.Tables(0).Rows(RW)("NAPOMENA") = "-"
            End If

            ' ZAP_IZVJESTAJ is formatted without a Try, so text that FormatDateTime cannot parse
            ' raises an exception out of ROKT before the report opens.
            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ZAP_IZVJESTAJ")) = "" Then
                ds.Tables(0).Rows(RW)("ZAP_IZVJESTAJ") = "-"
            Else
                ds.Tables(0).Rows(RW)("ZAP_IZVJESTAJ") = FormatDateTime(ds.Tables(0).Rows(RW)("ZAP_IZVJESTAJ"), DateFormat.ShortDate)
            End If

            If modPomocneFunkcije.NullToPrazno(ds.Tables(0).Rows(RW)("ZAP_UPLATA")) = "" Then
                ds.Tables(0).Rows(RW)("ZAP_UPLATA") = "-"
            End If
        Next

        ' AcceptChanges and OpenReport work the same way as in ROEE.
        ds.AcceptChanges()
        OpenReport("Ambalaza_ROKT", ds, cboGodina.Text, cboPolugodiste.Text, "", "", "", "", "", "", "", "", "")
        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Get_OdKoga returns the names of the partners referenced by K_PROIZVODJAC1, K_PROIZVODJAC2
    ''' and K_PROIZVODJAC3 for one tender, joined by single spaces. The LEFT OUTER JOINs keep the
    ''' tender row even when a producer ID has no partner, and such names come back as NULL and are
    ''' skipped. Example: P1 "A", P2 NULL and P3 "C" give "A C". Because P1 carries no leading
    ''' space, a NULL P1 with a P2 of "B" gives " B".
    ''' </summary>
    Private Function Get_OdKoga(ByVal TenderID As Integer) As String
        Get_OdKoga = ""
        Dim SQLString As String
        Dim SQLComm As SqlCommand
        Dim rsData As SqlDataReader

        SQLString = "SELECT dbo.tblPartners.PartnerName AS P1, tblPartners_1.PartnerName AS P2, tblPartners_2.PartnerName AS P3 " & vbCrLf
        SQLString = SQLString & " FROM dbo.tblTenderiKupci LEFT OUTER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblPartners tblPartners_2 ON dbo.tblTenderiKupci.K_PROIZVODJAC3 = tblPartners_2.PartnerID LEFT OUTER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblPartners tblPartners_1 ON dbo.tblTenderiKupci.K_PROIZVODJAC2 = tblPartners_1.PartnerID LEFT OUTER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblPartners ON dbo.tblTenderiKupci.K_PROIZVODJAC1 = dbo.tblPartners.PartnerID " & vbCrLf
        ' TenderID is an Integer, so concatenating it produces only a numeric literal.
        SQLString = SQLString & " WHERE (dbo.tblTenderiKupci.TenderID = " & TenderID & ") " & vbCrLf

        SQLComm = New SqlClient.SqlCommand(SQLString, AppGetDB())
        SQLComm.CommandType = CommandType.Text
        rsData = SQLComm.ExecuteReader
        ' Names from every returned row are appended to the result, and an empty result is
        ' returned when no tender matches.
        Do While rsData.Read
            If modPomocneFunkcije.NullToPrazno(rsData.Item("P1")) <> "" Then
                Get_OdKoga = Get_OdKoga & rsData.Item("P1")
            End If
            If modPomocneFunkcije.NullToPrazno(rsData.Item("P2")) <> "" Then
                Get_OdKoga = Get_OdKoga & " " & rsData.Item("P2")
            End If
            If modPomocneFunkcije.NullToPrazno(rsData.Item("P3")) <> "" Then
                Get_OdKoga = Get_OdKoga & " " & rsData.Item("P3")
            End If
        Loop
        rsData.Close()
    End Function



End Class
