Partial Public Class EvaluacijaSingle2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the basic and additional criteria from row MyID of tblEvaluacija2, the columns Snimi
    ''' writes. The lists are matched on ID (project, applicant, location) or on their text.
    ''' </summary>
    Private Sub LoadFields()
        ' Loads the evaluation header for MyID into the controls; if no row matches, every control
        ' keeps whatever it already showed.
        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblEvaluacija2 WHERE EVID=@EVID", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@EVID", MyID)
        Dim myReader As SqlClient.SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Dim intI As Integer
        While myReader.Read()
            ' Shows the evaluation's own ID from the row that was read.
            lblEvID.Text = myReader.Item("EVID")

            ' Each combo item is compared through its late-bound ID property. The first match is
            ' selected; if nothing matches, the combo keeps its previous selection.
            For intI = 0 To cboProject.Items.Count - 1
                If cboProject.Items(intI).ID = NullToNula(myReader.Item("ProjectID")) Then
                    cboProject.SelectedIndex = intI
                    Exit For
                End If
            Next
            For intI = 0 To cboPartner.Items.Count - 1
                If cboPartner.Items(intI).ID = NullToNula(myReader.Item("PartnerID")) Then
                    cboPartner.SelectedIndex = intI
                    Exit For
                End If
            Next
            For intI = 0 To cboGrad.Items.Count - 1
                If cboGrad.Items(intI).ID = NullToNula(myReader.Item("LokacijaID")) Then
                    cboGrad.SelectedIndex = intI
                    Exit For
                End If
            Next
            ' FindStringExact returns -1 when no item has that text, and the ignoring case, so the
            ' If leaves the current selection in place for unknown or empty values.
            intI = cboTip.FindStringExact(NullToPrazno(myReader.Item("Tip")))
            If intI >= 0 Then cboTip.SelectedIndex = intI
            intI = cboKategorija.FindStringExact(NullToPrazno(myReader.Item("Kategorija")))
            If intI >= 0 Then cboKategorija.SelectedIndex = intI
            intI = cboStatus.FindStringExact(NullToPrazno(myReader.Item("Status")))
            If intI >= 0 Then cboStatus.SelectedIndex = intI

            ' TenderID goes through NullToNula like the other ID columns, not through NullToPrazno
            ' like the remaining text fields.
            txtTenderID.Text = NullToNula(myReader.Item("TenderID"))
            txtProtokol.Text = NullToPrazno(myReader.Item("BrojProtokola"))
            txtRBR.Text = NullToPrazno(myReader.Item("RedniBroj"))
            txtNaziv.Text = NullToPrazno(myReader.Item("Naziv"))
            txtNaziv2.Text = NullToPrazno(myReader.Item("Naziv2"))
            txtDOD1.Text = NullToPrazno(myReader.Item("DOD1"))
            txtDOD2.Text = NullToPrazno(myReader.Item("DOD2"))
            txtDOD3.Text = NullToPrazno(myReader.Item("DOD3"))
            txtDOD4.Text = NullToPrazno(myReader.Item("DOD4"))
            txtDOD5.Text = NullToPrazno(myReader.Item("DOD5"))
            txtDOD6.Text = NullToPrazno(myReader.Item("DOD6"))
            txtDOD7.Text = NullToPrazno(myReader.Item("DOD7"))
            txtDOD8.Text = NullToPrazno(myReader.Item("DOD8"))
            txtDOD9.Text = NullToPrazno(myReader.Item("DOD9"))
            txtEvaluatorDOD.Text = NullToPrazno(myReader.Item("Evaluator"))
            txtNapomenaOsnovno.Text = NullToPrazno(myReader.Item("Napomena"))
            txtZajednickiStav.Text = NullToPrazno(myReader.Item("ZajednickiStav"))
            txtOpisProjekta.Text = NullToPrazno(myReader.Item("OpisProjekta"))
        End While
        ' The reader is closed only after the loop, so no other query may run through AppGetDB
        ' while the fields are being filled.
        myReader.Close()
    End Sub

    ''' <summary>
    ''' Lists this evaluation's scoring sheets by RBR. Each row shows RBR and the evaluator name,
    ''' and Tag holds the sheet ID. The first sheet is selected and shown.
    ''' </summary>
    Private Sub PopulateLV()
        ' Sheets are listed in RBR order, so item 0 is the lowest RBR.
        Dim cmd As New SqlClient.SqlCommand("SELECT ID, RBR, EVALUATOR FROM dbo.tblEvaluacijaListovi2 WHERE EVID=@EVID ORDER BY RBR ", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@EVID", MyID)
        Dim DBRead As SqlClient.SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Dim LitItem As ListViewItem
        ' The list is cleared before refilling, so sheets removed from the table disappear from
        ' the view.
        Me.LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        Do While DBRead.Read
            LitItem = New ListViewItem
            ' The first column shows RBR. The Tag keeps the row ID that LoadEval and SnimiEval use
            ' to find the sheet.
            LitItem.Text = NullToNula(DBRead.Item("RBR"))
            LitItem.SubItems.Add(NullToPrazno(DBRead.Item("EVALUATOR")))
            LitItem.Tag = DBRead.Item("ID")
            Me.LV.Items.Add(LitItem)
        Loop
        ' The reader is closed before LoadEval runs its own query below.
        DBRead.Close()

        ' Setting Selected can already trigger LoadEval through LV_SelectedIndexChanged. The
        ' explicit call makes sure the first sheet is shown; with no sheets, the previous detail
        ' boxes are left as they were.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
            LoadEval()
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Makes sure evaluation ID has one sheet for each RBR from 1 to 7, as the first evaluation form
    ''' does. Existing sheets are left untouched.
    ''' </summary>
    Private Sub DynamicEvaluators(ID As Integer)
        ' For each RBR, the count is checked first and a row is inserted only when it is zero. For
        ' example, existing RBR 1, 2 and 5 lead to inserts for 3, 4, 6 and 7.
        Dim BrEv As Integer
        For BrEv = 1 To 7
            Dim cmd As New SqlClient.SqlCommand("SELECT COUNT(ID) FROM dbo.tblEvaluacijaListovi2 WHERE EVID=@EVID AND RBR=@RBR", AppGetDB)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@EVID", ID)
            cmd.Parameters.AddWithValue("@RBR", BrEv)
            Dim bRecordsExists As Integer = CInt(cmd.ExecuteScalar)
            cmd.Dispose()

            If bRecordsExists = 0 Then
                ' Only EVID and RBR are written, so the scores, evaluator and note start with
                ' whatever the table gives a new row.
                Dim cmd1 As New SqlClient.SqlCommand("INSERT INTO dbo.tblEvaluacijaListovi2 (EVID, RBR) VALUES (@EVID, @RBR)", AppGetDB)
                cmd1.CommandType = CommandType.Text
                cmd1.Parameters.AddWithValue("@EVID", ID)
                cmd1.Parameters.AddWithValue("@RBR", BrEv)
                cmd1.ExecuteNonQuery()
                cmd1.Dispose()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the sheet selected in LV; with none selected, or no matching row, the scores are zero
    ''' and the evaluator empty.
    ''' </summary>
    Private Sub LoadEval()
        Dim Polje As Control
        ' Every box is reset before the lookup, so an empty selection or a missing row leaves
        ' zeros and no stale values from the previous sheet.
        For Each Polje In New Control() {txtF1MAX, txtF1PRO, txtF1BOD, txtF1A, txtF1B, txtF1C, txtF2MAX, txtF2PRO, txtF2BOD, txtF2A, txtF2B, txtF2C, txtF3MAX, txtF3PRO, txtF3BOD, txtF3A, txtF4MAX, txtF4PRO, txtF4BOD, txtF4A, txtF4B, txtF4C, txtF5MAX, txtF5PRO, txtF5BOD, txtF5A, txtFTOTAL}
            Polje.Text = FormatNumber(0, 2)
        Next
        txtEvaluator.Text = ""
        txtNapomena.Text = ""
        lblRBRList.Text = ""

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblEvaluacijaListovi2 WHERE ID=@ID", AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The Tag set in PopulateLV supplies the sheet's primary key.
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Tag)
        Dim myReader As SqlClient.SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Do While myReader.Read()
            lblRBRList.Text = CStr(myReader.Item("RBR"))
            ' Each score box carries the name of its column: txtF1MAX shows F1MAX.
            For Each Polje In New Control() {txtF1MAX, txtF1PRO, txtF1BOD, txtF1A, txtF1B, txtF1C, txtF2MAX, txtF2PRO, txtF2BOD, txtF2A, txtF2B, txtF2C, txtF3MAX, txtF3PRO, txtF3BOD, txtF3A, txtF4MAX, txtF4PRO, txtF4BOD, txtF4A, txtF4B, txtF4C, txtF5MAX, txtF5PRO, txtF5BOD, txtF5A, txtFTOTAL}
                ' Each stored value, including a missing one, is shown as text with two decimals.
                ' This matches the format Preracun writes back.
                Polje.Text = FormatNumber(NullToNula(myReader.Item(Polje.Name.Substring(3))), 2)
            Next
            txtEvaluator.Text = NullToPrazno(myReader.Item("Evaluator"))
            txtNapomena.Text = NullToPrazno(myReader.Item("Napomena"))
        Loop
        myReader.Close()
    End Sub

    ''' <summary>
    ''' Selection changes include deselection. In that case LoadEval only clears the boxes and
    ''' returns.
    ''' </summary>
    Private Sub LV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LV.SelectedIndexChanged
        LoadEval()
    End Sub

    ''' <summary>
    ''' Every maximum and every A, B and C input recalculate the sheet.
    ''' </summary>
    Private Sub txt_ovi_LostFocus(sender As Object, e As EventArgs) Handles txtF1MAX.LostFocus, txtF1A.LostFocus,
         txtF1B.LostFocus, txtF1C.LostFocus, txtF2MAX.LostFocus, txtF2C.LostFocus, txtF2B.LostFocus, txtF2A.LostFocus,
         txtF3A.LostFocus, txtF4C.LostFocus, txtF4B.LostFocus, txtF4A.LostFocus, txtF5A.LostFocus,
         txtF3MAX.LostFocus, txtF4MAX.LostFocus, txtF5MAX.LostFocus
        ' The average, weighted and total boxes are not in this list because Preracun fills them.
        ' The results stay on screen until SnimiEval writes them to the sheet.
        Preracun()
    End Sub

End Class
