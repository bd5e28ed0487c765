' Builds and previews reports for one tender record. One routine reads the tender row joined with
' its partner and location, overwrites several computed columns in that row, and passes the
' dataset to OpenReport together with the form's current text and checkbox values. Another routine
' picks one report class from whichever option button is checked and shows it in a ribbon preview.
' A third reads a single link field for a given tender ID. All of them work from the form's MyID
' or MyPrijenos values and the AppGetDB connection.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Partial Public Class OptionsForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Izvjestaj is both shown in lblIzvjestaj and passed to OpenReport as the report to open.
    ''' Prijenos is passed through unchanged.
    ''' </summary>
    Private Sub Urneci2(ByVal Izvjestaj As String, ByVal Prijenos As String)
        Dim Q As String
        Dim qSQL As SqlClient.SqlCommand
        Dim SDA As SqlClient.SqlDataAdapter
        Dim dbSet As DataSet
        ' Stays 0 when the query returns no row.
        Dim POLUGOD As Integer = 0

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Q = "SELECT dbo.tblTenderiKupci.*, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, " & _
            " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, "

        Q = Q & " ISNULL(dbo.tblTenderiKupci.Z_BROJ, N'-') AS F02_BROJ, "
        Q = Q & " ISNULL(CAST(dbo.tblTenderiKupci.Z_DATUM AS nvarchar), N'-') AS F02_DATUM, "
        Q = Q & " ISNULL(dbo.tblTenderiKupci.Z_KM_UKUPNO,0.00) AS F04_IZNOS, " & vbCrLf
        ' F04A_IZNOS, F06_UPLACENO and F07_OSTALO start as literal zeros, so the adapter creates
        ' them as numeric columns. Their real values are written into row 0 after the fill.
        Q = Q & " 0.00 AS F04A_IZNOS, " & vbCrLf
        Q = Q & " 0.00 AS F06_UPLACENO, " & vbCrLf
        Q = Q & " N'' AS F06_DATUM, " & vbCrLf
        Q = Q & " 0.00 AS F07_OSTALO, " & vbCrLf
        Q = Q & " N'' AS F13_DATUM, " & vbCrLf
        Q = Q & " F12_DATUM_DOSTAVA AS F14_DATUM_UPLATE "
        Q = Q & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        Q = Q & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        Q = Q & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        ' Only the first row is enriched below, so the filter is expected to match at most one
        ' tender.
        Q = Q & " WHERE dbo.tblTenderiKupci.TenderID=" & Me.MyID

        qSQL = New SqlClient.SqlCommand(Q, AppGetDB)
        qSQL.CommandType = CommandType.Text
        SDA = New SqlClient.SqlDataAdapter(qSQL)
        dbSet = New DataSet
        SDA.Fill(dbSet)
        SDA.Dispose()
        qSQL.Dispose()
        ' With no matching row, the empty table is still passed to OpenReport and POLUGOD stays 0.
        If dbSet.Tables(0).Rows.Count > 0 Then
            dbSet.Tables(0).Rows(0).Item("PartnerAddress") = GetPartnerAdresa(CInt(dbSet.Tables(0).Rows(0).Item("PartnerID")))
            dbSet.Tables(0).Rows(0).Item("F06_UPLACENO") = GetUplaceno(CInt(dbSet.Tables(0).Rows(0).Item("TenderID")))
            dbSet.Tables(0).Rows(0).Item("F04A_IZNOS") = GetUfakturirano(CInt(dbSet.Tables(0).Rows(0).Item("TenderID")))
            ' This must run after the two lines above, because it reads the values they just
            ' stored. For example, F04A_IZNOS 1000 and F06_UPLACENO 400 give F07_OSTALO 600.
            dbSet.Tables(0).Rows(0).Item("F07_OSTALO") = dbSet.Tables(0).Rows(0).Item("F04A_IZNOS") - dbSet.Tables(0).Rows(0).Item("F06_UPLACENO")
            POLUGOD = CType(NullToNula(dbSet.Tables(0).Rows(0).Item("E_POLUGOD")), Integer)
        End If
        ' Marks the overwritten row as unchanged, so the dataset reaches the report without
        ' pending edits.
        dbSet.AcceptChanges()
        Me.lblIzvjestaj.Text = Izvjestaj
        ' The checkbox states are passed as the strings "True" or "False". The trailing empty
        ' strings fill the remaining arguments.
        Call OpenReport(Izvjestaj, dbSet, Prijenos, Me.cboU03Tekst.Text, Me.chkU03DodatniTekst.Checked.ToString, POLUGOD, Me.chkDodatniTroskovnik.Checked.ToString, "", "", "", "", "", "")
    End Sub


    ''' <summary>
    ''' Options are tested in this order and only the first checked one opens a report. If none is
    ''' checked, nothing happens.
    ''' </summary>
    Private Sub Evaluacija_Nova()
        If Me.rb10.Checked = True Then
            ' Each branch builds its report from MyPrijenos and shows it in its own
            ' ReportPrintTool ribbon preview.
            Dim xReport As New rptx_EVN_01a(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.rb11.Checked = True Then
            Dim xReport As New rptx_EVN_01b(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.rb12.Checked = True Then
            Dim xReport As New rptx_EVN_02a(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.rb13.Checked = True Then
            Dim xReport As New rptx_EVN_02b(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.rb14.Checked = True Then
            ' Cancel or an empty entry returns an empty string. That, like non-numeric text, ends
            ' the action without opening a report.
            Dim MyEvaluator As Integer
            If Not Integer.TryParse(InputBox("Evaluator:", "Upišite Evaluatora (1,2,3,4,5,6,7)", "1"), MyEvaluator) Then Exit Sub
            Dim xReport As New rptx_EVN_03a(Me.MyPrijenos, MyEvaluator)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.rb15.Checked = True Then
            Dim xReport As New rptx_EVN_03b(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.rb16.Checked = True Then
            Dim xReport As New rptx_EVN_03c(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.u01.Checked = True Then
            Dim xReport As New rptx_EVN_04a(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.u02.Checked = True Then
            Dim xReport As New rptx_EVN_04b(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.u03.Checked = True Then
            Dim xReport As New rptx_EVN_04c(Me.MyPrijenos)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()

        ElseIf Me.u04.Checked = True Then
            ' The same report class serves four options. They differ only in the code "05" or "06"
            ' and in the Boolean flag.
            Dim xReport As New rptx_EVN_05a(Me.MyPrijenos, "05", False)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()
        ElseIf Me.n01.Checked = True Then
            Dim xReport As New rptx_EVN_05a(Me.MyPrijenos, "05", True)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()
        ElseIf Me.n02.Checked = True Then
            Dim xReport As New rptx_EVN_05a(Me.MyPrijenos, "06", False)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()
        ElseIf Me.n03.Checked = True Then
            Dim xReport As New rptx_EVN_05a(Me.MyPrijenos, "06", True)
            Dim Pregled As New ReportPrintTool(xReport)
            Pregled.ShowRibbonPreview()
        End If
    End Sub


    ''' <summary>
    ''' The tender ID is sent as a query parameter, not joined into the text. ISNULL turns a null
    ''' link into an empty string before trimming.
    ''' </summary>
    Private Function GetLinkPravna(ByVal ID As String) As String
        Dim N As String = ""
        Dim Q As String = "SELECT ISNULL(F_LINK,'') AS F_LINK FROM tblTenderiKupci WHERE TenderID=@TenderID"
        Dim qSQL As New SqlClient.SqlCommand(Q, AppGetDB)
        qSQL.CommandType = CommandType.Text
        qSQL.Parameters.AddWithValue("@TenderID", ID)
        N = NullToPrazno(qSQL.ExecuteScalar).Trim
        qSQL.Dispose()
        Return N
    End Function

End Class
