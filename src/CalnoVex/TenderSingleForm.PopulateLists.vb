' Fills one tender's lists and combo boxes and recalculates its financial totals. Each list loader
' clears its control, reads the rows tied to MyID from the shared AppGetDB connection and adds one
' ListViewItem per row, and some add bold marker rows: "-1" and "-2" in the co-financing list,
' "-1" in the funded-activities list. MyID must be set through SetID before any loader runs,
' because every tender query filters on it. The button handlers at the end pass work on to save
' and modify routines defined elsewhere in the class.
Imports System.Data.SqlClient

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a running-balance ledger. An opening row holds the starting amounts, each dated row
    ''' lowers both balances, and a TOTAL row is added when there is at least one dated row.
    ''' </summary>
    Private Sub PopulateLVKofinansiranje()
        Dim strSQL As String = ""
        Dim dt As DataTable
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim i As Integer
        Dim item As ListViewItem
        Dim UkupnoOpcina As Double = 0
        Dim UkupnoPCU As Double = 0
        Dim UkupnoOpcinaAvans As Double = 0
        Dim UkupnoPCUAvans As Double = 0
        Dim PocetnoStanjeOpcina As Double
        Dim PocetnoStanjePCU As Double
        ' Clearing first lets this method be called again to rebuild the list without duplicating
        ' rows.
        LVKofinansiranje.Items.Clear()

        ' An empty box is filled with a formatted zero, so the CDbl calls below have a number to
        ' parse and the opening row shows 0.00.
        If txtKofinansiranje.Text = "" Then
            txtKofinansiranje.Text = FormatNumber(0, 2)
        End If
        If txtUgovoreno.Text = "" Then
            txtUgovoreno.Text = FormatNumber(0, 2)
        End If

        strSQL = "SELECT * FROM dbo.tblTenderiOpcine "
        strSQL = strSQL & "WHERE TenderID=" & MyID & " "
        ' Ordering by Datum makes the balance columns run in date order, so each row shows the
        ' balance after that entry.
        strSQL = strSQL & "ORDER BY Datum "

        cmd = New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' The two starting balances come from the form's text boxes, not from the database, so
        ' editing those boxes changes every later balance.
        PocetnoStanjeOpcina = CDbl(txtKofinansiranje.Text)
        PocetnoStanjePCU = CDbl(txtUgovoreno.Text)

        item = New ListViewItem
        ' "-1" is the ID shown on the opening row and "-2" the ID shown on the totals row.
        item.Text = "-1"
        item.SubItems.Add(" ")
        item.SubItems.Add("POČETNO STANJE")
        item.SubItems.Add(" ")
        item.SubItems.Add("" & FormatNumber(txtKofinansiranje.Text, 2))
        item.SubItems.Add(" ")
        item.SubItems.Add("" & FormatNumber(txtUgovoreno.Text, 2))
        item.SubItems.Add(" ")
        item.SubItems.Add(" ")
        item.Font = New Font("Tahoma", CSng(8), FontStyle.Bold)
        LVKofinansiranje.Items.Add(item)

        For i = 0 To dt.Rows.Count - 1
            ' Each amount is rounded to two decimals by formatting it and parsing the text back
            ' with CDbl, both in the current culture. Example: opening 1,000.00 minus an
            ' Opcina_Iznos of 250 leaves 750.00 in the balance column.
            PocetnoStanjeOpcina = PocetnoStanjeOpcina - CDbl((FormatNumber(NullToNula(dt.Rows(i)("Opcina_Iznos")), 2)))
            PocetnoStanjePCU = PocetnoStanjePCU - CDbl((FormatNumber(NullToNula(dt.Rows(i)("PCU_Iznos")), 2)))

            item = New ListViewItem
            item.Text = CStr(dt.Rows(i)("ID"))
            item.SubItems.Add(NullToPrazno(dt.Rows(i)("Datum")))
            item.SubItems.Add(NullToPrazno(dt.Rows(i)("Opis")))
            item.SubItems.Add("" & FormatNumber(NullToNula(dt.Rows(i)("Opcina_Iznos")), 2))
            item.SubItems.Add("" & FormatNumber(PocetnoStanjeOpcina, 2))
            item.SubItems.Add("" & FormatNumber(NullToNula(dt.Rows(i)("PCU_Iznos")), 2))
            item.SubItems.Add("" & FormatNumber(PocetnoStanjePCU, 2))
            item.SubItems.Add("" & FormatNumber(NullToNula(dt.Rows(i)("Opcina_Avans")), 2))
            item.SubItems.Add("" & FormatNumber(NullToNula(dt.Rows(i)("PCU_Avans")), 2))

            LVKofinansiranje.Items.Add(item)

            ' UkupnoOpcina accumulates PCU_Iznos and UkupnoPCU accumulates Opcina_Iznos. The TOTAL
            ' row below puts UkupnoPCU in the Opcina_Iznos column and UkupnoOpcina in the
            ' PCU_Iznos column, so each total appears under the column it sums.
            UkupnoOpcina = UkupnoOpcina + CDbl((FormatNumber(NullToNula(dt.Rows(i)("PCU_Iznos")), 2)))
            UkupnoPCU = UkupnoPCU + CDbl((FormatNumber(NullToNula(dt.Rows(i)("Opcina_Iznos")), 2)))

            UkupnoPCUAvans = UkupnoPCUAvans + CDbl((FormatNumber(NullToNula(dt.Rows(i)("PCU_Avans")), 2)))
            UkupnoOpcinaAvans = UkupnoOpcinaAvans + CDbl((FormatNumber(NullToNula(dt.Rows(i)("Opcina_Avans")), 2)))

        Next

        ' The opening row is always present, so a count above one means at least one dated row was
        ' added.
        If LVKofinansiranje.Items.Count > 1 Then
            item = New ListViewItem
            item.Text = "-2"
            item.SubItems.Add(" ")
            item.SubItems.Add("TOTAL")
            item.SubItems.Add("" & FormatNumber(UkupnoPCU, 2))
            item.SubItems.Add(" ")
            item.SubItems.Add("" & FormatNumber(UkupnoOpcina, 2))
            item.SubItems.Add(" ")
            item.SubItems.Add("" & FormatNumber(UkupnoOpcinaAvans, 2))
            item.SubItems.Add("" & FormatNumber(UkupnoPCUAvans, 2))
            item.Font = New Font("Tahoma", CSng(8), FontStyle.Bold)
            LVKofinansiranje.Items.Add(item)

        End If

        dt.Dispose()

        ' At this point the list always has the opening row, so the first item selected is that
        ' row.
        If LVKofinansiranje.Items.Count > 0 Then
            LVKofinansiranje.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Loads the status choices in StatusID order. Each entry's display text is taken from the
    ''' English or local column, depending on the current user's language.
    ''' </summary>
    Private Sub PopulateCBOStatusNew()
        Dim strSQL As String = ""
        Dim cmd As SqlCommand
        Dim temp As clsComboHolder
        Dim dr As SqlDataReader

        cboStatusNew.Items.Clear()

        strSQL = "SELECT * FROM dbo.tblStatusTip ORDER BY StatusID"
        cmd = New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The reader stays open on the shared connection until dr.Close below. Other commands
        ' should not use that connection before then, because it allows only one open reader
        ' unless multiple active result sets are enabled.
        dr = cmd.ExecuteReader
        cmd.Dispose()

        Do While dr.Read
            temp = New clsComboHolder()
            temp.ID = CStr(dr.Item("StatusID"))
            If CurrentUser.Language = "English" Then
                temp.Naziv = NullToPrazno(dr.Item("StatusEng"))
            Else
                temp.Naziv = NullToPrazno(dr.Item("StatusLoc"))
            End If
            cboStatusNew.Items.Add(temp)
        Loop
        dr.Close()

        ' The first status is preselected only when the table returned rows, which avoids an
        ' out-of-range index on an empty table.
        If cboStatusNew.Items.Count > 0 Then cboStatusNew.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Lists a tender's documents in ID order with two dates and a completion flag.
    ''' </summary>
    Private Sub PopulateLVDokumenti()
        Dim strSQL As String = ""
        Dim dt As DataTable
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim i As Integer
        Dim item As ListViewItem

        LVDokumenti.Items.Clear()

        strSQL = "SELECT * FROM dbo.tblTenderiDokumenti "
        strSQL = strSQL & "WHERE TenderID=" & MyID & " "
        strSQL = strSQL & "ORDER BY ID "

        cmd = New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        For i = 0 To dt.Rows.Count - 1
            item = New ListViewItem
            item.Text = CStr(dt.Rows(i)("ID"))
            item.SubItems.Add("" & NullToPrazno(dt.Rows(i)("Opis")))
            item.SubItems.Add(NullToPrazno(dt.Rows(i)("Datum1")))
            item.SubItems.Add(NullToPrazno(dt.Rows(i)("Datum2")))
            ' A Zavreno value of 0 is shown as "NE" and any other value as "DA".
            If NullToNula(dt.Rows(i)("Zavreno")) = 0 Then
                item.SubItems.Add("NE")
            Else
                item.SubItems.Add("DA")
            End If

            LVDokumenti.Items.Add(item)

        Next

        dt.Dispose()

        If LVDokumenti.Items.Count > 0 Then
            LVDokumenti.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Lists funded activities with three amount columns. The Decimal sums feed an UKUPNO row that
    ''' is added only when there are two or more activities.
    ''' </summary>
    Private Sub PopulateLVFinansiranaAktivnost()
        Dim i As Integer
        Dim sSQL As String = ""
        Dim dt As DataTable
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim Ukupno As Decimal = 0
        Dim Sredstva As Decimal = 0
        Dim Ostali As Decimal = 0
        Dim lvwItem2 As ListViewItem

        LVFinansiraneAktivnosti.Items.Clear()

        sSQL = "SELECT * FROM dbo.tblTenderiFinansiraneAktivnosti " & _
               "WHERE TenderID=" & MyID & " " & _
               "ORDER BY ID "

        cmd = New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        For i = 0 To dt.Rows.Count - 1
            lvwItem2 = New ListViewItem
            lvwItem2.Text = CStr(dt.Rows(i)("ID"))
            lvwItem2.SubItems.Add(NullToPrazno(dt.Rows(i)("Aktivnost")))
            lvwItem2.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Fond")), 2))
            lvwItem2.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Korisnik")), 2))
            lvwItem2.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Ostali")), 2))
            lvwItem2.SubItems.Add(NullToPrazno(dt.Rows(i)("Dokaz")))
            lvwItem2.SubItems.Add(NullToPrazno(dt.Rows(i)("Arhiva")))

            LVFinansiraneAktivnosti.Items.Add(lvwItem2)

            ' These sums add the unrounded values, unlike the ledger above, which parses
            ' two-decimal text.
            Ukupno = Ukupno + NullToNula(dt.Rows(i)("Fond"))
            Sredstva = Sredstva + NullToNula(dt.Rows(i)("Korisnik"))
            Ostali = Ostali + NullToNula(dt.Rows(i)("Ostali"))

        Next

        If dt.Rows.Count > 1 Then
            lvwItem2 = New ListViewItem
            lvwItem2.Text = "-1"
            lvwItem2.SubItems.Add("UKUPNO")
            lvwItem2.SubItems.Add(FormatNumber(Ukupno, 2))
            lvwItem2.SubItems.Add(FormatNumber(Sredstva, 2))
            lvwItem2.SubItems.Add(FormatNumber(Ostali, 2))
            lvwItem2.SubItems.Add("")
            lvwItem2.SubItems.Add("")
            ' The totals row is shown in a bold copy of the list's own font, so it follows any
            ' font change made to the list.
            lvwItem2.Font = New Font(LVFinansiraneAktivnosti.Font, FontStyle.Bold)
            LVFinansiraneAktivnosti.Items.Add(lvwItem2)
        End If

        dt.Dispose()

        If LVFinansiraneAktivnosti.Items.Count > 0 Then
            LVFinansiraneAktivnosti.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Lists yearly reports in ID order, with the date shown in the system short-date format.
    ''' </summary>
    Private Sub PopulateLVGodIzvjestaji()
        Dim strSQL As String = ""
        Dim dt As DataTable
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim i As Integer
        Dim item As ListViewItem

        LVGodIzvjestaji.Items.Clear()

        strSQL = "SELECT * FROM dbo.tblTenderiGodIzvjestaji "
        strSQL = strSQL & "WHERE TenderID=" & MyID & " "
        strSQL = strSQL & "ORDER BY ID "

        cmd = New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        For i = 0 To dt.Rows.Count - 1
            item = New ListViewItem
            item.Text = CStr(dt.Rows(i)("ID"))
            ' Datum goes straight to CDate without passing through NullToPrazno as the other
            ' columns do, so each row here needs a date value.
            item.SubItems.Add(FormatDateTime(CDate(dt.Rows(i)("Datum")), DateFormat.ShortDate))
            item.SubItems.Add("" & NullToPrazno(dt.Rows(i)("Godina")))
            item.SubItems.Add("" & NullToPrazno(dt.Rows(i)("Komentar")))

            LVGodIzvjestaji.Items.Add(item)

        Next

        dt.Dispose()

        If LVGodIzvjestaji.Items.Count > 0 Then
            LVGodIzvjestaji.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Fills the source combo for the quarterly section in the order the table returns rows, since
    ''' the query has no ORDER BY, choosing the English or local name by user language.
    ''' </summary>
    Private Sub PopulateCBOIzvoriKvartal()
        Dim strSQL As String = ""
        Dim cmd As SqlCommand
        Dim temp As clsComboHolder
        Dim dr As SqlDataReader

        cboKvartalIzvor.Items.Clear()

        strSQL = "SELECT * FROM dbo.tblIzvori"
        cmd = New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader
        cmd.Dispose()

        Do While dr.Read
            temp = New clsComboHolder()
            temp.ID = CStr(dr.Item("IzvorID"))
            If CurrentUser.Language = "English" Then
                temp.Naziv = NullToPrazno(dr.Item("IzvorNazivEng"))
            Else
                temp.Naziv = NullToPrazno(dr.Item("IzvorNazivLoc"))
            End If
            cboKvartalIzvor.Items.Add(temp)
        Loop
        dr.Close()

        If cboKvartalIzvor.Items.Count > 0 Then cboKvartalIzvor.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Offers quarters 1 to 4, where the ID and the shown text are the same number, and preselects
    ''' quarter 1.
    ''' </summary>
    Private Sub PopulateCBOKvartalKvartal()
        Dim i As Integer
        Dim temp As clsComboHolder

        cboKvartalKvartal.Items.Clear()

        For i = 1 To 4
            temp = New clsComboHolder()
            temp.ID = "" & i
            temp.Naziv = "" & i
            cboKvartalKvartal.Items.Add(temp)
            temp = Nothing
        Next

        cboKvartalKvartal.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Offers the years 2010 to 2030 and preselects an entry based on the current year.
    ''' </summary>
    Private Sub PopulateCBOGodinaKvartal()
        Dim i As Integer
        Dim temp As clsComboHolder

        cboKvartalGodina.Items.Clear()

        For i = 2010 To 2030
            temp = New clsComboHolder()
            temp.ID = "" & i
            temp.Naziv = "" & i
            cboKvartalGodina.Items.Add(temp)
            temp = Nothing
        Next

        Try
            ' The index is the current year minus 2010, plus one. For example, 2024 gives index
            ' 15, which holds "2025". From 2030 on the index passes 20, the setter throws, and the
            ' Catch falls back to index 0, which is 2010.
            cboKvartalGodina.SelectedIndex = (Year(Now) - 2010) + 1
        Catch
            cboKvartalGodina.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' Derives four summary figures from the contract amounts and the rows in LVFinansije.
    ''' </summary>
    Private Sub PreracunFinansije()


        Dim Ugovoreno As Double = 0
        Dim Aneks As Double = 0
        Dim UkupnoNarucivanje As Double = 0
        Dim UkupnoFakturirano As Double = 0
        Dim UkupnoPlaceno As Double = 0
        Dim NeFakturirano As Double = 0
        Dim Neplaceno As Double = 0
        Dim Obaveze As Double = 0
        Dim i As Integer

        ' An empty box counts as zero, and any other text must parse as a number for CDbl.
        If txtUgovoreno.Text = "" Then
            Ugovoreno = 0
        Else
            Ugovoreno = CDbl(txtUgovoreno.Text)
        End If

        If txtAneks.Text = "" Then
            Aneks = 0
        Else
            Aneks = CDbl(txtAneks.Text)
        End If

        UkupnoNarucivanje = Ugovoreno + Aneks

        ' Rows whose ID is "-1" are left out of the sums. SubItems(3) is summed as invoiced and
        ' SubItems(4) as paid.
        For i = 0 To LVFinansije.Items.Count - 1
            If LVFinansije.Items(i).Text <> "-1" Then
                UkupnoFakturirano = UkupnoFakturirano + CDbl(LVFinansije.Items(i).SubItems(3).Text)
                UkupnoPlaceno = UkupnoPlaceno + CDbl(LVFinansije.Items(i).SubItems(4).Text)
            End If
        Next

        ' Example: contracted 1,000 plus annex 200 gives 1,200. With 500 invoiced and 300 paid,
        ' not invoiced is 700, unpaid is 200 and obligations are 900.
        NeFakturirano = UkupnoNarucivanje - UkupnoFakturirano
        Neplaceno = UkupnoFakturirano - UkupnoPlaceno
        Obaveze = UkupnoNarucivanje - UkupnoPlaceno

        txtUkupno.Text = FormatNumber(UkupnoNarucivanje, 2)
        txtNeFakturirano.Text = FormatNumber(NeFakturirano, 2)
        txtNeplaceno.Text = FormatNumber(Neplaceno, 2)
        txtObaveze.Text = FormatNumber(Obaveze, 2)

    End Sub

    ''' <summary>
    ''' Stores the tender key that every query in this class filters on, so it must be called before
    ''' the populate methods.
    ''' </summary>
    Friend Sub SetID(ByVal ID As Integer)
        MyID = ID
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click
        ' The same button starts modifying when pnlOstalo is hidden and saves when the panel is
        ' visible.
        If pnlOstalo.Visible = False Then
            ModifyOstalo()
        Else
            SaveOstalo()
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Save(False, False)
    End Sub

    Private Sub cmdSave_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdSave.MouseDown
        ' A right-button press calls Save with a second argument of True. An ordinary click goes
        ' through cmdSave_Click with both arguments False.
        If e.Button.ToString = "Right" Then
            Save(False, True)
        End If
    End Sub

    Private Sub cmdPosto_Click(sender As Object, e As EventArgs) Handles cmdPosto.Click
        SavePosto()
    End Sub

End Class
