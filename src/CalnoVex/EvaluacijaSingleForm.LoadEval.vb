' Fills and edits one evaluation form backed by the SQL Server tables tblEvaluacija and
' tblEvaluacijaListovi. Nova_Defaults copies the evaluator fields from the most recent
' methodology-1 evaluation into the form. DynamicEvaluators makes sure an evaluation has sheet
' rows numbered 1 through 7, and gives each new row default maxima. Choosing an item in LV runs
' LoadEval, which first resets the score boxes and then loads the chosen sheet row. Leaving an
' editable score box calls Preracun, and the buttons route to Snimi, SnimiEval or close the form.
Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    Private Sub Nova_Defaults()
        Dim strSQL As String = ""
        ' TOP 1 with ORDER BY EVID DESC picks the row with the highest EVID, and the ISNULL test
        ' skips rows whose N_EVALUATOR1 is null or empty. If no row matches, the loop body never
        ' runs and the text boxes keep whatever they held before.
        strSQL = "SELECT TOP 1 * FROM dbo.tblEvaluacija WHERE METODOLOGIJA=1 AND ISNULL(N_EVALUATOR1,'')<>'' ORDER BY EVID DESC "
        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim myReader As SqlClient.SqlDataReader = cmd.ExecuteReader

        Do While myReader.Read()
            ' Because of TOP 1, this body runs zero or one times, so each box gets at most one
            ' assignment.
            txtN_EVALUATOR1.Text = NullToPrazno(myReader.Item("N_EVALUATOR1"))
            txtN_EVALUATOR2.Text = NullToPrazno(myReader.Item("N_EVALUATOR2"))
            txtN_EVALUATOR3.Text = NullToPrazno(myReader.Item("N_EVALUATOR3"))
            txtN_EVALUATOR4.Text = NullToPrazno(myReader.Item("N_EVALUATOR4"))

            txtN_EV1_IME.Text = NullToPrazno(myReader.Item("N_EV1_IME"))
            txtN_EV2_IME.Text = NullToPrazno(myReader.Item("N_EV2_IME"))
            txtN_EV3_IME.Text = NullToPrazno(myReader.Item("N_EV3_IME"))
            txtN_EV4_IME.Text = NullToPrazno(myReader.Item("N_EV4_IME"))
            txtN_EV5_IME.Text = NullToPrazno(myReader.Item("N_EV5_IME"))
            txtN_EV6_IME.Text = NullToPrazno(myReader.Item("N_EV6_IME"))
            txtN_EV7_IME.Text = NullToPrazno(myReader.Item("N_EV7_IME"))

        Loop

        myReader.Close()
        cmd.Dispose()

    End Sub
    Private Sub UserRights()

        ' Only the value 1 changes anything here. For any other value, the button visibility and
        ' MyReadOnly stay as they were set before this call.
        If CurrentUser.TE = 1 Then
            cmdSave.Visible = False
            MyReadOnly = True
        End If
    End Sub
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdSnimiEval_Click(sender As Object, e As EventArgs) Handles cmdSnimiEval.Click
        SnimiEval()
    End Sub
    Private Sub DynamicEvaluators(ID As Integer)
        Dim strSQL As String = ""
        Dim BrEv As Integer = 0
        Dim bRecordsExists As Integer = 0
        ' RBR runs from 1 through 7. The Do...Loop While tests its condition after the body, so
        ' RBR 1 is always checked before the bound is evaluated.
        BrEv = 1

        Do
            ' The existence check is done per (EVID, RBR) pair, so existing rows are never
            ' overwritten. For example, if RBR 1 and 2 already exist for this ID, only rows 3
            ' through 7 are inserted, and a second call inserts nothing.
            strSQL = "SELECT COUNT(ID) FROM dbo.tblEvaluacijaListovi WHERE EVID=" & ID & " "
            strSQL = strSQL & " AND RBR=" & BrEv

            Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            bRecordsExists = CInt(cmd.ExecuteScalar)
            cmd.Dispose()

            If bRecordsExists = 0 Then
                strSQL = "INSERT INTO dbo.tblEvaluacijaListovi "
                strSQL = strSQL & " (EVID, RBR, F1MAX, F2MAX, F3MAX, F4MAX, F5MAX) "
                ' The default maxima 10, 30, 20, 30 and 10 add up to 100. They match the values
                ' LoadEval shows when no row is loaded.
                strSQL = strSQL & " VALUES (" & ID & "," & BrEv & ",10,30,20,30,10) "

                Dim cmd1 As New SqlClient.SqlCommand(strSQL, AppGetDB)
                cmd1.CommandType = CommandType.Text
                cmd1.ExecuteNonQuery()
                cmd1.Dispose()
            End If

            BrEv = BrEv + 1
        Loop While BrEv <= 7

    End Sub

    Private Sub LoadEval()

        ' Every box is reset before the selection check. Without this step, an empty selection or
        ' a missing row would leave the previous sheet's values on screen.
        txtF1MAX.Text = FormatNumber(10, 2, , , )
        txtF1PRO.Text = FormatNumber(0, 2, , , )
        txtF1BOD.Text = FormatNumber(0, 2, , , )
        txtF1A.Text = FormatNumber(0, 2, , , )
        txtF1B.Text = FormatNumber(0, 2, , , )
        txtF1C.Text = FormatNumber(0, 2, , , )

        txtF2MAX.Text = FormatNumber(30, 2, , , )
        txtF2PRO.Text = FormatNumber(0, 2, , , )
        txtF2BOD.Text = FormatNumber(0, 2, , , )
        txtF2A.Text = FormatNumber(0, 2, , , )
        txtF2B.Text = FormatNumber(0, 2, , , )
        txtF2C.Text = FormatNumber(0, 2, , , )

        txtF3MAX.Text = FormatNumber(20, 2, , , )
        txtF3PRO.Text = FormatNumber(0, 2, , , )
        txtF3BOD.Text = FormatNumber(0, 2, , , )
        txtF3A.Text = FormatNumber(0, 2, , , )

        txtF4MAX.Text = FormatNumber(30, 2, , , )
        txtF4PRO.Text = FormatNumber(0, 2, , , )
        txtF4BOD.Text = FormatNumber(0, 2, , , )
        txtF4A.Text = FormatNumber(0, 2, , , )
        txtF4B.Text = FormatNumber(0, 2, , , )
        txtF4C.Text = FormatNumber(0, 2, , , )

        txtF5MAX.Text = FormatNumber(10, 2, , , )
        txtF5PRO.Text = FormatNumber(0, 2, , , )
        txtF5BOD.Text = FormatNumber(0, 2, , , )
        txtF5A.Text = FormatNumber(0, 2, , , )

        txtFTOTAL.Text = FormatNumber(0, 2, , , )
        txtNapomena.Text = ""

        txtEvaluator.Text = ""
        lblRBRList.Text = ""

        ' A cleared selection stops here, after the reset, so the form shows only the defaults.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim strSQL As String = "SELECT * FROM dbo.tblEvaluacijaListovi WHERE ID=@ID"

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The Tag of the first selected item is used as the ID key for tblEvaluacijaListovi, and
        ' at most one row is read.
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Tag)
        Dim myReader As SqlClient.SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Do While myReader.Read()
            lblRBRList.Text = CStr(myReader.Item("RBR"))

            ' A null column is passed through NullToNula before formatting, and FormatNumber with
            ' 2 fixes two decimals. For example, 7.5 is shown as "7.50", with grouping and the
            ' decimal mark taken from the regional settings.
            txtF1MAX.Text = FormatNumber(NullToNula(myReader.Item("F1MAX")), 2, , , )
            txtF1PRO.Text = FormatNumber(NullToNula(myReader.Item("F1PRO")), 2, , , )
            txtF1BOD.Text = FormatNumber(NullToNula(myReader.Item("F1BOD")), 2, , , )
            txtF1A.Text = FormatNumber(NullToNula(myReader.Item("F1A")), 2, , , )
            txtF1B.Text = FormatNumber(NullToNula(myReader.Item("F1B")), 2, , , )
            txtF1C.Text = FormatNumber(NullToNula(myReader.Item("F1C")), 2, , , )

            txtF2MAX.Text = FormatNumber(NullToNula(myReader.Item("F2MAX")), 2, , , )
            txtF2PRO.Text = FormatNumber(NullToNula(myReader.Item("F2PRO")), 2, , , )
            txtF2BOD.Text = FormatNumber(NullToNula(myReader.Item("F2BOD")), 2, , , )
            txtF2A.Text = FormatNumber(NullToNula(myReader.Item("F2A")), 2, , , )
            txtF2B.Text = FormatNumber(NullToNula(myReader.Item("F2B")), 2, , , )
            txtF2C.Text = FormatNumber(NullToNula(myReader.Item("F2C")), 2, , , )

            txtF3MAX.Text = FormatNumber(NullToNula(myReader.Item("F3MAX")), 2, , , )
            txtF3PRO.Text = FormatNumber(NullToNula(myReader.Item("F3PRO")), 2, , , )
            txtF3BOD.Text = FormatNumber(NullToNula(myReader.Item("F3BOD")), 2, , , )
            txtF3A.Text = FormatNumber(NullToNula(myReader.Item("F3A")), 2, , , )

            txtF4MAX.Text = FormatNumber(NullToNula(myReader.Item("F4MAX")), 2, , , )
            txtF4PRO.Text = FormatNumber(NullToNula(myReader.Item("F4PRO")), 2, , , )
            txtF4BOD.Text = FormatNumber(NullToNula(myReader.Item("F4BOD")), 2, , , )
            txtF4A.Text = FormatNumber(NullToNula(myReader.Item("F4A")), 2, , , )
            txtF4B.Text = FormatNumber(NullToNula(myReader.Item("F4B")), 2, , , )
            txtF4C.Text = FormatNumber(NullToNula(myReader.Item("F4C")), 2, , , )

            txtF5MAX.Text = FormatNumber(NullToNula(myReader.Item("F5MAX")), 2, , , )
            txtF5PRO.Text = FormatNumber(NullToNula(myReader.Item("F5PRO")), 2, , , )
            txtF5BOD.Text = FormatNumber(NullToNula(myReader.Item("F5BOD")), 2, , , )
            txtF5A.Text = FormatNumber(NullToNula(myReader.Item("F5A")), 2, , , )

            txtFTOTAL.Text = FormatNumber(NullToNula(myReader.Item("FTOTAL")), 2, , , )

            ' Text columns go through NullToPrazno, while numeric columns use NullToNula.
            txtEvaluator.Text = NullToPrazno(myReader.Item("Evaluator"))

            txtNapomena.Text = NullToPrazno(myReader.Item("Napomena"))
        Loop

        myReader.Close()

    End Sub

    ''' <summary>
    ''' In a ListView this event also fires when the selection is cleared. In that case LoadEval
    ''' only resets the boxes.
    ''' </summary>
    Private Sub LV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LV.SelectedIndexChanged
        LoadEval()

    End Sub
    ''' <summary>
    ''' Only the MAX, A, B and C boxes trigger Preracun, and F3 and F5 have only an A box. The PRO,
    ''' BOD and FTOTAL boxes are not in this list, so editing them does not call Preracun.
    ''' </summary>
    Private Sub txt_ovi_LostFocus(sender As Object, e As EventArgs) Handles txtF1MAX.LostFocus, txtF1A.LostFocus,
         txtF1B.LostFocus, txtF1C.LostFocus, txtF2MAX.LostFocus, txtF2C.LostFocus, txtF2B.LostFocus, txtF2A.LostFocus,
         txtF3A.LostFocus, txtF4C.LostFocus, txtF4B.LostFocus, txtF4A.LostFocus, txtF5A.LostFocus,
         txtF3MAX.LostFocus, txtF4MAX.LostFocus, txtF5MAX.LostFocus

        Preracun()

    End Sub

End Class
