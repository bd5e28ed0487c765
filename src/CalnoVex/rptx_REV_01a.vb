' Builds a report for one tender: the constructor runs a single parameterized query on
' tblRevolving with its linked source, project, city and partner rows, copies values from the
' result into header labels, then swaps the result into the report's dataset and fills the footer.
' InitializeComponent must run first, because every label and the dataset are created there.
Partial Public Class rptx_REV_01a
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Holds the report's data; the constructor empties it and adds one copy of the query result,
    ''' so it ends with exactly one table.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX1 As CalnoVex.DS_IZVJESTAJIX
    Friend WithEvents lblProtokol As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel84 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel83 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel82 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel81 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel80 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel79 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel78 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel77 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel76 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel75 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel74 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel73 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel72 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel71 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel70 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel86 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel85 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel87 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel92 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel91 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel90 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel89 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel88 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' A Nothing TenderID is sent as DBNull; an equality test against NULL matches no row under
    ''' standard SQL null rules, so the labels keep their designed text.
    ''' </summary>
    Public Sub New(ByVal TenderID As String)
        InitializeComponent()

        Dim sSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable
        Dim i As Integer = 0

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        sSQL = "SELECT dbo.tblRevolving.*, "
        sSQL &= " dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblIzvori.IzvorNazivLoc, " & vbCrLf
        ' ISNULL turns each missing part into an empty string, so a null region gives "City "
        ' rather than a null for the whole column.
        sSQL &= " ISNULL(dbo.tblGradovi.GradNaziv,'') + ' ' + IsNull(Regija,'') AS GradNaziv "
        ' Left outer joins keep every matching tblRevolving row even when the linked row is
        ' absent; the joined columns then come back null.
        sSQL &= " FROM dbo.tblRevolving LEFT OUTER JOIN " & vbCrLf
        sSQL &= " dbo.tblIzvori ON dbo.tblRevolving.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbCrLf
        sSQL &= " dbo.tblProjects ON dbo.tblRevolving.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        sSQL &= " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        sSQL &= " dbo.tblPartners ON dbo.tblRevolving.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        sSQL = sSQL & " WHERE (dbo.tblRevolving.TenderID = @TenderID) " & vbCrLf
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' If(…) returns TenderID when it is not Nothing, otherwise DBNull.
        cmd.Parameters.AddWithValue("@TenderID", If(TenderID, CObj(DBNull.Value)))

        Dim da As New SqlClient.SqlDataAdapter(cmd)
        ' Fill opens the connection if it is closed and returns it to that state afterwards.
        da.Fill(dt)
        da.Dispose()

        ' Each pass overwrites the same labels, so with several rows the last row's values remain.
        ' vbCrLf puts the caption on one line and the value on the next, e.g. "ID" above the
        ' tender number.
        For i = 0 To dt.Rows.Count - 1
            lblID.Text = "ID" & vbCrLf & dt.Rows(i).Item("TenderID")
            lblProtokol.Text = "Protokol" & vbCrLf & dt.Rows(i).Item("BrojProtokola")
            lblRef.Text = "Javni poziv " & dt.Rows(i).Item("ProjectShortName")
        Next

        DS_IZVJESTAJIX1.Tables.Clear()
        ' A copy is added because dt is disposed on the next line.
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        ' Runs after the data step, so the footer is set whatever the query returned.
        Footer()

    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub

End Class
