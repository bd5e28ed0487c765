' Recalculates the evaluation scores shown in the form's text boxes, works out two amounts as
' percentages of a base value, and saves the evaluation to the database. Preracun turns the grade
' boxes of five sections into a per-section average, section points and an overall total.
' RacunajPosto runs whenever one of the three amount boxes loses focus. SnimiEval writes the
' current box texts to the row belonging to the selected list item, refreshes the list and selects
' that row again. SnimiEval saves the text exactly as it stands, so Preracun has to run first if
' the stored averages, points and total are to match the grades.
Imports System.Data.SqlClient

Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any blank box in the five sections is first set to "0.00", so the CDbl calls below have a
    ''' number to convert instead of an empty string.
    ''' </summary>
    Private Sub Preracun()
        If txtF1MAX.Text = "" Then
            txtF1MAX.Text = FormatNumber(0, 2)
        End If
        If txtF1PRO.Text = "" Then
            txtF1PRO.Text = FormatNumber(0, 2)
        End If
        If txtF1BOD.Text = "" Then
            txtF1BOD.Text = FormatNumber(0, 2)
        End If
        If txtF1A.Text = "" Then
            txtF1A.Text = FormatNumber(0, 2)
        End If
        If txtF1B.Text = "" Then
            txtF1B.Text = FormatNumber(0, 2)
        End If
        If txtF1C.Text = "" Then
            txtF1C.Text = FormatNumber(0, 2)
        End If

        If txtF2MAX.Text = "" Then
            txtF2MAX.Text = FormatNumber(0, 2)
        End If
        If txtF2PRO.Text = "" Then
            txtF2PRO.Text = FormatNumber(0, 2)
        End If
        If txtF2BOD.Text = "" Then
            txtF2BOD.Text = FormatNumber(0, 2)
        End If
        If txtF2A.Text = "" Then
            txtF2A.Text = FormatNumber(0, 2)
        End If
        If txtF2B.Text = "" Then
            txtF2B.Text = FormatNumber(0, 2)
        End If
        If txtF2C.Text = "" Then
            txtF2C.Text = FormatNumber(0, 2)
        End If

        If txtF3MAX.Text = "" Then
            txtF3MAX.Text = FormatNumber(0, 2)
        End If
        If txtF3PRO.Text = "" Then
            txtF3PRO.Text = FormatNumber(0, 2)
        End If
        If txtF3BOD.Text = "" Then
            txtF3BOD.Text = FormatNumber(0, 2)
        End If
        If txtF3A.Text = "" Then
            txtF3A.Text = FormatNumber(0, 2)
        End If

        If txtF4MAX.Text = "" Then
            txtF4MAX.Text = FormatNumber(0, 2)
        End If
        If txtF4PRO.Text = "" Then
            txtF4PRO.Text = FormatNumber(0, 2)
        End If
        If txtF4BOD.Text = "" Then
            txtF4BOD.Text = FormatNumber(0, 2)
        End If
        If txtF4A.Text = "" Then
            txtF4A.Text = FormatNumber(0, 2)
        End If
        If txtF4B.Text = "" Then
            txtF4B.Text = FormatNumber(0, 2)
        End If
        If txtF4C.Text = "" Then
            txtF4C.Text = FormatNumber(0, 2)
        End If

        If txtF5MAX.Text = "" Then
            txtF5MAX.Text = FormatNumber(0, 2)
        End If
        If txtF5PRO.Text = "" Then
            txtF5PRO.Text = FormatNumber(0, 2)
        End If
        If txtF5BOD.Text = "" Then
            txtF5BOD.Text = FormatNumber(0, 2)
        End If
        If txtF5A.Text = "" Then
            txtF5A.Text = FormatNumber(0, 2)
        End If

        ' Sections 1, 2 and 4 average three grades, and the points are MAX times that average. For
        ' example, A=3, B=4 and C=5 give PRO 4.00, and with MAX 2 that gives BOD 8.00. The points
        ' are computed from the rounded PRO text, so A=1, B=1, C=2 gives PRO 1.33, and with MAX 3
        ' the result is BOD 3.99, not 4.00.
        txtF1PRO.Text = FormatNumber((CDbl(txtF1A.Text) + CDbl(txtF1B.Text) + CDbl(txtF1C.Text)) / 3, 2)
        txtF1BOD.Text = FormatNumber(CDbl(txtF1MAX.Text) * CDbl(txtF1PRO.Text), 2)

        txtF2PRO.Text = FormatNumber((CDbl(txtF2A.Text) + CDbl(txtF2B.Text) + CDbl(txtF2C.Text)) / 3, 2)
        txtF2BOD.Text = FormatNumber(CDbl(txtF2MAX.Text) * CDbl(txtF2PRO.Text), 2)

        ' Section 3 has only one grade, so its average is that grade copied with two decimals.
        txtF3PRO.Text = FormatNumber(CDbl(txtF3A.Text), 2)
        txtF3BOD.Text = FormatNumber(CDbl(txtF3MAX.Text) * CDbl(txtF3PRO.Text), 2)

        txtF4PRO.Text = FormatNumber((CDbl(txtF4A.Text) + CDbl(txtF4B.Text) + CDbl(txtF4C.Text)) / 3, 2)
        txtF4BOD.Text = FormatNumber(CDbl(txtF4MAX.Text) * CDbl(txtF4PRO.Text), 2)

        ' Section 5 is handled like section 3: its average is its single grade.
        txtF5PRO.Text = FormatNumber(CDbl(txtF5A.Text), 2)
        txtF5BOD.Text = FormatNumber(CDbl(txtF5MAX.Text) * CDbl(txtF5PRO.Text), 2)

        ' The total adds the five rounded BOD texts. For example, 8.00 + 3.99 + 0 + 0 + 0 gives
        ' 11.99.
        txtFTOTAL.Text = FormatNumber(CDbl(txtF1BOD.Text) + CDbl(txtF2BOD.Text) + CDbl(txtF3BOD.Text) + CDbl(txtF4BOD.Text) + CDbl(txtF5BOD.Text), 2)

    End Sub

    ''' <summary>
    ''' Cleans up the base value, co-financing and proposal boxes, then shows the co-financing and
    ''' the proposal as percentages of the base value.
    ''' </summary>
    Private Sub RacunajPosto()
        ' A blank or non-numeric entry in any of the three boxes is replaced with "0.00", so the
        ' CDbl calls further down get a number.
        If txtVrijednost.Text = "" Then
            txtVrijednost.Text = FormatNumber(0, 2)
        Else
            If Not IsNumeric(txtVrijednost.Text) Then
                txtVrijednost.Text = FormatNumber(0, 2)
            End If
        End If
        If txtSufinansiranje.Text = "" Then
            txtSufinansiranje.Text = FormatNumber(0, 2)
        Else
            If Not IsNumeric(txtSufinansiranje.Text) Then
                txtSufinansiranje.Text = FormatNumber(0, 2)
            End If
        End If
        If txtPrijedlog.Text = "" Then
            txtPrijedlog.Text = FormatNumber(0, 2)
        Else
            If Not IsNumeric(txtPrijedlog.Text) Then
                txtPrijedlog.Text = FormatNumber(0, 2)
            End If
        End If

        ' A zero base value would make the division fail, so both percentages are set to 0.00 and
        ' the method stops. Otherwise a base of 200 with co-financing 50 gives 25.00, and a
        ' proposal of 150 gives 75.00.
        If CDbl(txtVrijednost.Text) = 0 Then
            txtSuFinPosto.Text = FormatNumber(0, 2)
            txtPrijedlogPosto.Text = FormatNumber(0, 2)
            Exit Sub
        Else
            txtSuFinPosto.Text = FormatNumber(CDbl(txtSufinansiranje.Text) / CDbl(txtVrijednost.Text) * 100, 2)
            txtPrijedlogPosto.Text = FormatNumber(CDbl(txtPrijedlog.Text) / CDbl(txtVrijednost.Text) * 100, 2)
        End If

    End Sub

    ''' <summary>
    ''' Hooked to all three amount boxes, so the percentages are recalculated every time the user
    ''' leaves any one of them.
    ''' </summary>
    Private Sub txtPreracunski_LostFocus(sender As Object, e As System.EventArgs) Handles txtPrijedlog.LostFocus, txtVrijednost.LostFocus, txtSufinansiranje.LostFocus
        RacunajPosto()
    End Sub

    ''' <summary>
    ''' Saves the form's evaluation values to the database row of the selected list entry, then
    ''' rebuilds the list and keeps that entry selected.
    ''' </summary>
    Private Sub SnimiEval()
        Dim sqlString As String = ""
        Dim paramSQl As SqlParameter
        Dim IDCurrentListovi As Integer = 0
        Dim i As Integer = 0

        ' Nothing is saved without a selection. The user gets a message and the method returns
        ' before any database work.
        If LV.SelectedItems.Count = 0 Then
            MsgBox("Nije nista selektirano")
            Exit Sub
        End If

        ' The Tag of the first selected item is taken as the ID of the row to update. It is held
        ' here because the list is rebuilt below.
        IDCurrentListovi = CInt(LV.SelectedItems(0).Tag)

        ' Updates every section field, the total, the evaluator and the note in one statement.
        ' Datum is set by the server's GetDate(), not by a value from the form.
        sqlString = "UPDATE dbo.tblEvaluacijaListovi "
        sqlString &= " SET F1MAX = @F1MAX, F1PRO = @F1PRO, F1BOD = @F1BOD, F1A = @F1A, F1B = @F1B, F1C = @F1C, F2MAX = @F2MAX,  "
        sqlString &= " F2PRO = @F2PRO, F2BOD = @F2BOD, F2A = @F2A, F2B = @F2B, F2C = @F2C, F3MAX = @F3MAX, F3PRO = @F3PRO, F3BOD = @F3BOD,  "
        sqlString &= " F3A = @F3A, F4MAX = @F4MAX, F4PRO = @F4PRO, F4BOD = @F4BOD, F4A = @F4A, F4B = @F4B, F4C = @F4C, F5MAX = @F5MAX,  "
        sqlString &= " F5PRO = @F5PRO, F5BOD = @F5BOD, F5A = @F5A, FTOTAL = @FTOTAL, Evaluator = @Evaluator, Datum = GetDate(),  "
        sqlString &= " Napomena = @Napomena "
        sqlString &= " WHERE (ID = @ID) "

        ' The command runs as plain parameterized text on the connection returned by AppGetDB.
        Dim sqlComm As New SqlCommand(sqlString, AppGetDB)
        With sqlComm
            .CommandType = CommandType.Text

            paramSQl = New SqlParameter("@ID", SqlDbType.Int)
            paramSQl.Value = IDCurrentListovi
            .Parameters.Add(paramSQl)

            ' Each Float parameter gets the box text as it stands, so it stores whatever Preracun
            ' or the user last left in that box.
            paramSQl = New SqlParameter("@F1MAX", SqlDbType.Float)
            paramSQl.Value = txtF1MAX.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F1PRO", SqlDbType.Float)
            paramSQl.Value = txtF1PRO.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F1BOD", SqlDbType.Float)
            paramSQl.Value = txtF1BOD.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F1A", SqlDbType.Float)
            paramSQl.Value = txtF1A.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F1B", SqlDbType.Float)
            paramSQl.Value = txtF1B.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F1C", SqlDbType.Float)
            paramSQl.Value = txtF1C.Text
            .Parameters.Add(paramSQl)

            paramSQl = New SqlParameter("@F2MAX", SqlDbType.Float)
            paramSQl.Value = txtF2MAX.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F2PRO", SqlDbType.Float)
            paramSQl.Value = txtF2PRO.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F2BOD", SqlDbType.Float)
            paramSQl.Value = txtF2BOD.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F2A", SqlDbType.Float)
            paramSQl.Value = txtF2A.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F2B", SqlDbType.Float)
            paramSQl.Value = txtF2B.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F2C", SqlDbType.Float)
            paramSQl.Value = txtF2C.Text
            .Parameters.Add(paramSQl)

            paramSQl = New SqlParameter("@F3MAX", SqlDbType.Float)
            paramSQl.Value = txtF3MAX.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F3PRO", SqlDbType.Float)
            paramSQl.Value = txtF3PRO.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F3BOD", SqlDbType.Float)
            paramSQl.Value = txtF3BOD.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F3A", SqlDbType.Float)
            paramSQl.Value = txtF3A.Text
            .Parameters.Add(paramSQl)

            paramSQl = New SqlParameter("@F4MAX", SqlDbType.Float)
            paramSQl.Value = txtF4MAX.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F4PRO", SqlDbType.Float)
            paramSQl.Value = txtF4PRO.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F4BOD", SqlDbType.Float)
            paramSQl.Value = txtF4BOD.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F4A", SqlDbType.Float)
            paramSQl.Value = txtF4A.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F4B", SqlDbType.Float)
            paramSQl.Value = txtF4B.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F4C", SqlDbType.Float)
            paramSQl.Value = txtF4C.Text
            .Parameters.Add(paramSQl)

            paramSQl = New SqlParameter("@F5MAX", SqlDbType.Float)
            paramSQl.Value = txtF5MAX.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F5PRO", SqlDbType.Float)
            paramSQl.Value = txtF5PRO.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F5BOD", SqlDbType.Float)
            paramSQl.Value = txtF5BOD.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@F5A", SqlDbType.Float)
            paramSQl.Value = txtF5A.Text
            .Parameters.Add(paramSQl)

            ' The total is saved from the box as well, so it is only consistent with the section
            ' points if Preracun ran after the last edit.
            paramSQl = New SqlParameter("@FTOTAL", SqlDbType.Float)
            paramSQl.Value = txtFTOTAL.Text
            .Parameters.Add(paramSQl)

            ' The evaluator and note are declared as NVarChar with sizes 64 and 4000.
            paramSQl = New SqlParameter("@Evaluator", SqlDbType.NVarChar, 64)
            paramSQl.Value = txtEvaluator.Text
            .Parameters.Add(paramSQl)
            paramSQl = New SqlParameter("@Napomena", SqlDbType.NVarChar, 4000)
            paramSQl.Value = txtNapomena.Text
            .Parameters.Add(paramSQl)

            ' The update runs and the command is disposed before the follow-up steps use the
            ' database again.
            .ExecuteNonQuery()
            .Dispose()
        End With

        ' Snimi_Eval_Total runs after the row is updated. PopulateLV then reloads the list, which
        ' is why the earlier selection has to be restored.
        Snimi_Eval_Total()
        PopulateLV()

        For i = 0 To LV.Items.Count - 1
            ' Each item is matched by converting its displayed text to a number and comparing it
            ' with the saved ID. The loop stops at the first match, and if no item matches,
            ' nothing ends up selected.
            If CDbl(LV.Items(i).Text) = IDCurrentListovi Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                Exit For
            End If
        Next
        ' The confirmation appears once the update and refresh have finished, whether or not the
        ' row was found again in the list.
        MsgBox("Snimljeno")

    End Sub

End Class
