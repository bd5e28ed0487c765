' Produces a contract overview report for the projects the current user can access. On load the
' form fills a preset-period combo, gives both date boxes default values and lists the user's
' projects that have tenders. Choosing a preset overwrites both dates. Printing turns the checked
' projects, the grouping option, the status, the swap flag and the dates into one SQL query built
' at run time, with numbered parameters for the project list. It fills a DataTable, reworks its
' rows for the chosen status and passes a copy to one of two DevExpress reports shown in a ribbon
' preview. Each list item's text holds the project ID, which is what links the project list to the
' query parameters.
Imports System.Data.SqlClient
Imports CalnoVex.modKonstante
Imports DevExpress.XtraReports.UI

''' <summary>
''' The form keeps no fields of its own. All state lives in its controls: the date text boxes, the
''' project list view, the grouping and status radio buttons and the check boxes.
''' </summary>
Public Class PregledUgovoraForm

    ''' <summary>
    ''' The order matters. The preset combo is filled before the defaults and the project list, and
    ''' Defaults only writes into date boxes that are still empty.
    ''' </summary>
    Private Sub PregledUgovoraForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCBODatum()
        Defaults()
        PopulateLVProjekti()
    End Sub
    ''' <summary>
    ''' Fills only empty date boxes: the start becomes 1 January of gGodina and the end becomes
    ''' today, both in short-date format. For a year Y, "1/1/" &amp; Y reads as 1 January of Y
    ''' whether the culture puts the day or the month first, so CDate gives the same result either
    ''' way. Printaj calls this again, so a box cleared by the user gets its default back before it
    ''' is converted.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub
    ''' <summary>
    ''' Clears the combo before adding the items so that repeated calls don't add duplicate entries.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO())
    End Sub
    ''' <summary>
    ''' Turns the selected preset index into a date range. DatumiPrijedlog_Vrati with position 0
    ''' gives the start box and with position 1 gives the end box. Focus then moves to the print
    ''' button, so the user can press Enter to print.
    ''' </summary>
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim i As Integer
        i = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub
    ''' <summary>
    ''' Lists the projects for gUserID that have a non-zero access level and at least one row in
    ''' tblTenderi, sorted by short name. The item text is the ProjectID and the first subitem is
    ''' the short name. Printaj reads both: the text as the parameter value and the subitem for
    ''' project names.
    ''' </summary>
    Private Sub PopulateLVProjekti()

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        strSQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblUsersProjects.UserID, dbo.tblUsersProjects.AccessLevel,   " & vbCrLf
        strSQL = strSQL & " dbo.tblProjects.BrRacunSpec, dbo.tblProjects.BrRacunLoc, dbo.tblProjects.PosebnoTroskovi, dbo.tblProjects.ProjectLongNameEng,   " & vbCrLf
        strSQL = strSQL & " dbo.tblProjects.ProjectLongNameLoc  " & vbCrLf
        strSQL = strSQL & " FROM dbo.tblProjects INNER JOIN  " & vbCrLf
        strSQL = strSQL & " dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID  " & vbCrLf
        ' The user ID goes in as a parameter. The inner join with the AccessLevel <> 0 condition
        ' hides projects that the user is linked to without access.
        strSQL = strSQL & " WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0)  " & vbCrLf
        strSQL = strSQL & " AND dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM tblTenderi) "
        strSQL = strSQL & " ORDER BY dbo.tblProjects.ProjectShortName  " & vbCrLf

        Dim d_reader As SqlDataReader
        Dim lvitem As ListViewItem
        Dim prm As SqlParameter

        Dim cmd As SqlCommand = New SqlCommand(strSQL, AppGetDB)

        cmd.CommandType = CommandType.Text
        '
        prm = New SqlParameter("@UserID", SqlDbType.Int)
        prm.Value = gUserID
        cmd.Parameters.Add(prm)

        d_reader = cmd.ExecuteReader()
        cmd.Dispose()

        ' The list is cleared only after the reader is open, so a failed query leaves the old
        ' items in place.
        LVProjekti.Items.Clear()

        Do While d_reader.Read()
            lvitem = New ListViewItem
            lvitem.Text = d_reader.Item("ProjectID")
            lvitem.SubItems.Add(NullToPrazno(d_reader.Item("ProjectShortName")))
            LVProjekti.Items.Add(lvitem)
        Loop
        d_reader.Close()
        ' Only the first row is selected here. Selection does not check an item, and printing
        ' works only from checked items.
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items.Item(0).Selected = True
        End If
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' A click on any column header flips the check state of each item on its own. With every item
    ''' unchecked, one click checks them all. A mixed set is inverted, not made uniform.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim i As Integer
        For i = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items.Item(i).Checked = Not LVProjekti.Items.Item(i).Checked
        Next
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Printing is done in Printaj, so the button handler stays a plain call.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()

    End Sub
    ''' <summary>
    ''' Runs the whole report. It checks that at least one project is checked, builds and runs the
    ''' query, reworks the rows for the chosen status and shows the preview. Any failure before the
    ''' preview shows a message box and returns early.
    ''' </summary>
    Private Sub Printaj()
        If LVProjekti.CheckedItems.Count = 0 Then
            MsgBox("Niste selektirali niti jedan Projekat")
        Else
            ' Defaults runs again so an empty date box has a value before the CDate calls below.
            Call Defaults()
            Dim strProjekti, strProjekatLOC As String
            strProjekti = ""
            strProjekatLOC = ""
            Dim i As Integer = 0
            Dim query As String = ""
            Dim cmdPreview As SqlCommand
            Dim prmPreview As SqlParameter
            Dim dtblRocnostVrati As New DataTable("DTX_PREGLED")
            Dim daRocnostVrati As SqlDataAdapter
            Dim pOrderBy As Integer = 0
            ' These CDate conversions sit outside the Try, so text that is not a date raises its
            ' exception here and is not caught by the message box below.
            Dim pOdDat As Date = CDate(txtOdDat.Text)
            Dim pDoDat As Date = CDate(txtDoDat.Text)
            Dim pStatus As Integer = 0
            Dim pObrnuto As Integer = 0
            Dim intCount As Integer = 0
            Dim intGrupa1 As Integer = 0
            Dim intGrupa2 As Integer = 0
            Dim intDetalji As Integer = 0

            Cursor.Current = Cursors.WaitCursor
            Me.Text = "Pripremam podatke..."

            Try
                ' Builds the IN-list placeholders and the matching list of names. With three
                ' checked items this gives "@PRJ0,@PRJ1,@PRJ2". The loop further down uses the
                ' same index i to bind @PRJ0 to @PRJ2 with the checked items' IDs, so both loops
                ' must walk CheckedItems in the same order.
                For i = 0 To LVProjekti.CheckedItems.Count - 1
                    If strProjekti = "" Then
                        strProjekti = "@PRJ" & i
                        strProjekatLOC = LVProjekti.CheckedItems(i).SubItems.Item(1).Text
                    Else
                        strProjekti = strProjekti & ",@PRJ" & i
                        strProjekatLOC = strProjekatLOC & ", " & LVProjekti.CheckedItems(i).SubItems.Item(1).Text
                    End If
                Next

                ' Turns the grouping radio buttons into a code from 0 to 8, which is passed to the
                ' report as pOrderBy. If no button is checked the code stays 0, and the SELECT
                ' below then gets no GRUPA columns.
                If rbAktivnosti.Checked = True Then
                    pOrderBy = 0
                ElseIf rbProjekti.Checked = True Then
                    pOrderBy = 1
                ElseIf rbIzvori.Checked = True Then
                    pOrderBy = 2
                ElseIf rbTipKorinsika.Checked = True Then
                    pOrderBy = 3
                ElseIf rbKantoni.Checked = True Then
                    pOrderBy = 4
                ElseIf rbOpćine.Checked = True Then
                    pOrderBy = 5
                ElseIf rbPartneri.Checked = True Then
                    pOrderBy = 6
                ElseIf rbObrJed.Checked = True Then
                    pOrderBy = 7
                ElseIf rbIAP.Checked = True Then
                    pOrderBy = 8
                End If

                ' The check boxes become 0/1 integers because the report constructors take integer
                ' flags, not booleans.
                If cbGrupa1.Checked = True Then
                    intGrupa1 = 1
                Else
                    intGrupa1 = 0
                End If

                If cbGrupa2.Checked = True Then
                    intGrupa2 = 1
                Else
                    intGrupa2 = 0
                End If

                If cbDetalji.Checked = True Then
                    intDetalji = 1
                Else
                    intDetalji = 0
                End If


                ' Status codes: 0 signed (value is the POSTO share), 1 invoiced, 2 paid (both
                ' summed from ledger postings), 3 cancelled (value is Aneks), 4 completed. The
                ' code decides the value expression, the date filter, the DATUM column, the row
                ' rework and which report is used.
                If rbUgovoreno.Checked = True Then
                    pStatus = 0
                ElseIf rbFakturirano.Checked = True Then
                    pStatus = 1
                ElseIf rbPlaceno.Checked = True Then
                    pStatus = 2
                ElseIf rbOtkazano.Checked = True Then
                    pStatus = 3
                ElseIf rbZavršeno.Checked = True Then
                    pStatus = 4
                End If

                ' With the flag on, the first two grouping columns swap. For example, activity
                ' grouping normally gives GRUPA1 = sub-activity and GRUPA2 = source name; with the
                ' flag on it gives GRUPA1 = source name and GRUPA2 = sub-activity.
                If cbObrnuto.Checked = False Then
                    pObrnuto = 0
                Else
                    pObrnuto = 1
                End If

                ' IzvorID comes from tblTenderiPosto, so the result has one row per tender and
                ' source pair, not one row per tender.
                query = "SELECT tblTenderi.TenderID, "
                query = query & " dbo.tblTenderiPosto.IzvorID,  "


                ' The invoiced status has its own set of grouping columns. Each option adds GRUPA3
                ' = project short name, and the IAP option also adds GRUPA2A. rptx_PregledFaktura
                ' receives this column layout.
                If pStatus = 1 Then

                    If rbAktivnosti.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            ' For tenders with ProjectID 56 the activity grouping shows the text
                            ' of Const_Energetska instead of the sub-activity name, so all of
                            ' those tenders fall into one group.
                            query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                            query = query & " '" & Const_Energetska & "' "
                            query = query & " ELSE "
                            query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                            query = query & " END AS GRUPA1, "
                            query = query & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                            query = query & " '" & Const_Energetska & "' "
                            query = query & " ELSE "
                            query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                            query = query & " END AS GRUPA2, "
                            query = query & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbProjekti.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                            query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                            query = query & " '" & Const_Energetska & "' "
                            query = query & " ELSE "
                            query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                            query = query & " END AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                            query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                            query = query & " '" & Const_Energetska & "' "
                            query = query & " ELSE "
                            query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                            query = query & " END AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbIzvori.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbTipKorinsika.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblTipUgovora.TipUgovoraNazivLoc AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblTipUgovora.TipUgovoraNazivLoc AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbKantoni.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            ' Canton grouping puts the region (Regija) above the city name.
                            query = query & " tblGradovi.Regija As GRUPA1, "
                            query = query & " tblGradovi.GradNaziv As GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblGradovi.Regija As GRUPA2, "
                            query = query & " tblGradovi.GradNaziv As GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbOpćine.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblGradovi.GradNaziv As GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblGradovi.GradNaziv As GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbPartneri.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblGradovi.Regija As GRUPA1, "
                            query = query & " tblPartners.PartnerName As GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblGradovi.Regija As GRUPA1, "
                            query = query & " tblPartners.PartnerName As GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbObrJed.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblObrJedinice.ObrJedLoc As GRUPA1, "
                            query = query & " tblPartners.PartnerName As GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblObrJedinice.ObrJedLoc As GRUPA1, "
                            query = query & " tblPartners.PartnerName As GRUPA2, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If
                    ElseIf rbIAP.Checked = True Then
                        If cbObrnuto.Checked = False Then
                            query = query & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                            query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                            query = query & " '" & Const_Energetska & "' "
                            query = query & " ELSE "
                            query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                            query = query & " END AS GRUPA2, "
                            ' IAP grouping adds GRUPA2A with the project short name, so the report
                            ' has a third key under source and activity.
                            query = query & " tblProjects.ProjectShortName AS GRUPA2A, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        Else
                            query = query & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                            query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                            query = query & " '" & Const_Energetska & "' "
                            query = query & " ELSE "
                            query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                            query = query & " END AS GRUPA1, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA2A, "
                            query = query & " tblProjects.ProjectShortName AS GRUPA3, "
                        End If

                    End If


                ElseIf rbAktivnosti.Checked = True Then

                    ' The other statuses use the same grouping expressions as the invoiced branch
                    ' above but select no GRUPA3 column.
                    If cbObrnuto.Checked = False Then
                        query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        query = query & " '" & Const_Energetska & "' "
                        query = query & " ELSE "
                        query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        query = query & " END AS GRUPA1, "
                        query = query & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                    Else
                        query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        query = query & " '" & Const_Energetska & "' "
                        query = query & " ELSE "
                        query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        query = query & " END AS GRUPA2, "
                        query = query & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                    End If

                ElseIf rbProjekti.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                        query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        query = query & " '" & Const_Energetska & "' "
                        query = query & " ELSE "
                        query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        query = query & " END AS GRUPA2, "
                    Else
                        query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                        query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        query = query & " '" & Const_Energetska & "' "
                        query = query & " ELSE "
                        query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        query = query & " END AS GRUPA1, "
                    End If
                ElseIf rbIzvori.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        query = query & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                ElseIf rbTipKorinsika.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblTipUgovora.TipUgovoraNazivLoc AS GRUPA1, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        query = query & " tblTipUgovora.TipUgovoraNazivLoc AS GRUPA2, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                ElseIf rbKantoni.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblGradovi.Regija As GRUPA1, "
                        query = query & " tblGradovi.GradNaziv As GRUPA2, "
                    Else
                        query = query & " tblGradovi.Regija As GRUPA2, "
                        query = query & " tblGradovi.GradNaziv As GRUPA1, "
                    End If
                ElseIf rbOpćine.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblGradovi.GradNaziv As GRUPA1, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        query = query & " tblGradovi.GradNaziv As GRUPA2, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                ElseIf rbPartneri.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblPartners.PartnerName As GRUPA1, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        query = query & " tblPartners.PartnerName As GRUPA2, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                ElseIf rbObrJed.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblObrJedinice.ObrJedLoc As GRUPA1, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        query = query & " tblObrJedinice.ObrJedLoc As GRUPA2, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                ElseIf rbIAP.Checked = True Then
                    If cbObrnuto.Checked = False Then
                        query = query & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                        query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        query = query & " '" & Const_Energetska & "' "
                        query = query & " ELSE "
                        query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        query = query & " END AS GRUPA2, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2A, "
                    Else
                        query = query & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                        query = query & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        query = query & " '" & Const_Energetska & "' "
                        query = query & " ELSE "
                        query = query & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        query = query & " END AS GRUPA1, "
                        query = query & " tblProjects.ProjectShortName AS GRUPA2A, "
                    End If
                End If

                ' RBR is a constant 1 on every row.
                query = query & " 1 AS RBR, "
                query = query & " tblPartners.PartnerName AS IZVODJAC, "
                ' BROJ is the tender's WBCode. For the cancelled and completed statuses it is
                ' extended after the query with the signing date.
                query = query & " tblTenderi.WBCode AS BROJ, "
                '-----------------
                If pStatus = 3 Then
                    ' DATUM follows the status: the cancel date for cancelled, the completion date
                    ' for completed, and otherwise the signing date.
                    query = query & " tblTenderi.Canceled AS DATUM, "
                ElseIf pStatus = 4 Then
                    query = query & " tblTenderi.Completed AS DATUM, "
                Else
                    query = query & " tblTenderi.SignedOn AS DATUM, "
                End If
                '------------------
                query = query & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NazivLoc AS NAZIV, "
                ' The raw Canceled, SignedOn and Completed columns are also selected because the
                ' row rework after the query reads SignedOn.
                query = query & "tblTenderi.Canceled, tblTenderi.SignedOn, tblTenderi.Completed, "
                query = query & " tblGradovi.GradNaziv As GRAD, "
                query = query & " ISNULL(Zabiljeske2,'') AS ZABILJESKA, "
                ' VRIJEDNOST depends on the status. Signed and completed use the tender's POSTO
                ' share for the source. Cancelled uses Aneks. Invoiced and paid use a ledger
                ' subquery.
                If pStatus = 0 Then
                    query = query & " dbo.tblTenderiPosto.POSTO AS VRIJEDNOST "
                ElseIf pStatus = 1 Then
                    ' The invoiced value is the sum of POTRAZUJE over booked ledger rows. The rows
                    ' must belong to an account with KontoTypeID 2, be dated within @ODDAT to
                    ' @DODAT, have a non-zero amount and match this tender and this source. ISNULL
                    ' turns "no postings" into 0.00, and those rows are removed later.
                    query = query & " ISNULL(( " & vbCrLf
                    query = query & "   SELECT SUM(G2.POTRAZUJE) AS Faktura  " & vbCrLf
                    query = query & "   FROM dbo.tblGkMaster G2 INNER JOIN  " & vbCrLf
                    query = query & "   dbo.tblKonta K2 ON G2.KONTO = K2.Konto  " & vbCrLf
                    query = query & "   WHERE K2.KontoTypeID = 2  " & vbCrLf
                    query = query & "   AND G2.DATNALOG BETWEEN @ODDAT AND @DODAT " & vbCrLf
                    query = query & "   AND G2.POTRAZUJE <> 0  " & vbCrLf
                    query = query & "   AND G2.UgovorID = tblTenderi.TenderID  " & vbCrLf
                    query = query & "   AND G2.KNJIZENO=1 " & vbCrLf
                    query = query & "   AND G2.IzvorID=dbo.tblTenderiPosto.IzvorID " & vbCrLf
                    query = query & " ),0.00) AS VRIJEDNOST " & vbCrLf
                ElseIf pStatus = 2 Then
                    ' The paid value uses the same subquery, but only for KontoTypeID 3 or 4 and
                    ' transaction types 5 or 55. The date range is applied only here, not in the
                    ' WHERE clause, so rows with no postings in the range come back as 0.00 and
                    ' are deleted after the fill.
                    query = query & " ISNULL(( " & vbCrLf
                    query = query & "   SELECT SUM(G2.POTRAZUJE) AS Placanje  " & vbCrLf
                    query = query & "   FROM dbo.tblGkMaster G2 INNER JOIN  " & vbCrLf
                    query = query & "   dbo.tblKonta K2 ON G2.KONTO = K2.Konto  " & vbCrLf
                    query = query & "   WHERE K2.KontoTypeID IN (3,4)  " & vbCrLf
                    query = query & "   AND G2.TRANS IN (5,55) " & vbCrLf
                    query = query & "   AND G2.DATNALOG BETWEEN @ODDAT AND @DODAT " & vbCrLf
                    query = query & "   AND G2.POTRAZUJE <> 0  " & vbCrLf
                    query = query & "   AND G2.UgovorID = tblTenderi.TenderID  " & vbCrLf
                    query = query & "   AND G2.KNJIZENO=1 " & vbCrLf
                    query = query & "   AND G2.IzvorID=dbo.tblTenderiPosto.IzvorID " & vbCrLf
                    query = query & " ),0.00) AS VRIJEDNOST " & vbCrLf
                ElseIf pStatus = 3 Then
                    query = query & " tblTenderi.Aneks AS VRIJEDNOST  " & vbCrLf
                ElseIf pStatus = 4 Then
                    query = query & " dbo.tblTenderiPosto.POSTO AS VRIJEDNOST "
                End If

                ' Every join is an INNER JOIN. A tender with no matching partner, sub-activity,
                ' contract type, city, source share or organisational unit does not appear in the
                ' report.
                query = query & " FROM tblTenderi INNER JOIN " & vbCrLf
                query = query & " tblProjects ON tblTenderi.ProjectID = tblProjects.ProjectID INNER JOIN " & vbCrLf
                query = query & " tblPartners ON tblTenderi.PartnerID = tblPartners.PartnerID INNER JOIN " & vbCrLf
                query = query & " tblAktivnostiSub ON tblTenderi.AktivnostID = tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
                query = query & " tblAktivnosti ON tblAktivnostiSub.AktivnostID = tblAktivnosti.AktivnostID INNER JOIN " & vbCrLf
                query = query & " tblTipUgovora ON tblTenderi.TipUgovorID = tblTipUgovora.TipUgovoraID INNER JOIN "
                query = query & " tblGradovi ON tblTenderi.GradID=tblGradovi.GradID INNER JOIN"
                query = query & " dbo.tblTenderiPosto ON tblTenderi.TenderID=dbo.tblTenderiPosto.TenderID INNER JOIN " & vbCrLf
                query = query & " dbo.tblIzvori ON dbo.tblTenderiPosto.IzvorID = dbo.tblIzvori.IzvorID " & vbCrLf
                query = query & " INNER JOIN tblObrJedinice ON tblTenderi.ObrJedID=tblObrJedinice.ObrJedID "
                ' Only the numbered placeholders are put into the SQL text. The actual project IDs
                ' are bound as Int parameters below.
                query = query & " WHERE tblTenderi.ProjectID IN (" & strProjekti & ") "
                ' Rows for a source with a zero POSTO share are dropped.
                query = query & " AND dbo.tblTenderiPosto.POSTO<>0 "

                ' The date range limits the rows differently per status: signing date for signed,
                ' cancel date for cancelled, completion date for completed. Invoiced and paid add
                ' nothing here because their subqueries already use the range.
                If pStatus = 0 Then
                    query = query & " AND (tblTenderi.SignedOn BETWEEN @ODDAT AND @DODAT) " & vbCrLf
                ElseIf pStatus = 1 Then
                ElseIf pStatus = 2 Then
                ElseIf pStatus = 3 Then
                    ' Cancelled tenders must also have a signing date. Comparing the ISNULL result
                    ' with '' excludes tenders that were never signed.
                    query = query & " AND (ISNULL(tblTenderi.SignedOn,'')<>'' AND tblTenderi.CANCELED BETWEEN @ODDAT AND @DODAT) " & vbCrLf
                ElseIf pStatus = 4 Then
                    ' Completed tenders must be signed, not cancelled, and completed within the
                    ' range.
                    query = query & " AND (ISNULL(tblTenderi.SignedOn,'')<>'' AND ISNULL(tblTenderi.Canceled,'')='' AND  tblTenderi.COMPLETED BETWEEN @ODDAT AND @DODAT) " & vbCrLf
                End If


                ' Rows come back in TenderID order. Any grouping by GRUPA columns is left to the
                ' report.
                query = query & " ORDER BY tblTenderi.TenderID "


                cmdPreview = New SqlCommand(query, AppGetDB)
                cmdPreview.CommandType = CommandType.Text


                ' SqlDbType.Date sends only the date part, so BETWEEN covers both end days as
                ' whole days when the compared columns hold no time.
                prmPreview = New SqlParameter("@ODDAT", SqlDbType.Date)
                prmPreview.Value = pOdDat
                cmdPreview.Parameters.Add(prmPreview)


                prmPreview = New SqlParameter("@DODAT", SqlDbType.Date)
                prmPreview.Value = pDoDat
                cmdPreview.Parameters.Add(prmPreview)

                ' The parameter values come from the item text, which PopulateLVProjekti filled
                ' with ProjectID. CInt fails if that text is not an integer.
                For i = 0 To LVProjekti.CheckedItems.Count - 1
                    prmPreview = New SqlParameter("@PRJ" & i, SqlDbType.Int)
                    prmPreview.Value = CInt(LVProjekti.CheckedItems(i).Text)
                    cmdPreview.Parameters.Add(prmPreview)
                Next

                ' Fill opens and closes the connection itself only if it was closed. The column
                ' names in the table are the aliases from the query, which the row rework below
                ' uses.
                daRocnostVrati = New SqlDataAdapter(cmdPreview)
                daRocnostVrati.Fill(dtblRocnostVrati)
                daRocnostVrati.Dispose()


            Catch ex As Exception
                ' The full exception text is shown and the method returns, so no report opens
                ' after a query failure.
                MsgBox(ex.ToString)
                Exit Sub
            End Try
            '---------------------------------------------------
            If pStatus = 1 Then
                ' For invoiced rows, NAZIV (tender ID and name) gets the city and the contractor
                ' appended. For example, "12-Road" becomes "12-Road - CityName - PartnerName".
                intCount = dtblRocnostVrati.Rows.Count - 1
                For i = 0 To intCount
                    dtblRocnostVrati.Rows(i).Item("NAZIV") = dtblRocnostVrati.Rows(i).Item("NAZIV") & " - " & dtblRocnostVrati.Rows(i).Item("GRAD") & " - " & dtblRocnostVrati.Rows(i).Item("IZVODJAC")
                    Me.Text = "Spajanje..." & i + 1.ToString() & "/" & intCount
                Next
            End If
            '---------------------------------------------------
            If pStatus = 1 Or pStatus = 2 Then
                intCount = dtblRocnostVrati.Rows.Count - 1
                ' The loop runs backwards so that RemoveAt(i) only shifts rows that have already
                ' been checked. Going forwards would skip the row after each deleted one. Rows
                ' whose invoiced or paid sum is 0 are removed.
                For i = intCount To 0 Step -1
                    If dtblRocnostVrati.Rows(i).Item("VRIJEDNOST") = 0D Then
                        dtblRocnostVrati.Rows.RemoveAt(i)
                    End If
                    Me.Text = "Brisanje..." & i + 1.ToString() & "/" & intCount
                Next
            End If
            '---------------------------------------------------
            Dim strRazlog As String = ""
            Dim p As Integer = 0
            '
            If pStatus = 3 Then ' SAMO ZBOG RAZLOGA RASKIDA...
                ' For cancelled rows, BROJ gets " od " and the signing date. NAZIV gets the part
                ' of the note that starts at the phrase about the contract being terminated.
                intCount = dtblRocnostVrati.Rows.Count - 1
                For i = 0 To intCount
                    If NullToPrazno(dtblRocnostVrati.Rows(i).Item("SignedOn")) <> "" Then
                        dtblRocnostVrati.Rows(i).Item("BROJ") = dtblRocnostVrati.Rows(i).Item("BROJ") & " od " & FormatDateTime(CDate(dtblRocnostVrati.Rows(i).Item("SignedOn")), DateFormat.ShortDate)
                    End If
                    ' The search is case-insensitive because it runs on the lower-cased note. The
                    ' position is then applied to the original text. For the note "Napomena.
                    ' Ugovor je raskinut..." p is 10, and the substring keeps "Ugovor je
                    ' raskinut..." with its original casing. If the phrase is missing, p is -1 and
                    ' NAZIV stays as it is.
                    p = dtblRocnostVrati.Rows(i).Item("ZABILJESKA").ToString.ToLower.IndexOf("ugovor je raskinut")
                    If p <> -1 Then
                        strRazlog = dtblRocnostVrati.Rows(i).Item("ZABILJESKA").ToString.Substring(p)
                        dtblRocnostVrati.Rows(i).Item("NAZIV") = dtblRocnostVrati.Rows(i).Item("NAZIV") & " - " & strRazlog
                    End If
                    Me.Text = "Razlog prekida..." & i + 1.ToString() & "/" & intCount
                Next
            End If
            '---------------------------------------------------

            If pStatus = 4 Then ' ZAVRSETKI
                ' For completed rows, only BROJ is extended with the signing date. NAZIV is not
                ' changed.
                intCount = dtblRocnostVrati.Rows.Count - 1
                For i = 0 To intCount
                    If NullToPrazno(dtblRocnostVrati.Rows(i).Item("SignedOn")) <> "" Then
                        dtblRocnostVrati.Rows(i).Item("BROJ") = dtblRocnostVrati.Rows(i).Item("BROJ") & " od " & FormatDateTime(CDate(dtblRocnostVrati.Rows(i).Item("SignedOn")), DateFormat.ShortDate)
                    End If
                    Me.Text = "Naziv..." & i + 1.ToString() & "/" & intCount
                Next
            End If
            '
            '---------------------------------------------------
            '---------------------------------------------------
            Me.Text = "Pregled Ugovora"
            Try
                Dim report As XtraReport
                ' The invoiced status uses the invoice report, which takes no status argument
                ' because its layout fixes it. Every other status uses the contract report with
                ' pStatus. Both receive DataTable.Copy, so the report holds its own rows apart
                ' from the table disposed below.
                If pStatus = 1 Then
                    report = New rptx_PregledFaktura(dtblRocnostVrati.Copy, CDate(txtOdDat.Text), CDate(txtDoDat.Text), pOrderBy, pObrnuto, intGrupa1, intGrupa2, intDetalji)
                Else
                    report = New rptx_PregledUgovora(dtblRocnostVrati.Copy, CDate(txtOdDat.Text), CDate(txtDoDat.Text), pOrderBy, pStatus, pObrnuto, intGrupa1, intGrupa2, intDetalji)
                End If
                Dim printTool = New ReportPrintTool(report, False)
                Call printTool.ShowRibbonPreview()
            Catch ex As Exception
                Me.Text = "Pregled Ugovora"
                MsgBox("Print:" & ex.Message)
            End Try

            ' The working table is disposed once the report has its copy. The caption is reset
            ' whether the preview opened or failed.
            dtblRocnostVrati.Dispose()
            '---------------------------------------------------
            Me.Text = "Pregled Ugovora"

        End If
    End Sub
End Class
