' Saves the evaluation edited on this form to dbo.tblEvaluacija2, then refreshes the list on the
' Evaluacija2 form. Snimi first stops if the form is read-only or a required field is empty. It
' then builds either an INSERT or an UPDATE, depending on whether MyID is -1, and binds one
' parameter per column from the form's controls. After the row is written, the resulting key goes
' to DynamicEvaluators and Snimi_Eval_Total. The list is then repopulated, the saved row is
' selected, and the form closes.
Imports System.Data.SqlClient

Partial Public Class EvaluacijaSingle2
    Inherits System.Windows.Forms.Form

    Private Sub Snimi()
        Dim q As String
        Dim i As Integer
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim EvID As Integer = 0

        ' A read-only form returns without saving or closing, so the user stays on the form.
        If MyReadOnly = True Then
            Exit Sub
        End If

        ' Each empty required field adds its label, passed through MM, to one combined message.
        ' For example, if Naziv and Grad are both empty, both labels appear in a single MsgBox and
        ' nothing is written.
        Dim porukagreska As String = ""
        If Me.txtNaziv.Text = "" Then porukagreska += MM(Me.lblNaziv.Text)
        If Me.cboProject.Text = "" Then porukagreska += MM(Me.lblProject.Text)
        If Me.cboGrad.Text = "" Then porukagreska += MM(Me.lblGrad.Text)
        If Me.cboPartner.Text = "" Then porukagreska += MM(Me.lblPartner.Text)
        If porukagreska <> "" Then
            MsgBox(MME(porukagreska))
            Exit Sub
        End If

        ' A MyID of -1 marks a record that has no row yet. Any other value is the EvID of the row
        ' to update.
        If Me.MyID = -1 Then
            q = "INSERT INTO dbo.tblEvaluacija2 " & vbCrLf
            q += " (ProjectID, TenderID, BrojProtokola, RedniBroj, PartnerID, Naziv, LokacijaID, Tip, Kategorija, Status, DOD1, DOD2, DOD3, DOD4, DOD5, DOD6,  " & vbCrLf
            q += " DOD7, DOD8, DOD9, Evaluator, Napomena, ZajednickiStav, OpisProjekta, Naziv2) " & vbCrLf
            q += " VALUES (@ProjectID, @TenderID, @BrojProtokola, @RedniBroj, @PartnerID, @Naziv, @LokacijaID, @Tip, @Kategorija, @Status, @DOD1, @DOD2,  " & vbCrLf
            q += " @DOD3, @DOD4, @DOD5, @DOD6, @DOD7, @DOD8, @DOD9, @Evaluator, @Napomena, @ZajednickiStav, @OpisProjekta, @Naziv2) " & vbCrLf
            ' Copies the identity value produced by the INSERT into the output parameter so the
            ' new key can be read after execution.
            q += " SELECT @EVID=@@IDENTITY "
        Else
            q = "UPDATE dbo.tblEvaluacija2 " & vbCrLf
            q += " SET ProjectID = @ProjectID, TenderID = @TenderID, BrojProtokola = @BrojProtokola, RedniBroj = @RedniBroj, PartnerID = @PartnerID, Naziv = @Naziv,  " & vbCrLf
            q += " LokacijaID = @LokacijaID, Tip = @Tip, Kategorija = @Kategorija, Status = @Status, DOD1 = @DOD1, DOD2 = @DOD2, DOD3 = @DOD3,  " & vbCrLf
            q += " DOD4 = @DOD4, DOD5 = @DOD5, DOD6 = @DOD6, DOD7 = @DOD7, DOD8 = @DOD8, DOD9 = @DOD9, Evaluator=@Evaluator, Napomena=@Napomena, " & vbCrLf
            q += " ZajednickiStav=@ZajednickiStav, OpisProjekta=@OpisProjekta, Naziv2=@Naziv2 " & vbCrLf
            q += " WHERE (EvID = @EvID) "
        End If

        cmd = New SqlCommand(q, AppGetDB)
        cmd.CommandType = CommandType.Text

        ' The one @EVID parameter does two jobs. It is an output for the INSERT and the WHERE key
        ' for the UPDATE.
        par = New SqlParameter("@EVID", SqlDbType.Int)
        If Me.MyID = -1 Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = Me.MyID
        End If
        cmd.Parameters.Add(par)

        ' An empty combo stores 0. Otherwise the ID is read late-bound from SelectedItem, so the
        ' combo's items must expose an ID member.
        par = New SqlParameter("@ProjectID", SqlDbType.Int)
        If Me.cboProject.Text = "" Then
            par.Value = 0
        Else
            par.Value = Me.cboProject.SelectedItem.ID
        End If
        cmd.Parameters.Add(par)

        ' The tender text is given as-is to an Int parameter. An empty box becomes 0, and other
        ' text is converted only when the command executes.
        par = New SqlParameter("@TenderID", SqlDbType.Int)
        If Me.txtTenderID.Text = "" Then
            par.Value = 0
        Else
            par.Value = Me.txtTenderID.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@BrojProtokola", SqlDbType.NVarChar, 40)
        par.Value = Me.txtProtokol.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@RedniBroj", SqlDbType.NVarChar, 40)
        par.Value = Me.txtRBR.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerID", SqlDbType.Int)
        ' Same pattern as the project combo, with 0 stored when no partner is chosen.
        If Me.cboPartner.Text = "" Then
            par.Value = 0
        Else
            par.Value = Me.cboPartner.SelectedItem.ID
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Naziv", SqlDbType.NVarChar, 128)
        par.Value = Me.txtNaziv.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@LokacijaID", SqlDbType.Int)
        If Me.cboGrad.Text = "" Then
            par.Value = 0
        Else
            par.Value = Me.cboGrad.SelectedItem.ID
        End If
        cmd.Parameters.Add(par)

        ' Tip, Kategorija and Status store the combos' displayed text, not an ID, so free text
        ' typed into them is saved too.
        par = New SqlParameter("@Tip", SqlDbType.NVarChar, 64)
        par.Value = Me.cboTip.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Kategorija", SqlDbType.NVarChar, 64)
        par.Value = Me.cboKategorija.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Status", SqlDbType.NVarChar, 64)
        par.Value = Me.cboStatus.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD1", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD1.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD2", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD2.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD3", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD3.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD4", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD4.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD5", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD5.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD6", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD6.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD7", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD7.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD8", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD8.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DOD9", SqlDbType.NVarChar, 250)
        par.Value = Me.txtDOD9.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Evaluator", SqlDbType.NVarChar, 64)
        par.Value = Me.txtEvaluatorDOD.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Napomena", SqlDbType.NVarChar, 4000)
        par.Value = Me.txtNapomenaOsnovno.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ZajednickiStav", SqlDbType.NVarChar, 4000)
        par.Value = Me.txtZajednickiStav.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@OpisProjekta", SqlDbType.NVarChar, 4000)
        par.Value = Me.txtOpisProjekta.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Naziv2", SqlDbType.NVarChar, 128)
        par.Value = Me.txtNaziv2.Text
        cmd.Parameters.Add(par)

        ' If execution throws, Finally still disposes the command and the exception propagates.
        ' The child saves, the list refresh and Close are then skipped, so the form stays open.
        Try
            cmd.ExecuteNonQuery()

            If Me.MyID = -1 Then
                ' Reads the new key only after ExecuteNonQuery, because output values are filled
                ' in only once the command has run.
                EvID = cmd.Parameters("@EVID").Value
            Else
                EvID = Me.MyID
            End If
        Finally
            cmd.Dispose()
        End Try

        ' These run after the main row exists, so a new record already has its EvID to pass on.
        DynamicEvaluators(EvID)
        Snimi_Eval_Total()

        ' Rebuilds the list and then finds the saved row by comparing each item's text with EvID.
        ' The matching row is selected, focused and scrolled into view, and the search stops at
        ' the first match.
        Evaluacija2.PopulateLV()
        For i = 0 To Evaluacija2.LV.Items.Count - 1
            If Evaluacija2.LV.Items(i).Text = EvID Then
                Evaluacija2.LV.Items(i).Selected = True
                Evaluacija2.LV.Items(i).Focused = True
                Evaluacija2.LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        ' The form closes only when every step above finished without an exception.
        Me.Close()
    End Sub
End Class
