Partial Public Class rptx_PlaceTabela
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel43 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel50 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel47 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel46 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel63 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel66 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel

    Public Sub New(ByVal ZagID As Integer, ByVal Godina As Integer, ByVal Mjesec As Integer, ByVal Dio As Integer, ByVal Vrsta As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Cursor.Current = Cursors.WaitCursor


        Dim strSQL As String = ""

        ' Only the single-header report shows the Dio value in the subtitle, for example "za
        ' 3/2024  (2)"; a month-wide report spans several headers, so it shows no part number.
        If Vrsta = 0 Then
            lblSubTitle.Text = "za " & Mjesec & "/" & Godina & "  (" & Dio & ")"
        Else
            lblSubTitle.Text = "za " & Mjesec & "/" & Godina
        End If

        strSQL = "SELECT dbo.tblNewPlaSta_FBIH.*, "
        strSQL += " dbo.tblUsers.UserName, " & vbNewLine

        ' RBR is selected as a constant 0 only to create the column; the loop below overwrites it
        ' with the running row number.
        strSQL += " 0 AS RBR, "
        ' SQL addition returns NULL if any of the three amounts is NULL, so OBUSTAVE is empty for
        ' such a row.
        strSQL += " OB1_IZNOS+OB2_IZNOS+OB3_IZNOS AS OBUSTAVE, "
        strSQL += " OST_IZNOS AS OSTALA "


        strSQL += " FROM dbo.tblNewPlaSta_FBIH  " & vbNewLine
        strSQL += " INNER JOIN dbo.tblUsers ON dbo.tblNewPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID " & vbNewLine
        strSQL += " INNER JOIN dbo.tblNewPlaZag_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID=dbo.tblNewPlaSta_FBIH.PLZID"

        ' Both branches join the header table; only the month filter needs it.
        If Vrsta = 0 Then
            strSQL += " WHERE (dbo.tblNewPlaSta_FBIH.PLZID = @ZagID) " & vbNewLine
        Else
            strSQL += " WHERE (dbo.tblNewPlaZag_FBIH.MJESEC = @Mjesec AND dbo.tblNewPlaZag_FBIH.GODINA=@Godina) " & vbNewLine
        End If

        ' This ordering fixes the RBR sequence, so rows are numbered by user name and then by
        ' PLSID.
        strSQL += " ORDER BY dbo.tblUsers.UserName, dbo.tblNewPlaSta_FBIH.PLSID " & vbNewLine

        Dim SQLCmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
        SQLCmd.CommandType = CommandType.Text
        ' Parameters are added only for the placeholders present in the chosen WHERE clause.
        If Vrsta = 0 Then
            SQLCmd.Parameters.AddWithValue("@ZagID", ZagID)
        Else
            SQLCmd.Parameters.AddWithValue("@Mjesec", Mjesec)
            SQLCmd.Parameters.AddWithValue("@Godina", Godina)
        End If
        Dim SQLAdapter As New SqlClient.SqlDataAdapter(SQLCmd)
        Dim objDataTable As New DataTable()

        'OPEN TABLE
        SQLAdapter.Fill(objDataTable)

        SQLAdapter.Dispose()
        SQLCmd.Dispose()

        Dim r As Integer
        r = 0

        ' Rows are numbered from 1 in query order, so three rows get 1, 2 and 3; an empty table
        ' skips the loop.
        For r = 0 To objDataTable.Rows.Count - 1
            objDataTable.Rows(r)("RBR") = r + 1
        Next

        ' AcceptChanges marks the numbered rows as unchanged, so the RBR values are not left as
        ' pending edits.
        objDataTable.AcceptChanges()

        ' Clearing first leaves the query result as the only table in the dataset.
        DS_IZVJESTAJIX3.Tables.Clear()
        DS_IZVJESTAJIX3.Tables.Add(objDataTable)

        objDataTable.Dispose()

        Footer()

    End Sub


    Private Sub Footer()

        lblFirma.Text = MojaFirma.Name
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)

    End Sub

End Class
