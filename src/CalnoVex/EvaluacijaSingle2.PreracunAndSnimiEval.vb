' Recalculates the five-criterion scoring on an evaluation sheet form and saves the selected sheet
' to tblEvaluacijaListovi2. It then rolls all scored sheets of the evaluation up into
' per-criterion averages in tblEvaluacija2. Preracun derives each criterion's average (PRO), its
' points (BOD) and the sheet total from the text boxes, and SnimiEval writes those box values for
' the list row whose Tag holds the sheet ID. SnimiEval calls Snimi_Eval_Total only after its own
' UPDATE, so the averages include the sheet just saved; it then reloads the list and reselects
' that row. Two zoom buttons open a larger editor for long text boxes and copy the edited text
' back through a delegate, with mZoom tracking the editor opened last.
Imports CalnoVex.modPomocneFunkcije


Partial Public Class EvaluacijaSingle2
    Inherits System.Windows.Forms.Form

#Region "Rutine vezane za Single Utrzivanje"
    Private Sub Preracun()
        ' Blank boxes are first set to a formatted zero so every CDbl below has text to parse;
        ' this step does not touch boxes that hold non-numeric text.
        If txtF1MAX.Text = "" Then txtF1MAX.Text = FormatNumber(0, 2)
        If txtF1PRO.Text = "" Then txtF1PRO.Text = FormatNumber(0, 2)
        If txtF1BOD.Text = "" Then txtF1BOD.Text = FormatNumber(0, 2)
        If txtF1A.Text = "" Then txtF1A.Text = FormatNumber(0, 2)
        If txtF1B.Text = "" Then txtF1B.Text = FormatNumber(0, 2)
        If txtF1C.Text = "" Then txtF1C.Text = FormatNumber(0, 2)
        If txtF2MAX.Text = "" Then txtF2MAX.Text = FormatNumber(0, 2)
        If txtF2PRO.Text = "" Then txtF2PRO.Text = FormatNumber(0, 2)
        If txtF2BOD.Text = "" Then txtF2BOD.Text = FormatNumber(0, 2)
        If txtF2A.Text = "" Then txtF2A.Text = FormatNumber(0, 2)
        If txtF2B.Text = "" Then txtF2B.Text = FormatNumber(0, 2)
        If txtF2C.Text = "" Then txtF2C.Text = FormatNumber(0, 2)
        If txtF3MAX.Text = "" Then txtF3MAX.Text = FormatNumber(0, 2)
        If txtF3PRO.Text = "" Then txtF3PRO.Text = FormatNumber(0, 2)
        If txtF3BOD.Text = "" Then txtF3BOD.Text = FormatNumber(0, 2)
        ' Criteria 3 and 5 have only an A score, so only A is defaulted for them, together with
        ' MAX, PRO and BOD.
        If txtF3A.Text = "" Then txtF3A.Text = FormatNumber(0, 2)
        If txtF4MAX.Text = "" Then txtF4MAX.Text = FormatNumber(0, 2)
        If txtF4PRO.Text = "" Then txtF4PRO.Text = FormatNumber(0, 2)
        If txtF4BOD.Text = "" Then txtF4BOD.Text = FormatNumber(0, 2)
        If txtF4A.Text = "" Then txtF4A.Text = FormatNumber(0, 2)
        If txtF4B.Text = "" Then txtF4B.Text = FormatNumber(0, 2)
        If txtF4C.Text = "" Then txtF4C.Text = FormatNumber(0, 2)
        If txtF5MAX.Text = "" Then txtF5MAX.Text = FormatNumber(0, 2)
        If txtF5PRO.Text = "" Then txtF5PRO.Text = FormatNumber(0, 2)
        If txtF5BOD.Text = "" Then txtF5BOD.Text = FormatNumber(0, 2)
        If txtF5A.Text = "" Then txtF5A.Text = FormatNumber(0, 2)

        ' PRO is the plain mean of the three scores, rounded to two decimals. For example, A=3,
        ' B=4 and C=5 give 4.00.
        txtF1PRO.Text = FormatNumber((CDbl(txtF1A.Text) + CDbl(txtF1B.Text) + CDbl(txtF1C.Text)) / 3, 2)
        ' BOD is computed from the already rounded PRO text, not the exact mean. For example, A=1,
        ' B=1 and C=2 give PRO 1.33, so MAX 3 yields BOD 3.99 rather than 4.00.
        txtF1BOD.Text = FormatNumber(CDbl(txtF1MAX.Text) * CDbl(txtF1PRO.Text), 2)
        txtF2PRO.Text = FormatNumber((CDbl(txtF2A.Text) + CDbl(txtF2B.Text) + CDbl(txtF2C.Text)) / 3, 2)
        txtF2BOD.Text = FormatNumber(CDbl(txtF2MAX.Text) * CDbl(txtF2PRO.Text), 2)
        ' With a single score, PRO is just A reformatted, so BOD is MAX times A.
        txtF3PRO.Text = FormatNumber(CDbl(txtF3A.Text), 2)
        txtF3BOD.Text = FormatNumber(CDbl(txtF3MAX.Text) * CDbl(txtF3PRO.Text), 2)
        txtF4PRO.Text = FormatNumber((CDbl(txtF4A.Text) + CDbl(txtF4B.Text) + CDbl(txtF4C.Text)) / 3, 2)
        txtF4BOD.Text = FormatNumber(CDbl(txtF4MAX.Text) * CDbl(txtF4PRO.Text), 2)
        txtF5PRO.Text = FormatNumber(CDbl(txtF5A.Text), 2)
        txtF5BOD.Text = FormatNumber(CDbl(txtF5MAX.Text) * CDbl(txtF5PRO.Text), 2)
        ' The total adds the five rounded BOD values as shown in the boxes, so it can differ
        ' slightly from a sum of unrounded products.
        txtFTOTAL.Text = FormatNumber(CDbl(txtF1BOD.Text) + CDbl(txtF2BOD.Text) + CDbl(txtF3BOD.Text) + CDbl(txtF4BOD.Text) + CDbl(txtF5BOD.Text), 2)

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSnimiEval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimiEval.Click
        SnimiEval()
    End Sub
    ''' <summary>
    ''' Snimanje selektiranog evaluacijskog lista
    ''' </summary>
    Private Sub SnimiEval()
        Dim cmd As SqlClient.SqlCommand
        Dim PrevID As Integer = 0
        Dim strSQL As String = ""
        Dim ROWID As Integer = 0
        Dim param As SqlClient.SqlParameter

        ' Without a selection nothing is written. Otherwise only the first selected item is saved,
        ' and its Tag must hold the sheet ID used in WHERE ID = @ID.
        If LV.SelectedItems.Count = 0 Then
            MsgBox("Nije nista selektirano")
            Exit Sub
        End If
        PrevID = LV.SelectedItems(0).Tag

        ' Every criterion column is overwritten with the current box text, so the sheet saves
        ' whatever Preracun last produced or the user typed. Datum is stamped by the server's
        ' GetDate(), not the client clock.
        strSQL = "UPDATE dbo.tblEvaluacijaListovi2 "
        strSQL += " SET F1MAX = @F1MAX, F1PRO = @F1PRO, F1BOD = @F1BOD, F1A = @F1A, F1B = @F1B, F1C = @F1C, F2MAX = @F2MAX,  "
        strSQL += " F2PRO = @F2PRO, F2BOD = @F2BOD, F2A = @F2A, F2B = @F2B, F2C = @F2C, F3MAX = @F3MAX, F3PRO = @F3PRO, F3BOD = @F3BOD,  "
        strSQL += " F3A = @F3A, F4MAX = @F4MAX, F4PRO = @F4PRO, F4BOD = @F4BOD, F4A = @F4A, F4B = @F4B, F4C = @F4C, F5MAX = @F5MAX,  "
        strSQL += " F5PRO = @F5PRO, F5BOD = @F5BOD, F5A = @F5A, FTOTAL = @FTOTAL, Evaluator = @Evaluator, Datum = GetDate(),  "
        strSQL += " Napomena = @Napomena "
        strSQL += " WHERE (ID = @ID) "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        '=========================================================================
        param = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        ' The ID comes from the list item's Tag, not from any text box, so a sheet edited on
        ' screen is written to whichever row is selected when saving.
        param.Value = PrevID
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F1MAX", SqlDbType.Float)
        ' The Float parameters receive the box text as a String, and SqlClient converts it when
        ' the command runs, so each box must hold text that converts to a number at that point.
        param.Value = txtF1MAX.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F1PRO", SqlDbType.Float)
        param.Value = txtF1PRO.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F1BOD", SqlDbType.Float)
        param.Value = txtF1BOD.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F1A", SqlDbType.Float)
        param.Value = txtF1A.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F1B", SqlDbType.Float)
        param.Value = txtF1B.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F1C", SqlDbType.Float)
        param.Value = txtF1C.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F2MAX", SqlDbType.Float)
        param.Value = txtF2MAX.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F2PRO", SqlDbType.Float)
        param.Value = txtF2PRO.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F2BOD", SqlDbType.Float)
        param.Value = txtF2BOD.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F2A", SqlDbType.Float)
        param.Value = txtF2A.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F2B", SqlDbType.Float)
        param.Value = txtF2B.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F2C", SqlDbType.Float)
        param.Value = txtF2C.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F3MAX", SqlDbType.Float)
        param.Value = txtF3MAX.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F3PRO", SqlDbType.Float)
        param.Value = txtF3PRO.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F3BOD", SqlDbType.Float)
        param.Value = txtF3BOD.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F3A", SqlDbType.Float)
        param.Value = txtF3A.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F4MAX", SqlDbType.Float)
        param.Value = txtF4MAX.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F4PRO", SqlDbType.Float)
        param.Value = txtF4PRO.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F4BOD", SqlDbType.Float)
        param.Value = txtF4BOD.Text
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@F4A", SqlDbType.Float)
        param.Value = txtF4A.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F4B", SqlDbType.Float)
        param.Value = txtF4B.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F4C", SqlDbType.Float)
        param.Value = txtF4C.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F5MAX", SqlDbType.Float)
        param.Value = txtF5MAX.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F5PRO", SqlDbType.Float)
        param.Value = txtF5PRO.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F5BOD", SqlDbType.Float)
        param.Value = txtF5BOD.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@F5A", SqlDbType.Float)
        param.Value = txtF5A.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@FTOTAL", SqlDbType.Float)
        param.Value = txtFTOTAL.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@Evaluator", SqlDbType.NVarChar, 64)
        ' Evaluator is limited to 64 characters. A non-empty Evaluator is what makes this sheet
        ' count in the averages built by Snimi_Eval_Total.
        param.Value = txtEvaluator.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        param = New SqlClient.SqlParameter("@Napomena", SqlDbType.NVarChar, 4000)
        ' Napomena holds up to 4000 characters of free-text remark.
        param.Value = txtNapomena.Text
        cmd.Parameters.Add(param)
        '=========================================================================
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Snimi_Eval_Total must run after the UPDATE above, because it rereads all sheets of the
        ' evaluation from the database, including this one.
        Snimi_Eval_Total()
        ' Reloading the list drops the current selection, so the loop below finds the saved sheet
        ' again and restores selection and focus.
        PopulateLV()
        '===============================================================
        For ROWID = 0 To LV.Items.Count - 1
            ' The match is made on the item's Text converted with CDbl, not on its Tag, so this
            ' relies on the list's first column showing the same ID. The first matching row wins.
            If CDbl(LV.Items(ROWID).Text) = PrevID Then
                LV.Items(ROWID).Selected = True
                LV.Items(ROWID).Focused = True
                Exit For
            End If
        Next ROWID
        MsgBox("Snimljeno")
    End Sub
    ''' <summary>
    ''' Snimanje glavne evaluacije
    ''' </summary>
    Private Sub Snimi_Eval_Total()
        Dim cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter
        Dim DT As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim T1 As Double = 0
        Dim T2 As Double = 0
        Dim T3 As Double = 0
        Dim T4 As Double = 0
        Dim T5 As Double = 0
        Dim Tt As Double = 0
        Dim strSQL As String = ""
        Dim I As Integer = 0
        Dim Broj As Integer = 0

        ' Every sheet belonging to evaluation MyID is loaded, in RBR order, into an in-memory
        ' table that is summed below.
        strSQL = "SELECT * FROM dbo.tblEvaluacijaListovi2 WHERE EVID=@EVID ORDER BY RBR "
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@EVID", MyID)
        da = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        da.Fill(DT)
        da.Dispose()
        cmd.Dispose()
        '======================================================================================================================
        For I = 0 To DT.Rows.Count - 1
            ' Only rows whose NullToPrazno result for Evaluator is non-empty count toward Broj and
            ' the sums, so sheets without an evaluator do not pull the averages down.
            If NullToPrazno(DT.Rows(I).Item("Evaluator")) <> "" Then
                Broj = Broj + 1
                T1 += DT.Rows(I).Item("F1BOD")
                T2 += DT.Rows(I).Item("F2BOD")
                T3 += DT.Rows(I).Item("F3BOD")
                T4 += DT.Rows(I).Item("F4BOD")
                T5 += DT.Rows(I).Item("F5BOD")
            End If
        Next I
        '======================================================================================================================
        If Broj > 0 Then
            ' Each criterion average is the sum divided by the number of counted sheets, rounded
            ' to two decimals through FormatNumber and stored back as a Double. For example, F1BOD
            ' values of 10 and 15 give T1 = 12.50.
            T1 = FormatNumber((T1 / Broj), 2)
            T2 = FormatNumber((T2 / Broj), 2)
            T3 = FormatNumber((T3 / Broj), 2)
            T4 = FormatNumber((T4 / Broj), 2)
            T5 = FormatNumber((T5 / Broj), 2)
            ' Tt is the sum of the five rounded averages, so it matches what adding the displayed
            ' T values gives.
            Tt = T1 + T2 + T3 + T4 + T5
        End If
        '======================================================================================================================

        strSQL = "UPDATE dbo.tblEvaluacija2 "
        ' When no sheet has an evaluator, Broj stays 0 and all six totals are written as 0,
        ' replacing any earlier values.
        strSQL += " SET T1 = @T1, T2 = @T2, T3 = @T3, T4 = @T4, T5 = @T5, TT = @TT "
        strSQL = strSQL & " WHERE EvID=@EVID"
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' Every tblEvaluacija2 row with this EvID receives the same totals.
        cmd.Parameters.AddWithValue("@EVID", MyID)
        param = New SqlClient.SqlParameter("@T1", SqlDbType.Float)
        param.Value = T1
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@T2", SqlDbType.Float)
        param.Value = T2
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@T3", SqlDbType.Float)
        param.Value = T3
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@T4", SqlDbType.Float)
        param.Value = T4
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@T5", SqlDbType.Float)
        param.Value = T5
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@Tt", SqlDbType.Float)
        param.Value = Tt
        cmd.Parameters.Add(param)
        '=========================================================================
        cmd.ExecuteNonQuery()
        cmd.Dispose()
    End Sub

#Region "Zoom on Txt Boxes"
    ''' <summary>
    ''' mZoom holds the zoom editor opened last, so the next zoom click can close it before opening
    ''' another.
    ''' </summary>
    Private mZoom As ZoomForm

    Private Sub cmdZoomZajednicki_Click(sender As Object, e As EventArgs) Handles cmdZoomZajednicki.Click
        Dim ZoomFrm As ZoomForm

        ' Any error from closing the earlier editor or the default ZoomForm instance is ignored,
        ' so the zoom window still opens.
        Try
            If mZoom IsNot Nothing Then mZoom.Close()
            ZoomForm.Close()
        Catch ex As Exception
        End Try


        ' A new editor is created on every click and remembered in mZoom, so at most one editor
        ' opened from these buttons stays open.
        ZoomFrm = New ZoomForm
        mZoom = ZoomFrm
        ' The editor starts with a copy of the box text. Edits reach the box only when the editor
        ' invokes the callback.
        ZoomFrm.MyTekst = txtZajednickiStav.Text
        ' The delegate ties this editor to the common-position box. Invoking it from ZoomForm
        ' replaces that box's text.
        ZoomFrm._prenesi = New modPomocneFunkcije.PrenesiDelegat(AddressOf ZajednickiCallBack)
        ZoomFrm.Show()
    End Sub
    Private Sub ZajednickiCallBack(ByVal Tekst As String)
        ' The whole box text is replaced by what the editor passes back; nothing is merged.
        txtZajednickiStav.Text = Tekst
    End Sub
    Private Sub cmdZoomOpis_Click(sender As Object, e As EventArgs) Handles cmdZoomOpis.Click
        Dim ZoomFrm As ZoomForm

        Try
            ' Errors while closing the earlier editor or the default ZoomForm instance are ignored
            ' here too, so the new editor still opens.
            If mZoom IsNot Nothing Then mZoom.Close()
            ZoomForm.Close()
        Catch ex As Exception
        End Try


        ZoomFrm = New ZoomForm
        mZoom = ZoomFrm
        ' The project description text is copied into the editor, and it returns through
        ' OpisCallBack rather than ZajednickiCallBack.
        ZoomFrm.MyTekst = txtOpisProjekta.Text
        ZoomFrm._prenesi = New modPomocneFunkcije.PrenesiDelegat(AddressOf OpisCallBack)
        ZoomFrm.Show()
    End Sub
    Private Sub OpisCallBack(ByVal Tekst As String)
        ' Overwrites the project description box with the edited text passed back by the zoom
        ' editor.
        txtOpisProjekta.Text = Tekst
    End Sub
#End Region

#End Region


End Class
