' Edits two list views on a tender form through inline panels and writes the edits back to SQL
' Server with parameterized UPDATE statements. For the Ostalo list, ModifyOstalo sets up a text
' box or a combo box to match the selected row's data type and records the row ID and the input
' mode in MyOstaloID and MyIzbornik. SaveOstalo then reads those fields back, along with the same
' row's type column. For the Posto list, ModifyPosto fills the plan and percentage boxes, and
' SavePosto writes them for the selected row's ID. Each save hides its panel, reloads the list and
' reselects the edited row by ID. Both saves expect a row to still be selected.
Imports DevExpress.XtraReports.UI

Imports System.Data.SqlClient

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form


#Region " Ostalo "

    Private Sub ModifyOstalo()

        If MyReadOnly = True Then Return
        If LVOstalo.SelectedItems.Count = 0 Then Return

        ' Sub-item 5 equal to "1" puts the row in pick-from-list mode. MyIzbornik keeps that mode
        ' so SaveOstalo can tell whether to read the combo or the text box.
        Select Case LVOstalo.SelectedItems.Item(0).SubItems(5).Text
            Case "1"
                MyIzbornik = 1
            Case Else
                MyIzbornik = 0
        End Select
        ' A previous pick-list edit may have left the combo showing, so every edit starts with the
        ' text box visible and the combo hidden.
        cboOstalo.Visible = False
        txtOstalo.Visible = True


        pnlOstalo.Visible = True
        lblOstalo.Text = LVOstalo.SelectedItems.Item(0).SubItems(1).Text & ":"
        txtNapomena.Text = LVOstalo.SelectedItems.Item(0).SubItems(3).Text
        ' SaveOstalo uses this ID both as @ID and to find the row again after the list is
        ' reloaded.
        MyOstaloID = CType(LVOstalo.SelectedItems.Item(0).Text, Integer)

        ' Sub-item 4 holds the type code: "0" is a number, "1" is text and "2" is a date. Any
        ' other value leaves the text box configured as it was for the last edit.
        Select Case LVOstalo.SelectedItems.Item(0).SubItems(4).Text
            Case "0"
                txtOstalo.InputDataType = ELTextVS8.TipPodataka.Brojevi
                txtOstalo.MaxLength = 0
                txtOstalo.TextAlign = HorizontalAlignment.Right
                ' The value is shown with two decimals in the current culture; for example,
                ' 3.14159 becomes 3.14.
                txtOstalo.Text = FormatNumber(LVOstalo.SelectedItems.Item(0).SubItems(2).Text, 2)
                txtOstalo.Decimals = 2

            Case "1"
                txtOstalo.InputDataType = ELTextVS8.TipPodataka.Tekst
                txtOstalo.MaxLength = 128
                txtOstalo.TextAlign = HorizontalAlignment.Left
                ' A cell equal to MyNijeDefinirano is treated as having no value, so the editor
                ' starts empty.
                If LVOstalo.SelectedItems.Item(0).SubItems(2).Text = MyNijeDefinirano Then
                    txtOstalo.Text = ""
                Else
                    txtOstalo.Text = LVOstalo.SelectedItems.Item(0).SubItems(2).Text
                End If

                If MyIzbornik = 1 Then
                    txtOstalo.Visible = False
                    cboOstalo.Location = New System.Drawing.Point(202, 23)
                    cboOstalo.Visible = True
                    ' The combo is filled first, then the item whose Naziv equals the current text
                    ' is selected. If no item matches, the combo keeps whatever selection filling
                    ' it left.
                    PopulateCBOOstalo()
                    For i As Integer = 0 To cboOstalo.Items.Count - 1
                        If cboOstalo.Items(i).Naziv = txtOstalo.Text Then
                            cboOstalo.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End If

            Case "2"
                txtOstalo.InputDataType = ELTextVS8.TipPodataka.Datum
                txtOstalo.MaxLength = 0
                txtOstalo.TextAlign = HorizontalAlignment.Left
                If LVOstalo.SelectedItems.Item(0).SubItems(2).Text = MyNijeDefinirano Then
                    txtOstalo.Text = ""
                Else
                    txtOstalo.Text = LVOstalo.SelectedItems.Item(0).SubItems(2).Text
                End If

        End Select

        txtOstalo.Focus()
        txtOstalo.Select()

    End Sub

    Private Sub SaveOstalo()

        Dim SQLText As String
        Dim SQLParam As SqlParameter
        Dim SQLSpremiOstalo As SqlCommand

        ' The string cell is compared with Integer cases through implicit conversion, so "0"
        ' matches Case 0.
        Select Case LVOstalo.SelectedItems.Item(0).SubItems(4).Text
            Case 0
                SQLText = "UPDATE dbo.tblTipPodaci SET Broj=@Vrijednost, Napomena=@Napomena WHERE ID = @ID"
                SQLParam = New SqlParameter("@Vrijednost", SqlDbType.Float)
                ' An empty number is saved as 0, and the text box is set to 0 as well.
                If txtOstalo.Text = "" Then txtOstalo.Text = 0
                SQLParam.Value = CType(txtOstalo.Text, Double)
            Case 1
                SQLText = "UPDATE dbo.tblTipPodaci SET Tekst = @Vrijednost, Napomena=@Napomena WHERE ID = @ID"
                SQLParam = New SqlParameter("@Vrijednost", SqlDbType.NVarChar, 128)
                ' In pick-list mode the text box is hidden, so the combo's text is what gets
                ' stored.
                If MyIzbornik = 1 Then
                    SQLParam.Value = cboOstalo.Text
                Else
                    SQLParam.Value = txtOstalo.Text
                End If
            Case 2
                SQLText = "UPDATE dbo.tblTipPodaci SET Datum = @Vrijednost, Napomena=@Napomena WHERE ID = @ID"
                SQLParam = New SqlParameter("@Vrijednost", SqlDbType.SmallDateTime)
                If txtOstalo.Text = "" Then
                    ' An empty date clears the stored value.
                    SQLParam.Value = DBNull.Value
                Else
                    SQLParam.Value = CType(txtOstalo.Text, Date)
                End If
        End Select

        ' The command is executed without opening a connection, so AppGetDB must return a
        ' connection that is already open.
        SQLSpremiOstalo = New SqlCommand(SQLText, AppGetDB)
        With SQLSpremiOstalo
            .CommandType = CommandType.Text
            ' Parameters are bound by name, so the order they are added in does not have to match
            ' their order in the SQL.
            .Parameters.Add(SQLParam)
            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Value = MyOstaloID
            .Parameters.Add(SQLParam)
            SQLParam = New SqlParameter("@Napomena", SqlDbType.NVarChar, 128)
            SQLParam.Value = txtNapomena.Text
            .Parameters.Add(SQLParam)
            .ExecuteNonQuery()
            .Dispose()
        End With

        Sviraj("STAVKA")
        pnlOstalo.Visible = False
        ' Reloading the list clears the selection. The loop restores it by comparing each item's
        ' ID text with MyOstaloID.
        PopulateLVOstalo()
        For i As Integer = 0 To LVOstalo.Items.Count - 1
            If LVOstalo.Items(i).Text = MyOstaloID Then
                LVOstalo.Items(i).Selected = True
                LVOstalo.Items(i).Focused = True
                LVOstalo.Items(i).EnsureVisible()
                Exit For
            End If
        Next

    End Sub

    Private Sub LVOstalo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVOstalo.DoubleClick

        If LVOstalo.SelectedItems.Count = 0 Then Exit Sub
        ModifyOstalo()

    End Sub

    Private Sub LVOstalo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVOstalo.KeyDown

        If LVOstalo.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then ModifyOstalo()

    End Sub


#End Region

#Region " Posto "

    Private Sub ModifyPosto()

        If MyReadOnly = True Then Exit Sub
        If LVPosto.SelectedItems.Count = 0 Then Exit Sub

        ' A row whose ID text is "-1" opens no editor.
        If LVPosto.SelectedItems.Item(0).Text = "-1" Then Exit Sub
        pnlPosto.Visible = True
        ' Empty plan and percentage cells are shown as 0.00 so the numeric boxes always start with
        ' a number.
        If LVPosto.SelectedItems.Item(0).SubItems(2).Text = "" Then
            txtPlanFond.Text = FormatNumber(0, 2)
        Else
            txtPlanFond.Text = FormatNumber(LVPosto.SelectedItems.Item(0).SubItems(2).Text, 2)
        End If
        If LVPosto.SelectedItems.Item(0).SubItems(3).Text = "" Then
            txtPosto.Text = FormatNumber(0, 2)
        Else
            txtPosto.Text = FormatNumber(LVPosto.SelectedItems.Item(0).SubItems(3).Text, 2)
        End If
        txtPlanFond.Focus()
        txtPlanFond.Select()

    End Sub

    Private Sub SavePosto()

        Dim SQLUpdateStaff As String
        Dim SQLParam As SqlParameter
        Dim SQLUpdate As SqlCommand
        Dim IDStaff As Integer
        Dim i As Integer

        ' The ID comes from the current selection, so the edited row must still be selected when
        ' this runs.
        IDStaff = CType(LVPosto.SelectedItems.Item(0).Text, Integer)

        If txtPosto.Text = "" Then txtPosto.Text = FormatNumber(0, 2)
        ' Plan is bracketed because PLAN is a reserved word in T-SQL.
        SQLUpdateStaff = "UPDATE dbo.tblTenderiPosto SET Posto=@Posto, [Plan]=@Plan WHERE ID = @ID"
        SQLUpdate = New SqlCommand(SQLUpdateStaff, AppGetDB)
        With SQLUpdate
            .CommandType = CommandType.Text
            SQLParam = New SqlParameter("@Posto", SqlDbType.Float)
            ' The formatted text, which may include digit grouping, is converted in the current
            ' culture. For example, 1,234.50 becomes 1234.5.
            SQLParam.Value = CType(txtPosto.Text, Double)
            .Parameters.Add(SQLParam)
            SQLParam = New SqlParameter("@Plan", SqlDbType.Float)
            SQLParam.Value = CType(txtPlanFond.Text, Double)
            .Parameters.Add(SQLParam)
            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Value = IDStaff
            .Parameters.Add(SQLParam)
            .ExecuteNonQuery()
            .Dispose()

        End With

        Sviraj("STAVKA")
        pnlPosto.Visible = False
        PopulateLVPosto()
        For i = 0 To LVPosto.Items.Count - 1
            ' Item text is converted to Double before it is compared with the integer ID. The
            ' matching row is selected and scrolled into view.
            If CType(LVPosto.Items.Item(i).Text, Double) = IDStaff Then
                LVPosto.Items.Item(i).Selected = True
                LVPosto.Items.Item(i).Focused = True
                LVPosto.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next

    End Sub

    Private Sub LVPosto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVPosto.DoubleClick

        If LVPosto.SelectedItems.Count = 0 Then Exit Sub
        ModifyPosto()

    End Sub

    Private Sub LVPosto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVPosto.KeyDown

        If LVPosto.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then ModifyPosto()

    End Sub

    Private Sub lblPosto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPosto.LinkClicked

        If txtUkupno.Text = "" Then Exit Sub
        If txtPosto.Text = "" Then txtPosto.Text = FormatNumber(0, 2)
        ' This replaces the percentage with the amount it represents: total × percent / 100. For
        ' example, a total of 2000 and 15 gives 300, which is then shown as 300.00.
        txtPosto.Text = txtUkupno.Text * txtPosto.Text / 100
        txtPosto.Text = FormatNumber(txtPosto.Text, 2)

    End Sub


#End Region

#Region " Finansije "

    Private Sub txtUgovoreno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUgovoreno.Leave
        ' An empty box is set to 0.00 before PreracunFinansije runs, so the recalculation always
        ' reads a number.
        If txtUgovoreno.Text = "" Then txtUgovoreno.Text = FormatNumber(0, 2)
        PreracunFinansije()

    End Sub

    Private Sub txtAneks_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAneks.Leave
        ' Works the same way as txtUgovoreno: an empty annex amount becomes 0.00 before the totals
        ' are recalculated.
        If txtAneks.Text = "" Then txtAneks.Text = FormatNumber(0, 2)
        PreracunFinansije()

    End Sub

#End Region

End Class
