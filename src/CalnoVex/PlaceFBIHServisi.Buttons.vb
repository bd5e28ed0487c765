' Lists period rows (PLZID, Godina, Mjesec, Dio) from a stored procedure and preselects the row
' matching another form's list. It also flips a two-page view through iPic, and on Next runs a
' posting routine. That routine is picked by the radio buttons, by whether MyPosiljalac is
' "Stari", by MojaFirma.Lokalizacija and by cbAnaliticki. Other members write a chosen account
' into a tblSingles column and propose the next NALOG number. Vracanje copies each checked
' employee's latest entry into a new entry on PlaceFBIH or PlaceRS and saves it there, so those
' forms must be open with a selected LB item.
Imports System.Data.SqlClient

Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

#Region "Razno"
    ''' <summary>
    ''' Fills LVPlace and then selects the row whose PLZID equals the text of the item selected in
    ''' the LB list of PlaceFBIH, PlaceRS, NewPlaceFBIH or NewPlaceRS, stopping at the first match.
    ''' </summary>
    Private Sub PopulateLVPlace()
        Dim SQLString As String = ""
        ' In "Stari" mode PlaceFBIH_LB is used whatever the localization, while the selection step
        ' below still chooses PlaceFBIH or PlaceRS by localization; in other modes localization 1
        ' picks NewPlaceFBIH_LB and any other value picks NewPlaceRS_LB.
        If MyPosiljalac = "Stari" Then
            SQLString = "PlaceFBIH_LB"
        Else
            If MojaFirma.Lokalizacija = 1 Then
                SQLString = "NewPlaceFBIH_LB"
            Else
                SQLString = "NewPlaceRS_LB"
            End If
        End If

        Dim sqlCommand As SqlCommand
        Dim sqlReader As SqlDataReader

        sqlCommand = New SqlCommand(SQLString, AppGetDB())
        sqlCommand.CommandType = CommandType.StoredProcedure
        sqlReader = sqlCommand.ExecuteReader
        sqlCommand.Dispose()

        ' Cleared before filling so that calling this again rebuilds the list instead of appending
        ' duplicates.
        LVPlace.Items.Clear()

        Do While sqlReader.Read()
            Dim oListItem As New ListViewItem()
            ' PLZID becomes the item text used for matching below; the subitems hold Godina,
            ' Mjesec, the month name that Mjesec derives from the same value, and Dio.
            oListItem.Text = sqlReader.Item("PLZID")
            oListItem.SubItems.Add(NullToNula(sqlReader.Item("Godina")))
            oListItem.SubItems.Add(NullToNula(sqlReader.Item("Mjesec")))
            oListItem.SubItems.Add(Mjesec(NullToNula(sqlReader.Item("Mjesec"))))
            oListItem.SubItems.Add(NullToNula(sqlReader.Item("Dio")))
            Me.LVPlace.Items.Add(oListItem)
        Loop
        sqlReader.Close()

        ' Each branch reads SelectedItems(0) of the other form's LB, so that list must have a
        ' selected item whenever LVPlace is not empty, or the index throws.
        If LVPlace.Items.Count > 0 Then
            For i As Integer = 0 To LVPlace.Items.Count - 1
                If MyPosiljalac = "Stari" Then
                    If MojaFirma.Lokalizacija = 1 Then
                        If LVPlace.Items(i).Text = PlaceFBIH.LB.SelectedItems(0).Text Then
                            LVPlace.Items(i).Selected = True
                            LVPlace.Items(i).EnsureVisible()
                            Exit For
                        End If
                    Else
                        If LVPlace.Items(i).Text = PlaceRS.LB.SelectedItems(0).Text Then
                            LVPlace.Items(i).Selected = True
                            LVPlace.Items(i).EnsureVisible()
                            Exit For
                        End If
                    End If
                Else
                    If MojaFirma.Lokalizacija = 1 Then
                        If LVPlace.Items(i).Text = NewPlaceFBIH.LB.SelectedItems(0).Text Then
                            LVPlace.Items(i).Selected = True
                            LVPlace.Items(i).EnsureVisible()
                            Exit For
                        End If
                    Else
                        If LVPlace.Items(i).Text = NewPlaceRS.LB.SelectedItems(0).Text Then
                            LVPlace.Items(i).Selected = True
                            LVPlace.Items(i).EnsureVisible()
                            Exit For
                        End If
                    End If
                End If
            Next
        End If
    End Sub
#End Region

#Region "CommandButton"
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        ' Any iPic value other than 1 becomes 1, and 1 becomes 0, before Resursi is called to
        ' apply the change.
        If iPic = 1 Then iPic = 0 Else iPic = 1
        Resursi()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Only when iPic is 1 does Next run an action; from any other page it just switches to
        ' page 1.
        If iPic = 1 Then
            If rb1.Checked Then
                If MyPosiljalac = "Stari" Then
                    Vracanje()
                Else
                    VracanjeNew()
                End If
            ElseIf rb2.Checked Then
                If MyPosiljalac = "Stari" Then
                    Dodaci()
                Else
                    DodaciNew()
                End If
            ElseIf rb3.Checked Then
                ' The third option picks an order routine by localization in both modes, but only
                ' the non-"Stari" mode with a localization other than 1 looks at cbAnaliticki.
                If MyPosiljalac = "Stari" Then
                    If MojaFirma.Lokalizacija = 1 Then
                        FinNalogFBIH()
                    Else
                        FinNalogRS()
                    End If
                Else
                    If MojaFirma.Lokalizacija = 1 Then
                        FinNalogFBIHNew()
                    Else
                        If cbAnaliticki.Checked = False Then FinNalogRSNew() Else FinNalogRSNewAnaliticki()
                    End If
                End If
            Else
                ' Reached when none of rb1, rb2 or rb3 is checked; "Stari" mode has a single
                ' Virmani routine for both localizations.
                If MyPosiljalac = "Stari" Then
                    Virmani()
                Else
                    If MojaFirma.Lokalizacija = 1 Then
                        VirmaniNew()
                    Else
                        VirmaniNewRS()
                    End If
                End If
            End If
        Else
            iPic = 1
            Resursi()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' A two-state button: cboKonto's visibility is the state, so the first click opens the editor
    ''' and the second click saves and closes it.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Dim i As Integer

        If LVKonta.SelectedItems.Count = 0 Then Exit Sub
        If cboKonto.Visible = False Then

            LVKonta.Enabled = False
            cboKonto.Visible = True
            cbAnaliticki.Visible = False
            cmdModify.Text = LoadRes(55, -1)
            ' Index 0 is the fallback when no combo item's ID equals the account in subitem 1, so
            ' cboKonto needs at least one item.
            cboKonto.SelectedIndex = 0

            For i = 0 To cboKonto.Items.Count - 1
                If cboKonto.Items(i).ID = LVKonta.SelectedItems(0).SubItems(1).Text Then
                    cboKonto.SelectedIndex = i
                    Exit For
                End If
            Next
            cboKonto.Focus()
        Else
            Dim SQLString As String = ""
            ' The selected row's Tag holds the tblSingles column name that is written; the UPDATE
            ' has no WHERE clause, so every row of that table receives the value.
            Dim MyTipTroska As String = CType(LVKonta.SelectedItems(0).Tag, String)
            SQLString = "UPDATE dbo.tblSingles SET " & MyTipTroska & "=@ID"
            Dim sqlCommand As New SqlCommand(SQLString, AppGetDB())
            sqlCommand.CommandType = CommandType.Text
            ' Appending "" turns a Nothing ID into an empty string before it is bound to @ID.
            sqlCommand.Parameters.AddWithValue("@ID", CStr(cboKonto.SelectedItem.ID & ""))
            sqlCommand.ExecuteNonQuery()
            sqlCommand.Dispose()

            cboKonto.Visible = False
            ' cbAnaliticki comes back only for localizations other than 1, matching the only
            ' branch of cmdNext that reads it.
            If MojaFirma.Lokalizacija <> 1 Then cbAnaliticki.Visible = True
            LVKonta.Enabled = True
            cmdModify.Text = LoadRes(42, -1)

            ' Repopulating rebuilds LVKonta and drops its selection, so the edited row is found
            ' again by its Tag and reselected; focus then goes to LV.
            If MojaFirma.Lokalizacija = 1 Then
                PopulateLVKontaFBIH()
            Else
                PopulateLVKontaRS()
            End If
            For i = 0 To LVKonta.Items.Count - 1
                If LVKonta.Items(i).Tag = MyTipTroska Then
                    LVKonta.Items(i).Selected = True
                    LVKonta.Items(i).Focused = True
                    LVKonta.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
            LV.Focus()
        End If

    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Proposes MAX(NALOG) + 1 for the given VNID; for example, a stored maximum of 41 gives 42.
    ''' </summary>
    Private Function PredloziSljedeciBrojNaloga(ByVal VN As String) As Integer
        Dim iBr As Integer = 0
        Dim SQLString As String = ""

        SQLString = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VN"
        Dim sqlCommand As New SqlCommand(SQLString, AppGetDB())
        sqlCommand.CommandType = CommandType.Text
        ' A Nothing VN is sent as an empty string.
        sqlCommand.Parameters.AddWithValue("@VN", If(VN, ""))
        Dim sqlReader As SqlDataReader
        sqlReader = sqlCommand.ExecuteReader
        sqlCommand.Dispose()

        ' An aggregate query returns one row, NULL when VNID has no rows; it passes through
        ' NullToNula before the increment.
        Do While (sqlReader.Read())
            iBr = NullToNula(sqlReader.Item(0))
        Loop
        sqlReader.Close()

        iBr = iBr + 1

        Return iBr
    End Function
#End Region

#Region "Knjiženje"

    ''' <summary>
    ''' Needs at least one checked row in LV; otherwise a message is shown and nothing is saved.
    ''' Each checked employee is saved for the month selected in the parent form's LB, then the
    ''' parent list is refreshed and this form closes.
    ''' </summary>
    Private Sub Vracanje()
        If LV.CheckedItems.Count = 0 Then
            MsgBox(LoadRes(456, -1))
            Exit Sub
        End If

        Dim i As Integer = 0
        Dim Mjesec As Integer = 0
        Dim SQLString As String = ""
        Dim ZAP_ID As Integer = 0

        Dim sqlCommand As SqlCommand
        Dim sqlReader As SqlDataReader

        If MojaFirma.Lokalizacija = 1 Then
            ' The month is the selected LB item's text converted to Integer, so that text must be
            ' numeric.
            Mjesec = CType(PlaceFBIH.LB.SelectedItems(0).Text, Integer)
            For i = 0 To LV.CheckedItems.Count - 1
                ZAP_ID = CType(LV.CheckedItems(i).Text, Integer)
                ' The parent's entry fields are cleared and lblCodeSta set to "-1" for every
                ' employee, so values from the previous employee do not carry over into the next
                ' SaveSta.
                PlaceFBIH.ClearSta()
                PlaceFBIH.lblCodeSta.Text = "-1"
                PlaceFBIH.lblUserID.Text = CType(ZAP_ID, String)
                PlaceFBIH.lblKoef.Text = CType(PlaceFBIH.CheckKoef(CType(ZAP_ID, Integer)), String)
                PlaceFBIH.txtRedSati.Text = PlaceFBIH.txtFondSati.Text
                ' TOP 1 with GODINA, MJESEC and DIO all descending takes the latest entry: year 5,
                ' month 2, part 1 wins over year 5, month 1, part 3.
                SQLString = " SELECT TOP 1 dbo.tblPlaSta_FBIH.* "
                SQLString = SQLString & " FROM dbo.tblPlaSta_FBIH INNER JOIN "
                SQLString = SQLString & " dbo.tblPlaZag_FBIH ON dbo.tblPlaSta_FBIH.PLZID = dbo.tblPlaZag_FBIH.PLZID "
                ' ZAP_ID is an Integer, so only digits are concatenated into the WHERE clause.
                SQLString = SQLString & " WHERE dbo.tblPlaSta_FBIH.ZaposleniID=" & CType(ZAP_ID, String)
                SQLString = SQLString & " ORDER BY dbo.tblPlaZag_FBIH.GODINA DESC, dbo.tblPlaZag_FBIH.MJESEC DESC, dbo.tblPlaZag_FBIH.DIO DESC "
                sqlCommand = New SqlCommand(SQLString, AppGetDB())
                sqlCommand.CommandType = CommandType.Text
                sqlReader = sqlCommand.ExecuteReader
                sqlCommand.Dispose()
                ' With no earlier entry the loop does not run, and the fields keep what ClearSta,
                ' lblKoef and txtRedSati set.
                Do While (sqlReader.Read())
                    PlaceFBIH.txtOB1Naziv.Text = NullToPrazno(sqlReader.Item("OB1_NAZIV"))
                    ' Amounts are written as text with two decimals through FormatNumber, with
                    ' NullToNula applied to nulls first.
                    PlaceFBIH.txtOB1Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("OB1_IZNOS")), 2)
                    PlaceFBIH.txtOB1Banka.Text = NullToPrazno(sqlReader.Item("OB1_BANKA"))
                    PlaceFBIH.txtOB1Racun.Text = NullToPrazno(sqlReader.Item("OB1_RACUN"))
                    PlaceFBIH.txtOB1PNB.Text = NullToPrazno(sqlReader.Item("OB1_PNB"))
                    PlaceFBIH.txtOB2Naziv.Text = NullToPrazno(sqlReader.Item("OB2_NAZIV"))
                    PlaceFBIH.txtOB2Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("OB2_IZNOS")), 2)
                    PlaceFBIH.txtOB2Banka.Text = NullToPrazno(sqlReader.Item("OB2_BANKA"))
                    PlaceFBIH.txtOB2Racun.Text = NullToPrazno(sqlReader.Item("OB2_RACUN"))
                    PlaceFBIH.txtOB2PNB.Text = NullToPrazno(sqlReader.Item("OB2_PNB"))
                    PlaceFBIH.txtOB3Naziv.Text = NullToPrazno(sqlReader.Item("OB3_NAZIV"))
                    PlaceFBIH.txtOB3Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("OB3_IZNOS")), 2)
                    PlaceFBIH.txtOB3Banka.Text = NullToPrazno(sqlReader.Item("OB3_BANKA"))
                    PlaceFBIH.txtOB3Racun.Text = NullToPrazno(sqlReader.Item("OB3_RACUN"))
                    PlaceFBIH.txtOB3PNB.Text = NullToPrazno(sqlReader.Item("OB3_PNB"))
                    PlaceFBIH.txtDOD1Naziv.Text = NullToPrazno(sqlReader.Item("DOD1_NAZIV"))
                    PlaceFBIH.txtDOD1Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("DOD1_IZNOS")), 2)
                    PlaceFBIH.txtDOD2Naziv.Text = NullToPrazno(sqlReader.Item("DOD2_NAZIV"))
                    PlaceFBIH.txtDOD2Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("DOD2_IZNOS")), 2)
                Loop
                sqlReader.Close()
                ' Preracun runs after the copied values are in the fields and before SaveSta, so
                ' the saved entry is based on them.
                PlaceFBIH.Preracun()
                PlaceFBIH.SaveSta(Mjesec, False)
            Next
            ' The parent list is refreshed once after all employees are saved, not per employee.
            PlaceFBIH.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()
        Else
            ' This branch reads the same tblPlaSta_FBIH and tblPlaZag_FBIH tables as the first
            ' one; only the target form, PlaceRS, differs.
            Mjesec = CType(PlaceRS.LB.SelectedItems(0).Text, Integer)
            For i = 0 To LV.CheckedItems.Count - 1
                ZAP_ID = CType(LV.CheckedItems(i).Text, Integer)
                PlaceRS.ClearSta()
                PlaceRS.lblCodeSta.Text = "-1"
                PlaceRS.lblUserID.Text = CType(ZAP_ID, String)
                ' CheckKoef's result is assigned to Text without an explicit conversion, unlike
                ' the PlaceFBIH branch.
                PlaceRS.lblKoef.Text = PlaceRS.CheckKoef(CType(ZAP_ID, Integer))
                PlaceRS.txtRedSati.Text = PlaceRS.txtFondSati.Text
                SQLString = " SELECT TOP 1 dbo.tblPlaSta_FBIH.* "
                SQLString = SQLString & " FROM dbo.tblPlaSta_FBIH INNER JOIN "
                SQLString = SQLString & " dbo.tblPlaZag_FBIH ON dbo.tblPlaSta_FBIH.PLZID = dbo.tblPlaZag_FBIH.PLZID "
                SQLString = SQLString & " WHERE dbo.tblPlaSta_FBIH.ZaposleniID=" & CType(ZAP_ID, String)
                SQLString = SQLString & " ORDER BY dbo.tblPlaZag_FBIH.GODINA DESC, dbo.tblPlaZag_FBIH.MJESEC DESC, dbo.tblPlaZag_FBIH.DIO DESC "
                sqlCommand = New SqlCommand(SQLString, AppGetDB())
                sqlCommand.CommandType = CommandType.Text
                sqlReader = sqlCommand.ExecuteReader
                sqlCommand.Dispose()
                Do While (sqlReader.Read())
                    PlaceRS.txtOB1Naziv.Text = NullToPrazno(sqlReader.Item("OB1_NAZIV"))
                    PlaceRS.txtOB1Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("OB1_IZNOS")), 2)
                    PlaceRS.txtOB1Banka.Text = NullToPrazno(sqlReader.Item("OB1_BANKA"))
                    PlaceRS.txtOB1Racun.Text = NullToPrazno(sqlReader.Item("OB1_RACUN"))
                    PlaceRS.txtOB1PNB.Text = NullToPrazno(sqlReader.Item("OB1_PNB"))
                    PlaceRS.txtOB2Naziv.Text = NullToPrazno(sqlReader.Item("OB2_NAZIV"))
                    PlaceRS.txtOB2Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("OB2_IZNOS")), 2)
                    PlaceRS.txtOB2Banka.Text = NullToPrazno(sqlReader.Item("OB2_BANKA"))
                    PlaceRS.txtOB2Racun.Text = NullToPrazno(sqlReader.Item("OB2_RACUN"))
                    PlaceRS.txtOB2PNB.Text = NullToPrazno(sqlReader.Item("OB2_PNB"))
                    PlaceRS.txtOB3Naziv.Text = NullToPrazno(sqlReader.Item("OB3_NAZIV"))
                    PlaceRS.txtOB3Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("OB3_IZNOS")), 2)
                    PlaceRS.txtOB3Banka.Text = NullToPrazno(sqlReader.Item("OB3_BANKA"))
                    PlaceRS.txtOB3Racun.Text = NullToPrazno(sqlReader.Item("OB3_RACUN"))
                    PlaceRS.txtOB3PNB.Text = NullToPrazno(sqlReader.Item("OB3_PNB"))
                    PlaceRS.txtDOD1Naziv.Text = NullToPrazno(sqlReader.Item("DOD1_NAZIV"))
                    PlaceRS.txtDOD1Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("DOD1_IZNOS")), 2)
                    PlaceRS.txtDOD2Naziv.Text = NullToPrazno(sqlReader.Item("DOD2_NAZIV"))
                    PlaceRS.txtDOD2Iznos.Text = FormatNumber(NullToNula(sqlReader.Item("DOD2_IZNOS")), 2)
                Loop
                sqlReader.Close()
                PlaceRS.Preracun()
                PlaceRS.SaveSta(Mjesec, False)
            Next
            PlaceRS.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()
        End If
    End Sub
#End Region


End Class
