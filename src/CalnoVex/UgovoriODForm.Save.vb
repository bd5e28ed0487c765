' Computes the payroll amounts of a work contract from the entered gross amount and percentages,
' and saves the contract through a stored procedure. Racunaj runs whenever one of the input boxes
' is left and again inside Save before any SQL is built, so the saved figures match the inputs at
' that moment. Novi_Nastavi prepares a new record, copying the selected one with its installment
' number raised, and marks it unsaved by setting lblCode to "-1". Save uses that marker to choose
' between the insert and modify procedures, sends every field as a parameter, then reloads the
' list and reselects the saved row.
Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each step reads the text box the previous step wrote, so every amount is rounded to two
    ''' decimals before it feeds the next one, and the order of the lines decides the result.
    ''' </summary>
    Private Sub Racunaj()
        ' Rate applied to the net amount when BrutoII is built in the first branch: 0.01 by
        ' default and 0.005 for the one firm code tested below.
        Dim vAH As Decimal = 0.01

        If NullToPrazno(MojaFirma.OnLineFirma) = "BEEPFBH" Then
            vAH = 0.005
        End If

        ' For any localisation other than 3, PIO is computed on Osnovica but is not taken off the
        ' tax base or the net. Example: Bruto 1000, Olaksica 20% gives 200 and Osnovica 800,
        ' Zdravstvo 10% gives 80, OsnovicaPorez 720, Porez 10% gives 72, PIO 5% gives 40, Neto is
        ' 1000-80-72=848, BrutoII is 1000+40+8.48=1048.48.
        If MojaFirma.Lokalizacija <> 3 Then
            ' Blank boxes become a formatted zero so the CDbl conversions below do not fail on
            ' empty text.
            If txtBruto.Text = "" Then txtBruto.Text = FormatNumber(0, 2)

            If txtOlaksicaPosto.Text = "" Then txtOlaksicaPosto.Text = FormatNumber(0, 2)
            If txtZdravstvoPosto.Text = "" Then txtZdravstvoPosto.Text = FormatNumber(0, 2)
            If txtPorezPosto.Text = "" Then txtPorezPosto.Text = FormatNumber(0, 2)
            If txtPIOPosto.Text = "" Then txtPIOPosto.Text = FormatNumber(0, 2)
            If txtBrutoII.Text = "" Then txtBrutoII.Text = FormatNumber(0, 2)

            txtOlaksicaIznos.Text = FormatNumber(CDbl(txtBruto.Text) * CDbl(txtOlaksicaPosto.Text) / 100, 2)
            txtOsnovica.Text = FormatNumber(CDbl(txtBruto.Text) - CDbl(txtOlaksicaIznos.Text), 2)
            txtZdravstvoIznos.Text = FormatNumber(CDbl(txtOsnovica.Text) * CDbl(txtZdravstvoPosto.Text) / 100, 2)
            txtOsnovicaPorez.Text = FormatNumber(CDbl(txtOsnovica.Text) - CDbl(txtZdravstvoIznos.Text), 2)
            txtPorezIznos.Text = FormatNumber(CDbl(txtOsnovicaPorez.Text) * CDbl(txtPorezPosto.Text) / 100, 2)
            txtPIOIznos.Text = FormatNumber(CDbl(txtOsnovica.Text) * CDbl(txtPIOPosto.Text) / 100, 2)
            txtNeto.Text = FormatNumber(CDbl(txtBruto.Text) - CDbl(txtZdravstvoIznos.Text) - CDbl(txtPorezIznos.Text), 2)
            txtBrutoII.Text = FormatNumber(CDbl(txtBruto.Text) + CDbl(txtPIOIznos.Text) + (CDbl(txtNeto.Text) * vAH), 2)
            ' Stops here so the localisation 3 formulas below do not overwrite these results.
            Exit Sub

        End If
        ' Localisation 3 uses Decimal, takes PIO off both the tax base and the net, and leaves
        ' BrutoII equal to Bruto. Example: Bruto 1000, no Olaksica, PIO 10% gives 100, Zdravstvo
        ' 5% gives 50, OsnovicaPorez 850, Porez 10% gives 85, Neto 765.
        If txtBruto.Text = "" Then txtBruto.Text = FormatNumber(0, 2)
        If txtOlaksicaPosto.Text = "" Then txtOlaksicaPosto.Text = FormatNumber(0, 2)
        If txtZdravstvoPosto.Text = "" Then txtZdravstvoPosto.Text = FormatNumber(0, 2)
        If txtPorezPosto.Text = "" Then txtPorezPosto.Text = FormatNumber(0, 2)
        If txtPIOPosto.Text = "" Then txtPIOPosto.Text = FormatNumber(0, 2)
        txtOlaksicaIznos.Text = FormatNumber(CDec(txtBruto.Text) * CDec(txtOlaksicaPosto.Text) / 100, 2)
        txtOsnovica.Text = FormatNumber(CDec(txtBruto.Text) - CDec(txtOlaksicaIznos.Text), 2)
        txtPIOIznos.Text = FormatNumber(CDec(txtOsnovica.Text) * CDec(txtPIOPosto.Text) / 100, 2)

        txtZdravstvoIznos.Text = FormatNumber(CDec(txtOsnovica.Text) * CDec(txtZdravstvoPosto.Text) / 100, 2)
        txtOsnovicaPorez.Text = FormatNumber(CDec(txtOsnovica.Text) - CDec(txtPIOIznos.Text) - CDec(txtZdravstvoIznos.Text), 2)
        txtPorezIznos.Text = FormatNumber(CDec(txtOsnovicaPorez.Text) * CDec(txtPorezPosto.Text) / 100, 2)

        txtNeto.Text = FormatNumber(CDec(txtBruto.Text) - CDec(txtPIOIznos.Text) - CDec(txtZdravstvoIznos.Text) - CDec(txtPorezIznos.Text), 2)

        txtBrutoII.Text = (FormatNumber(CDbl(txtBruto.Text), 2))

    End Sub
    ''' <summary>
    ''' BrutoII is not in this list, because it is only ever computed.
    ''' </summary>
    Private Sub txtOVI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOlaksicaPosto.Leave, _
                           txtPorezPosto.Leave, txtPIOPosto.Leave, txtBruto.Leave, txtZdravstvoPosto.Leave

        Racunaj()

    End Sub
    Private Sub Novi_Nastavi()

        ClearFields()

        Lock(True)
        If LV.SelectedItems.Count > 0 Then
            ' The list item text holds the contract ID, and the loaded values become the template
            ' for the new contract.
            LoadFields(CInt(LV.SelectedItems(0).Text))
            ' The copy becomes the next installment, dated today.
            txtRata.Text = CInt(txtRata.Text) + 1
            txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        ' "-1" marks the record as unsaved; Save relies on it to call the insert procedure and
        ' read back the generated ID.
        lblCode.Text = "-1"
        txtBroj.Focus()

    End Sub

    Private Sub Save()
        Dim mForm As String
        Dim cmdSave As SqlClient.SqlCommand
        Dim pr As SqlClient.SqlParameter
        Dim UgovorID As Integer = 0

        Dim i As Integer

        If MyReadonly Then Exit Sub

        ' A missing installment number defaults to the first installment.
        If txtRata.Text = "" Then txtRata.Text = "1"

        If cboProject.Text = "" Then
            MsgBox("Morate odabrati projekat")
            Exit Sub
        End If

        ' Recomputed before saving so that no stale derived amount is sent.
        Racunaj()

        Dim msg As String = ""
        ' The labels of empty required fields are gathered into one message; if there are any,
        ' nothing is saved.
        If txtBroj.Text = "" Then msg &= MM(lblBroj.Text)
        If txtDatum.Text = "" Then msg &= MM(lblDatum.Text)
        If txtPartner.Text = "" Then msg &= MM(lblPartner.Text)

        If Not (msg = "") Then MsgBox(MME(msg)) : Exit Sub

        If lblCode.Text = "-1" Then
            mForm = "UgovoriODNew"
        Else
            mForm = "UgovoriODModify"
        End If

        cmdSave = New SqlClient.SqlCommand(mForm, AppGetDB)
        cmdSave.CommandType = CommandType.StoredProcedure

        pr = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        ' A new record gets its ID from the procedure as an output value, while an existing record
        ' sends its current ID.
        If lblCode.Text = "-1" Then
            pr.Direction = ParameterDirection.Output
        Else
            pr.Value = lblCode.Text
        End If

        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@BrojUgovora", SqlDbType.NVarChar, 16)
        pr.Value = txtBroj.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
        ' The contract type is sent as 0, 1 or 2, depending on which option button is checked.
        If rbUgovorODjelu.Checked Then
            pr.Value = 0
        ElseIf rbUgovorAH.Checked Then
            pr.Value = 1
        Else
            pr.Value = 2
        End If

        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        pr.Value = txtPartner.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@Rata", SqlDbType.Int)
        pr.Value = txtRata.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        pr.Value = txtDatum.Text
        cmdSave.Parameters.Add(pr)

        ' The text box strings are assigned as they are; the provider converts them to Float when
        ' the command runs, so they must be parseable numbers.
        pr = New SqlClient.SqlParameter("@Bruto", SqlDbType.Float)
        pr.Value = txtBruto.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@OlaksicaPosto", SqlDbType.Float)
        pr.Value = txtOlaksicaPosto.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@OlaksicaIznos", SqlDbType.Float)
        pr.Value = txtOlaksicaIznos.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@Osnovica", SqlDbType.Float)
        pr.Value = txtOsnovica.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@ZdravstvoPosto", SqlDbType.Float)
        pr.Value = txtZdravstvoPosto.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@ZdravstvoIznos", SqlDbType.Float)
        pr.Value = txtZdravstvoIznos.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@OsnovicaPorez", SqlDbType.Float)
        pr.Value = txtOsnovicaPorez.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@PorezPosto", SqlDbType.Float)
        pr.Value = txtPorezPosto.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@PorezIznos", SqlDbType.Float)
        pr.Value = txtPorezIznos.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@PIOPosto", SqlDbType.Float)
        pr.Value = txtPIOPosto.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@PIOIznos", SqlDbType.Float)
        pr.Value = txtPIOIznos.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@Neto", SqlDbType.Float)
        pr.Value = txtNeto.Text
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        pr.Value = cboProject.SelectedItem.ID
        cmdSave.Parameters.Add(pr)

        pr = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        ' An empty tender reference is stored as 0.
        If txtUgovor.Text = "" Then
            pr.Value = 0
        Else
            pr.Value = txtUgovor.Text
        End If

        cmdSave.Parameters.Add(pr)

        cmdSave.ExecuteNonQuery()

        ' The output parameter holds the generated ID only after ExecuteNonQuery has run.
        If lblCode.Text = "-1" Then
            UgovorID = CInt(cmdSave.Parameters("@UgovorID").Value)
        Else
            UgovorID = CInt(lblCode.Text)
        End If
        cmdSave.Dispose()
        ' For a new record, the log still shows "-1", because lblCode is not updated here.
        Log("Save UgovorOD:" & lblCode.Text & "-" & txtBroj.Text)
        PopulateLV()

        ' After the list reloads, the saved contract is found by comparing each item's ID text,
        ' then selected and scrolled into view.
        For i = 0 To LV.Items.Count - 1
            If CDbl(LV.Items(i).Text) = UgovorID Then
                LV.SelectedItems.Clear()
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")

        ' Undoes the Lock(True) applied in Novi_Nastavi once the save has finished.
        Lock(False)

    End Sub

End Class
