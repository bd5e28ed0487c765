' Backs a form for contract records in tblUgovoriOD, with an editing panel filled from the
' database and a list LV of existing records that the command handlers act on. LoadFields reads
' one record into the edit controls, and Modify shows the panel with Lock(True) before loading it.
' cmdExit and cmdPrint change role while PN is visible: they cancel the edit or save it instead of
' closing or printing. Print and the right-click print both join the IDs of every selected row
' into a SQL IN list and pass a DataSet to OpenReport. MojaFirma.Lokalizacija decides which
' posting, electronic-export and report path runs.
Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the record with UgovorID = ID into the edit controls. It first clears every field,
    ''' then stops with blank fields if LV has no selection, even though ID is passed in separately.
    ''' </summary>
    Private Sub LoadFields(ID As Integer)
        Dim i As Integer = 0

        Call ClearFields()

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim _SQL = New SqlClient.SqlCommand("SELECT * FROM tblUgovoriOD WHERE UgovorID=" & ID, AppGetDB)
        _SQL.CommandType = CommandType.Text
        Dim Rdr As SqlClient.SqlDataReader = _SQL.ExecuteReader()
        _SQL.Dispose()
        ' Each row returned overwrites the controls, so if the query returned more than one row
        ' the last row would win.
        Do While Rdr.Read
            lblCode.Text = Rdr.Item("UgovorID")
            txtBroj.Text = NullToPrazno(Rdr.Item("BrojUgovora"))
            ' Vrsta chooses the radio button: 0 gives rbUgovorODjelu, 1 gives rbUgovorAH and 2
            ' gives rbUgovorASD. Any other value, NULL included (NullToNula, read as 0), checks
            ' none of them, but NULL still maps to rbUgovorODjelu.
            Dim LocValue As Double = NullToNula(Rdr.Item("Vrsta"))
            If LocValue = 0 Then
                rbUgovorODjelu.Checked = True
            ElseIf LocValue = 1 Then
                rbUgovorAH.Checked = True
            ElseIf LocValue = 2 Then
                rbUgovorASD.Checked = True
            End If
            txtPartner.Text = NullToPrazno(Rdr.Item("PartnerID"))
            txtRata.Text = FormatNumber(NullToNula(Rdr.Item("Rata")), 0)
            txtDatum.Text = FormatDateTime(Rdr.Item("Datum"), DateFormat.ShortDate)
            txtBruto.Text = FormatNumber(NullToNula(Rdr.Item("Bruto")), 2)
            txtOlaksicaPosto.Text = FormatNumber(NullToNula(Rdr.Item("OlaksicaPosto")), 2)
            txtOlaksicaIznos.Text = FormatNumber(NullToNula(Rdr.Item("OlaksicaIznos")), 2)
            txtOsnovica.Text = FormatNumber(NullToNula(Rdr.Item("Osnovica")), 2)
            txtZdravstvoPosto.Text = FormatNumber(NullToNula(Rdr.Item("ZdravstvoPosto")), 2)
            txtZdravstvoIznos.Text = FormatNumber(NullToNula(Rdr.Item("ZdravstvoIznos")), 2)
            txtOsnovicaPorez.Text = FormatNumber(NullToNula(Rdr.Item("OsnovicaPorez")), 2)
            txtPorezPosto.Text = FormatNumber(NullToNula(Rdr.Item("PorezPosto")), 2)
            txtPorezIznos.Text = FormatNumber(NullToNula(Rdr.Item("PorezIznos")), 2)
            txtPIOPosto.Text = FormatNumber(NullToNula(Rdr.Item("PIOPosto")), 2)
            txtPIOIznos.Text = FormatNumber(NullToNula(Rdr.Item("PIOIznos")), 2)
            txtNeto.Text = FormatNumber(NullToNula(Rdr.Item("Neto")), 2)
            ' Only Neto is scaled by 0.01, because multiplication binds tighter than addition. For
            ' example, Bruto 1000, PIOIznos 180 and Neto 700 give 1000 + 180 + 7 = 1187.00. The
            ' figures are parsed back from the formatted text boxes just filled above.
            txtBrutoII.Text = FormatNumber(CDbl(txtBruto.Text) + CDbl(txtPIOIznos.Text) + CDbl(txtNeto.Text) * 0.01, 2)
            ' Selects the project whose item ID equals the row's ProjectID, with NULL read as 0.
            ' If no item matches, the combo keeps whatever ClearFields left.
            For i = 0 To cboProject.Items.Count - 1
                If cboProject.Items(i).ID = NullToNula(Rdr.Item("ProjectID")) Then
                    cboProject.SelectedIndex = i
                    Exit For
                End If
            Next

            ' When Lokalizacija is 3, this replaces the sum computed above with plain Bruto.
            If MojaFirma.Lokalizacija = 3 Then
                txtBrutoII.Text = txtBruto.Text
            End If
            ' A TenderID of 0 or NULL leaves the tender box and its label empty.
            If NullToNula(Rdr.Item("TenderID")) = 0 Then
                txtUgovor.Text = ""
                lbnUgovor.Text = ""
            Else
                txtUgovor.Text = Rdr.Item("TenderID")
            End If
        Loop
        Rdr.Close()

        ' The partner and tender labels are resolved once, after the reader is closed, from
        ' whatever values the last row left in the text boxes.
        If txtPartner.Text = "" Then
            lbnPartner.Text = ""
        Else
            lbnPartner.Text = CheckPartner(txtPartner.Text)
        End If

        If txtUgovor.Text = "" Then
            lbnUgovor.Text = ""
        Else
            lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
        End If

    End Sub
    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
    End Sub
    Private Sub cmdModify_Click(sender As System.Object, e As System.EventArgs) Handles cmdModify.Click
        Call Modify()
    End Sub
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        ' While PN is visible the button calls Lock(False) and keeps the form open; only when PN
        ' is hidden does it play the exit sound and close.
        If PN.Visible = True Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    Private Sub cmdNew_Click(sender As System.Object, e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' The -1 in lblCode sits where LoadFields normally puts the record's UgovorID.
        lblCode.Text = "-1"
        txtBroj.Focus()
    End Sub
    Private Sub cmdNew_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdNew.MouseDown
        ' A right click on the New button runs Novi_Nastavi instead of the normal new-record path.
        If e.Button.ToString = "Right" Then
            Call Novi_Nastavi()
        End If
    End Sub
    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints while PN is hidden and saves while it is visible.
        If PN.Visible = False Then
            Call Print()
        Else
            Call Save()
        End If
    End Sub
    Private Sub cmdVirmani_Click(sender As System.Object, e As System.EventArgs) Handles cmdVirmani.Click
        Call Virmani()
    End Sub
    Private Sub cmdKnjizi_Click(sender As System.Object, e As System.EventArgs) Handles cmdKnjizi.Click
        ' Posting dispatches on Lokalizacija: 3 runs Knjizi_RS, and every other value runs Knjizi.
        If MojaFirma.Lokalizacija = 3 Then
            Call Knjizi_RS()
        Else
            Call Knjizi()
        End If
    End Sub
    Private Sub cmdImport_Click(sender As System.Object, e As System.EventArgs) Handles cmdImport.Click

        ' Closes any earlier import window first and ignores any error, then shows it again with
        ' this form as owner and CallBackPopulate as its completion callback.
        Try
            UgovoriODImport.Close()
        Catch : End Try
        UgovoriODImport.Owner = Me
        UgovoriODImport.myCallBack = AddressOf Me.CallBackPopulate
        UgovoriODImport.Show()
    End Sub
    ''' <summary>
    ''' Called by the import window when it finishes. A non-empty Tekst lists the records that were
    ''' not imported and is shown in a notepad window; the list is refreshed either way.
    ''' </summary>
    Private Sub CallBackPopulate(ByVal Tekst As String)
        If Tekst <> "" Then
            MyNotePad("Za sljedeće zapise nije urađen Import:" & vbCrLf & Tekst)
        End If
        PopulateLV()
    End Sub
    Private Sub cmdElektronski_Click(sender As System.Object, e As System.EventArgs) Handles cmdElektronski.Click
        ' Only Lokalizacija 1 uses the FBIH electronic export; every other value uses the RS one.
        If MojaFirma.Lokalizacija = 1 Then
            Call Elektronski_FBIH()
        Else
            Call Elektronski_RS()
        End If
    End Sub
    Private Sub LV_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        'OVAJ KOD OMOGUCAVA DA SE CLICKOM NA KOLONU SORTIRA IZBOR PO TOJ KOLONI
        'MORA BIT VALUE STAVLJEN KAO TAG U LISTVIEWU
        'SORTIRA SE ROSTUCI/OPADAJUCI
        If LV.Items.Count > 0 Then
            ' The sort type is taken from the Tag of the clicked column's subitem in the first
            ' row, so every row is assumed to share that column's type. With no rows, the previous
            ' type is kept.
            lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag
        End If
        'Determine whether the clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then 'Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = SortOrder.Ascending
            Else
                lvwColumnSorter.Order = SortOrder.Descending
            End If
        Else   'Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        'Perform the sort with these new sort options.
        LV.Sort()
        ' After sorting, the first row is selected and scrolled into view; earlier selections are
        ' not cleared here.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub
    Private Sub LV_DoubleClick(sender As System.Object, e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Call Modify()
    End Sub
    Private Sub LV_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        ' Enter edits and Delete removes, and both need a selected row.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then Call Modify()
        If e.KeyCode = Keys.Delete Then Call Delete()
    End Sub

    ''' <summary>
    ''' Deletes the selected records after a confirmation; nothing happens with no selection or when
    ''' MyReadonly is set. The record ID is read from the first column of each row with CInt, so
    ''' non-numeric text there raises an error.
    ''' </summary>
    Private Sub Delete()
        Dim SQL As String
        Dim i As Integer = 0
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub
        If LV.SelectedItems.Count = 1 Then

            ' With one row, the prompt shows that row's second column. gYesNo = 0 means the user
            ' declined.
            ShowYesNo(LoadRes(58, -1), LV.SelectedItems.Item(0).SubItems(1).Text, LoadRes(17, -1))
            If gYesNo = 0 Then Exit Sub
            SQL = "DELETE FROM dbo.tblUgovoriOD WHERE UgovorID=" & CInt(LV.SelectedItems.Item(0).Text)
            Dim _SQL = New SqlClient.SqlCommand(SQL, AppGetDB)
            _SQL.CommandType = CommandType.Text
            _SQL.ExecuteNonQuery()
            _SQL.Dispose()
            ' Logging reads the selection before PopulateLV refreshes the list.
            Log("Delete UgovorOD:" & LV.SelectedItems.Item(0).Text)
            PopulateLV()
        Else
            ShowYesNo("Da li ste sigurni da želite obrisati SELEKTIRANE obračune?", "", LoadRes(17, -1))
            If gYesNo = 0 Then Exit Sub
            ' Each selected record gets its own DELETE, and the whole batch is logged as one
            ' generic entry rather than per ID.
            For i = 0 To LV.SelectedItems.Count - 1
                SQL = "DELETE FROM dbo.tblUgovoriOD WHERE UgovorID=" & CInt(LV.SelectedItems.Item(i).Text)
                Dim _SQL = New SqlClient.SqlCommand(SQL, AppGetDB)
                _SQL.CommandType = CommandType.Text
                _SQL.ExecuteNonQuery()
                _SQL.Dispose()
            Next i
            Log("Delete UgovorOD Multiple")
            PopulateLV()

        End If
    End Sub
    ''' <summary>
    ''' Only the first selected row is opened. Lock(True) runs before LoadFields, and its text is
    ''' converted to the Integer ID parameter on the way in.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub
        Lock(True)
        LoadFields(LV.SelectedItems(0).Text)
        txtBroj.Focus()
    End Sub
    ''' <summary>
    ''' Prints all selected records in one report. The month and year come from the fourth column of
    ''' the first selected row only; a month of 3, for example, becomes "03".
    ''' </summary>
    Private Sub Print()
        Dim SQL As String
        Dim _SQL As SqlClient.SqlCommand
        Dim DS As New DataSet
        Dim i As Integer
        Dim BrUgovora As String = ""
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim Mjesec As String = ""
        Mjesec = DateAndTime.Month(CDate(LV.SelectedItems.Item(0).SubItems(3).Text))
        If Mjesec.Length = 1 Then Mjesec = "0" & Mjesec
        Dim Godina As String = DateAndTime.Year(CDate(LV.SelectedItems.Item(0).SubItems(3).Text))

        ' Builds a comma list of IDs for the IN clause; selected IDs 12 and 15 give "12,15".
        For i = 0 To LV.SelectedItems.Count - 1
            If BrUgovora = "" Then
                BrUgovora = CStr(CInt(LV.SelectedItems.Item(i).Text))
            Else
                BrUgovora = BrUgovora & "," & CStr(CInt(LV.SelectedItems.Item(i).Text))
            End If
        Next i

        ' Lokalizacija 1 prints a per-contract report and returns here; every other value falls
        ' through to the specification query below.
        If MojaFirma.Lokalizacija = 1 Then
            SQL = "SELECT dbo.tblUgovoriOD.UgovorID AS UGS_ID, dbo.tblPartners.PartnerJIB AS P_JMB, dbo.tblPartners.PartnerName AS P_NAZIV, " &
                  " dbo.tblUgovoriOD.Rata AS UGS_RBR, dbo.tblUgovoriOD.Datum AS UGS_DATUM, dbo.tblUgovoriOD.Bruto AS BRUTO, " &
                  " dbo.tblUgovoriOD.OlaksicaIznos AS OLAKSICA, dbo.tblUgovoriOD.ZdravstvoIznos AS ZDR, dbo.tblUgovoriOD.PIOIznos AS PIO, " &
                  " dbo.tblUgovoriOD.PorezIznos AS POREZ, dbo.tblUgovoriOD.OsnovicaPorez AS OSNOVICA_POREZ, dbo.tblUgovoriOD.Neto AS NETO, " &
                  " '00' AS UGZ_OBRJED, dbo.tblUgovoriOD.Vrsta "
            SQL = SQL & " FROM dbo.tblUgovoriOD INNER JOIN " &
                  " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID "
            SQL = SQL & " WHERE dbo.tblUgovoriOD.UgovorID IN (" & BrUgovora & ") "

            _SQL = New SqlClient.SqlCommand(SQL, AppGetDB)
            _SQL.CommandType = CommandType.Text
            Dim da As New SqlClient.SqlDataAdapter(_SQL)
            da.Fill(DS)
            da.Dispose()

            ' An empty result leaves the method without opening any report.
            If DS.Tables(0).Rows.Count = 0 Then
                DS.Dispose()
                Exit Sub
            End If

            ' The report is chosen from the Vrsta of the first returned row alone: 2 selects
            ' UgovoriOD_ASD, and anything else selects UgovoriOD_AUG, even if other selected rows
            ' have another Vrsta.
            If NullToNula(DS.Tables(0).Rows(0)("Vrsta")) = 2 Then
                OpenReport("UgovoriOD_ASD", DS, LV.SelectedItems.Item(0).Text, CStr(Mjesec), CStr(Godina), LV.SelectedItems.Item(0).SubItems(3).Text)
            Else
                OpenReport("UgovoriOD_AUG", DS, LV.SelectedItems.Item(0).Text, CStr(Mjesec), CStr(Godina), LV.SelectedItems.Item(0).SubItems(3).Text)
            End If

            DS.Dispose()
            Exit Sub
        End If

        ' The constant columns (PREZIME, DatumStart, DatumEnd, JIB) exist so the loop below has
        ' columns to fill in code. DOHODAK is Bruto less PIO and health contributions; for example
        ' 1000 - 180 - 40 = 780.
        SQL = "SELECT dbo.tblUgovoriOD.UgovorID AS UGS_ID, " &
            " ISNULL(dbo.tblPartners.PartnerJIB,N'.') AS JMBG, " &
            " dbo.tblPartners.PartnerName AS IME, " &
            " N'' AS PREZIME, " &
            " ISNULL(dbo.tblGradovi.GradNaziv,N'-') AS OpcinaUposlenika, " &
            " ISNULL(dbo.tblGradovi.PLACE_SIFOPCINE,N'-') AS SifraOpcineUposlenika, " &
            " 0 AS SATIUKUPNO, " &
            " dbo.tblUgovoriOD.Bruto AS BRUTO, " &
            " dbo.tblUgovoriOD.PIOIznos AS PIO, " &
            " dbo.tblUgovoriOD.ZdravstvoIznos AS ZO, " &
            " 0 AS DZ, " &
            " 0 AS ZZN, " &
            " dbo.tblUgovoriOD.PIOIznos + dbo.tblUgovoriOD.ZdravstvoIznos  AS UkupnoDoprinosi, " &
            " dbo.tblUgovoriOD.Bruto-dbo.tblUgovoriOD.PIOIznos-dbo.tblUgovoriOD.ZdravstvoIznos AS DOHODAK, " &
            " dbo.tblUgovoriOD.OlaksicaIznos AS LICNODBITAK, " &
            " 0 AS DODATNIODBITAK, " &
            " dbo.tblUgovoriOD.OsnovicaPorez AS OSNOVICAZAPOREZ, " &
            " dbo.tblUgovoriOD.PorezIznos AS POREZ, " &
            " dbo.tblUgovoriOD.Neto AS DohodakPoslijePoreza, " &
            " N'' AS DatumStart, " &
            " N'' AS DatumEnd, " &
            " N'' AS JIB " &
            " FROM dbo.tblUgovoriOD INNER JOIN " &
            " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " &
            " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
        SQL = SQL & " WHERE dbo.tblUgovoriOD.UgovorID IN (" & BrUgovora & ") "

        _SQL = New SqlClient.SqlCommand(SQL, AppGetDB)
        _SQL.CommandType = CommandType.Text
        Dim da2 As New SqlClient.SqlDataAdapter(_SQL)
        da2.Fill(DS)
        da2.Dispose()

        Dim DatumOd As Date = CDate(LV.SelectedItems.Item(0).SubItems(3).Text)
        Dim DS_Start As String = ""
        Dim DS_End As String = ""
        DS_Start = LV.SelectedItems.Item(0).SubItems(3).Text
        ' The period covers the whole month of the first row's date. For month 4 it gives
        ' "1.4.<year>." to "30.4.<year>.", because DaysInMonth supplies the last day, leap years
        ' included.
        DS_Start = "1." & Month(DatumOd) & "." & Year(DatumOd) & "."
        DS_End = Date.DaysInMonth(Year(DatumOd), Month(DatumOd)) & "." & Month(DatumOd) & "." & Year(DatumOd) & "."
        For i = 0 To DS.Tables(0).Rows.Count - 1
            DS.Tables(0).Rows(i)("DatumStart") = DS_Start
            DS.Tables(0).Rows(i)("DatumEnd") = DS_End
            DS.Tables(0).Rows(i)("JIB") = MojaFirma.JIB

            Dim SplitString() As String
            ' Splits the partner name on single spaces: the first word goes to IME and the second
            ' to PREZIME. A third word is dropped, and a one-word name makes the index fail, which
            ' the Catch absorbs, leaving PREZIME empty.
            SplitString = CStr(DS.Tables(0).Rows(i)("Ime")).Trim().Split(" ")
            DS.Tables(0).Rows(i)("Ime") = SplitString(0)
            Try
                DS.Tables(0).Rows(i)("Prezime") = SplitString(1)
            Catch ex As Exception
                'ne radi nista samo prikaže razmak
            End Try
        Next i

        OpenReport("NewPlaceRS_Specifikacija_DL3", DS, LV.SelectedItems.Item(0).Text, CStr(Mjesec), CStr(Godina), LV.SelectedItems.Item(0).SubItems(3).Text)

        DS.Dispose()

    End Sub
    Private Sub cmdPrint_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdPrint.MouseDown
        ' A right click prints one summary row of totals over all selected contracts, with UGS_ID
        ' fixed at 0. The month and year are taken from the first selected row, as in Print.
        If e.Button.ToString = "Right" Then
            'OPCIONI ISPIS SPECIFIKACIJA
            Dim SQL As String
            Dim _SQL As SqlClient.SqlCommand
            Dim DS As New DataSet
            Dim BrUgovora As String = ""
            If LV.SelectedItems.Count = 0 Then Exit Sub

            Cursor.Current = Cursors.WaitCursor

            Dim Mjesec As String = ""
            Mjesec = DateAndTime.Month(CDate(LV.SelectedItems.Item(0).SubItems(3).Text))
            If Mjesec.Length = 1 Then Mjesec = "0" & Mjesec
            Dim Godina As String = DateAndTime.Year(CDate(LV.SelectedItems.Item(0).SubItems(3).Text))


            Dim i As Integer
            For i = 0 To LV.SelectedItems.Count - 1
                If BrUgovora = "" Then
                    BrUgovora = CStr(CInt(LV.SelectedItems.Item(i).Text))
                Else
                    BrUgovora = BrUgovora & "," & CStr(CInt(LV.SelectedItems.Item(i).Text))
                End If
            Next i

            SQL = "SELECT 0 AS UGS_ID, SUM(dbo.tblUgovoriOD.Bruto) AS BRUTO, SUM(dbo.tblUgovoriOD.OlaksicaIznos) AS OLAKSICA, " &
                  " SUM(dbo.tblUgovoriOD.ZdravstvoIznos) AS ZDR, SUM(dbo.tblUgovoriOD.PIOIznos) AS PIO, SUM(dbo.tblUgovoriOD.PorezIznos) AS POREZ, " &
                  " SUM(dbo.tblUgovoriOD.OsnovicaPorez) AS POREZOSNOVICA, SUM(dbo.tblUgovoriOD.Neto) AS NETO, 0 AS UGZ_VD "
            SQL = SQL & " FROM dbo.tblUgovoriOD INNER JOIN " &
                  " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID "
            SQL = SQL & " WHERE dbo.tblUgovoriOD.UgovorID IN (" & BrUgovora & ") "

            _SQL = New SqlClient.SqlCommand(SQL, AppGetDB)
            _SQL.CommandType = CommandType.Text
            Dim da As New SqlClient.SqlDataAdapter(_SQL)
            da.Fill(DS)
            da.Dispose()

            OpenReport("UgovoriOD_Specifikacija", DS, LV.SelectedItems.Item(0).Text, CStr(Mjesec), CStr(Godina))
            DS.Dispose()



        End If
    End Sub
End Class
