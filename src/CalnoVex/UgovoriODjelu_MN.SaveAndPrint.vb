' Saves and prints records on this form. Save checks the required fields, then calls one of two
' stored procedures: a new record when lblCode holds "-1", with the new key returned through the
' @ID output parameter, or a change to the record whose key is in lblCode. After a successful call
' it logs the save, reloads the list and reselects the saved row. Print opens the shared options
' form for the selected row.
Imports System.Data.SqlClient

Partial Public Class UgovoriODjelu_MN
	Inherits System.Windows.Forms.Form

	Private Sub Save()
		' MyID ends up holding the key of the saved row, which is used to reselect that row after
		' the reload.
		Dim CMM As String, I, MyID As Integer
		Dim Cmd As SqlCommand, SqlParam As SqlParameter
		Dim Poruka As String

		MyID = 0

		' In read-only mode Save does nothing at all.
		If MyReadOnly = False Then

			' Each empty or invalid field adds MM of its label to Poruka. One message then lists
			' every problem, and nothing is sent while any problem remains.
			Poruka = ""

			If cboMjesec.Text = "" Then Poruka &= MM(lblMjesec.Text)
			If cboGodina.Text = "" Then Poruka &= MM(lblGodina.Text)
			If cboProject.Text = "" Then Poruka &= MM(lblProject.Text)
			If cboPripremio.Text = "" Then Poruka &= MM(lblPripremio.Text)
			If txtDatum.Text = "" OrElse Not IsDate(txtDatum.Text) Then Poruka &= MM(lblDatum.Text)
			If cboUgovor.Text = "" Then Poruka &= MM(lblUgovor.Text)
			' Both source boxes share one label, so the suffix "1 " or "2 " tells which box is
			' empty.
			If cboIzvor.Text = "" Then Poruka &= MM(lblIzvor.Text) & "1 "
			If cboIzvor2.Text = "" Then Poruka &= MM(lblIzvor.Text) & "2 "
			If txtKontoNaloga.Text = "" Then Poruka &= MM(lblKontoNaloga.Text)

			If Poruka <> "" Then
				MsgBox(MME(Poruka))
				Exit Sub
			End If

			' "-1" in lblCode marks a new record; any other text is the existing key.
			If lblCode.Text = "-1" Then
				CMM = "UgovoriODjeluNew_MN"
			Else
				CMM = "UgovoriODjeluModify_MN"
			End If

			Cmd = New SqlCommand(CMM, AppGetDB)
			Cmd.CommandType = CommandType.StoredProcedure

			SqlParam = New SqlParameter("@ID", SqlDbType.Int)
			' For an insert, @ID is output only and gets its value from the procedure; for a
			' change, it carries the key from lblCode.
			If lblCode.Text = "-1" Then
				SqlParam.Direction = ParameterDirection.Output
			Else
				SqlParam.Value = lblCode.Text
			End If
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@UserID", SqlDbType.Int)
			' Needs at least one selected item in LB, whose text becomes the user ID.
			SqlParam.Value = LB.SelectedItems(0).Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Mjesec", SqlDbType.Int)
			' Combo items are late bound, so each one must expose an ID member.
			SqlParam.Value = cboMjesec.SelectedItem.ID
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Godina", SqlDbType.Int)
			SqlParam.Value = cboGodina.SelectedItem.ID
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@ProjekatID", SqlDbType.Int)
			SqlParam.Value = cboProject.SelectedItem.ID
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Bruto", SqlDbType.Float)
			' Amounts are sent as text and converted only when the command runs, so non-numeric
			' text fails at ExecuteNonQuery rather than in the checks above.
			SqlParam.Value = txtBruto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@StOdbitci_Posto", SqlDbType.Float)
			SqlParam.Value = txtStOdbiciPosto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@StOdbitci", SqlDbType.Float)
			SqlParam.Value = txtStOdbici.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Oporezivo_Posto", SqlDbType.Float)
			SqlParam.Value = txtOporezivo_Posto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Oporezivo", SqlDbType.Float)
			SqlParam.Value = txtOporezivo.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@PIO_Posto", SqlDbType.Float)
			SqlParam.Value = txtPIO_Posto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@PIO_Iznos", SqlDbType.Float)
			SqlParam.Value = txtPIO_Iznos.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Porez_Posto", SqlDbType.Float)
			SqlParam.Value = txtPorez_Posto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Porez_Iznos", SqlDbType.Float)
			SqlParam.Value = txtPorez_Iznos.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Prirez_Posto", SqlDbType.Float)
			SqlParam.Value = txtPrirez_Posto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Prirez_Iznos", SqlDbType.Float)
			SqlParam.Value = txtPrirez_Iznos.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Neto", SqlDbType.Float)
			SqlParam.Value = txtNeto.Text
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@PripremioID", SqlDbType.Int)
			SqlParam.Value = cboPripremio.SelectedItem.ID
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@UgovorID", SqlDbType.Int)
			If cboUgovor.Text = "" Then
				SqlParam.Value = 0
			Else
				SqlParam.Value = cboUgovor.SelectedItem.ID
			End If
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@knjizeno", SqlDbType.Int)
			SqlParam.Value = MyKnjizeno
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
			' CDate throws if the date text cannot be parsed. The check above rejects an
			' empty box or text that is not a date.
			SqlParam.Value = CDate(txtDatum.Text)
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@IzvorID", SqlDbType.Int)
			SqlParam.Value = CObj(cboIzvor.SelectedItem).ID
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@IzvorID2", SqlDbType.Int)
			SqlParam.Value = CObj(cboIzvor2.SelectedItem).ID
			Cmd.Parameters.Add(SqlParam)

			SqlParam = New SqlParameter("@KontoNaloga", SqlDbType.NVarChar, 16)
			SqlParam.Value = txtKontoNaloga.Text
			Cmd.Parameters.Add(SqlParam)

			' Finally disposes the command even if the procedure fails, and the error still
			' propagates, so logging, reloading and Lock are skipped.
			Try
				Cmd.ExecuteNonQuery()

				If lblCode.Text = "-1" Then
					' The output @ID can only be read after the command has run.
					MyID = CInt(Cmd.Parameters("@ID").Value)
				Else
					MyID = CInt(lblCode.Text)
				End If
			Finally
				Cmd.Dispose()
			End Try

			' The log uses lblCode, which still reads "-1" for a new record, not MyID.
			Log("Save Contract Employees MN:" & lblCode.Text & "-" & LB.SelectedItems(0).SubItems(1).Text)

			PopulateLV()

			' Rows are matched on their text; for example, a new key 57 selects, focuses and
			' scrolls to the row whose text is "57".
			For I = 0 To LV.Items.Count - 1
				If LV.Items(I).Text = MyID Then
					LV.Items(I).Selected = True
					LV.Items(I).Focused = True
					LV.Items(I).EnsureVisible()
					Exit For
				End If
			Next

			Sviraj("STAVKA")
			Lock(False)
		End If
	End Sub

	Private Sub Print()

		' Printing needs a selected row.
		If LV.SelectedItems.Count = 0 Then Exit Sub

		Try
			' Any error from Close is ignored, so the form is always shown afresh.
			OptionsForm.Close()
		Catch ex As Exception
		End Try

		' Owner is set, and SetPosiljalac is called, before Show, so the form is ready when it
		' appears.
		OptionsForm.Owner = Me
		OptionsForm.SetPosiljalac("PLMN", 0)
		OptionsForm.Show()
		OptionsForm.BringToFront()

	End Sub

End Class
