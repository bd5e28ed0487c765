' Builds a grouped SQL query over customer tender rows, fills a DataSet and passes it to a report.
' The checked radio button picks the grouping expression, which is spliced into the SELECT as
' ProjectShortName. Combo boxes add optional filters, bound as parameters. Debit and credit totals
' come from correlated subqueries on ledger rows. When grouping by user, numeric IDs are replaced
' with user names after the fill and before the report opens.
Imports System.Data.SqlClient

Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    Private Sub PrintajGrupni()
        Dim strSQL As String
        Dim m_cmdSitePrice As SqlCommand
        Dim Ds As New DataSet
        Dim GrupnoPolje As String = ""
        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        ' Only the first checked button in this order counts. For combined choices, a region "A"
        ' and status "B" give "A/B"; if either part is NULL the whole string is NULL.
        If rbStatusi.Checked = True Then
            GrupnoPolje = "dbo.tblTenderiKupci.Z_STATUS"
        ElseIf rbZagadjivac.Checked = True Then
            GrupnoPolje = "dbo.tblPartners.PartnerName"
        ElseIf rbGrad.Checked = True Then
            GrupnoPolje = "dbo.tblGradovi.Regija"
        ElseIf rbKorisnik.Checked = True Then
            ' The user ID is cast to text so the column has the same type as every other grouping,
            ' and so the loop after the fill can write names into it.
            GrupnoPolje = "CAST(dbo.tblTenderiKupci.UserID as nvarchar(50))"
        ElseIf rbKantonStatus.Checked = True Then
            GrupnoPolje = "dbo.tblGradovi.Regija+'/'+dbo.tblTenderiKupci.Z_STATUS"
        ElseIf rbStatusKanton.Checked = True Then
            GrupnoPolje = "dbo.tblTenderiKupci.Z_STATUS+'/'+dbo.tblGradovi.Regija"
        ElseIf rbVrstaOtpada.Checked = True Then
            GrupnoPolje = "dbo.tblTenderiKupci.A_KAT_OTPAD"
        End If

        ' A NULL grouping value becomes "*n/a", which the user-name loop later skips.
        strSQL = "SELECT ISNULL(" & GrupnoPolje & ", N'*n/a') AS ProjectShortName, dbo.tblTenderiKupci.ProjectID, dbo.tblTenderiKupci.TenderID,  " & vbCrLf
        strSQL = strSQL & "                      dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.Z_BROJ + N' (' + A_KAT_OTPAD + N')' AS NazivEng, dbo.tblTenderiKupci.NazivLoc, dbo.tblPartners.PartnerName,  " & vbCrLf
        strSQL = strSQL & "                      dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.Z_DATUM AS Potpisan, dbo.tblTenderiKupci.Z_KM_UKUPNO AS Ugovoreno,  " & vbCrLf
        ' Z_KM_UKUPNO is selected twice, so Ugovoreno and Aneks always hold the same amount.
        strSQL = strSQL & "                      dbo.tblTenderiKupci.Z_KM_UKUPNO AS Aneks, ISNULL " & vbCrLf
        ' DUG and POT sum debit and credit ledger rows whose account has KontoTypeID 1 and whose
        ' UgovorID equals the tender; ISNULL gives 0 when no rows match.
        strSQL = strSQL & "                          ((SELECT     SUM(dbo.tblGkMaster.DUGUJE) AS IZNOS " & vbCrLf
        strSQL = strSQL & "                              FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
        strSQL = strSQL & "                                                    dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        strSQL = strSQL & "                              WHERE     (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tbltenderiKupci.TenderID)), 0) AS DUG, ISNULL " & vbCrLf
        strSQL = strSQL & "                          ((SELECT     SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS " & vbCrLf
        strSQL = strSQL & "                              FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
        strSQL = strSQL & "                                                    dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        strSQL = strSQL & "                              WHERE     (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tbltenderiKupci.TenderID)), 0) AS POT " & vbCrLf
        strSQL = strSQL & " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        ' Left joins keep tenders that have no matching city or partner, with NULL Regija or
        ' PartnerName.
        strSQL = strSQL & "                      dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID LEFT OUTER JOIN " & vbCrLf
        strSQL = strSQL & "                      dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        strSQL = strSQL & "                      dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf

        strSQL = strSQL & " WHERE ISNULL(VRSTA,0)=1 "
        ' Index 0 adds no filter. This check and the one before the parameters are added must
        ' agree, or the query has an unbound parameter or an unused one.
        If cboGodina.SelectedIndex > 0 Then
            strSQL = strSQL & " AND dbo.tblTenderiKupci.WBCODE=@WBCode "
        End If
        If cboVrstaOtpada.SelectedIndex > 0 Then
            strSQL = strSQL & " AND A_KAT_OTPAD=@VrstaOtpada "
        End If

        ' Indexes 1 and 2 filter E_POLUGOD to that value, with NULL read as 0 so it never matches.
        ' Any other index adds no filter.
        If cboPolugodiste.SelectedIndex = 1 Then
            strSQL = strSQL & " AND (ISNULL(dbo.tblTenderiKupci.E_POLUGOD,0) = 1) " & vbCrLf
        ElseIf cboPolugodiste.SelectedIndex = 2 Then
            strSQL = strSQL & " AND (ISNULL(dbo.tblTenderiKupci.E_POLUGOD,0) = 2) " & vbCrLf
        End If
        strSQL = strSQL & " ORDER BY dbo.tblPartners.PartnerName "

        m_cmdSitePrice = New SqlCommand(strSQL, AppGetDB())
        m_cmdSitePrice.CommandType = CommandType.Text
        If cboGodina.SelectedIndex > 0 Then
            m_cmdSitePrice.Parameters.AddWithValue("@WBCode", cboGodina.Text)
        End If
        If cboVrstaOtpada.SelectedIndex > 0 Then
            m_cmdSitePrice.Parameters.AddWithValue("@VrstaOtpada", cboVrstaOtpada.Text)
        End If
        Dim m_adpSitePrice As New SqlDataAdapter(m_cmdSitePrice)
        ' If the connection is closed, Fill opens it and closes it again.
        m_adpSitePrice.Fill(Ds)
        m_adpSitePrice.Dispose()
        m_cmdSitePrice.Dispose()

        If rbKorisnik.Checked = True Then
            For i = 0 To Ds.Tables(0).Rows.Count - 1
                ' CInt would throw on "*n/a", so those rows keep the placeholder.
                If CStr(Ds.Tables(0).Rows(i).Item("ProjectShortName")) <> "*n/a" Then
                    Ds.Tables(0).Rows(i).Item("ProjectShortName") = GetUserIme(CInt(Ds.Tables(0).Rows(i).Item("ProjectShortName")))
                End If
            Next
        End If

        ' The page-break flag is passed as the text "True" or "False".
        OpenReport("TenderiKupciPrint", Ds, "BRITENEX", chkPageBreak.Checked.ToString, cboGodina.Text, "Ambalaza", "", "", "", "", "", "", "")
        Ds.Dispose()
    End Sub
End Class
