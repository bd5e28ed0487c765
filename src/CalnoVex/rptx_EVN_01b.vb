' Builds a report over evaluation records chosen by a comma-separated ID list passed to the
' constructor. The constructor turns each ID into its own SQL parameter and runs one query that
' joins each evaluation with its partner name, project names and city name. It replaces every
' table in the report's data set with a copy of the result, then fills the footer labels. Footer
' writes to designer-created labels, so it runs only after InitializeComponent.
Imports DevExpress.XtraReports.UI

Partial Public Class rptx_EVN_01b
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel63 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel66 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel70 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel72 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel71 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel73 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel75 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel74 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel76 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel77 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DS_IZVJESTAJIX1 As DS_IZVJESTAJIX

#Region "Globals"

#End Region

#Region "Initialization"
    Public Sub New(ByVal EvIDs As String)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        Dim strSQL As String
        Dim cmdTmp As System.Data.SqlClient.SqlCommand
        Dim da As System.Data.SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        Dim ids() As String = Split(EvIDs, ",")
        Dim paramNames As New List(Of String)

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Names the placeholders @EvID0, @EvID1 and so on, one per split item, so the IDs are
        ' bound as values and never pasted into the SQL text.
        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@EvID" & i)
        Next

        strSQL = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        strSQL += " dbo.tblProjects.ProjectLongNameLoc AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija " & vbCrLf
        strSQL += " FROM dbo.tblPartners INNER JOIN " & vbCrLf
        strSQL += " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf
        ' Three IDs, for example, give "IN (@EvID0, @EvID1, @EvID2)", which matches the parameters
        ' added below by index.
        strSQL = strSQL & " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf

        cmdTmp = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmdTmp.CommandType = CommandType.Text
        For i As Integer = 0 To ids.Length - 1
            ' Strips spaces and then single quotes, so an item such as " '15'" is bound as the
            ' text 15.
            cmdTmp.Parameters.AddWithValue(paramNames(i), Trim(ids(i)).Trim("'"c))
        Next
        da = New SqlClient.SqlDataAdapter(cmdTmp)
        da.Fill(dt)
        da.Dispose()

        ' Clearing first leaves the data set holding only this query's table; the copy stays
        ' usable after dt is disposed.
        Me.DS_IZVJESTAJIX1.Tables.Clear()
        Me.DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()

    End Sub

    Private Sub Footer()

        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)

    End Sub

#End Region

#Region "Methods"

#End Region

End Class
