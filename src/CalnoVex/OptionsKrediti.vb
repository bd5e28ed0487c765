' Builds loan, document and inconsistency reports from one dialog whose mode comes from
' MyPosiljalac, which the caller sets before the form loads. On load it recomputes tmpIzvor on
' every tender, fills the project, currency, partner and source combos, and defaults the cut-off
' date. Changing the project refills the partner and source combos from that project. The print
' button routes by mode. Loan reports are built either per tender, through a stored procedure
' whose rows are filtered, recalculated and optionally converted in memory, or as one grouped SQL
' query. The other modes print open documents or temporary tenders that have payments.
Imports System.Data.SqlClient
Public Class OptionsKrediti

    ''' <summary>
    ''' Mode switch: "" gives the loan reports, "Documents" and "Nelogicnosti" give the other two
    ''' reports, and any other value prints nothing. Resursi reads it only at load, so it must be
    ''' assigned before Show, while cmdPrint_Click reads it on each click.
    ''' </summary>
    Friend MyPosiljalac As String = ""
    Private MyID As Integer = 0

    ''' <summary>
    ''' Order matters here. Resursi needs MyPosiljalac to choose which controls to show. tmpIzvor is
    ''' refreshed before any report filters on it. Partner and source depend on the selected
    ''' project, so they are filled after it. Setting the project index also fires
    ''' cboProject_SelectedIndexChanged, and when there are no projects the explicit calls here are
    ''' what fill the dependent combos.
    ''' </summary>
    Private Sub OptionsKrediti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UpdateTmpIzvori()
        PopulateCBOProject()
        PopulateCBOValuta()
        PopulateCBOPartner()
        PopulateCBOIzvor()
        Defaults()
        txtDoDat.Focus()
    End Sub

    ''' <summary>
    ''' Sets captions from the resource table, then hides controls per mode. Each mode hides only
    ''' controls its print routine never reads: Print_Documents uses project and partner, and
    ''' Print_Nelogicnosti uses only project.
    ''' </summary>
    Private Sub Resursi()

        Me.Text = JeziciStuff.LoadRes(893, -1)
        ' Pressing Esc clicks cmdExit, so it takes the same path as the button.
        Me.CancelButton = cmdExit

        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        lblProject.Text = JeziciStuff.LoadRes(53, 0) & ":"
        lblValuta.Text = JeziciStuff.LoadRes(240, 0) & ":"
        lblDatum.Text = JeziciStuff.LoadRes(203, 0) & ":"
        lblPartner.Text = JeziciStuff.LoadRes(86, -1) & ":"
        lblIzvor.Text = JeziciStuff.LoadRes(93, -1) & ":"
        rb1.Text = JeziciStuff.LoadRes(541, -1)
        rb2.Text = JeziciStuff.LoadRes(542, -1)

        If MyPosiljalac = "Documents" Then
            ' The fixed title overrides the resource caption set above for this mode.
            Me.Text = "Dokumenti"
            lblValuta.Visible = False
            cboValuta.Visible = False
            lblDatum.Visible = False
            txtDoDat.Visible = False
            rb1.Visible = False
            rb2.Visible = False
        ElseIf MyPosiljalac = "Nelogicnosti" Then
            Me.Text = "Nelogičnosti"
            lblValuta.Visible = False
            cboValuta.Visible = False
            lblDatum.Visible = False
            txtDoDat.Visible = False
            rb1.Visible = False
            rb2.Visible = False
            cboPartner.Visible = False
            lblPartner.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Lists only projects returned by ProjectsFilter_fn for gUserID and flagged Krediti=1, sorted
    ''' by short name. Each item keeps ProjectID as its ID, which the reports read later through
    ''' late binding on SelectedItem.ID.
    ''' </summary>
    Private Sub PopulateCBOProject()

        Dim oCeo As clsComboHolder
        Dim RadioSQL As String

        Cursor.Current = Cursors.WaitCursor
        Me.cboProject.Items.Clear()

        RadioSQL = "SELECT dbo.tblProjects.* "
        RadioSQL = RadioSQL & " FROM dbo.tblProjects INNER JOIN "
        RadioSQL = RadioSQL & " dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        RadioSQL = RadioSQL & " WHERE dbo.tblProjects.Krediti=1 "
        RadioSQL = RadioSQL & " ORDER BY dbo.tblProjects.ProjectShortName "

        Dim objRadioComm As New SqlCommand(RadioSQL, AppGetDB)
        objRadioComm.CommandType = CommandType.Text

        Dim RadioReader As SqlDataReader = objRadioComm.ExecuteReader
        objRadioComm.Dispose()

        While RadioReader.Read
            oCeo = New clsComboHolder
            oCeo.ID = RadioReader.Item("ProjectID")
            oCeo.Naziv = NullToPrazno(RadioReader.Item("ProjectShortName"))
            Me.cboProject.Items.Add(oCeo)
        End While
        RadioReader.Close()

        ' With no permitted projects, nothing is selected. The print routines then read
        ' SelectedItem.ID on Nothing.
        If Me.cboProject.Items.Count > 0 Then
            Me.cboProject.SelectedIndex = 0
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Item 0 is always the home currency, with its name shown in angle brackets, followed by every
    ''' currency from GetValute. Print_Pojedinacno treats index 0 as no conversion, so the home
    ''' entry must stay first.
    ''' </summary>
    Private Sub PopulateCBOValuta()

        Dim i As Short

        Cursor.Current = Cursors.WaitCursor
        Me.cboValuta.Items.Clear()

        Dim dtValute As New DataTable

        dtValute = GetValute()

        Dim oCeo As New clsComboHolder
        oCeo.ID = MojaFirma.Currency
        oCeo.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(oCeo)

        For i = 0 To (dtValute.Rows.Count - 1)
            oCeo = New clsComboHolder
            oCeo.ID = dtValute.Rows(i).Item("ValutaID")
            oCeo.Naziv = dtValute.Rows(i).Item("ValutaID")
            cboValuta.Items.Add(oCeo)
        Next

        dtValute.Dispose()

        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Offers only partners that have at least one tender in the selected project. When no project
    ''' is selected, the parameter is DBNull, the comparison ProjectID=NULL matches no rows, and
    ''' only the "%" entry remains.
    ''' </summary>
    Private Sub PopulateCBOPartner()

        Dim oCeo As clsComboHolder
        Dim RadioSQL As String

        Cursor.Current = Cursors.WaitCursor
        Me.cboPartner.Items.Clear()

        RadioSQL = "SELECT dbo.tblPartners.* "
        RadioSQL = RadioSQL & " FROM dbo.tblPartners "
        RadioSQL = RadioSQL & " WHERE PartnerID IN (SELECT PartnerID FROM dbo.tblTenderi WHERE ProjectID=@ProjectID) "
        RadioSQL = RadioSQL & " ORDER BY dbo.tblPartners.PartnerName "

        Dim objRadioComm As New SqlCommand(RadioSQL, AppGetDB)
        objRadioComm.CommandType = CommandType.Text
        objRadioComm.Parameters.AddWithValue("@ProjectID", If(cboProject.SelectedIndex >= 0, cboProject.SelectedItem.ID, DBNull.Value))

        Dim RadioReader As SqlDataReader = objRadioComm.ExecuteReader
        objRadioComm.Dispose()

        ' Item 0 "%" means all partners. The loan report skips the filter when index 0 is
        ' selected. In Print_Documents, '%' matches every ID.
        oCeo = New clsComboHolder
        oCeo.ID = "%"
        oCeo.Naziv = JeziciStuff.LoadRes(183, -1)
        cboPartner.Items.Add(oCeo)

        While RadioReader.Read
            oCeo = New clsComboHolder
            oCeo.ID = RadioReader.Item("PartnerID")
            oCeo.Naziv = NullToPrazno(RadioReader.Item("PartnerName"))
            Me.cboPartner.Items.Add(oCeo)
        End While
        RadioReader.Close()

        ' Selecting index 0 resets any earlier partner choice each time the project changes.
        Me.cboPartner.SelectedIndex = 0

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists funding sources with the project short name appended in brackets, using the English or
    ''' local name by the user's language. Example: local name "Budžet" on project "P1" shows as
    ''' "Budžet (P1)". When there is no selection, or the project ID is "%", sources of all projects
    ''' are listed.
    ''' </summary>
    Private Sub PopulateCBOIzvor()

        Dim oCeo As clsComboHolder
        Dim RadioSQL As String = ""

        cboIzvor.Items.Clear()
        oCeo = New clsComboHolder
        oCeo.ID = "%"
        oCeo.Naziv = JeziciStuff.LoadRes(183, -1)
        cboIzvor.Items.Add(oCeo)

        If cboProject.SelectedIndex >= 0 Then
            If cboProject.SelectedItem.ID = "%" Then
                RadioSQL = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
                RadioSQL = RadioSQL & " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
                RadioSQL = RadioSQL & " ORDER BY dbo.tblIzvori.IzvorID "
            Else
                RadioSQL = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
                RadioSQL = RadioSQL & " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
                RadioSQL = RadioSQL & " WHERE dbo.tblProjects.ProjectID=@ProjectID "
                RadioSQL = RadioSQL & " ORDER BY dbo.tblIzvori.IzvorID "
            End If
        Else
            RadioSQL = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
            RadioSQL = RadioSQL & " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
            RadioSQL = RadioSQL & " ORDER BY dbo.tblIzvori.IzvorID "
        End If

        Dim objRadioComm As New SqlCommand(RadioSQL, AppGetDB)
        objRadioComm.CommandType = CommandType.Text
        ' The parameter is added only when there is a selection. The "%" branch's query does not
        ' reference it, so the extra parameter is harmless there.
        If cboProject.SelectedIndex >= 0 Then
            objRadioComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        End If

        Dim RadioReader As SqlDataReader = objRadioComm.ExecuteReader
        objRadioComm.Dispose()

        While RadioReader.Read
            oCeo = New clsComboHolder
            oCeo.ID = RadioReader.Item("IzvorID")
            If UserStuff.CurrentUser.Language = "English" Then
                oCeo.Naziv = NullToPrazno(RadioReader.Item("IzvorNazivEng")) & " (" & NullToPrazno(RadioReader.Item("ProjectShortName")) & ")"
            Else
                oCeo.Naziv = NullToPrazno(RadioReader.Item("IzvorNazivLoc")) & " (" & NullToPrazno(RadioReader.Item("ProjectShortName")) & ")"
            End If
            cboIzvor.Items.Add(oCeo)
        End While
        RadioReader.Close()

        cboIzvor.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' For every tender, stores in tmpIzvor the IzvorID of one tblTenderiPosto row with a nonzero
    ''' Posto or Plan, or 0 when there is none. Both loan reports filter on TmpIzvor, so a tender
    ''' stored as 0 appears only when the source filter is "%".
    ''' </summary>
    Private Sub UpdateTmpIzvori()

        Dim cQuery As String = ""

        cQuery = "UPDATE tblTenderi SET tmpIzvor=ISNULL((SELECT TOP 1 dbo.tblTenderiPosto.IzvorID FROM dbo.tblTenderiPosto WHERE "
        cQuery = cQuery & " (dbo.tblTenderiPosto.Posto<>0 OR dbo.tblTenderiPosto.[Plan]<>0) AND dbo.tblTenderiPosto.TenderID=dbo.tblTenderi.TenderID "
        cQuery = cQuery & " ),0) "
        Dim objComm As New SqlCommand(cQuery, AppGetDB)
        objComm.CommandType = CommandType.Text
        objComm.ExecuteNonQuery()
        objComm.Dispose()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Defaults runs again so that a date the user cleared is refilled before the reports read
    ''' txtDoDat.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Defaults()

        If MyPosiljalac = "" Then

            If rb1.Checked = True Then
                Print_Pojedinacno()
            Else
                Print_Zbirno()
            End If

        ElseIf MyPosiljalac = "Documents" Then

            Print_Documents()

        ElseIf MyPosiljalac = "Nelogicnosti" Then

            Print_Nelogicnosti()

        End If
    End Sub

    ''' <summary>
    ''' Enter on either radio button moves focus to the next control. Marking the key handled stops
    ''' the default Enter processing.
    ''' </summary>
    Private Sub rbOVI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rb1.KeyPress, rb2.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{tab}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the date only when the box is empty, using today's date in the current culture's short
    ''' format. A date the user typed is kept.
    ''' </summary>
    Private Sub Defaults()

        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

    End Sub

    ''' <summary>
    ''' Per-tender loan report. It selects the project's non-temporary tenders with optional partner
    ''' and source filters; index 0 means no filter, hence "&gt; 0". It runs Kredit_Zatvaranja and
    ''' then TenderiSingleKredit for each tender, appending every result into one DataSet. Rows
    ''' dated after the cut-off, and rows that are already settled, are then dropped, and several
    ''' columns are rewritten for display.
    ''' </summary>
    Private Sub Print_Pojedinacno()

        Dim sSQLCommand As String
        Dim cmdCommand As SqlCommand

        Dim ds As New DataSet
        Dim param As SqlParameter
        Dim i As Integer = 0
        Dim dt As New DataTable
        Dim cSIFRA As String = "Pojedinacno"

        Cursor.Current = Cursors.WaitCursor

        sSQLCommand = "SELECT * FROM dbo.tblTenderi WHERE ProjectID=@ProjectID "
        sSQLCommand = sSQLCommand & " AND dbo.tblTenderi.KR_Privremeni=0 "

        If cboPartner.SelectedIndex > 0 Then
            sSQLCommand = sSQLCommand & " AND PartnerID=@PartnerID "
        End If

        If cboIzvor.SelectedIndex > 0 Then
            sSQLCommand = sSQLCommand & " AND TmpIzvor=@IzvorID "
        End If

        cmdCommand = New SqlCommand(sSQLCommand, AppGetDB)
        cmdCommand.CommandType = CommandType.Text
        cmdCommand.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        If cboPartner.SelectedIndex > 0 Then
            cmdCommand.Parameters.AddWithValue("@PartnerID", cboPartner.SelectedItem.ID)
        End If
        If cboIzvor.SelectedIndex > 0 Then
            cmdCommand.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)
        End If

        Dim da As New SqlDataAdapter(cmdCommand)
        da.Fill(dt)
        cmdCommand.Dispose()
        da.Dispose()

        For i = 0 To dt.Rows.Count - 1
            ' Kredit_Zatvaranja is called for each tender immediately before that tender's
            ' schedule is read.
            Kredit_Zatvaranja(dt.Rows(i).Item("TenderID"))

            sSQLCommand = "TenderiSingleKredit"
            cmdCommand = New SqlCommand(sSQLCommand, AppGetDB)
            cmdCommand.CommandType = CommandType.StoredProcedure

            param = New SqlParameter("@TenderID", SqlDbType.Int)
            param.Value = dt.Rows(i).Item("TenderID")
            cmdCommand.Parameters.Add(param)

            Dim da1 As New SqlDataAdapter(cmdCommand)
            ' Each Fill into the same DataSet without a table name appends to its first table,
            ' "Table". Tables(0) therefore ends up holding the rows of all tenders.
            da1.Fill(ds)
            da1.Dispose()

        Next

        ' When no tender matched, no Fill ran and the DataSet has no tables, so the routine
        ' returns without opening a report.
        If ds.Tables.Count = 0 Then
            ds.Dispose()
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' Both removal loops run backwards so that removing row i does not shift rows still to be
        ' checked. With 3 rows, index 2 is tested first, then 1, then 0.
        For i = (ds.Tables(0).Rows.Count - 1) To 0 Step -1
            ' Datum is compared with the text of txtDoDat; late binding converts the text to a
            ' date for the comparison.
            If ds.Tables(0).Rows(i).Item("Datum") > txtDoDat.Text Then
                ds.Tables(0).Rows.Remove(ds.Tables(0).Rows(i))
            End If
        Next

        For i = (ds.Tables(0).Rows.Count - 1) To 0 Step -1
            ' Drops a row when its open amount is within 0.05 of zero. Example: Glavnica 100,
            ' Kamata 5, Isplata 0, null KNS read as 0, Zatvoreno 104.97 gives 0.03, so the row is
            ' removed.
            If CDec(Math.Abs(ds.Tables(0).Rows(i).Item("Isplata") + ds.Tables(0).Rows(i).Item("Glavnica") + ds.Tables(0).Rows(i).Item("Kamata") + NullToNula(ds.Tables(0).Rows(i).Item("KNS")) - ds.Tables(0).Rows(i).Item("Zatvoreno"))) <= 0.05 Then
                ds.Tables(0).Rows.Remove(ds.Tables(0).Rows(i))
            End If
        Next

        For i = 0 To (ds.Tables(0).Rows.Count - 1)
            ' Code columns are replaced in place with the display text from VratiVrstuObracuna and
            ' VratiMetod.
            ds.Tables(0).Rows(i).Item("KR_VrstaObracuna") = VratiVrstuObracuna(ds.Tables(0).Rows(i).Item("KR_VrstaObracuna"))
            ds.Tables(0).Rows(i).Item("KR_METOD") = VratiMetod(ds.Tables(0).Rows(i).Item("KR_METOD"))

            ' VN must be joined with NALOG before NALOG is overwritten by BALANCE on the next
            ' line. Example: VN "KR" and NALOG 12 become "KR-12".
            ds.Tables(0).Rows(i).Item("VN") = ds.Tables(0).Rows(i).Item("VN") & "-" & ds.Tables(0).Rows(i).Item("NALOG")
            ds.Tables(0).Rows(i).Item("NALOG") = ds.Tables(0).Rows(i).Item("BALANCE")
            ' Zatvoreno now holds the open remainder rather than the closed amount. Example:
            ' Glavnica 100, Kamata 5, Zatvoreno 60 gives 45.
            ds.Tables(0).Rows(i).Item("Zatvoreno") = ds.Tables(0).Rows(i).Item("Isplata") + ds.Tables(0).Rows(i).Item("Glavnica") + ds.Tables(0).Rows(i).Item("Kamata") + NullToNula(ds.Tables(0).Rows(i).Item("KNS")) - ds.Tables(0).Rows(i).Item("Zatvoreno")

        Next

        'novi kursevi 
        If Me.cboValuta.SelectedIndex <> 0 Then

            ' Amounts are converted with GetKurs only when a currency other than the home
            ' currency is selected. Contract amounts use the SignedOn date and schedule amounts use
            ' the row Datum. Zatvoreno is converted after it became the remainder.
            With ds.Tables(0)
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Item("Ugovoreno") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("SignedOn"), .Rows(i).Item("Ugovoreno"))
                    .Rows(i).Item("Aneks") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("SignedOn"), .Rows(i).Item("Aneks"))
                    .Rows(i).Item("Isplata") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Isplata"))
                    .Rows(i).Item("Glavnica") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Glavnica"))
                    .Rows(i).Item("Kamata") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Kamata"))
                    ' A null KNS is turned into 0 before conversion, so the column ends up holding
                    ' a number.
                    .Rows(i).Item("KNS") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("Datum"), NullToNula(.Rows(i).Item("KNS")))
                    .Rows(i).Item("Zatvoreno") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Zatvoreno"))
                    .Rows(i).Item("Rata") = GetKurs(Me.cboValuta.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Rata"))
                Next
            End With

        End If

        ' This report receives cSIFRA first and then the currency and date texts; Print_Zbirno
        ' passes currency and date in the first two slots.
        OpenReport("TenderiSingleKredit", ds, cSIFRA, Me.cboValuta.Text, Me.txtDoDat.Text, "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Summary loan report built in one query. For each partner and tender it sums schedule rows up
    ''' to the cut-off date whose open amount is greater than 0.02. Zatvoreno is the summed open
    ''' remainder, and Rata is Glavnica + Kamata + KNS, without Isplata. No currency conversion
    ''' happens here; the currency text is passed only as a report argument.
    ''' </summary>
    Private Sub Print_Zbirno()

        Dim sSQLCommand As String
        Dim cmdCommand As SqlCommand
        Dim ds As New DataSet

        Cursor.Current = Cursors.WaitCursor

        sSQLCommand = "SELECT dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, SUM(dbo.tblTenderiOtplatni.Isplata)  " & vbNewLine
        sSQLCommand = sSQLCommand & " AS Isplata, SUM(dbo.tblTenderiOtplatni.Glavnica) AS Glavnica, SUM(dbo.tblTenderiOtplatni.Kamata) AS Kamata,  " & vbNewLine
        sSQLCommand = sSQLCommand & " SUM(dbo.tblTenderiOtplatni.Isplata + dbo.tblTenderiOtplatni.Glavnica + dbo.tblTenderiOtplatni.Kamata + ISNULL(dbo.tblTenderiOtplatni.KNS, 0)  " & vbNewLine
        sSQLCommand = sSQLCommand & " - dbo.tblTenderiOtplatni.Zatvoreno) AS Zatvoreno,  " & vbNewLine
        sSQLCommand = sSQLCommand & " SUM(dbo.tblTenderiOtplatni.Glavnica + dbo.tblTenderiOtplatni.Kamata + ISNULL(dbo.tblTenderiOtplatni.KNS, 0)) AS Rata, dbo.tblTenderi.NazivEng,  " & vbNewLine
        sSQLCommand = sSQLCommand & " dbo.tblTenderi.NazivLoc, SUM(ISNULL(dbo.tblTenderiOtplatni.KNS, 0)) AS KNS " & vbNewLine
        sSQLCommand = sSQLCommand & " FROM dbo.tblTenderi INNER JOIN " & vbNewLine
        sSQLCommand = sSQLCommand & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
        sSQLCommand = sSQLCommand & " dbo.tblTenderiOtplatni ON dbo.tblTenderi.TenderID = dbo.tblTenderiOtplatni.TenderID " & vbNewLine
        ' This query filters by cut-off date, project, partner, source and KR_Privremeni.
        sSQLCommand = sSQLCommand & " WHERE (dbo.tblTenderiOtplatni.Datum <= @Datum) AND  " & vbNewLine
        sSQLCommand = sSQLCommand & " (ABS(dbo.tblTenderiOtplatni.Isplata + dbo.tblTenderiOtplatni.Glavnica + dbo.tblTenderiOtplatni.Kamata + ISNULL(dbo.tblTenderiOtplatni.KNS, 0)  " & vbNewLine
        sSQLCommand = sSQLCommand & " - dbo.tblTenderiOtplatni.Zatvoreno) > 0.02) " & vbNewLine
        sSQLCommand = sSQLCommand & " AND (dbo.tblTenderi.KR_Privremeni=0) "
        sSQLCommand = sSQLCommand & " AND (dbo.tblTenderi.ProjectID=@ProjectID) "

        If cboPartner.SelectedIndex > 0 Then
            sSQLCommand = sSQLCommand & " AND dbo.tblTenderi.PartnerID=@PartnerID "
        End If

        If cboIzvor.SelectedIndex > 0 Then
            sSQLCommand = sSQLCommand & " AND TmpIzvor=@IzvorID "
        End If

        sSQLCommand = sSQLCommand & " GROUP BY dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng,  " & vbNewLine
        sSQLCommand = sSQLCommand & " dbo.tblTenderi.NazivLoc " & vbNewLine

        cmdCommand = New SqlCommand(sSQLCommand, AppGetDB)
        cmdCommand.CommandType = CommandType.Text

        Dim param As SqlParameter
        param = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The date text is given to a SmallDateTime parameter and converted when the command runs.
        param.Value = Me.txtDoDat.Text
        cmdCommand.Parameters.Add(param)
        cmdCommand.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        If cboPartner.SelectedIndex > 0 Then
            cmdCommand.Parameters.AddWithValue("@PartnerID", cboPartner.SelectedItem.ID)
        End If
        If cboIzvor.SelectedIndex > 0 Then
            cmdCommand.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)
        End If

        Dim da As New SqlDataAdapter(cmdCommand)
        da.Fill(ds)
        da.Dispose()

        ' The report reads only NazivEng. For non-English users the local name is copied into it,
        ' with null becoming an empty string.
        If UserStuff.CurrentUser.Language = "English" Then
        Else
            Dim i As Integer
            For i = 0 To (ds.Tables(0).Rows.Count - 1)
                ds.Tables(0).Rows(i).Item("NazivEng") = NullToPrazno(ds.Tables(0).Rows(i).Item("NazivLoc"))
            Next i
        End If

        OpenReport("TenderiKreditiZbirnoDosjelo", ds, Me.cboValuta.Text, Me.txtDoDat.Text, "", "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Lists documents of each tender with Zavreno = 0, for the selected project and partner. IDs
    ''' are cast to text and matched with LIKE, so the partner "%" matches every partner. A concrete
    ''' ID has no wildcards, so it matches exactly: "17" matches only 17.
    ''' </summary>
    Private Sub Print_Documents()
        Dim sSQLCommand As String
        Dim cmdCommand As SqlCommand
        Dim ds As New DataSet

        Cursor.Current = Cursors.WaitCursor

        sSQLCommand = "SELECT dbo.tblPartners.PartnerName AS F1, CAST(dbo.tblTenderi.TenderID as nvarchar) + N'-' + dbo.tblTenderi.NazivLoc AS F2, dbo.tblTenderiDokumenti.Opis AS F3, dbo.tblTenderiDokumenti.Datum2, N'' AS F4,  "
        sSQLCommand = sSQLCommand & " N'' AS F5 "
        sSQLCommand = sSQLCommand & " FROM dbo.tblTenderi INNER JOIN "
        sSQLCommand = sSQLCommand & " dbo.tblTenderiDokumenti ON dbo.tblTenderi.TenderID = dbo.tblTenderiDokumenti.TenderID INNER JOIN "
        sSQLCommand = sSQLCommand & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
        sSQLCommand = sSQLCommand & " WHERE (dbo.tblTenderiDokumenti.Zavreno = 0) AND (CAST(dbo.tblTenderi.ProjectID as nvarchar) LIKE @ProjectID) "
        sSQLCommand = sSQLCommand & " AND CAST(dbo.tblTenderi.PartnerID as nvarchar) LIKE @PartnerID "
        sSQLCommand = sSQLCommand & " ORDER BY dbo.tblPartners.PartnerName, dbo.tblTenderi.NazivEng "

        cmdCommand = New SqlCommand(sSQLCommand, AppGetDB)
        cmdCommand.CommandType = CommandType.Text
        cmdCommand.Parameters.AddWithValue("@ProjectID", CStr(cboProject.SelectedItem.ID))
        cmdCommand.Parameters.AddWithValue("@PartnerID", CStr(cboPartner.SelectedItem.ID))

        Dim da As New SqlDataAdapter(cmdCommand)
        da.Fill(ds)
        da.Dispose()

        Dim i As Integer
        For i = 0 To (ds.Tables(0).Rows.Count - 1)
            ' F4 and F5 are empty placeholders in the query and are filled here. F5 holds the days
            ' from now until Datum2 and is negative once the date has passed. Example: Datum2 ten
            ' days ahead gives "Dana: 10".
            ds.Tables(0).Rows(i).Item("F4") = FormatDateTime(ds.Tables(0).Rows(i).Item("Datum2"), DateFormat.ShortDate)
            ds.Tables(0).Rows(i).Item("F5") = "Dana: " & DateDiff(DateInterval.Day, Now, ds.Tables(0).Rows(i).Item("Datum2"))
        Next i

        OpenReport("DocumentsReport", ds, cboPartner.Text, cboProject.Text, "", "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Lists temporary tenders (KR_Privremeni = 1) in the project, keeping only those that
    ''' DaLiImaPlacanje reports as having postings. F4 is a fixed explanatory text for every row.
    ''' </summary>
    Private Sub Print_Nelogicnosti()
        Dim sSQLCommand As String
        Dim cmdCommand As SqlCommand
        Dim ds As New DataSet

        Cursor.Current = Cursors.WaitCursor

        sSQLCommand = "SELECT dbo.tblPartners.PartnerName AS F1, CAST(dbo.tblTenderi.TenderID AS nvarchar) AS F2, dbo.tblTenderi.NazivLoc AS F3, N'Privremeni Otplani Plan a ima isplatu' AS F4, N'' AS F5 "
        sSQLCommand = sSQLCommand & " FROM dbo.tblTenderi INNER JOIN "
        sSQLCommand = sSQLCommand & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
        sSQLCommand = sSQLCommand & " WHERE (CAST(dbo.tblTenderi.ProjectID as nvarchar) LIKE @ProjectID) AND (dbo.tblTenderi.KR_Privremeni = 1) "
        sSQLCommand = sSQLCommand & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) "

        cmdCommand = New SqlCommand(sSQLCommand, AppGetDB)
        cmdCommand.CommandType = CommandType.Text
        cmdCommand.Parameters.AddWithValue("@ProjectID", CStr(cboProject.SelectedItem.ID))

        Dim da As New SqlDataAdapter(cmdCommand)
        da.Fill(ds)
        da.Dispose()

        For i As Integer = (ds.Tables(0).Rows.Count - 1) To 0 Step -1
            ' F2 is the tender ID as text, and it converts to the Integer parameter on the call.
            ' Rows are removed backwards, as in Print_Pojedinacno.
            If (DaLiImaPlacanje(ds.Tables(0).Rows(i).Item("F2")) = 0) Then
                ds.Tables(0).Rows.RemoveAt(i)
            End If
        Next

        OpenReport("Nelogicosti", ds, cboProject.Text, "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Counts general-ledger rows for the tender (UgovorID) on accounts of KontoTypeID 3 or 4, with
    ''' nonzero POTRAZUJE and TRANS 5 or 55. Any count above 0 keeps the tender in the inconsistency
    ''' list.
    ''' </summary>
    Private Function DaLiImaPlacanje(ByVal TenderID As Integer) As Integer

        Dim sSQLCommand As String
        Dim cmdCommand As SqlCommand

        sSQLCommand = "SELECT COUNT(dbo.tblGkMaster.ID) AS iCount "
        sSQLCommand = sSQLCommand & " FROM dbo.tblGkMaster INNER JOIN "
        sSQLCommand = sSQLCommand & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        sSQLCommand = sSQLCommand & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        sSQLCommand = sSQLCommand & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.POTRAZUJE <> 0) AND (dbo.tblGkMaster.TRANS = 5 OR "
        sSQLCommand = sSQLCommand & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.UgovorID = " & TenderID & ") "

        cmdCommand = New SqlCommand(sSQLCommand, AppGetDB)
        cmdCommand.CommandType = CommandType.Text

        Return CInt(NullToNula(cmdCommand.ExecuteScalar))

    End Function

    ''' <summary>
    ''' Both dependent combos are rebuilt and reset to "%", so any earlier partner or source choice
    ''' is lost whenever the project changes.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        PopulateCBOPartner()
        PopulateCBOIzvor()
    End Sub
End Class
