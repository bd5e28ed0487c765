Partial Public Class UgovoriODjelu_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the edit panel from the contract row ID of tblUgovori_O_Djelu_MN. Combos are matched on
    ''' their items' ID; a value with no matching item leaves the combo without a selection.
    ''' </summary>
    Private Sub LoadFields(ByVal ID As Integer)
        ' The row is fetched by its ID through an Int parameter, on the shared connection from
        ' AppGetDB. ExecuteReader does not open a connection, so that connection must already be
        ' open.
        Dim Cmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblUgovori_O_Djelu_MN WHERE ID=@ID", AppGetDB)
        Cmd.CommandType = CommandType.Text
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = ID
        ' Disposing the command does not end the reader, and DR keeps reading until it is closed
        ' below. While DR is open, no other command can run on this connection unless it allows
        ' multiple active result sets.
        Dim DR As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Cmd.Dispose()

        ' If no row matches, the loop body never runs and every control keeps its earlier text,
        ' which is why Modify clears the panel before loading.
        While DR.Read
            lblCode.Text = DR("ID")
            ' The raw column value, DBNull included, goes to SelectByID, which applies NullToNula
            ' before comparing.
            SelectByID(cboGodina, DR("Godina"))
            SelectByID(cboMjesec, DR("Mjesec"))
            SelectByID(cboProject, DR("ProjekatID"))
            SelectByID(cboPripremio, DR("PripremioID"))
            SelectByID(cboUgovor, DR("UgovorID"))
            SelectByID(cboIzvor, DR("IzvorID"))
            SelectByID(cboIzvor2, DR("IzvorID2"))

            ' Each amount passes through NullToNula before FormatNumber and is shown with two
            ' decimals and the culture's group separators. For example, 1234.5 becomes "1,234.50"
            ' under an English culture, and Broj reads that text back when the form recalculates.
            txtBruto.Text = FormatNumber(NullToNula(DR("Bruto")), 2)
            txtStOdbiciPosto.Text = FormatNumber(NullToNula(DR("StOdbitci_Posto")), 2)
            txtStOdbici.Text = FormatNumber(NullToNula(DR("StOdbitci")), 2)
            txtOporezivo_Posto.Text = FormatNumber(NullToNula(DR("Oporezivo_Posto")), 2)
            txtOporezivo.Text = FormatNumber(NullToNula(DR("Oporezivo")), 2)
            txtPIO_Posto.Text = FormatNumber(NullToNula(DR("PIO_Posto")), 2)
            txtPIO_Iznos.Text = FormatNumber(NullToNula(DR("PIO_Iznos")), 2)
            txtPorez_Posto.Text = FormatNumber(NullToNula(DR("Porez_Posto")), 2)
            txtPorez_Iznos.Text = FormatNumber(NullToNula(DR("Porez_Iznos")), 2)
            txtPrirez_Posto.Text = FormatNumber(NullToNula(DR("Prirez_Posto")), 2)
            txtPrirez_Iznos.Text = FormatNumber(NullToNula(DR("Prirez_Iznos")), 2)
            txtNeto.Text = FormatNumber(NullToNula(DR("Neto")), 2)

            ' MyKnjizeno keeps the row's knjizeno flag in a form-level field. It is the only value
            ' read in this loop that is not shown in a control.
            MyKnjizeno = NullToNula(DR("knjizeno"))
            ' A null Datum leaves txtDatum with whatever text it already had.
            If Not IsDBNull(DR("Datum")) Then txtDatum.Text = FormatDateTime(DR("Datum"), DateFormat.ShortDate)
            txtKontoNaloga.Text = NullToPrazno(DR("KontoNaloga"))
        End While
        DR.Close()

        ' The account name is looked up only after the reader is closed.
        If txtKontoNaloga.Text <> "" Then lbnKontoNaloga.Text = CheckKonto(txtKontoNaloga.Text) Else lbnKontoNaloga.Text = ""
    End Sub

    ''' <summary>
    ''' Scans the items in order and selects the first one whose ID equals the value, so item IDs 3,
    ''' 7, 7 with a value of 7 select index 1. Items are read as Object, so .ID is resolved
    ''' late-bound at run time, and every item must expose an ID member.
    ''' </summary>
    Private Sub SelectByID(ByVal CBO As ComboBox, ByVal ID As Object)
        Dim ix As Integer
        CBO.SelectedIndex = -1
        For ix = 0 To CBO.Items.Count - 1
            If CBO.Items(ix).ID = NullToNula(ID) Then
                CBO.SelectedIndex = ix
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the panel, loads the selected contract by the ID in the LV item's Text, and calls
    ''' Lock(True) only after the fields are filled.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ClearFields()
        ' The item's Text is converted implicitly to the Integer ID, so text that is not a whole
        ' number throws here.
        LoadFields(LV.SelectedItems(0).Text)
        ' This line reads LB.SelectedItems(0), so LB must also have a selected item, although the
        ' guards above check only LV.
        lblIme.Text = LB.SelectedItems(0).SubItems(1).Text

        Lock(True)
        cboGodina.Focus()
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' The prompt names column 1 of the LB item and columns 1 and 2 of the LV item. ShowYesNo
        ' leaves the answer in gYesNo.
        ShowYesNo(LoadRes(58, -1), LB.SelectedItems(0).SubItems(1).Text & " - " & LV.SelectedItems(0).SubItems(1).Text & "/" & LV.SelectedItems(0).SubItems(2).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        Dim Cmd As New SqlClient.SqlCommand("DELETE FROM dbo.tblUgovori_O_Djelu_MN WHERE ID=@ID", AppGetDB)
        Cmd.CommandType = CommandType.Text
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()

        ' The log entry reads the LV and LB selections before PopulateLV rebuilds the list,
        ' because after the rebuild those selections may no longer point at the deleted row.
        Log("Delete Contract Employees MN:" & LV.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text)
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Recalculates the contract from the field the user just left. The standard deduction and the
    ''' taxable share add up to 100% of gross; PIO and tax are taken from the taxable amount, surtax
    ''' from the tax, and net is gross less PIO, tax and surtax. An amount typed by hand (taxable,
    ''' PIO, surtax) is kept and only what follows from it is recalculated.
    ''' </summary>
    Private Sub Racunaj(ByVal Polje As Object)
        ' Every field is read through Broj, so an empty field counts as 0. Trace after typing the
        ' deduction percent: Bruto 1000, StPosto 30, PIO 5%, tax 9% and surtax 15% give OpPosto
        ' 70, StOdbici 300, Oporezivo 700, PIO 35, Porez 63, Prirez 9.45 and Neto 892.55.
        Dim Bruto As Double = Broj(txtBruto)
        Dim StPosto As Double = Broj(txtStOdbiciPosto)
        Dim StOdbici As Double = Broj(txtStOdbici)
        Dim OpPosto As Double = Broj(txtOporezivo_Posto)
        Dim Oporezivo As Double = Broj(txtOporezivo)
        Dim PIO As Double = Broj(txtPIO_Iznos)
        ' Porez is never read from its field, so the tax amount is recomputed on every call from
        ' the taxable amount and the tax rate.
        Dim Porez As Double
        Dim Prirez As Double = Broj(txtPrirez_Iznos)

        ' A typed deduction amount sets the percent: Bruto 2000 and StOdbici 500 give StPosto 25
        ' and OpPosto 75. With Bruto 0 the division is skipped and the percent keeps its field
        ' value.
        If Polje Is txtStOdbici Then
            If Bruto <> 0 Then StPosto = StOdbici / Bruto * 100
            OpPosto = 100 - StPosto
        ElseIf Polje Is txtOporezivo_Posto Then
            StPosto = 100 - OpPosto
        Else
            OpPosto = 100 - StPosto
        End If
        If Polje IsNot txtStOdbici Then StOdbici = Bruto * StPosto / 100
        ' A typed taxable amount overrides the percents set above: Bruto 1000 and Oporezivo 650
        ' give StOdbici 350, StPosto 35 and OpPosto 65.
        If Polje Is txtOporezivo Then
            StOdbici = Bruto - Oporezivo
            If Bruto <> 0 Then StPosto = StOdbici / Bruto * 100
            OpPosto = 100 - StPosto
        Else
            Oporezivo = Bruto - StOdbici
        End If

        If Polje IsNot txtPIO_Iznos Then PIO = Oporezivo * Broj(txtPIO_Posto) / 100
        Porez = Oporezivo * Broj(txtPorez_Posto) / 100
        If Polje IsNot txtPrirez_Iznos Then Prirez = Porez * Broj(txtPrirez_Posto) / 100

        ' Results are written back rounded to two decimals, so the next call reads the rounded
        ' text. Neto is computed from the unrounded values.
        txtStOdbiciPosto.Text = FormatNumber(StPosto, 2)
        txtStOdbici.Text = FormatNumber(StOdbici, 2)
        txtOporezivo_Posto.Text = FormatNumber(OpPosto, 2)
        txtOporezivo.Text = FormatNumber(Oporezivo, 2)
        txtPIO_Iznos.Text = FormatNumber(PIO, 2)
        txtPorez_Iznos.Text = FormatNumber(Porez, 2)
        txtPrirez_Iznos.Text = FormatNumber(Prirez, 2)
        txtNeto.Text = FormatNumber(Bruto - PIO - Porez - Prirez, 2)
    End Sub

    ''' <summary>
    ''' The number in a field, 0 when it is empty or not a number.
    ''' </summary>
    Private Function Broj(ByVal Polje As Control) As Double
        ' IsNumeric and CDbl both follow the current culture, so text written by FormatNumber,
        ' group separators included, reads back as the same number.
        If IsNumeric(Polje.Text) Then Return CDbl(Polje.Text)
        Return 0
    End Function

    ''' <summary>
    ''' Any amount or rate field recalculates everything when it loses focus, passing itself as the
    ''' field just left. txtPorez_Iznos and txtNeto are not in the list.
    ''' </summary>
    Private Sub txtIznosi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBruto.Leave, txtStOdbici.Leave, txtStOdbiciPosto.Leave, txtOporezivo.Leave, txtOporezivo_Posto.Leave, txtPIO_Iznos.Leave, txtPIO_Posto.Leave, txtPorez_Posto.Leave, txtPrirez_Iznos.Leave, txtPrirez_Posto.Leave
        Racunaj(sender)
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If e.KeyCode = Keys.Delete Then
            Delete()
        ElseIf e.KeyCode = Keys.Enter Then
            Modify()
        End If
    End Sub

    ''' <summary>
    ''' Any open BrowseKonta is closed first, with errors ignored, and the form is then shown again
    ''' with this form as owner and the arguments "PLMN_Konto", "%" and "%".
    ''' </summary>
    Private Sub lblKontoNaloga_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblKontoNaloga.LinkClicked
        Try
            BrowseKonta.Close()
        Catch ex As Exception
        End Try
        BrowseKonta.Owner = Me
        BrowseKonta.SetPosiljalac("PLMN_Konto", "%", "%")
        BrowseKonta.Show()
        BrowseKonta.BringToFront()
    End Sub

    ''' <summary>
    ''' A known account shows its name; an unknown one opens the account lookup, as on the other
    ''' Montenegrin forms. Clearing the field clears the name.
    ''' </summary>
    Private Sub txtKontoNaloga_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKontoNaloga.Leave
        If txtKontoNaloga.Text <> "" Then
            lbnKontoNaloga.Text = CheckKonto(txtKontoNaloga.Text)
            ' An empty name from CheckKonto is treated as an unknown account.
            If lbnKontoNaloga.Text = "" Then
                Try
                    BrowseKonta.Close()
                Catch ex As Exception
                End Try
                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac("PLMN_Konto", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        Else
            lbnKontoNaloga.Text = ""
        End If
    End Sub

End Class
