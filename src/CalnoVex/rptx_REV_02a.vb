Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.ComponentModel
Partial Public Class rptx_REV_02a
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As XRLabel
    Friend WithEvents txtUser As XRLabel
    ''' <summary>
    ''' Dataset the report binds to. The constructor empties it and adds a copy of the queried
    ''' table, so its contents come only from the constructor run.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX1 As DS_IZVJESTAJIX
    Friend WithEvents lblProtokol As XRLabel
    Friend WithEvents lblID As XRLabel
    Friend WithEvents lblRef As XRLabel
    Friend WithEvents lblEvaluator As XRLabel
    Friend WithEvents XrLabel165 As XRLabel
    Friend WithEvents XrLabel170 As XRLabel
    Friend WithEvents XrLabel177 As XRLabel
    Friend WithEvents XrLabel171 As XRLabel
    Friend WithEvents XrLabel172 As XRLabel
    Friend WithEvents XrLabel173 As XRLabel
    Friend WithEvents lblEvaluatorPotpis As XRLabel
    Friend WithEvents XrLabel195 As XRLabel
    Friend WithEvents XrLabel194 As XRLabel
    Friend WithEvents XrLabel193 As XRLabel

    ''' <summary>
    ''' TenderID selects the rows. Evaluator picks whose score columns end up in the FIN_EV1,
    ''' TEH_EV1 and SOC_EV1 columns, and its number is printed in both evaluator labels.
    ''' </summary>
    Public Sub New(ByVal TenderID As String, ByVal Evaluator As Int16)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponents() call.
        Dim Query As String
        Dim cmdDatabase As SqlCommand
        ' Copy keeps this table name, so the dataset ends up holding a table named DTX_Revolving.
        Dim dt As New DataTable("DTX_Revolving")
        Dim rcount As Integer

        Cursor.Current = Cursors.WaitCursor

        Query = "SELECT dbo.tblRevolving.*, "
        Query += " dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblIzvori.IzvorNazivLoc, " & vbNewLine
        ' Each part goes through ISNULL because concatenating with a NULL yields NULL. A missing
        ' city with region X gives " X", and if both are missing the result is a single space.
        Query += " ISNULL(dbo.tblGradovi.GradNaziv,'') + ' ' + IsNull(Regija,'') AS GradNaziv "
        ' Outer joins keep every revolving row of the tender even when a project, source, city or
        ' partner lookup has no match. The looked-up columns then come back as DBNull.
        Query += " FROM dbo.tblRevolving LEFT OUTER JOIN " & vbNewLine
        Query += " dbo.tblIzvori ON dbo.tblRevolving.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbNewLine
        Query += " dbo.tblProjects ON dbo.tblRevolving.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbNewLine
        Query += " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbNewLine
        Query += " dbo.tblPartners ON dbo.tblRevolving.PartnerID = dbo.tblPartners.PartnerID " & vbNewLine
        Query += " WHERE (dbo.tblRevolving.TenderID = @TenderID) " & vbNewLine

        cmdDatabase = New SqlCommand(Query, AppGetDB())
        cmdDatabase.CommandType = CommandType.Text
        ' A Nothing TenderID is sent as DBNull. Under default ANSI_NULLS, comparing to NULL
        ' matches no row, so the table stays empty.
        cmdDatabase.Parameters.AddWithValue("@TenderID", If(TenderID, CObj(DBNull.Value)))
        Dim da As New SqlDataAdapter(cmdDatabase)
        ' Fill opens the connection itself if it is closed and returns it to that state. It
        ' creates the columns from the query result.
        da.Fill(dt)

        da.Dispose()


        ' Each pass overwrites the same three labels, so when there are several rows the last
        ' row's values are shown. When there are no rows, the labels keep their existing text.
        For rcount = 0 To dt.Rows.Count - 1
            lblID.Text = "ID" & vbNewLine & dt.Rows(rcount)("TenderID")
            lblProtokol.Text = "Protokol" & vbNewLine & dt.Rows(rcount)("BrojProtokola")
            lblRef.Text = "Javni poziv " & dt.Rows(rcount)("ProjectShortName")

        Next

        ' The & operator turns the Int16 into text, so evaluator 2 prints "Evaluator 2" here and
        ' "Evaluator 2:" below.
        lblEvaluator.Text = "Evaluator " & Evaluator
        lblEvaluatorPotpis.Text = "Evaluator " & Evaluator & ":"

        ' Column names are built from the number: for Evaluator = 3, "FIN_EV" & 3 & "_01_KOEF"
        ' gives FIN_EV3_01_KOEF, which is copied into FIN_EV1_01_KOEF. A number with no matching
        ' columns makes the DataRow indexer throw an ArgumentException. An Evaluator of 1 or less
        ' skips the block, leaving the EV1 columns as they were read.
        If Evaluator > 1 Then
            For rcount = 0 To dt.Rows.Count - 1

                ' For each row this copies the evaluator column, ten FIN and ten TEH
                ' coefficient/points pairs, five SOC pairs, and then the TEH and SOC totals. The
                ' source EVn columns are only read, never changed.
                dt.Rows(rcount)("FIN_EVALUATOR1") = dt.Rows(rcount)("FIN_EVALUATOR" & Evaluator)

                dt.Rows(rcount)("FIN_EV1_01_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_01_KOEF")
                dt.Rows(rcount)("FIN_EV1_01_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_01_BODOVI")
                dt.Rows(rcount)("FIN_EV1_02_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_02_KOEF")
                dt.Rows(rcount)("FIN_EV1_02_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_02_BODOVI")
                dt.Rows(rcount)("FIN_EV1_03_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_03_KOEF")
                dt.Rows(rcount)("FIN_EV1_03_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_03_BODOVI")
                dt.Rows(rcount)("FIN_EV1_04_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_04_KOEF")
                dt.Rows(rcount)("FIN_EV1_04_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_04_BODOVI")
                dt.Rows(rcount)("FIN_EV1_05_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_05_KOEF")
                dt.Rows(rcount)("FIN_EV1_05_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_05_BODOVI")
                dt.Rows(rcount)("FIN_EV1_06_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_06_KOEF")
                dt.Rows(rcount)("FIN_EV1_06_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_06_BODOVI")
                dt.Rows(rcount)("FIN_EV1_07_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_07_KOEF")
                dt.Rows(rcount)("FIN_EV1_07_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_07_BODOVI")
                dt.Rows(rcount)("FIN_EV1_08_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_08_KOEF")
                dt.Rows(rcount)("FIN_EV1_08_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_08_BODOVI")
                dt.Rows(rcount)("FIN_EV1_09_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_09_KOEF")
                dt.Rows(rcount)("FIN_EV1_09_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_09_BODOVI")
                dt.Rows(rcount)("FIN_EV1_10_KOEF") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_10_KOEF")
                dt.Rows(rcount)("FIN_EV1_10_BODOVI") = dt.Rows(rcount)("FIN_EV" & Evaluator & "_10_BODOVI")

                dt.Rows(rcount)("TEH_EV1_01_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_01_KOEF")
                dt.Rows(rcount)("TEH_EV1_01_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_01_BODOVI")
                dt.Rows(rcount)("TEH_EV1_02_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_02_KOEF")
                dt.Rows(rcount)("TEH_EV1_02_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_02_BODOVI")
                dt.Rows(rcount)("TEH_EV1_03_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_03_KOEF")
                dt.Rows(rcount)("TEH_EV1_03_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_03_BODOVI")
                dt.Rows(rcount)("TEH_EV1_04_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_04_KOEF")
                dt.Rows(rcount)("TEH_EV1_04_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_04_BODOVI")
                dt.Rows(rcount)("TEH_EV1_05_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_05_KOEF")
                dt.Rows(rcount)("TEH_EV1_05_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_05_BODOVI")
                dt.Rows(rcount)("TEH_EV1_06_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_06_KOEF")
                dt.Rows(rcount)("TEH_EV1_06_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_06_BODOVI")
                dt.Rows(rcount)("TEH_EV1_07_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_07_KOEF")
                dt.Rows(rcount)("TEH_EV1_07_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_07_BODOVI")
                dt.Rows(rcount)("TEH_EV1_08_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_08_KOEF")
                dt.Rows(rcount)("TEH_EV1_08_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_08_BODOVI")
                dt.Rows(rcount)("TEH_EV1_09_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_09_KOEF")
                dt.Rows(rcount)("TEH_EV1_09_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_09_BODOVI")
                dt.Rows(rcount)("TEH_EV1_10_KOEF") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_10_KOEF")
                dt.Rows(rcount)("TEH_EV1_10_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_10_BODOVI")

                dt.Rows(rcount)("SOC_EV1_01_KOEF") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_01_KOEF")
                dt.Rows(rcount)("SOC_EV1_01_BODOVI") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_01_BODOVI")
                dt.Rows(rcount)("SOC_EV1_02_KOEF") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_02_KOEF")
                dt.Rows(rcount)("SOC_EV1_02_BODOVI") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_02_BODOVI")
                dt.Rows(rcount)("SOC_EV1_03_KOEF") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_03_KOEF")
                dt.Rows(rcount)("SOC_EV1_03_BODOVI") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_03_BODOVI")
                dt.Rows(rcount)("SOC_EV1_04_KOEF") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_04_KOEF")
                dt.Rows(rcount)("SOC_EV1_04_BODOVI") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_04_BODOVI")
                dt.Rows(rcount)("SOC_EV1_05_KOEF") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_05_KOEF")
                dt.Rows(rcount)("SOC_EV1_05_BODOVI") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_05_BODOVI")

                dt.Rows(rcount)("TEH_EV1_TOTAL_BODOVI") = dt.Rows(rcount)("TEH_EV" & Evaluator & "_TOTAL_BODOVI")
                dt.Rows(rcount)("SOC_EV1_TOTAL_BODOVI") = dt.Rows(rcount)("SOC_EV" & Evaluator & "_TOTAL_BODOVI")
            Next

            ' Marks the edited rows as unchanged, so the table carries no pending modifications
            ' into the copy.
            dt.AcceptChanges()

        End If

        ' A DataSet rejects a second table with the same name, so the tables are cleared before
        ' the new DTX_Revolving is added.
        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        ' Copy produced an independent table, so disposing the local one leaves the report's data
        ' intact.
        dt.Dispose()

        Footer()

    End Sub


    ''' <summary>
    ''' Fills the footer labels. It runs at the end of the constructor, after the data has been
    ''' placed in the dataset.
    ''' </summary>
    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub

End Class
