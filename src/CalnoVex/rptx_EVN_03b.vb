Imports System.Windows.Forms

Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient

Partial Public Class rptx_EVN_03b
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Filled by Footer at the end of construction, together with txtUser.
    ''' </summary>
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Receives a copy of the averaged table. Its earlier tables are cleared first, so it holds
    ''' only this result.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX1 As CalnoVex.DS_IZVJESTAJIX
    Friend WithEvents XrLabel259 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel276 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel277 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel278 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel279 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel281 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel280 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel282 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' EvIDs is split on commas, and each trimmed piece becomes its own query parameter. An empty
    ''' string still yields one parameter with an empty value, because Split returns a single empty
    ''' element for it.
    ''' </summary>
    Public Sub New(ByVal EvIDs As String)
        InitializeComponent()

        Dim cmdString As String
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim tblIzvjestaj As New DataTable

        Dim intKontrola As Integer = 0

        ' Shows the wait cursor while the query and the averaging run.
        Cursor.Current = Cursors.WaitCursor

        cmdString = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "

        cmdString = cmdString & " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija, " & vbNewLine
        ' These six zero columns exist only so the loop below has decimal slots to write averages
        ' into. Rows with no named evaluator keep these zeros.
        cmdString = cmdString & " 0.00 AS N_PP1,0.00 AS N_PP2,0.00 AS N_PP3,0.00 AS N_PP4,0.00 AS N_PP5,0.00 AS N_PPU " & vbNewLine
        cmdString = cmdString & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
        cmdString = cmdString & " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbNewLine
        cmdString = cmdString & " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbNewLine
        cmdString = cmdString & " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbNewLine

        ' For example, "12, 15" gives the names @ev0 and @ev1, the clause IN (@ev0,@ev1), and the
        ' values "12" and "15" after Trim. The IDs never enter the SQL text itself.
        Dim evValues() As String = Split(EvIDs, ",")
        Dim evParams As New List(Of String)
        For evIndex As Integer = 0 To evValues.Length - 1
            evParams.Add("@ev" & evIndex.ToString())
        Next
        cmdString = cmdString & " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(",", evParams) & ") " & vbNewLine

        cmd = New SqlCommand(cmdString, AppGetDB())
        cmd.CommandType = CommandType.Text
        For evIndex As Integer = 0 To evValues.Length - 1
            cmd.Parameters.AddWithValue(evParams(evIndex), Trim(evValues(evIndex)))
        Next

        da = New SqlDataAdapter(cmd)
        ' Fill opens the connection itself if it is closed, and closes it again afterwards.
        da.Fill(tblIzvjestaj)

        da.Dispose()

        Dim brEvaluatora As Integer = 0

        For intKontrola = 0 To tblIzvjestaj.Rows.Count - 1
            ' The count is reset for each row. It is the number of N_EVn_IME columns, out of
            ' seven, that are non-empty after NullToPrazno.
            brEvaluatora = 0
            '**************************************************************************************************************
            'Ucitaj Broj Evaluatora (tojest koliko ih je imenovano)
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV1_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV2_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV3_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV4_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV5_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV6_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            If NullToPrazno(tblIzvjestaj.Rows(intKontrola).Item("N_EV7_IME")) <> "" Then brEvaluatora = brEvaluatora + 1
            'Ne izracunavaj prosjek za one koji nemaju Evaluacije
            If brEvaluatora > 0 Then
                ' Each average adds the scores of all seven slots but divides only by the count of
                ' named evaluators, so unnamed slots contribute whatever value is stored in them.
                ' For example, EV1 and EV2 named with 8 and 6, and the other five at 0, gives
                ' (8+6)/2 = 7. N_PPU does the same over the N_EVn_BODOVI total columns.
                tblIzvjestaj.Rows(intKontrola).Item("N_PP1") = (tblIzvjestaj.Rows(intKontrola).Item("N_EV1_01BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV2_01BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV3_01BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV4_01BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV5_01BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV6_01BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV7_01BODOVI")) / brEvaluatora
                tblIzvjestaj.Rows(intKontrola).Item("N_PP2") = (tblIzvjestaj.Rows(intKontrola).Item("N_EV1_02BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV2_02BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV3_02BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV4_02BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV5_02BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV6_02BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV7_02BODOVI")) / brEvaluatora
                tblIzvjestaj.Rows(intKontrola).Item("N_PP3") = (tblIzvjestaj.Rows(intKontrola).Item("N_EV1_03BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV2_03BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV3_03BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV4_03BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV5_03BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV6_03BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV7_03BODOVI")) / brEvaluatora
                tblIzvjestaj.Rows(intKontrola).Item("N_PP4") = (tblIzvjestaj.Rows(intKontrola).Item("N_EV1_04BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV2_04BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV3_04BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV4_04BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV5_04BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV6_04BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV7_04BODOVI")) / brEvaluatora
                tblIzvjestaj.Rows(intKontrola).Item("N_PP5") = (tblIzvjestaj.Rows(intKontrola).Item("N_EV1_05BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV2_05BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV3_05BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV4_05BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV5_05BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV6_05BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV7_05BODOVI")) / brEvaluatora
                tblIzvjestaj.Rows(intKontrola).Item("N_PPU") = (tblIzvjestaj.Rows(intKontrola).Item("N_EV1_BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV2_BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV3_BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV4_BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV5_BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV6_BODOVI") + tblIzvjestaj.Rows(intKontrola).Item("N_EV7_BODOVI")) / brEvaluatora
            End If
        Next

        ' Marks the computed values as the rows' unchanged state, so the copy added to the dataset
        ' carries no pending edits.
        tblIzvjestaj.AcceptChanges()


        DS_IZVJESTAJIX1.Tables.Clear()
        ' A copy is added because tblIzvjestaj is disposed right after this. The dataset keeps its
        ' own rows.
        DS_IZVJESTAJIX1.Tables.Add(tblIzvjestaj.Copy)

        tblIzvjestaj.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
