' Shows, for one partner ID typed into a text box, a combined journal of that partner's records
' from several modules in a list view. Leaving the box checks the ID through CheckPartner, and
' when that returns empty it opens the shared BrowseForm so a partner can be picked; the link
' label opens the same browser directly. The refresh button runs RefreshLV, which runs ten
' parameterized queries on the connection from AppGetDB and appends all their rows to one
' DataTable. Each query aliases the same ten columns, so the rows line up, and each row then
' becomes a ListView item with text, short-date and two-decimal formatting.
Imports System.Data.SqlClient

Public Class JournalForm

    Private Sub JournalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with no partner name shown, because nothing has been looked up yet.
        Me.lbnPartner.Text = ""
        Me.txtPartner.Focus()
    End Sub

    Private Sub lblPartner_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        ' BrowseForm is used as a single shared instance, so it is closed before being set up
        ' again. Any exception from closing is ignored so that reopening always goes ahead, for
        ' example when the form is not currently open.
        Try
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        ' Setting the owner keeps the browser tied to this form, and SetPosiljalac gets its
        ' arguments before Show so the form is configured when it first appears.
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac("Journal_Partners", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the partner box. It fills the name label for a typed ID, or clears it
    ''' when the box is blank.
    ''' </summary>
    Private Sub txtPartner_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPartner.Leave
        If Me.txtPartner.Text <> "" Then
            ' CheckPartner's return value goes straight into the label, and the empty check below
            ' treats an empty result as no match.
            Me.lbnPartner.Text = CheckPartner(Me.txtPartner.Text)
            If Me.lbnPartner.Text = "" Then
                ' No match opens the same partner browser as the link label, configured
                ' identically, so the user can choose a valid partner instead.
                Try
                    BrowseForm.Close()
                Catch ex As Exception
                End Try
                BrowseForm.Owner = Me
                BrowseForm.SetPosiljalac("Journal_Partners", "%")
                BrowseForm.Show()
                BrowseForm.BringToFront()
                Exit Sub
            End If
        Else
            ' A blank box leaves no stale name from an earlier lookup.
            Me.lbnPartner.Text = ""
        End If
    End Sub
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        ' The list is filled only on this button, not on leaving the partner box, so a new ID
        ' shows no rows until Refresh is pressed.
        RefreshLV()
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the journal for the ID in txtPartner. The ten queries run in fixed order and all fill
    ''' one DataTable, so rows appear grouped by query in that order. An ORDER BY inside a query
    ''' sorts only that query's own rows.
    ''' </summary>
    Private Sub RefreshLV()
        ' With no partner ID the list is emptied and no query runs.
        If Me.txtPartner.Text = "" Then
            Me.LV.Items.Clear()
            Return
        End If
        ' The wait cursor stays set until all queries are done and the list is filled.
        Cursor.Current = Cursors.WaitCursor
        Dim sSQLCmd As String = ""

        ' The condition is always true, so the block always runs.
        If (1 = 1) Then
            Dim cmdGK As SqlCommand
            Dim tab As New DataTable

            ' This first Fill creates the table's columns from these ten aliases. Every later
            ' query uses the same aliases, so Fill adds its rows under the matching columns by
            ' name.
            sSQLCmd = "SELECT 'Tenderi' AS MODUL, 'Tender' AS DOGADJAJ, dbo.tblTenderi.SignedOn AS DATUM, dbo.tblTenderi.NazivLoc AS OPIS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL,  " & vbNewLine
            ' In SQL, adding a NULL gives NULL. If Ugovoreno is 500 and Aneks is NULL, IZNOS comes
            ' back NULL and the list shows 0.00, not 500.00.
            sSQLCmd = sSQLCmd & " dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            ' Every join in these queries is an INNER JOIN. A record whose partner or project row
            ' is missing from tblPartners or tblProjects is left out of the journal.
            sSQLCmd = sSQLCmd & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblTenderi ON dbo.tblPartners.PartnerID = dbo.tblTenderi.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblTenderi.PartnerID = @PartnerID) " & vbNewLine

            ' Each query gets its own command and adapter, both disposed after Fill, while the
            ' shared connection from AppGetDB is reused. The adapter opens that connection if it
            ' is closed and returns it to its earlier state.
            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            ' The ID is passed as a parameter, not pasted into the SQL text. AddWithValue sends it
            ' as a string, the type of the text box value.
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter As New SqlDataAdapter(cmdGK)
            Adapter.Fill(tab)
            Adapter.Dispose()
            cmdGK.Dispose()


            ' This source selects NULL as DATUM, so its rows always show an empty date column.
            sSQLCmd = "SELECT 'Evaluacije' AS MODUL, 'Evaluacija' AS DOGADJAJ, NULL AS DATUM, dbo.tblEvaluacija.Naziv AS OPIS, dbo.tblPartners.PartnerPhone AS TEL,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL, dbo.tblEvaluacija.PRIJEDLOG AS IZNOS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblEvaluacija.PartnerID = @PartnerID) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter1 As New SqlDataAdapter(cmdGK)
            Adapter1.Fill(tab)
            Adapter1.Dispose()
            cmdGK.Dispose()

            ' GETDATE() makes these rows show the server's current date at query time, and IZNOS
            ' is fixed at 0.00.
            sSQLCmd = "SELECT 'Evaluacije' AS MODUL, 'Evaluacija 2' AS DOGADJAJ, GETDATE() AS DATUM, dbo.tblEvaluacija2.Naziv AS OPIS, dbo.tblPartners.PartnerPhone AS TEL,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL, 0.00 AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblEvaluacija2 ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija2.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblEvaluacija2.PartnerID = @PartnerID) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter2 As New SqlDataAdapter(cmdGK)
            Adapter2.Fill(tab)
            Adapter2.Dispose()
            cmdGK.Dispose()

            ' IZNOS is fixed at 0.00 here, and the date comes from DatumMaila.
            sSQLCmd = "SELECT 'Evaluacije' AS MODUL, 'Energetska' AS DOGADJAJ, dbo.tblEvaluacijaEfikasnost.DatumMaila AS DATUM, dbo.tblEvaluacijaEfikasnost.Naziv AS OPIS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL, 0.00 AS IZNOS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblEvaluacijaEfikasnost ON dbo.tblPartners.PartnerID = dbo.tblEvaluacijaEfikasnost.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblEvaluacijaEfikasnost.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblEvaluacijaEfikasnost.PartnerID = @PartnerID) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter3 As New SqlDataAdapter(cmdGK)
            Adapter3.Fill(tab)
            Adapter3.Dispose()
            cmdGK.Dispose()

            ' Both this query and the next read tblTenderiKupci, split by VRSTA: 0 rows appear
            ' here, 1 rows in the next. A row with any other VRSTA value appears in neither.
            sSQLCmd = "SELECT 'Zagađivači' AS MODUL, dbo.tblTenderiKupci.Z_Nacin AS DOGADJAJ, dbo.tblTenderiKupci.Potpisan AS DATUM, dbo.tblTenderiKupci.NazivLoc AS OPIS, " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblTenderiKupci.Z_KM_OBAVEZA AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, dbo.tblTenderiKupci.Z_KONTAKT AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblTenderiKupci ON dbo.tblPartners.PartnerID = dbo.tblTenderiKupci.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblTenderiKupci.PartnerID = @PartnerID) AND (dbo.tblTenderiKupci.VRSTA = 0) " & vbNewLine
            sSQLCmd = sSQLCmd & " ORDER BY dbo.tblTenderiKupci.Z_Nacin "

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter4 As New SqlDataAdapter(cmdGK)
            Adapter4.Fill(tab)
            Adapter4.Dispose()
            cmdGK.Dispose()

            ' Unlike the other sources, telephone, email and contact come from tblTenderiKupci
            ' columns, while FAX still comes from tblPartners.
            sSQLCmd = "SELECT 'Ambalaža' AS MODUL, dbo.tblTenderiKupci.A_KAT_OTPAD AS DOGADJAJ, dbo.tblTenderiKupci.Potpisan AS DATUM, dbo.tblTenderiKupci.NazivLoc AS OPIS, " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblTenderiKupci.A_PRED_TELEFON AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblTenderiKupci.A_PRED_EMAIL AS EMAIL,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblTenderiKupci.Z_KM_UKUPNO AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, dbo.tblTenderiKupci.A_PRED_IME AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblPartners INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblTenderiKupci ON dbo.tblPartners.PartnerID = dbo.tblTenderiKupci.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblTenderiKupci.PartnerID = @PartnerID) AND (dbo.tblTenderiKupci.VRSTA = 1) " & vbNewLine
            sSQLCmd = sSQLCmd & " ORDER BY dbo.tblTenderiKupci.A_KAT_OTPAD "

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter5 As New SqlDataAdapter(cmdGK)
            Adapter5.Fill(tab)
            Adapter5.Dispose()
            cmdGK.Dispose()

            ' The four ledger queries read the same tblGkMaster rows and differ only by
            ' KontoTypeID (1 or 2) and by which of DUGUJE or POTRAZUJE is nonzero, and that choice
            ' sets the event label. A single entry with both amounts nonzero under type 1 appears
            ' twice, once per label, each with its own amount.
            sSQLCmd = "SELECT 'Glavna Knjiga' AS MODUL, 'Račun Kupac' AS DOGADJAJ, dbo.tblGkMaster.DATDOK AS DATUM, dbo.tblGkMaster.OPISLOC AS OPIS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblGkMaster.DUGUJE AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
            ' tblKonta is joined only so KontoTypeID can be filtered. An entry whose KONTO has no
            ' match in tblKonta appears in none of the ledger queries.
            sSQLCmd = sSQLCmd & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            ' The DUGUJE <> 0 filter drops zero-amount lines, so a posting with DUGUJE 0 and
            ' POTRAZUJE 250 shows only under the POTRAZUJE query.
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblGkMaster.PartnerID = @PartnerID) AND (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.DUGUJE <> 0) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter6 As New SqlDataAdapter(cmdGK)
            Adapter6.Fill(tab)
            Adapter6.Dispose()
            cmdGK.Dispose()

            sSQLCmd = "SELECT 'Glavna Knjiga' AS MODUL, 'Uplata Kupac' AS DOGADJAJ, dbo.tblGkMaster.DATDOK AS DATUM, dbo.tblGkMaster.OPISLOC AS OPIS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL,  " & vbNewLine
            ' For account type 1 the POTRAZUJE amount feeds this label, while type 2 below uses
            ' the same column for a different label.
            sSQLCmd = sSQLCmd & " dbo.tblGkMaster.POTRAZUJE AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblGkMaster.PartnerID = @PartnerID) AND (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.POTRAZUJE <> 0) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter7 As New SqlDataAdapter(cmdGK)
            Adapter7.Fill(tab)
            Adapter7.Dispose()
            cmdGK.Dispose()

            sSQLCmd = "SELECT 'Glavna Knjiga' AS MODUL, 'Račun Dobavljač' AS DOGADJAJ, dbo.tblGkMaster.DATDOK AS DATUM, dbo.tblGkMaster.OPISLOC AS OPIS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL,  " & vbNewLine
            ' Compared with the type 1 pair, the amount columns are swapped here: this label takes
            ' POTRAZUJE and the next takes DUGUJE.
            sSQLCmd = sSQLCmd & " dbo.tblGkMaster.POTRAZUJE AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblGkMaster.PartnerID = @PartnerID) AND (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster.POTRAZUJE <> 0) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter8 As New SqlDataAdapter(cmdGK)
            Adapter8.Fill(tab)
            Adapter8.Dispose()
            cmdGK.Dispose()

            sSQLCmd = "SELECT 'Glavna Knjiga' AS MODUL, 'Uplata Dobavljač' AS DOGADJAJ, dbo.tblGkMaster.DATDOK AS DATUM, dbo.tblGkMaster.OPISLOC AS OPIS,  " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners.PartnerPhone AS TEL, dbo.tblPartners.PartnerFax AS FAX, dbo.tblPartners.PartnerEMail AS EMAIL,  " & vbNewLine
            ' DUGUJE is the amount for this last ledger label, matching the DUGUJE <> 0 filter
            ' below.
            sSQLCmd = sSQLCmd & " dbo.tblGkMaster.DUGUJE AS IZNOS, dbo.tblProjects.ProjectShortName AS PROJEKAT, N'' AS KONTAKT " & vbNewLine
            sSQLCmd = sSQLCmd & " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbNewLine
            sSQLCmd = sSQLCmd & " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
            sSQLCmd = sSQLCmd & " WHERE (dbo.tblGkMaster.PartnerID = @PartnerID) AND (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster.DUGUJE <> 0) " & vbNewLine

            cmdGK = New SqlCommand(sSQLCmd, AppGetDB)
            cmdGK.CommandType = CommandType.Text
            cmdGK.Parameters.AddWithValue("@PartnerID", Me.txtPartner.Text)
            Dim Adapter9 As New SqlDataAdapter(cmdGK)
            Adapter9.Fill(tab)
            Adapter9.Dispose()
            cmdGK.Dispose()

            'Napuni ListView
            Me.LV.Items.Clear()
            ' Each DataTable row becomes one ListViewItem, with MODUL as its text followed by nine
            ' subitems. The order the subitems are added in decides which list column each value
            ' lands in, so any added or removed value must keep this order in step with the list's
            ' columns.
            For i As Integer = 0 To tab.Rows.Count - 1

                ' Create a new item for the list:
                Dim nextItem As New ListViewItem()
                ' Add the text from the MODUL column of the DataTable
                nextItem.Text = CStr(tab.Rows(i)("MODUL"))
                ' Add the text from the DOGADJAJ column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("DOGADJAJ")))
                ' Add the text from the DATUM column of the DataTable
                If NullToPrazno(tab.Rows(i)("DATUM")) = "" Then
                    ' An empty result from NullToPrazno for the date leaves the cell blank, and
                    ' CDate is called only when something is there to convert.
                    nextItem.SubItems.Add("")
                Else
                    ' FormatDateTime with ShortDate formats by the current culture's short date
                    ' pattern, so the same value shows differently on machines with different
                    ' regional settings.
                    nextItem.SubItems.Add(FormatDateTime(CDate(tab.Rows(i)("DATUM")), DateFormat.ShortDate))
                End If
                ' Add the text from the OPIS column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("OPIS")))
                ' Add the text from the TEL column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("TEL")))
                ' Add the text from the FAX column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("FAX")))
                ' Add the text from the EMAIL column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("EMAIL")))
                ' Add the text from the IZNOS column of the DataTable
                If NullToNula(tab.Rows(i)("IZNOS")) = 0 Then
                    ' A zero from NullToNula prints a literal 0.00. Through this branch a NULL
                    ' amount, such as the tender sum above, also displays as 0.00.
                    nextItem.SubItems.Add(FormatNumber(0, 2))
                Else
                    ' Nonzero amounts get two decimals with the regional digit grouping: under an
                    ' en-US culture, 1234.5 shows as 1,234.50 and -80 as -80.00.
                    nextItem.SubItems.Add(FormatNumber(tab.Rows(i)("IZNOS"), 2))
                End If
                ' Add the text from the PROJEKAT column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("PROJEKAT")))
                ' Add the text from the KONTAKT column of the DataTable
                nextItem.SubItems.Add(NullToPrazno(tab.Rows(i)("KONTAKT")))

                ' Add the item to the list-view:
                LV.Items.Add(nextItem)

            Next

            ' The table is released once its rows have been copied into the list, because the
            ' ListView items hold only strings.
            tab.Dispose()
        End If
        ' Puts the cursor back after the list has been filled, so the wait cursor covers both
        ' querying and filling.
        Cursor.Current = Cursors.Default
    End Sub

End Class
