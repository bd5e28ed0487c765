' Builds the report for one evaluation record: the constructor queries that record by ID, joined
' to its city row, and reformats the Kanton column. It then places a copy of the result as the
' only table in the report's dataset and fills the footer labels. The query must finish before the
' dataset is replaced, since the report binds to whatever table sits there.
Imports System.Data.SqlClient

Partial Public Class rptx_JR_01
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Receives the copied result table; its tables are cleared on each construction, so only the
    ''' latest query result remains.
    ''' </summary>
    Friend WithEvents IzvjestajiEvaluacija_DS1 As IzvjestajiEvaluacija_DS
    Friend WithEvents XrLabel66 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel70 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel72 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel71 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' If no record matches ID, the table stays empty, the loop does nothing and the dataset
    ''' receives an empty table.
    ''' </summary>
    Public Sub New(ByVal ID As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim strSQL As String
        Dim SqlCmd As SqlClient.SqlCommand
        Dim db As New DataTable
        Dim i As Int32 = 0

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The inner join means a record whose LokacijaID has no matching GradID returns no row at
        ' all.
        strSQL = " SELECT dbo.tblGradovi.Regija AS Kanton, dbo.tblEvaluacijaEfikasnost.Naziv AS Predmet, dbo.tblGradovi.GradNaziv AS Opcina, dbo.tblEvaluacijaEfikasnost.RedniBroj AS RBR,  " & vbNewLine
        strSQL = strSQL & " dbo.tblEvaluacijaEfikasnost.Protokol, dbo.tblEvaluacijaEfikasnost.EF_Napomena AS Napomena, dbo.tblEvaluacijaEfikasnost.JP11_PO, dbo.tblEvaluacijaEfikasnost.JP12_PO,  " & vbNewLine
        strSQL = strSQL & " dbo.tblEvaluacijaEfikasnost.JP1_PO, dbo.tblEvaluacijaEfikasnost.JP21_PO, dbo.tblEvaluacijaEfikasnost.JP2_PO, dbo.tblEvaluacijaEfikasnost.JP31_PO, dbo.tblEvaluacijaEfikasnost.JP3_PO,  " & vbNewLine
        strSQL = strSQL & " dbo.tblEvaluacijaEfikasnost.JP11_BB, dbo.tblEvaluacijaEfikasnost.JP12_BB, dbo.tblEvaluacijaEfikasnost.JP1_BB, dbo.tblEvaluacijaEfikasnost.JP21_BB, dbo.tblEvaluacijaEfikasnost.JP2_BB,  " & vbNewLine
        strSQL = strSQL & " dbo.tblEvaluacijaEfikasnost.JP31_BB, dbo.tblEvaluacijaEfikasnost.JP3_BB, dbo.tblEvaluacijaEfikasnost.JPU_PO, dbo.tblEvaluacijaEfikasnost.JPU_BB, dbo.tblEvaluacijaEfikasnost.JP41_PO,  " & vbNewLine
        strSQL = strSQL & " dbo.tblEvaluacijaEfikasnost.JP4_PO, dbo.tblEvaluacijaEfikasnost.JP51_PO, dbo.tblEvaluacijaEfikasnost.JP5_PO, dbo.tblEvaluacijaEfikasnost.JP41_BB, dbo.tblEvaluacijaEfikasnost.JP4_BB,  " & vbNewLine
        strSQL = strSQL & " dbo.tblEvaluacijaEfikasnost.JP51_BB, dbo.tblEvaluacijaEfikasnost.JP5_BB, dbo.tblEvaluacijaEfikasnost.ID " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblEvaluacijaEfikasnost INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblGradovi ON dbo.tblEvaluacijaEfikasnost.LokacijaID = dbo.tblGradovi.GradID " & vbNewLine
        strSQL = strSQL & " WHERE (dbo.tblEvaluacijaEfikasnost.ID = @ID) " & vbNewLine

        SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        ' AddWithValue with a String sends the ID as nvarchar, which the server converts for the
        ' comparison.
        SqlCmd.Parameters.AddWithValue("@ID", ID)

        Dim ad As New SqlClient.SqlDataAdapter(SqlCmd)
        ad.Fill(db)

        ad.Dispose()

        For i = 0 To db.Rows.Count - 1
            ' Merges region and ordinal into one cell; for region "A" and RBR 3 the value becomes
            ' " Kanton/RB", a line break, then "A/3".
            db.Rows(i)("Kanton") = " Kanton/RB" & vbNewLine & db.Rows(i)("Kanton") & "/" & db.Rows(i)("RBR")

        Next

        ' Marks the rewritten rows as unchanged, so the copy below carries no pending
        ' modifications.
        db.AcceptChanges()

        '-----------------------------------------------------------------------------------------------
        IzvjestajiEvaluacija_DS1.Tables.Clear()
        ' A copy is added so the local table can be disposed afterwards.
        IzvjestajiEvaluacija_DS1.Tables.Add(db.Copy)

        db.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub


End Class
