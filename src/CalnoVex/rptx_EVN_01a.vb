' Builds a printable report of evaluation records from a comma-separated list of IDs passed to the
' constructor. The constructor first creates the designer controls, then queries the evaluations
' joined with their partner, project and city names. It swaps the result into the report's dataset
' and finally fills the footer labels. The order matters because the dataset and labels only exist
' after InitializeComponent runs.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class rptx_EVN_01a
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Dataset that receives the query result; the constructor replaces its tables, so whatever the
    ''' designer put there is discarded.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX1 As DS_IZVJESTAJIX
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel81 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel80 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel78 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel77 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel75 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel74 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel72 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel71 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel86 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel85 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel87 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel84 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel83 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel82 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel91 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel90 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel89 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel88 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel73 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel70 As DevExpress.XtraReports.UI.XRLabel

    Public Sub New(ByVal EvIDs As String)
        MyBase.New()

        'The Me.InitializeComponent call is required for the Windows Form Designer.
        Me.InitializeComponent()
        'Obrada smposa - generisat dataset
        Dim SQL As String
        Dim Sq1 As SqlCommand
        Dim dt As New DataTable

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        SQL = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        SQL = SQL & " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija " & vbNewLine
        SQL = SQL & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
        SQL = SQL & " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbNewLine
        SQL = SQL & " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbNewLine
        SQL = SQL & " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbNewLine
        ' One parameter is made per piece of the split string. For example, "12, '15'" gives @ev0
        ' = "12" and @ev1 = "15". An empty string still splits into one empty element, so the
        ' query gets a single parameter.
        Dim ids() As String = Split(EvIDs, ",")
        Dim paramNames As New List(Of String)
        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@ev" & i)
        Next
        ' Yields, for two IDs, "WHERE dbo.tblEvaluacija.EvID IN (@ev0, @ev1)". The names are built
        ' by the same index as the values added below, so both loops must stay in step.
        SQL = SQL & " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", paramNames) & ") " & vbNewLine
        Sq1 = New SqlCommand(SQL, AppGetDB)
        Sq1.CommandType = CommandType.Text
        For i As Integer = 0 To ids.Length - 1
            ' Surrounding spaces are trimmed first, then any single quotes around each ID, so
            ' quoted and unquoted lists give the same values. The values are sent as strings.
            Sq1.Parameters.AddWithValue(paramNames(i), Trim(ids(i)).Trim("'"c))
        Next
        Dim adapter As New SqlDataAdapter(Sq1)
        ' Fill opens the connection itself if it is closed and returns it to that state
        ' afterwards. A query matching no IDs leaves the table empty, without raising an error.
        adapter.Fill(dt)
        adapter.Dispose()

        'Prenos izvora podatak u DataSet
        Me.DS_IZVJESTAJIX1.Tables.Clear()
        ' A copy is stored because the original table is disposed on the next line.
        Me.DS_IZVJESTAJIX1.Tables.Add(dt.Copy())
        dt.Dispose()

        Call Footer()
    End Sub

    Private Sub Footer()
        Me.txtCopyRight.Text = My.Application.Info.Copyright
        Me.txtUser.Text = ShowUser(False, False)
    End Sub
End Class
