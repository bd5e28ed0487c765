' Loads and prepares the data for an evaluation report from a comma-separated list of evaluation
' IDs, all inside the constructor. The constructor queries evaluation rows joined with partner,
' project and city names. It then rewrites each row in memory: it picks a note into N_MIN_NAPOMENA
' and replaces the N_EV1_* score columns with averages over up to seven named evaluator slots.
' Finally it swaps a copy of the result into the report's dataset and fills the footer labels. The
' calls run in a fixed order: InitializeComponent first, then the query, the per-row rewrite, the
' dataset swap and Footer.
Option Explicit On
Imports DevExpress.XtraReports.UI

Partial Public Class rptx_EVN_04c
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' After the constructor runs, this dataset holds exactly one table: the rewritten copy of the
    ''' query result.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX1 As DS_IZVJESTAJIX
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel63 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel

    Sub New(ByVal EvIDs As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim strSQL As String
        Dim sqlComm As System.Data.SqlClient.SqlCommand
        Dim sqlDataAdapter As System.Data.SqlClient.SqlDataAdapter
        Dim sqlDataTable As New DataTable
        Dim I As Integer = 0
        Dim I2 As Integer = 0

        Dim N_EV1_01BODOVI As Decimal = 0
        Dim N_EV1_02BODOVI As Decimal = 0
        Dim N_EV1_03BODOVI As Decimal = 0
        Dim N_EV1_04BODOVI As Decimal = 0
        Dim N_EV1_05BODOVI As Decimal = 0

        Dim EvIDValues() As String = Split(EvIDs, ",")
        Dim EvIDParams As New List(Of String)

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        ' The joins are INNER, so an evaluation without a matching partner, project or city row is
        ' left out of the report.
        strSQL = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        strSQL &= " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija " & vbCrLf
        strSQL &= " FROM dbo.tblPartners INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf
        ' Parameter names are built from the array index, so this loop and the one that binds
        ' values must use the same numbering.
        For I = 0 To EvIDValues.Length - 1
            EvIDParams.Add("@EvID" & I)
        Next
        strSQL &= " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", EvIDParams) & ") " & vbCrLf


        sqlComm = New System.Data.SqlClient.SqlCommand(strSQL, AppGetDB())
        sqlComm.CommandType = System.Data.CommandType.Text
        ' Values are bound as trimmed strings rather than spliced into the SQL text, so the server
        ' converts them for the EvID comparison.
        For I = 0 To EvIDValues.Length - 1
            sqlComm.Parameters.AddWithValue("@EvID" & I, Trim(EvIDValues(I)))
        Next

        sqlDataAdapter = New System.Data.SqlClient.SqlDataAdapter(sqlComm)
        ' If the connection is closed, Fill opens it for the query and closes it again afterwards.
        sqlDataAdapter.Fill(sqlDataTable)
        sqlDataAdapter.Dispose()

        For I = 0 To sqlDataTable.Rows.Count - 1

            ' The director's note takes precedence over N_NAPOMENA2. If both are empty,
            ' N_MIN_NAPOMENA keeps the value read from the database.
            If NullToPrazno(sqlDataTable.Rows(I)("N_DIR_NAPOMENA")) <> "" Then
                sqlDataTable.Rows(I)("N_MIN_NAPOMENA") = sqlDataTable.Rows(I)("N_DIR_NAPOMENA")
            ElseIf NullToPrazno(sqlDataTable.Rows(I)("N_NAPOMENA2")) <> "" Then
                sqlDataTable.Rows(I)("N_MIN_NAPOMENA") = sqlDataTable.Rows(I)("N_NAPOMENA2")
            End If

            ' The slot count and the totals are reset for every row, so scores never carry over
            ' from the previous evaluation.
            I2 = 0
            N_EV1_01BODOVI = 0
            N_EV1_02BODOVI = 0
            N_EV1_03BODOVI = 0
            N_EV1_04BODOVI = 0
            N_EV1_05BODOVI = 0

            ' A slot counts only when its _IME name column is non-empty. An unnamed slot's scores
            ' are ignored even if present. The N_EV1_* locals are running totals across all seven
            ' slots, not slot 1's own values.
            If NullToPrazno(sqlDataTable.Rows(I)("N_EV1_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV1_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV1_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV1_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV1_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV1_05BODOVI"))
            End If

            ' Each further slot repeats the same pattern: it raises the divisor I2 by one and adds
            ' its five scores to the shared totals.
            If NullToPrazno(sqlDataTable.Rows(I)("N_EV2_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV2_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV2_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV2_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV2_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV2_05BODOVI"))
            End If

            If NullToPrazno(sqlDataTable.Rows(I)("N_EV3_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV3_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV3_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV3_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV3_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV3_05BODOVI"))
            End If

            If NullToPrazno(sqlDataTable.Rows(I)("N_EV4_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV4_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV4_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV4_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV4_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV4_05BODOVI"))
            End If

            If NullToPrazno(sqlDataTable.Rows(I)("N_EV5_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV5_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV5_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV5_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV5_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV5_05BODOVI"))
            End If

            If NullToPrazno(sqlDataTable.Rows(I)("N_EV6_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV6_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV6_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV6_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV6_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV6_05BODOVI"))
            End If

            If NullToPrazno(sqlDataTable.Rows(I)("N_EV7_IME")) <> "" Then
                I2 = I2 + 1
                N_EV1_01BODOVI = N_EV1_01BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV7_01BODOVI"))
                N_EV1_02BODOVI = N_EV1_02BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV7_02BODOVI"))
                N_EV1_03BODOVI = N_EV1_03BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV7_03BODOVI"))
                N_EV1_04BODOVI = N_EV1_04BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV7_04BODOVI"))
                N_EV1_05BODOVI = N_EV1_05BODOVI + NullToNula(sqlDataTable.Rows(I)("N_EV7_05BODOVI"))
            End If

            ' Each average is the total divided by the number of named slots. For example, three
            ' named slots scoring 8, 7 and 9 on criterion 01 give 24 / 3 = 8. Two slots scoring 8
            ' and 7 give 7.5, which is then passed to FMDec with 2.
            If I2 > 0 Then

                N_EV1_01BODOVI = FMDec(N_EV1_01BODOVI / I2, 2)
                N_EV1_02BODOVI = FMDec(N_EV1_02BODOVI / I2, 2)
                N_EV1_03BODOVI = FMDec(N_EV1_03BODOVI / I2, 2)
                N_EV1_04BODOVI = FMDec(N_EV1_04BODOVI / I2, 2)
                N_EV1_05BODOVI = FMDec(N_EV1_05BODOVI / I2, 2)

            Else

                ' With no named slot, all five results are set to zero, and the division above is
                ' never reached.
                N_EV1_01BODOVI = 0
                N_EV1_02BODOVI = 0
                N_EV1_03BODOVI = 0
                N_EV1_04BODOVI = 0
                N_EV1_05BODOVI = 0

            End If

            ' The averages overwrite slot 1's stored score columns. Anything in the report bound
            ' to N_EV1_01BODOVI through N_EV1_05BODOVI therefore shows the average, not the first
            ' evaluator's own score.
            sqlDataTable.Rows(I)("N_EV1_01BODOVI") = N_EV1_01BODOVI
            sqlDataTable.Rows(I)("N_EV1_02BODOVI") = N_EV1_02BODOVI
            sqlDataTable.Rows(I)("N_EV1_03BODOVI") = N_EV1_03BODOVI
            sqlDataTable.Rows(I)("N_EV1_04BODOVI") = N_EV1_04BODOVI
            sqlDataTable.Rows(I)("N_EV1_05BODOVI") = N_EV1_05BODOVI

        Next

        ' Accepting the edits marks the rewritten values as the rows' current, unchanged state
        ' before the table is copied.
        sqlDataTable.AcceptChanges()
        ' The dataset's existing tables are removed first, so the report sees only this result. A
        ' copy is added so that the working table can be disposed straight after.
        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(sqlDataTable.Copy())
        sqlDataTable.Dispose()

        ' Footer runs last, after the data has been loaded into the dataset.
        Footer()

    End Sub

    Private Sub Footer()
        '------------------------------------------------------------------------------------
        'GLOBALNE POSTAVKE IZVJESTAJA .. 
        '------------------------------------------------------------------------------------
        txtCopyRight.Text = My.Application.Info.Copyright
        ' Fills the user label with the text from ShowUser, called with both flags False.
        txtUser.Text = ShowUser(False, False)

    End Sub

End Class
