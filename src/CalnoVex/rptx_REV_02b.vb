' Builds a report for one tender by loading its tblRevolving rows, joined with project, source and
' city lookups, into the report's dataset. The constructor does all the work after
' InitializeComponent, because the labels and the dataset it fills are created there. It sets the
' header labels from the rows and derives one score column per evaluator slot. It then swaps the
' designer tables for the loaded one and finishes with Footer. Nothing reloads the data later, so
' each tender needs a new report instance.
Imports CalnoVex.modDatabase
Imports System.Windows.Forms

Partial Public Class rptx_REV_02b
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Holds the only data the report reads; the constructor replaces all of its tables with the
    ''' loaded one.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX1 As DS_IZVJESTAJIX
    Friend WithEvents lblProtokol As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel125 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel126 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel123 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel124 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel139 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel140 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel141 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel136 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel137 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel138 As DevExpress.XtraReports.UI.XRLabel

    Sub New(ByVal TenderID As String)

        ' This call is required by the Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim strSQL As String, cmdSQL As SqlClient.SqlCommand
        Dim rs As New DataTable
        Dim iRow As Integer = 0
        Cursor.Current = Cursors.WaitCursor

        strSQL = "SELECT dbo.tblRevolving.*, "
        strSQL += " dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblIzvori.IzvorNazivLoc, " & vbNewLine
        ' ISNULL keeps GradNaziv non-null even when the city lookup finds nothing, since each part
        ' falls back to an empty string before the city and region are joined with a space.
        strSQL += " ISNULL(dbo.tblGradovi.GradNaziv,'') + ' ' + IsNull(Regija,'') AS GradNaziv "
        ' Outer joins keep a tender row even when its source, project or city lookup is missing;
        ' the looked-up columns are then DBNull.
        strSQL += " FROM dbo.tblRevolving LEFT OUTER JOIN " & vbNewLine
        strSQL += " dbo.tblIzvori ON dbo.tblRevolving.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbNewLine
        strSQL += " dbo.tblProjects ON dbo.tblRevolving.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbNewLine
        strSQL += " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbNewLine
        strSQL += " dbo.tblPartners ON dbo.tblRevolving.PartnerID = dbo.tblPartners.PartnerID " & vbNewLine
        strSQL += " WHERE (dbo.tblRevolving.TenderID = @TenderID) " & vbNewLine

        cmdSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text
        cmdSQL.Parameters.AddWithValue("@TenderID", TenderID)
        Dim da As New SqlClient.SqlDataAdapter(cmdSQL)
        ' Fill opens the connection if it is closed and returns it to its prior state afterwards.
        da.Fill(rs)
        da.Dispose()

        ' The header labels are overwritten on every pass, so with several rows they show the last
        ' row's values, and with no rows they keep their designer text.
        For iRow = 0 To rs.Rows.Count - 1
            DirectCast(Me.lblID, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = "ID" & vbNewLine & rs.Rows(iRow)("TenderID")
            DirectCast(Me.lblProtokol, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = "Protokol" & vbNewLine & rs.Rows(iRow)("BrojProtokola")
            DirectCast(Me.lblRef, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = "Javni poziv " & rs.Rows(iRow)("ProjectShortName")

            ' Each of the seven evaluator slots gets 0 points when its name is empty and the
            ' shared FIN_TOTAL otherwise. For example, with FIN_TOTAL 42 and only evaluators 1 and
            ' 2 named, EV1 and EV2 become 42 and EV3 to EV7 become 0.
            If rs.Rows(iRow)("FIN_EVALUATOR1") = "" Then
                rs.Rows(iRow)("FIN_EV1_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV1_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            If rs.Rows(iRow)("FIN_EVALUATOR2") = "" Then
                rs.Rows(iRow)("FIN_EV2_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV2_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            If rs.Rows(iRow)("FIN_EVALUATOR3") = "" Then
                rs.Rows(iRow)("FIN_EV3_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV3_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            If rs.Rows(iRow)("FIN_EVALUATOR4") = "" Then
                rs.Rows(iRow)("FIN_EV4_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV4_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            If rs.Rows(iRow)("FIN_EVALUATOR5") = "" Then
                rs.Rows(iRow)("FIN_EV5_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV5_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            If rs.Rows(iRow)("FIN_EVALUATOR6") = "" Then
                rs.Rows(iRow)("FIN_EV6_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV6_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            If rs.Rows(iRow)("FIN_EVALUATOR7") = "" Then
                rs.Rows(iRow)("FIN_EV7_TOTAL_BODOVI") = 0D
            Else
                rs.Rows(iRow)("FIN_EV7_TOTAL_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")
            End If

            ' The fund score always copies FIN_TOTAL, whichever evaluators are filled.
            rs.Rows(iRow)("FIN_FOND_BODOVI") = rs.Rows(iRow)("FIN_TOTAL")

        Next

        ' Marks the edited rows as unchanged, so the copied table carries only current values.
        rs.AcceptChanges()

        Me.DS_IZVJESTAJIX1.Tables.Clear()

        ' Copy gives the dataset its own table, separate from rs, which is disposed next.
        Me.DS_IZVJESTAJIX1.Tables.Add(rs.Copy)

        rs.Dispose()

        Call Footer()

    End Sub

    Private Sub Footer()

        Me.txtCopyRight.Text = My.Application.Info.Copyright
        Me.txtUser.Text = modReports.ShowUser(False, False)

    End Sub


End Class
