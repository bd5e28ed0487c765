' Sets up a window for listing and editing contracts, grouped by year. Load localizes the
' captions, applies the user's permissions and fills the project and year combos. Only then does
' it fill the ListView, because the list query reads the selected year. The rows come from a SQL
' join of tblUgovoriOD with tblPartners. Lock switches between the list view and the edit panel
' PN. ClearFields resets that panel to default amounts and percentages. Those defaults vary with
' MojaFirma.Lokalizacija, and for one localization also with the date's year. Partner entry falls
' back to a shared BrowseForm whenever a typed partner is not recognised.
Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    Private Sub UgovoriODForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' MyLoading stays True while both combos are filled. It is cleared only after that and
        ' before the list is loaded.
        MyLoading = True

        Resursi()
        UserRights()   'User Permisije ...

        Call PopulateCBOProject()
        Call PopulateCBOGodine()

        MyLoading = False
        ' PopulateLV needs cboGodina to have a selected item, so it must run after
        ' PopulateCBOGodine.
        Call PopulateLV()

        ' The sorter is created only after the first fill. Later fills detach and reattach this
        ' same instance.
        lvwColumnSorter = New ListViewColumnSorter()
        'Ovo dodijeli ListViewu i omogucuje sortiranje
        LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    Private Sub UserRights()
        If UserStuff.CurrentUser.SA = 1 Then 'Super Admin
            ' Besides setting MyReadonly, this hides the new, modify and delete buttons, so
            ' records cannot be added, changed or removed from this window.
            MyReadonly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub Resursi()
        ' Every caption is looked up through LoadRes, so labels follow the loaded resource set
        ' rather than fixed text. The exceptions are ID, %, the currency and the few literals
        ' below.
        Me.Text = LoadRes(663)
        Me.CancelButton = cmdExit

        If MojaFirma.Lokalizacija = 3 Then
            Me.Text = LoadRes(663) & " (RS)"
        End If
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(113)
        ColumnHeader3.Text = LoadRes(147)
        ColumnHeader4.Text = LoadRes(90)
        ColumnHeader5.Text = LoadRes(425)
        ColumnHeader6.Text = LoadRes(411)
        ColumnHeader7.Text = LoadRes(427)
        ColumnHeader8.Text = LoadRes(84)
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblBroj.Text = LoadRes(909) & ":"
        gbVrsta.Text = LoadRes(910)
        rbUgovorODjelu.Text = LoadRes(911)
        rbUgovorAH.Text = LoadRes(912)
        rbUgovorASD.Text = LoadRes(913)
        lblPartner.Text = LoadRes(86) & ":"
        lblRata.Text = LoadRes(427) & ":"
        lblDatum.Text = LoadRes(90) & ":"
        lblPosto.Text = "%"
        lblValuta.Text = MojaFirma.Currency
        lblBruto.Text = LoadRes(425) & ":"
        ' Composes the second gross caption from three resource strings plus literal words. The
        ' localization-3 branch further down replaces it with a shorter form.
        lblBrutoII.Text = LoadRes(425) & " II (" & LoadRes(425) & "+" & LoadRes(416) & "+Nepogode+Voda):"
        lblOlaksica.Text = LoadRes(914) & ":"
        lblOsnovica.Text = LoadRes(414) & ":"
        lblZdravstvo.Text = LoadRes(415) & ":"
        lblOsnovicaPorez.Text = LoadRes(915) & ":"
        lblPorez.Text = LoadRes(418) & ":"
        lblPIO.Text = LoadRes(416) & ":"
        lblNeto.Text = LoadRes(411) & ":"
        lblProject.Text = LoadRes(53, 0) & ":"
        cmdVirmani.Text = LoadRes(198)
        cmdKnjizi.Text = LoadRes(129)

        'Tooltip
        TT.SetToolTip(cmdNew, "Desni-Klik za koprianje selektiranog obračuna")
        TT.SetToolTip(cmdPrint, "Desni-Klik za printanje obrasca")

        ' These overrides must come after the generic captions above, or they would be
        ' overwritten.
        If MojaFirma.Lokalizacija = 3 Then
            rbUgovorASD.Text = "Ugovor o privremenim i povremenim poslovima"
            lblBrutoII.Text = LoadRes(425) & " II:"
        End If

        'Link
        lbnUgovor.Text = ""

    End Sub

    Private Sub PopulateLV()
        Dim sSQL As String = ""
        sSQL = "SELECT dbo.tblUgovoriOD.*, dbo.tblPartners.PartnerName "
        sSQL = sSQL & " FROM dbo.tblUgovoriOD INNER JOIN "
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID "
        ' An ID of 0 is the "SVE" entry and adds no year filter. Any other ID filters on
        ' YEAR(Datum), passed as the @Godina parameter.
        If cboGodina.SelectedItem.ID <> 0 Then
            sSQL = sSQL & " WHERE YEAR(Datum)=@Godina"
        End If
        sSQL = sSQL & " ORDER BY dbo.tblUgovoriOD.Datum DESC "
        Dim CMD As New SqlClient.SqlCommand(sSQL, AppGetDB)
        CMD.CommandType = CommandType.Text
        If cboGodina.SelectedItem.ID <> 0 Then
            CMD.Parameters.AddWithValue("@Godina", CInt(cboGodina.SelectedItem.ID))
        End If
        Dim DR As SqlClient.SqlDataReader = CMD.ExecuteReader()
        CMD.Dispose()

        Dim Jedan As ListViewItem

        ' The sorter is detached while items are added, so the list is not re-sorted on every
        ' insert.
        Me.LV.ListViewItemSorter = Nothing
        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        Do While DR.Read()

            Jedan = New ListViewItem

            Jedan.Text = CStr(DR.Item("UgovorID"))
            Jedan.SubItems.Add(NullToPrazno(DR.Item("BrojUgovora")))
            Jedan.SubItems.Add(NullToPrazno(DR.Item("PartnerName")))
            Jedan.SubItems.Add(NullToPrazno(DR.Item("Datum")))
            Jedan.SubItems.Add(FormatNumber(NullToNula(DR.Item("Bruto")), 2))
            Jedan.SubItems.Add(FormatNumber(NullToNula(DR.Item("Neto")), 2))
            Jedan.SubItems.Add(CStr(NullToNula(DR.Item("Rata"))))
            ' An empty VNID gives an empty last column. Otherwise that column shows "VNID -
            ' NALOG", with a null NALOG shown as 0.
            If NullToPrazno(DR.Item("VNID")) = "" Then
                Jedan.SubItems.Add("")
            Else
                Jedan.SubItems.Add(NullToPrazno(DR.Item("VNID")) & " - " & NullToNula(DR.Item("NALOG")))
            End If

            LV.Items.Add(Jedan)
        Loop
        DR.Close()

        Me.LV.ListViewItemSorter = lvwColumnSorter

        ' Selecting the first row gives the buttons a current item. With no rows, nothing is
        ' selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()
        ' The ProjectsFilter stored procedure is called with the current gUserID, so the combo
        ' lists whatever projects it returns for that user.
        Dim CMD As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure
        Dim NewParam As SqlClient.SqlParameter
        Dim Jedan As clsComboHolder
        NewParam = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        NewParam.Value = gUserID
        CMD.Parameters.Add(NewParam)
        Dim DR As SqlClient.SqlDataReader = CMD.ExecuteReader()
        CMD.Dispose()

        Do While DR.Read()
            Jedan = New clsComboHolder
            Jedan.ID = CStr(DR.Item("ProjectID"))
            Jedan.Naziv = NullToPrazno(DR.Item("ProjectShortName"))
            cboProject.Items.Add(Jedan)
        Loop
        DR.Close()
        ' The first project is selected when there is at least one project row; with none,
        ' nothing is selected.
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0
    End Sub
    Private Sub PopulateCBOGodine()
        Dim i As Integer
        cboGodina.Items.Clear()
        ' The first item, with ID 0, is the "SVE" choice that PopulateLV treats as "no year
        ' filter".
        Dim Jedan = New clsComboHolder
        Jedan.ID = 0
        Jedan.Naziv = "SVE"
        cboGodina.Items.Add(Jedan)
        ' Adds one item per year from 2010 to 2050, giving 42 items in total with "SVE".
        For i = 2010 To 2050
            Jedan = New clsComboHolder
            Jedan.ID = i
            Jedan.Naziv = CStr(i)
            cboGodina.Items.Add(Jedan)
        Next
        ' Selects the current year. For example, 2024 sits at index 15 (2024 − 2010 + 1). If the
        ' year falls outside 2010–2050, no item is selected.
        For i = 0 To cboGodina.Items.Count - 1
            If cboGodina.Items(i).ID = Year(Now) Then
                cboGodina.SelectedIndex = i
                Exit Sub
            End If
        Next i
    End Sub

    Private Sub lblPartner_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        Try
            ' Any earlier BrowseForm is closed first. Exceptions from that close are swallowed, so
            ' opening the browser always proceeds.
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac("UgovoriOD", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub txtPartner_Leave(sender As Object, e As EventArgs) Handles txtPartner.Leave
        If txtPartner.Text <> "" Then
            ' CheckPartner's result is shown as the partner name. An empty result is treated as
            ' "not found" and opens the browser so a partner can be picked.
            lbnPartner.Text = CheckPartner(txtPartner.Text)
            If lbnPartner.Text = "" Then
                Try
                    BrowseForm.Close()
                Catch ex As Exception
                End Try
                BrowseForm.Owner = Me
                BrowseForm.SetPosiljalac("UgovoriOD", "%")
                BrowseForm.Show()
                BrowseForm.BringToFront()
            End If
        Else
            ' Clearing the code also clears the displayed partner name, so no stale name remains.
            lbnPartner.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' True shows the edit panel PN at (12,12) and hides the list, the year combo and the action
    ''' buttons. False does the reverse. The print and exit captions are also swapped to match the
    ''' mode.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Not Ulaz Then
            PN.Visible = False
            LV.Visible = True
            cboGodina.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdVirmani.Visible = True
            cmdKnjizi.Visible = True
            cmdImport.Visible = True
            cmdElektronski.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cboGodina.Visible = False
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdVirmani.Visible = False
            cmdKnjizi.Visible = False
            cmdImport.Visible = False
            cmdElektronski.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    Private Sub ClearFields()
        ' The code label is reset to -1, and the project combo is deselected at index -1 below.
        lblCode.Text = "-1"
        txtBroj.Text = ""
        rbUgovorODjelu.Checked = True
        cboProject.SelectedIndex = -1
        txtUgovor.Text = ""
        lbnUgovor.Text = ""
        txtPartner.Text = ""
        lbnPartner.Text = ""
        ' Defaults are one instalment and today's date. All amounts start at 0.00, with preset
        ' percentages of 20, 4, 10 and 6.
        txtRata.Text = 1
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtBruto.Text = FormatNumber(0, 2)
        txtBrutoII.Text = FormatNumber(0, 2)
        txtOlaksicaPosto.Text = FormatNumber(20, 2)
        txtOlaksicaIznos.Text = FormatNumber(0, 2)
        txtOsnovica.Text = FormatNumber(0, 2)
        txtZdravstvoPosto.Text = FormatNumber(4, 2)
        txtZdravstvoIznos.Text = FormatNumber(0, 2)
        txtOsnovicaPorez.Text = FormatNumber(0, 2)
        txtPorezPosto.Text = FormatNumber(10, 2)
        txtPorezIznos.Text = FormatNumber(0, 2)
        txtPIOPosto.Text = FormatNumber(6, 2)
        txtPIOIznos.Text = FormatNumber(0, 2)
        txtNeto.Text = FormatNumber(0, 2)

        ' For localization 3 the same fields are rewritten with that localization's percentages.
        ' These are 0 for the relief and health fields, 10 for tax and 18.5 for the PIO field.
        If MojaFirma.Lokalizacija = 3 Then
            txtBruto.Text = FormatNumber(0, 2)
            txtBrutoII.Text = FormatNumber(0, 2)
            txtOlaksicaPosto.Text = FormatNumber(0, 2)
            txtOlaksicaIznos.Text = FormatNumber(0, 2)
            txtOsnovica.Text = FormatNumber(0, 2)
            txtZdravstvoPosto.Text = FormatNumber(0, 2)
            txtZdravstvoIznos.Text = FormatNumber(0, 2)
            txtOsnovicaPorez.Text = FormatNumber(0, 2)
            txtPorezPosto.Text = FormatNumber(10, 2)
            txtPorezIznos.Text = FormatNumber(0, 2)
            txtPIOPosto.Text = FormatNumber(18.5D, 2)
            txtPIOIznos.Text = FormatNumber(0, 2)
            txtNeto.Text = FormatNumber(0, 2)
            ' The date was just set to today, so for any year from 2022 on the tax rate becomes
            ' 13.00. If CDate cannot parse the text, the rate stays at 10.00.
            Try
                If Year(CDate(txtDatum.Text)) >= 2022 Then
                    txtPorezPosto.Text = FormatNumber(13, 2)
                End If
            Catch
            End Try
        End If

    End Sub
End Class
