Imports System.Data.SqlClient

''' <summary>
''' The reports for EU funded projects: for one project and a period, the expense reports (the
''' posted expenses by budget category and work package, as the EU budget compares them) and the
''' timesheets (the hours entered in the work records).
''' </summary>
Public Class EUForms

    ''' <summary>
    ''' PopulateCBOProject selects the first project, and Defaults sets the period from the start of
    ''' gGodina to today. A later choice in cboDatum replaces both dates.
    ''' </summary>
    Private Sub EUForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        PopulateCBOProject()
        Defaults()
    End Sub

    Private Sub Resursi()
        Me.Text = "EU Reports"
        Me.CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblProject.Text = LoadRes(53, -1) & ":"
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        ' The five report captions are fixed English text, not resources: rb1 to rb3 are expense
        ' reports, and rb4 and rb5 are timesheets.
        rb1.Text = "Expense report"
        rb2.Text = "Expense report (2)"
        rb3.Text = "Expense report (Ministry)"
        rb4.Text = "Timesheet"
        rb5.Text = "Timesheet (2)"
    End Sub

    Private Sub Defaults()
        ' "1/1/" reads the same whether the culture puts the day or the month first.
        txtOdDat.Text = FormatDateTime(CDate("1/1/" & gGodina), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub

    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO())
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        ' The chosen entry's start and end dates (columns 0 and 1 of DatumiPrijedlog_Vrati) fill
        ' the period, and the focus moves to cmdPrint.
        Dim i As Integer = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()
        ' ProjectsFilter returns the projects for the current user. Each becomes a clsComboHolder
        ' with the project ID and short name, and Printaj reads the ID back from SelectedItem.
        Dim cmm As New SqlCommand("ProjectsFilter", AppGetDB) With {.CommandType = CommandType.StoredProcedure}
        cmm.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        Dim dr As SqlDataReader = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr("ProjectID")
            cb.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProject.Items.Add(cb)
        Loop
        dr.Close()
        ' With no projects the combo stays empty, and Printaj stops at the missing project.
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0
    End Sub

    Private Sub Printaj()
        Dim t As String = ""
        ' Each empty field adds its label to one message, and if any field is missing nothing is
        ' queried. The dates are only checked for being non-empty; text that is not a date makes
        ' CDate throw below.
        If cboProject.Text = "" Then t &= MM(lblProject.Text)
        If txtOdDat.Text = "" Then t &= MM(lblOdDat.Text)
        If txtDoDat.Text = "" Then t &= MM(lblDoDat.Text)
        If t <> "" Then
            MsgBox(MME(t))
            Exit Sub
        End If

        Dim strSQL As String
        Dim Izvjestaj As String
        ' rb4 and rb5 share the timesheet query, and rb1 to rb3 share the expense query. The
        ' buttons only choose which report layout gets the data.
        If rb4.Checked Or rb5.Checked Then
            ' Hours of the work records of the project in the period, by person and activity.
            strSQL = "SELECT dbo.tblEvidencija.Datum, dbo.tblUsers.UserName, dbo.tblAktivnosti.AktivnostNazivEng, dbo.tblAktivnosti.AktivnostNazivLOC, "
            strSQL &= " dbo.tblEvidencijaVrstaRada.VrstaEng, dbo.tblEvidencijaVrstaRada.VrstaLoc, dbo.tblEvidencija.Sati, dbo.tblEvidencija.Napomena "
            strSQL &= " FROM dbo.tblEvidencija LEFT OUTER JOIN "
            strSQL &= " dbo.tblUsers ON dbo.tblEvidencija.ZaposleniID = dbo.tblUsers.UserID LEFT OUTER JOIN "
            strSQL &= " dbo.tblAktivnosti ON dbo.tblEvidencija.AktivnostID = dbo.tblAktivnosti.AktivnostID LEFT OUTER JOIN "
            strSQL &= " dbo.tblEvidencijaVrstaRada ON dbo.tblEvidencija.VrstaRadaID = dbo.tblEvidencijaVrstaRada.VrstaRadaID "
            ' Both ends of the period are included.
            strSQL &= " WHERE (dbo.tblEvidencija.ProjectID = @ProjectID) AND (dbo.tblEvidencija.Datum >= @OdDat) AND (dbo.tblEvidencija.Datum <= @DoDat) "
            strSQL &= " ORDER BY dbo.tblUsers.UserName, dbo.tblEvidencija.Datum "
            Izvjestaj = If(rb4.Checked, "EUTimeSheetReport", "EUTimeSheetReport2")
        Else
            ' The posted expenses of the project in the period (expense accounts, expense
            ' transactions), with the budget category and the work package they are booked to.
            strSQL = "SELECT dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.DOK, dbo.tblPartners.PartnerName, dbo.tblGkMaster.OPISENG, dbo.tblGkMaster.OPISLOC, "
            strSQL &= " dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblTroskoviGrupe.TrosakGrupaLoc, dbo.tblTroskovi.TrosakNazivENG, dbo.tblTroskovi.TrosakNazivLOC, "
            ' Each expense line's amount is its POTRAZUJE value, which the report receives as
            ' IZNOS.
            strSQL &= " dbo.tblAktivnosti.AktivnostNazivEng, dbo.tblAktivnosti.AktivnostNazivLOC, dbo.tblGkMaster.POTRAZUJE AS IZNOS "
            strSQL &= " FROM dbo.tblGkMaster INNER JOIN "
            strSQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto LEFT OUTER JOIN "
            strSQL &= " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN "
            strSQL &= " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID LEFT OUTER JOIN "
            ' The ledger line's AktivnostID is matched to a sub-activity, whose parent activity
            ' gives the work package name. The left joins keep lines with no cost, sub-activity or
            ' partner, with nulls in those columns.
            strSQL &= " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN "
            strSQL &= " dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID LEFT OUTER JOIN "
            strSQL &= " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "
            strSQL &= " WHERE (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
            strSQL &= " AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) "
            strSQL &= " AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster.DATDOK >= @OdDat) AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
            ' The rows are sorted by cost group, then work package, both by their English names,
            ' and then by document date.
            strSQL &= " ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblAktivnosti.AktivnostNazivEng, dbo.tblGkMaster.DATDOK "
            ' Any other state falls to the ministry report, whether rb3 is checked or no expense
            ' choice is.
            If rb1.Checked Then
                Izvjestaj = "EUExpReport"
            ElseIf rb2.Checked Then
                Izvjestaj = "EUExpReport2"
            Else
                Izvjestaj = "EUExpReportMinistry"
            End If
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim cmd As New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' SelectedItem is the clsComboHolder added in PopulateCBOProject, so ID is the project ID.
        cmd.Parameters.Add("@ProjectID", SqlDbType.Int).Value = cboProject.SelectedItem.ID
        cmd.Parameters.Add("@OdDat", SqlDbType.SmallDateTime).Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter(cmd)
        ' Fill puts the one result set into the first table of ds. OpenReport receives it with the
        ' report name, the project text, the period and the company name.
        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()

        OpenReport(Izvjestaj, ds, cboProject.Text, txtOdDat.Text, txtDoDat.Text, MojaFirma.Name)
        ds.Dispose()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
