' Creates or updates payroll entries in other open payroll forms by filling their fields and then
' making them recalculate and save each entry. MojaFirma.Lokalizacija decides the target: a value
' of 1 selects the FBIH forms (PlaceFBIH or NewPlaceFBIH), and any other value selects the RS
' forms. Each method follows the same order for every row: ClearSta, fill the fields, Preracun,
' then SaveSta. After the loop it calls PopulateLV on the target form, plays Sviraj("STAVKA") and
' closes this form. VracanjeNew builds new entries for employees from their latest stored entry,
' while Dodaci and DodaciNew write one addition into every entry already listed in the target
' form.
Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each checked row in this form's LV supplies an employee ID through its item text, and each
    ''' ID produces one new entry in the target form, with deductions and additions copied from that
    ''' employee's most recent stored entry.
    ''' </summary>
    Private Sub VracanjeNew()
        ' With nothing checked, the method shows resource message 456 and exits before any target
        ' form is touched.
        If LV.CheckedItems.Count = 0 Then
            MsgBox(JeziciStuff.LoadRes(456, -1)) : Exit Sub
        End If

        Dim i As Integer = Nothing
        Dim UID As Integer = Nothing
        Dim sSql As String = ""
        Dim uid1 As Integer = Nothing

        Dim dr As SqlClient.SqlDataReader = Nothing

        If MojaFirma.Lokalizacija = 1 Then

            ' The UID passed to SaveSta comes from the first selected item in the target form's
            ' LB, so that LB needs a selection holding numeric text or CInt and SelectedItems(0)
            ' throw.
            UID = CInt(NewPlaceFBIH.LB.SelectedItems(0).Text)

            For i = 0 To LV.CheckedItems.Count - 1
                ' The item text is converted implicitly to Integer, so checked rows must carry
                ' numeric IDs.
                uid1 = LV.CheckedItems(i).Text
                ' ClearSta runs on every pass so no field carries over from the previous employee;
                ' an employee with no stored entry keeps whatever ClearSta left in the OB and DOD
                ' fields.
                NewPlaceFBIH.ClearSta()
                ' lblCodeSta is set to -1 here, whereas Dodaci puts the code of an existing entry
                ' in it before saving.
                NewPlaceFBIH.lblCodeSta.Text = "-1"
                NewPlaceFBIH.lblUserID.Text = uid1
                ' The coefficient, tax coefficient and years are looked up per employee by the
                ' target form's own Check methods.
                NewPlaceFBIH.lblKoef.Text = NewPlaceFBIH.CheckKoef(uid1)
                NewPlaceFBIH.lblKoefPorez.Text = NewPlaceFBIH.CheckKoefPorez(uid1)
                ' Regular hours start equal to the form's hour fund for every new entry.
                NewPlaceFBIH.txtRedSati.Text = NewPlaceFBIH.txtFondSati.Text

                NewPlaceFBIH.lblGodine.Text = NewPlaceFBIH.CheckGodine(uid1)

                ' The query orders the employee's entries by GODINA, MJESEC and DIO, all
                ' descending, and TOP 1 keeps only the newest, so the loop below runs at most
                ' once.
                sSql = " SELECT TOP 1 dbo.tblNewPlaSta_FBIH.* "
                sSql &= " FROM dbo.tblNewPlaSta_FBIH INNER JOIN "
                sSql &= " dbo.tblNewPlaZag_FBIH ON dbo.tblNewPlaSta_FBIH.PLZID = dbo.tblNewPlaZag_FBIH.PLZID "
                sSql &= " WHERE dbo.tblNewPlaSta_FBIH.ZaposleniID=" & uid1
                sSql &= " ORDER BY dbo.tblNewPlaZag_FBIH.GODINA DESC, dbo.tblNewPlaZag_FBIH.MJESEC DESC, dbo.tblNewPlaZag_FBIH.DIO DESC "
                Dim SQLCmd1 = New SqlClient.SqlCommand(sSql, AppGetDB())
                SQLCmd1.CommandType = CommandType.Text
                dr = SQLCmd1.ExecuteReader
                SQLCmd1.Dispose()
                While dr.Read = True
                    ' Null text columns go through NullToPrazno and null amounts through
                    ' NullToNula, and FormatNumber then gives two decimals in the current culture,
                    ' e.g. 1234.5 becomes 1,234.50 under en-US settings.
                    NewPlaceFBIH.txtOB1Naziv.Text = NullToPrazno(dr.Item("OB1_NAZIV"))
                    NewPlaceFBIH.txtOB1Iznos.Text = FormatNumber(NullToNula(dr.Item("OB1_IZNOS")), 2)
                    NewPlaceFBIH.txtOB1Banka.Text = NullToPrazno(dr.Item("OB1_BANKA"))
                    NewPlaceFBIH.txtOB1Racun.Text = NullToPrazno(dr.Item("OB1_RACUN"))
                    NewPlaceFBIH.txtOB1PNB.Text = NullToPrazno(dr.Item("OB1_PNB"))

                    NewPlaceFBIH.txtOB2Naziv.Text = NullToPrazno(dr.Item("OB2_NAZIV"))
                    NewPlaceFBIH.txtOB2Iznos.Text = FormatNumber(NullToNula(dr.Item("OB2_IZNOS")), 2)
                    NewPlaceFBIH.txtOB2Banka.Text = NullToPrazno(dr.Item("OB2_BANKA"))
                    NewPlaceFBIH.txtOB2Racun.Text = NullToPrazno(dr.Item("OB2_RACUN"))
                    NewPlaceFBIH.txtOB2PNB.Text = NullToPrazno(dr.Item("OB2_PNB"))

                    NewPlaceFBIH.txtOB3Naziv.Text = NullToPrazno(dr.Item("OB3_NAZIV"))
                    NewPlaceFBIH.txtOB3Iznos.Text = FormatNumber(NullToNula(dr.Item("OB3_IZNOS")), 2)
                    NewPlaceFBIH.txtOB3Banka.Text = NullToPrazno(dr.Item("OB3_BANKA"))
                    NewPlaceFBIH.txtOB3Racun.Text = NullToPrazno(dr.Item("OB3_RACUN"))
                    NewPlaceFBIH.txtOB3PNB.Text = NullToPrazno(dr.Item("OB3_PNB"))

                    NewPlaceFBIH.txtDOD1Naziv.Text = NullToPrazno(dr.Item("DOD1_NAZIV"))
                    NewPlaceFBIH.txtDOD1Iznos.Text = FormatNumber(NullToNula(dr.Item("DOD1_IZNOS")), 2)

                    NewPlaceFBIH.txtDOD2Naziv.Text = NullToPrazno(dr.Item("DOD2_NAZIV"))
                    NewPlaceFBIH.txtDOD2Iznos.Text = FormatNumber(NullToNula(dr.Item("DOD2_IZNOS")), 2)

                End While
                ' The reader is closed on every pass before the next employee's query runs.
                dr.Close()

                ' Preracun comes after all fields are filled and before SaveSta, so the saved
                ' entry reflects the copied amounts.
                NewPlaceFBIH.Preracun()
                NewPlaceFBIH.SaveSta(UID, False)
            Next

            ' The list refresh, sound and close happen once, after every checked employee has been
            ' saved.
            NewPlaceFBIH.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()
        Else
            ' The RS branch matches the FBIH one, except that no years value is looked up or set.
            UID = CInt(NewPlaceRS.LB.SelectedItems(0).Text)
            For i = 0 To LV.CheckedItems.Count - 1
                uid1 = LV.CheckedItems(i).Text
                NewPlaceRS.ClearSta()
                NewPlaceRS.lblCodeSta.Text = "-1"
                NewPlaceRS.lblUserID.Text = uid1
                NewPlaceRS.lblKoef.Text = NewPlaceRS.CheckKoef(uid1)
                NewPlaceRS.lblKoefPorez.Text = NewPlaceRS.CheckKoefPorez(uid1)
                NewPlaceRS.txtRedSati.Text = NewPlaceRS.txtFondSati.Text

                ' Same newest-entry query as the FBIH branch, run against the _RS tables.
                sSql = " SELECT TOP 1 dbo.tblNewPlaSta_RS.* "
                sSql &= " FROM dbo.tblNewPlaSta_RS INNER JOIN "
                sSql &= " dbo.tblNewPlaZag_RS ON dbo.tblNewPlaSta_RS.PLZID = dbo.tblNewPlaZag_RS.PLZID "
                sSql &= " WHERE dbo.tblNewPlaSta_RS.ZaposleniID=" & uid1
                sSql &= " ORDER BY dbo.tblNewPlaZag_RS.GODINA DESC, dbo.tblNewPlaZag_RS.MJESEC DESC, dbo.tblNewPlaZag_RS.DIO DESC "
                Dim SQLCmd1 = New SqlClient.SqlCommand(sSql, AppGetDB())
                SQLCmd1.CommandType = CommandType.Text
                dr = SQLCmd1.ExecuteReader
                SQLCmd1.Dispose()
                While dr.Read = True
                    NewPlaceRS.txtOB1Naziv.Text = NullToPrazno(dr.Item("OB1_NAZIV"))
                    NewPlaceRS.txtOB1Iznos.Text = FormatNumber(NullToNula(dr.Item("OB1_IZNOS")), 2)
                    NewPlaceRS.txtOB1Banka.Text = NullToPrazno(dr.Item("OB1_BANKA"))
                    NewPlaceRS.txtOB1Racun.Text = NullToPrazno(dr.Item("OB1_RACUN"))
                    NewPlaceRS.txtOB1PNB.Text = NullToPrazno(dr.Item("OB1_PNB"))

                    NewPlaceRS.txtOB2Naziv.Text = NullToPrazno(dr.Item("OB2_NAZIV"))
                    NewPlaceRS.txtOB2Iznos.Text = FormatNumber(NullToNula(dr.Item("OB2_IZNOS")), 2)
                    NewPlaceRS.txtOB2Banka.Text = NullToPrazno(dr.Item("OB2_BANKA"))
                    NewPlaceRS.txtOB2Racun.Text = NullToPrazno(dr.Item("OB2_RACUN"))
                    NewPlaceRS.txtOB2PNB.Text = NullToPrazno(dr.Item("OB2_PNB"))

                    NewPlaceRS.txtOB3Naziv.Text = NullToPrazno(dr.Item("OB3_NAZIV"))
                    NewPlaceRS.txtOB3Iznos.Text = FormatNumber(NullToNula(dr.Item("OB3_IZNOS")), 2)
                    NewPlaceRS.txtOB3Banka.Text = NullToPrazno(dr.Item("OB3_BANKA"))
                    NewPlaceRS.txtOB3Racun.Text = NullToPrazno(dr.Item("OB3_RACUN"))
                    NewPlaceRS.txtOB3PNB.Text = NullToPrazno(dr.Item("OB3_PNB"))

                    NewPlaceRS.txtDOD1Naziv.Text = NullToPrazno(dr.Item("DOD1_NAZIV"))
                    NewPlaceRS.txtDOD1Iznos.Text = FormatNumber(NullToNula(dr.Item("DOD1_IZNOS")), 2)

                    NewPlaceRS.txtDOD2Naziv.Text = NullToPrazno(dr.Item("DOD2_NAZIV"))
                    NewPlaceRS.txtDOD2Iznos.Text = FormatNumber(NullToNula(dr.Item("DOD2_IZNOS")), 2)

                End While
                dr.Close()
                NewPlaceRS.Preracun()
                NewPlaceRS.SaveSta(UID, False)
            Next

            NewPlaceRS.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Writes the name and amount typed here into one addition slot of every entry listed in
    ''' PlaceFBIH or PlaceRS, then recalculates and saves each entry.
    ''' </summary>
    Private Sub Dodaci()

        ' An empty amount becomes 0.00 in the current culture's format, so the target amount field
        ' never receives an empty string.
        If txtDodIznos.Text = "" Then txtDodIznos.Text = FormatNumber(0, 2)

        Dim i As Integer = Nothing
        Dim UID As Integer = Nothing

        If MojaFirma.Lokalizacija = 1 Then

            ' As in VracanjeNew, the target form's LB needs a selected item with numeric text.
            UID = CInt(PlaceFBIH.LB.SelectedItems(0).Text)

            For i = 0 To PlaceFBIH.LV.Items.Count - 1
                PlaceFBIH.ClearSta()
                ' The entry code comes from the list item and LoadSta reloads that entry, so only
                ' the chosen addition slot changes and every other field keeps its stored value.
                PlaceFBIH.lblCodeSta.Text = PlaceFBIH.LV.Items(i).Text
                PlaceFBIH.LoadSta((PlaceFBIH.LV.Items(i).Text))

                ' With rbDod1 checked the values go to slot 1, otherwise to slot 2; the other slot
                ' keeps the loaded value.
                If rbDod1.Checked = True Then
                    PlaceFBIH.txtDOD1Naziv.Text = txtDodNaziv.Text
                    PlaceFBIH.txtDOD1Iznos.Text = txtDodIznos.Text
                Else
                    PlaceFBIH.txtDOD2Naziv.Text = txtDodNaziv.Text
                    PlaceFBIH.txtDOD2Iznos.Text = txtDodIznos.Text
                End If

                ' The entry is recalculated with the new addition before it is saved under the UID
                ' taken from LB.
                PlaceFBIH.Preracun()
                PlaceFBIH.SaveSta(UID, False)
            Next

            PlaceFBIH.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()

        Else
            ' RS branch with the same steps against PlaceRS.
            UID = CInt(PlaceRS.LB.SelectedItems(0).Text)
            For i = 0 To PlaceRS.LV.Items.Count - 1
                PlaceRS.ClearSta()
                PlaceRS.lblCodeSta.Text = PlaceRS.LV.Items(i).Text
                PlaceRS.LoadSta((PlaceRS.LV.Items(i).Text))

                If rbDod1.Checked = True Then
                    PlaceRS.txtDOD1Naziv.Text = txtDodNaziv.Text
                    PlaceRS.txtDOD1Iznos.Text = txtDodIznos.Text
                Else
                    PlaceRS.txtDOD2Naziv.Text = txtDodNaziv.Text
                    PlaceRS.txtDOD2Iznos.Text = txtDodIznos.Text
                End If

                PlaceRS.Preracun()
                PlaceRS.SaveSta(UID, False)
            Next

            PlaceRS.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same procedure as Dodaci, but the entries come from NewPlaceFBIH or NewPlaceRS instead of
    ''' PlaceFBIH or PlaceRS.
    ''' </summary>
    Private Sub DodaciNew()

        ' Empty amount text is replaced with 0.00, as in Dodaci.
        If txtDodIznos.Text = "" Then txtDodIznos.Text = FormatNumber(0, 2)

        Dim i As Integer = Nothing
        Dim UID As Integer = Nothing

        If MojaFirma.Lokalizacija = 1 Then

            UID = CInt(NewPlaceFBIH.LB.SelectedItems(0).Text)

            For i = 0 To NewPlaceFBIH.LV.Items.Count - 1
                NewPlaceFBIH.ClearSta()
                ' Each listed entry is reloaded by its code before the addition is written, so the
                ' fields of the previous entry never leak into it.
                NewPlaceFBIH.lblCodeSta.Text = NewPlaceFBIH.LV.Items(i).Text
                NewPlaceFBIH.LoadSta((NewPlaceFBIH.LV.Items(i).Text))

                ' The rbDod1 choice picks the slot exactly as in Dodaci.
                If rbDod1.Checked = True Then
                    NewPlaceFBIH.txtDOD1Naziv.Text = txtDodNaziv.Text
                    NewPlaceFBIH.txtDOD1Iznos.Text = txtDodIznos.Text
                Else
                    NewPlaceFBIH.txtDOD2Naziv.Text = txtDodNaziv.Text
                    NewPlaceFBIH.txtDOD2Iznos.Text = txtDodIznos.Text
                End If

                ' The entry is recalculated, then saved with the UID from the target form's LB.
                NewPlaceFBIH.Preracun()
                NewPlaceFBIH.SaveSta(UID, False)
            Next

            NewPlaceFBIH.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()

        Else
            ' The RS branch needs a selection in NewPlaceRS.LB.
            UID = CInt(NewPlaceRS.LB.SelectedItems(0).Text)
            For i = 0 To NewPlaceRS.LV.Items.Count - 1
                NewPlaceRS.ClearSta()
                NewPlaceRS.lblCodeSta.Text = NewPlaceRS.LV.Items(i).Text
                NewPlaceRS.LoadSta((NewPlaceRS.LV.Items(i).Text))

                If rbDod1.Checked = True Then
                    NewPlaceRS.txtDOD1Naziv.Text = txtDodNaziv.Text
                    NewPlaceRS.txtDOD1Iznos.Text = txtDodIznos.Text
                Else
                    NewPlaceRS.txtDOD2Naziv.Text = txtDodNaziv.Text
                    NewPlaceRS.txtDOD2Iznos.Text = txtDodIznos.Text
                End If

                ' Recalculate and save follow the same order here, and PopulateLV runs once after
                ' the loop.
                NewPlaceRS.Preracun()
                NewPlaceRS.SaveSta(UID, False)
            Next

            NewPlaceRS.PopulateLV()
            Sviraj("STAVKA")
            Me.Close()
        End If

    End Sub

End Class
