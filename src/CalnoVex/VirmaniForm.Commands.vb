' Handles the commands of a form that keeps payment-order rows in dbo.tblVirmani: list events,
' delete, edit, two kinds of print, and save. TabControl1.SelectedIndex (0 to 5) chooses both the
' active list view and the Vrsta value stored with each row. The Ide bit mirrors a row's check
' mark in LVOstalo3, Save sets it to 1, and Print2 prints only rows with Ide = 1. Modify calls
' Lock(True) and LoadFields before editing, and Save ends with Lock(False) after repopulating the
' active list. Every database call opens its command on AppGetDB() and disposes it after a single
' execution.
Imports DevExpress.XtraReports.UI

Partial Public Class VirmaniForm
  Inherits System.Windows.Forms.Form

#Region "ColumnClick, DoubleClick, ItemCehecked"

  ''' <summary>
  ''' Clicking column 0 inverts the check mark of every row and stores each new state in Ide;
  ''' clicking any other column sorts through lvwColumnSorter6, reversing the direction when the
  ''' same column is clicked twice.
  ''' </summary>
  Private Sub LVOstalo3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVOstalo3.ColumnClick
    Dim i As Integer
    Dim Selected As Integer
    ' The column index is compared as text, so "0" matches only the first column and every other
    ' index goes to Case Else.
    Select Case e.Column.ToString
      Case "0"
        Selected = 0
        ' Selected ends each pass holding the row's new state. For example, rows checked,
        ' unchecked, checked become unchecked, checked, unchecked and get Ide 0, 1, 0. Setting
        ' Checked also raises LVOstalo3_ItemChecked, which writes the same value unless
        ' MyStillLoading is True.
        For i = 0 To LVOstalo3.Items.Count - 1
          If LVOstalo3.Items(i).Checked Then
            LVOstalo3.Items(i).Checked = False
            Selected = 0
          Else
            LVOstalo3.Items(i).Checked = True
            Selected = 1
          End If
          ' Each row gets its own command, and the row key is the item's Text, which is its first
          ' column.
          Dim myUpdate As String = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
          Dim myCommand As New SqlClient.SqlCommand(myUpdate, AppGetDB())
          myCommand.CommandType = CommandType.Text
          myCommand.Parameters.AddWithValue("@Ide", Selected)
          myCommand.Parameters.AddWithValue("@ID", LVOstalo3.Items(i).Text)
          myCommand.ExecuteNonQuery()
          myCommand.Dispose()
        Next

      Case Else
        ' The sorter's type is read from the first row below, so an empty list must exit before
        ' that index is touched.
        If LVOstalo3.Items.Count = 0 Then Exit Sub
        ' The sort type comes from the Tag of the clicked column's subitem in the first row only,
        ' so that Tag decides how the whole column compares.
        lvwColumnSorter6.SetType = LVOstalo3.Items(0).SubItems(e.Column).Tag
        If e.Column = lvwColumnSorter6.SortColumn Then
          ' Reverse the current sort direction for this column.
          If lvwColumnSorter6.Order = Windows.Forms.SortOrder.Descending Then
            lvwColumnSorter6.Order = System.Windows.Forms.SortOrder.Ascending
          Else
            lvwColumnSorter6.Order = System.Windows.Forms.SortOrder.Descending
          End If
        Else
          ' Set the column number that is to be sorted; default to ascending.
          lvwColumnSorter6.SortColumn = e.Column
          lvwColumnSorter6.Order = Windows.Forms.SortOrder.Ascending
        End If
        ' Perform the sort with these new sort options.
        LVOstalo3.Sort()
        ' Selecting and scrolling to the first row after the sort gives keyboard actions such as
        ' Enter and Delete a row to work on.
        If LVOstalo3.Items.Count > 0 Then
          LVOstalo3.Items(0).Selected = True
          LVOstalo3.Items(0).EnsureVisible()
        End If
    End Select

  End Sub

  ''' <summary>
  ''' Modify checks the selection again for whichever tab is current and then puts the form into
  ''' edit mode.
  ''' </summary>
  Private Sub LVOstalo3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVOstalo3.DoubleClick
    If LVOstalo3.SelectedItems.Count = 0 Then Exit Sub
    Modify()
  End Sub


  ''' <summary>
  ''' Writes the check state of one row to Ide as soon as it changes. The MyStillLoading guard stops
  ''' this from happening while the flag is True, so rows checked during loading are not written
  ''' back.
  ''' </summary>
  Private Sub LVOstalo3_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LVOstalo3.ItemChecked
    If MyStillLoading = True Then Exit Sub
    Dim Selected As Integer
    ' IIf returns Object, and the assignment converts it to the Integer 0 or 1 that is bound to
    ' @Ide.
    Selected = IIf(e.Item.Checked = False, 0, 1)
    Dim myUpdate As String = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
    Dim myCommand As New SqlClient.SqlCommand(myUpdate, AppGetDB())
    myCommand.CommandType = CommandType.Text
    myCommand.Parameters.AddWithValue("@Ide", Selected)
    myCommand.Parameters.AddWithValue("@ID", e.Item.Text)
    myCommand.ExecuteNonQuery()
    myCommand.Dispose()
  End Sub

  ''' <summary>
  ''' Enter edits the selected row. Delete calls Delete(), and on the tab for this list Delete()
  ''' removes the checked rows, not the selected one.
  ''' </summary>
  Private Sub LVOstalo3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVOstalo3.KeyDown
    If LVOstalo3.SelectedItems.Count = 0 Then Exit Sub
    If e.KeyCode = Keys.Enter Then
      Modify()
      Exit Sub
    End If
    If e.KeyCode = Keys.Delete Then
      Delete()
      Exit Sub
    End If
  End Sub


#End Region

#Region "Delete,Print,PopulateAll"

  ''' <summary>
  ''' On tab 0, deletes the single selected row after a confirmation that shows its second column.
  ''' On tabs 1 to 5, it deletes every checked row after a generic confirmation. The first Select
  ''' only stops when nothing applies, and any tab index outside 0 to 5 matches no case in either
  ''' Select, so nothing happens.
  ''' </summary>
  Private Sub Delete()
    Dim myDelete As String
    Dim mySel As Integer = TabControl1.SelectedIndex
    Dim I As Integer = 0

    Select Case mySel
      Case 0
        If LV.SelectedItems.Count = 0 Then Exit Sub
      Case 1
        If LVPlace.CheckedItems.Count = 0 Then Exit Sub
      Case 2
        If LVOstalo.CheckedItems.Count = 0 Then Exit Sub
      Case 3
        If LVUgovoriOD.CheckedItems.Count = 0 Then Exit Sub
      Case 4
        If LVOstalo2.CheckedItems.Count = 0 Then Exit Sub
      Case 5
        If LVOstalo3.CheckedItems.Count = 0 Then Exit Sub
    End Select

    ' Read-only mode is checked after the selection test; either one is enough to stop the delete.
    If MyReadOnly = True Then Exit Sub

    Select Case mySel

      Case 0
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        ' A gYesNo of 0 after ShowYesNo means the user declined, and the delete is skipped.
        If gYesNo = 0 Then Exit Sub

        myDelete = "DELETE FROM dbo.tblVirmani WHERE ID=@ID"
        Dim myCommand As New SqlClient.SqlCommand(myDelete, AppGetDB())
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()

        ' The log reads the selected item before PopulateLV rebuilds the list, because rebuilding
        ' would drop that selection.
        Log("Delete Virman: " & LV.SelectedItems(0).Text)
        PopulateLV()

      Case 1
        ShowYesNo(LoadRes(641, -1), LoadRes(198, -1), LoadRes(10, -1))
        If gYesNo = 0 Then Exit Sub
        ' Rows stay in CheckedItems until the repopulate below, so the indexes remain valid
        ' through the loop. Each delete is its own command with no transaction, so an error
        ' partway through leaves the earlier rows deleted.
        For I = 0 To LVPlace.CheckedItems.Count - 1
          myDelete = "DELETE FROM dbo.tblVirmani WHERE ID=@ID"
          Dim myCommand2 As New SqlClient.SqlCommand(myDelete, AppGetDB())
          myCommand2.CommandType = CommandType.Text
          myCommand2.Parameters.AddWithValue("@ID", LVPlace.CheckedItems(I).Text)
          myCommand2.ExecuteNonQuery()
          myCommand2.Dispose()
        Next
        Log("Delete Virmane Place")
        PopulateLVPlace()

      Case 2
        ShowYesNo(LoadRes(641, -1), LoadRes(198, -1), LoadRes(10, -1))
        If gYesNo = 0 Then Exit Sub
        For I = 0 To LVOstalo.CheckedItems.Count - 1
          myDelete = "DELETE FROM dbo.tblVirmani WHERE ID=@ID"
          Dim myCommand2 As New SqlClient.SqlCommand(myDelete, AppGetDB())
          myCommand2.CommandType = CommandType.Text
          myCommand2.Parameters.AddWithValue("@ID", LVOstalo.CheckedItems(I).Text)
          myCommand2.ExecuteNonQuery()
          myCommand2.Dispose()
        Next
        Log("Delete Virmane Ostalo")
        PopulateLVOstalo()

      Case 3
        ShowYesNo(LoadRes(641, -1), LoadRes(198, -1), LoadRes(10, -1))
        If gYesNo = 0 Then Exit Sub
        For I = 0 To LVUgovoriOD.CheckedItems.Count - 1
          myDelete = "DELETE FROM dbo.tblVirmani WHERE ID=@ID"
          Dim myCommand2 As New SqlClient.SqlCommand(myDelete, AppGetDB())
          myCommand2.CommandType = CommandType.Text
          myCommand2.Parameters.AddWithValue("@ID", LVUgovoriOD.CheckedItems(I).Text)
          myCommand2.ExecuteNonQuery()
          myCommand2.Dispose()
        Next
        Log("Delete Virmane UgovoriOD")
        PopulateLVUgovoriOD()

      Case 4
        ShowYesNo(LoadRes(641, -1), LoadRes(198, -1), LoadRes(10, -1))
        If gYesNo = 0 Then Exit Sub
        For I = 0 To LVOstalo2.CheckedItems.Count - 1
          myDelete = "DELETE FROM dbo.tblVirmani WHERE ID=@ID"
          Dim myCommand2 As New SqlClient.SqlCommand(myDelete, AppGetDB())
          myCommand2.CommandType = CommandType.Text
          myCommand2.Parameters.AddWithValue("@ID", LVOstalo2.CheckedItems(I).Text)
          myCommand2.ExecuteNonQuery()
          myCommand2.Dispose()
        Next
        Log("Delete Virmane Ostalo2")
        PopulateLVOstalo2()

      Case 5
        ShowYesNo(LoadRes(641, -1), LoadRes(198, -1), LoadRes(10, -1))
        If gYesNo = 0 Then Exit Sub
        For I = 0 To LVOstalo3.CheckedItems.Count - 1
          myDelete = "DELETE FROM dbo.tblVirmani WHERE ID=@ID"
          Dim myCommand2 As New SqlClient.SqlCommand(myDelete, AppGetDB())
          myCommand2.CommandType = CommandType.Text
          myCommand2.Parameters.AddWithValue("@ID", LVOstalo3.CheckedItems(I).Text)
          myCommand2.ExecuteNonQuery()
          myCommand2.Dispose()
        Next
        Log("Delete Virmane Ostalo3")
        PopulateLVOstalo3()

    End Select
  End Sub

  ''' <summary>
  ''' Enters edit mode for the selected row of the current tab. Unlike Delete, it uses SelectedItems
  ''' on every tab. It exits without changes when the form is read-only or nothing is selected.
  ''' </summary>
  Private Sub Modify()
    If MyReadOnly = True Then Exit Sub
    Dim mySel As Integer = TabControl1.SelectedIndex
    Select Case mySel
      Case 0
        If LV.SelectedItems.Count = 0 Then Exit Sub
      Case 1
        If LVPlace.SelectedItems.Count = 0 Then Exit Sub
      Case 2
        If LVOstalo.SelectedItems.Count = 0 Then Exit Sub
      Case 3
        If LVUgovoriOD.SelectedItems.Count = 0 Then Exit Sub
      Case 4
        If LVOstalo2.SelectedItems.Count = 0 Then Exit Sub
      Case 5
        If LVOstalo3.SelectedItems.Count = 0 Then Exit Sub
    End Select

    ' Lock(True) runs before LoadFields and is undone by the Lock(False) at the end of Save.
    Lock(True)
    LoadFields()
    txtUplatio.Focus()
  End Sub

  Private Sub Print()
    Dim myQuery As String
    Dim myCommand As SqlClient.SqlCommand
    Dim ds As New DataSet

    Cursor.Current = Cursors.WaitCursor
    myQuery = "VirmaniReport"
    myCommand = New SqlClient.SqlCommand(myQuery, AppGetDB())
    myCommand.CommandType = CommandType.StoredProcedure

    Dim myParam3 = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
    myParam3.Value = TabControl1.SelectedIndex
    myCommand.Parameters.Add(myParam3)

    Dim da As New SqlClient.SqlDataAdapter(myCommand)
    da.Fill(ds)
    da.Dispose()

    OpenReport("VirmaniReport", ds, "", "", "", "", "", "", "", "", "", "", "")
    ds.Dispose()

  End Sub

  ''' <summary>
  ''' Builds a dataset for the ALVirmaniReport preview that contains only checked rows (Ide = 1) of
  ''' the current tab's Vrsta. Most fields are split into one column per character.
  ''' </summary>
  Private Sub Print2()
    Dim myQuery As String
    Dim myCommand As SqlClient.SqlCommand
    Dim ds As New DataSet
    Cursor.Current = Cursors.WaitCursor

    ' Day and month each pass through dbo.fn_PopuniDatum, and characters 1 and 2 of its result
    ' become D1/D2 and D3/D4. D5 and D6 are the third and fourth characters of the year, meaning
    ' its last two digits. OdDat and DoDat are split the same way into OD1 to OD6 and DO1 to DO6.
    myQuery = "SELECT     Uplatio AS VI_UPLATIO, Svrha AS VI_SVRHA, Primalac AS VI_PRIM, Mjesto AS VI_MJESTO, SUBSTRING(dbo.fn_PopuniDatum(DAY(Datum)), 1, 1) AS D1, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(dbo.fn_PopuniDatum(DAY(Datum)), 2, 1) AS D2, SUBSTRING(dbo.fn_PopuniDatum(MONTH(Datum)), 1, 1) AS D3, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(dbo.fn_PopuniDatum(MONTH(Datum)), 2, 1) AS D4, SUBSTRING(CAST(YEAR(Datum) AS nvarchar), 3, 1) AS D5, " & vbCrLf
    ' Rac1 and Rac2 each yield 16 single-character columns (R101 to R116, R201 to R216).
    ' Characters past position 16 are not selected, and positions beyond a shorter value's length
    ' come back as empty strings from SUBSTRING.
    myQuery = myQuery & "                      SUBSTRING(CAST(YEAR(Datum) AS nvarchar), 4, 1) AS D6, SUBSTRING(Rac1, 1, 1) AS R101, SUBSTRING(Rac1, 2, 1) AS R102, SUBSTRING(Rac1, 3, 1) " & vbCrLf
    myQuery = myQuery & "                      AS R103, SUBSTRING(Rac1, 4, 1) AS R104, SUBSTRING(Rac1, 5, 1) AS R105, SUBSTRING(Rac1, 6, 1) AS R106, SUBSTRING(Rac1, 7, 1) AS R107, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(Rac1, 8, 1) AS R108, SUBSTRING(Rac1, 9, 1) AS R109, SUBSTRING(Rac1, 10, 1) AS R110, SUBSTRING(Rac1, 11, 1) AS R111, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(Rac1, 12, 1) AS R112, SUBSTRING(Rac1, 13, 1) AS R113, SUBSTRING(Rac1, 14, 1) AS R114, SUBSTRING(Rac1, 15, 1) AS R115, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(Rac1, 16, 1) AS R116, SUBSTRING(Rac2, 1, 1) AS R201, SUBSTRING(Rac2, 2, 1) AS R202, SUBSTRING(Rac2, 3, 1) AS R203, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(Rac2, 4, 1) AS R204, SUBSTRING(Rac2, 5, 1) AS R205, SUBSTRING(Rac2, 6, 1) AS R206, SUBSTRING(Rac2, 7, 1) AS R207, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(Rac2, 8, 1) AS R208, SUBSTRING(Rac2, 9, 1) AS R209, SUBSTRING(Rac2, 10, 1) AS R210, SUBSTRING(Rac2, 11, 1) AS R211, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(Rac2, 12, 1) AS R212, SUBSTRING(Rac2, 13, 1) AS R213, SUBSTRING(Rac2, 14, 1) AS R214, SUBSTRING(Rac2, 15, 1) AS R215, " & vbCrLf
    ' BPO gives 13 columns, VrstaPrihoda 6, Opcina 3, BudOrg 7 and PNB 10, each taken one
    ' character at a time from position 1. Iznos is passed whole as KM.
    myQuery = myQuery & "                      SUBSTRING(Rac2, 16, 1) AS R216, Iznos AS KM, Hitno, SUBSTRING(BPO, 1, 1) AS BPO1, SUBSTRING(BPO, 2, 1) AS BPO2, SUBSTRING(BPO, 3, 1) " & vbCrLf
    myQuery = myQuery & "                      AS BPO3, SUBSTRING(BPO, 4, 1) AS BPO4, SUBSTRING(BPO, 5, 1) AS BPO5, SUBSTRING(BPO, 6, 1) AS BPO6, SUBSTRING(BPO, 7, 1) AS BPO7, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(BPO, 8, 1) AS BPO8, SUBSTRING(BPO, 9, 1) AS BPO9, SUBSTRING(BPO, 10, 1) AS BPO10, SUBSTRING(BPO, 11, 1) AS BPO11, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(BPO, 12, 1) AS BPO12, SUBSTRING(BPO, 13, 1) AS BPO13, VrstaUplate AS VI_VRSTAU, SUBSTRING(VrstaPrihoda, 1, 1) AS VRSTAP1, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(VrstaPrihoda, 2, 1) AS VRSTAP2, SUBSTRING(VrstaPrihoda, 3, 1) AS VRSTAP3, SUBSTRING(VrstaPrihoda, 4, 1) AS VRSTAP4, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(VrstaPrihoda, 5, 1) AS VRSTAP5, SUBSTRING(VrstaPrihoda, 6, 1) AS VRSTAP6, SUBSTRING(Opcina, 1, 1) AS OPCINA1, SUBSTRING(Opcina, " & vbCrLf
    myQuery = myQuery & "                       2, 1) AS OPCINA2, SUBSTRING(Opcina, 3, 1) AS OPCINA3, SUBSTRING(BudOrg, 1, 1) AS BUORG1, SUBSTRING(BudOrg, 2, 1) AS BUORG2, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(BudOrg, 3, 1) AS BUORG3, SUBSTRING(BudOrg, 4, 1) AS BUORG4, SUBSTRING(BudOrg, 5, 1) AS BUORG5, SUBSTRING(BudOrg, 6, 1) " & vbCrLf
    myQuery = myQuery & "                      AS BUORG6, SUBSTRING(BudOrg, 7, 1) AS BUORG7, SUBSTRING(PNB, 1, 1) AS PNB1, SUBSTRING(PNB, 2, 1) AS PNB2, SUBSTRING(PNB, 3, 1) " & vbCrLf
    myQuery = myQuery & "                      AS PNB3, SUBSTRING(PNB, 4, 1) AS PNB4, SUBSTRING(PNB, 5, 1) AS PNB5, SUBSTRING(PNB, 6, 1) AS PNB6, SUBSTRING(PNB, 7, 1) AS PNB7, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(PNB, 8, 1) AS PNB8, SUBSTRING(PNB, 9, 1) AS PNB9, SUBSTRING(PNB, 10, 1) AS PNB10, SUBSTRING(dbo.fn_PopuniDatum(DAY(OdDat)), " & vbCrLf
    myQuery = myQuery & "                      1, 1) AS OD1, SUBSTRING(dbo.fn_PopuniDatum(DAY(OdDat)), 2, 1) AS OD2, SUBSTRING(dbo.fn_PopuniDatum(MONTH(OdDat)), 1, 1) AS OD3, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(dbo.fn_PopuniDatum(MONTH(OdDat)), 2, 1) AS OD4, SUBSTRING(CAST(YEAR(OdDat) AS nvarchar), 3, 1) AS OD5, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(CAST(YEAR(OdDat) AS nvarchar), 4, 1) AS OD6, SUBSTRING(dbo.fn_PopuniDatum(DAY(DoDat)), 1, 1) AS DO1, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(dbo.fn_PopuniDatum(DAY(DoDat)), 2, 1) AS DO2, SUBSTRING(dbo.fn_PopuniDatum(MONTH(DoDat)), 1, 1) AS DO3, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(dbo.fn_PopuniDatum(MONTH(DoDat)), 2, 1) AS DO4, SUBSTRING(CAST(YEAR(DoDat) AS nvarchar), 3, 1) AS DO5, " & vbCrLf
    myQuery = myQuery & "                      SUBSTRING(CAST(YEAR(DoDat) AS nvarchar), 4, 1) AS DO6, DoDat, Ide, Vrsta " & vbCrLf
    myQuery = myQuery & "FROM         dbo.tblVirmani " & vbCrLf
    ' The tab index is an Integer and is concatenated straight into the filter, so only rows saved
    ' from this tab and currently checked are printed.
    myQuery = myQuery & "WHERE     (Ide = 1) AND (Vrsta = " & TabControl1.SelectedIndex & ") " & vbCrLf

    myCommand = New SqlClient.SqlCommand(myQuery, AppGetDB())
    myCommand.CommandType = CommandType.Text

    Dim da As New SqlClient.SqlDataAdapter(myCommand)
    da.Fill(ds)
    da.Dispose()
    '***************************************************

    Dim report As DevExpress.XtraReports.UI.XtraReport = New ALVirmaniReport(ds.Tables(0).Copy)
    ' The report receives a copy of the first table, which remains valid after ds is disposed
    ' below, and ShowRibbonPreview opens it in the ribbon preview window.
    Dim printTool As New ReportPrintTool(report)
    printTool.ShowRibbonPreview()

    ds.Dispose()
  End Sub

#End Region

#Region "Save"

  ''' <summary>
  ''' Validates the editor, then inserts the record through VirmaniNew when lblCode.Text is "-1" or
  ''' updates it through VirmaniModify otherwise. It then refills the current tab's list, selects
  ''' the saved row and leaves edit mode.
  ''' </summary>
  Private Sub Save()
    Dim I As Integer
    Dim K As Integer

    Dim myQuery As String
    Dim myCommand As SqlClient.SqlCommand
    Dim myParam As SqlClient.SqlParameter
    Dim ID As Integer = 0
    Dim mySel As Integer = TabControl1.SelectedIndex

    '******************************************************************
    If MyReadOnly = True Then Exit Sub

    Dim sMsg As String = ""

    ' Each empty required field adds an MM(...) piece to sMsg, and all the pieces are shown
    ' together in one MME message before the save stops.
    If txtUplatio.Text = "" Then sMsg = sMsg & MM(lblUplatio.Text)
    If txtSvrha.Text = "" Then sMsg = sMsg & MM(lblSvrha.Text)

    If sMsg <> "" Then
      MsgBox(MME(sMsg))
      Exit Sub
    End If

    ' An empty amount is stored as zero formatted with two decimals, so the Float parameter below
    ' always receives text.
    If txtIznos.Text = "" Then txtIznos.Text = FormatNumber(0, 2)

    '******************************************************************
    'insert/update Virmani
    If lblCode.Text = "-1" Then
      myQuery = "VirmaniNew"
    Else
      myQuery = "VirmaniModify"
    End If

    myCommand = New SqlClient.SqlCommand(myQuery, AppGetDB())
    myCommand.CommandType = CommandType.StoredProcedure

    ' For a new record, @ID is an output parameter that receives the key created by VirmaniNew.
    ' Otherwise it carries the existing key taken from lblCode.
    myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
    If lblCode.Text = "-1" Then
      myParam.Direction = ParameterDirection.Output
    Else
      myParam.Value = lblCode.Text
    End If
    myCommand.Parameters.Add(myParam)

    ' Every save sets Ide to 1, so a saved row counts as checked and is included by Print2.
    myParam = New SqlClient.SqlParameter("@Ide", SqlDbType.Bit)
    myParam.Value = 1
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Uplatio", SqlDbType.NVarChar, 128)
    myParam.Value = txtUplatio.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Svrha", SqlDbType.NVarChar, 128)
    myParam.Value = txtSvrha.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Primalac", SqlDbType.NVarChar, 128)
    myParam.Value = txtPrimalac.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Mjesto", SqlDbType.NVarChar, 64)
    myParam.Value = txtMjesto.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
    ' An empty date box assigns Nothing instead of text. The same rule applies to @OdDat and
    ' @DoDat below.
    If txtDatum.Text = "" Then
      myParam.Value = Nothing
    Else
      myParam.Value = txtDatum.Text
    End If
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Rac1", SqlDbType.NVarChar, 64)
    myParam.Value = txtRac1.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Rac2", SqlDbType.NVarChar, 64)
    myParam.Value = txtRac2.Text
    myCommand.Parameters.Add(myParam)

    ' The amount is passed as text, and the provider converts it to Float when the command runs.
    myParam = New SqlClient.SqlParameter("@Iznos", SqlDbType.Float)
    myParam.Value = txtIznos.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Hitno", SqlDbType.NVarChar, 1)
    myParam.Value = txtHitno.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@BPO", SqlDbType.NVarChar, 64)
    myParam.Value = txtBPO.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@VrstaUplate", SqlDbType.NVarChar, 1)
    myParam.Value = txtVrstaUplate.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@VrstaPrihoda", SqlDbType.NVarChar, 6)
    myParam.Value = txtVrstaPrihoda.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@Opcina", SqlDbType.NVarChar, 3)
    myParam.Value = txtOpcina.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@BudOrg", SqlDbType.NVarChar, 7)
    myParam.Value = txtBO.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@PNB", SqlDbType.NVarChar, 10)
    myParam.Value = txtPNB.Text
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
    If txtOdDat.Text = "" Then
      myParam.Value = Nothing
    Else
      myParam.Value = txtOdDat.Text
    End If
    myCommand.Parameters.Add(myParam)

    myParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
    If txtDoDat.Text = "" Then
      myParam.Value = Nothing
    Else
      myParam.Value = txtDoDat.Text
    End If
    myCommand.Parameters.Add(myParam)

    ' @Vrsta takes the tab index 0 to 5. For any other index its Value is never assigned.
    myParam = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
    If mySel = 0 Then
      myParam.Value = 0
    ElseIf mySel = 1 Then
      myParam.Value = 1
    ElseIf mySel = 2 Then
      myParam.Value = 2
    ElseIf mySel = 3 Then
      myParam.Value = 3
    ElseIf mySel = 4 Then
      myParam.Value = 4
    ElseIf mySel = 5 Then
      myParam.Value = 5
    End If
    myCommand.Parameters.Add(myParam)

    myCommand.ExecuteNonQuery()

    ' The new key can only be read from @ID after ExecuteNonQuery has returned. For an update, the
    ' key is the existing lblCode value.
    If lblCode.Text = "-1" Then
      ID = myCommand.Parameters("@ID").Value
    Else
      ID = lblCode.Text
    End If

    myCommand.Dispose()


    ' lblCode.Text is not changed here, so for a new record the log line still shows "-1" and not
    ' the key just created.
    Log("Save Virman:" & lblCode.Text)

    '******************************************************************
    'refresh LV
    If mySel = 0 Then
      ' After repopulating the current tab's list, the loop selects, focuses and scrolls to the
      ' first item whose Text equals ID. If no item matches, nothing is selected.
      PopulateLV()
      For I = 0 To LV.Items.Count - 1
        If LV.Items(I).Text = ID Then
          LV.Items(I).Selected = True
          LV.Items(I).Focused = True
          LV.Items(I).EnsureVisible()
          Exit For
        End If
      Next
    ElseIf mySel = 1 Then
      PopulateLVPlace()
      For I = 0 To LVPlace.Items.Count - 1
        If LVPlace.Items(I).Text = ID Then
          LVPlace.Items(I).Selected = True
          LVPlace.Items(I).Focused = True
          LVPlace.Items(I).EnsureVisible()
          Exit For
        End If
      Next
    ElseIf mySel = 2 Then
      PopulateLVOstalo()
      For I = 0 To LVOstalo.Items.Count - 1
        If LVOstalo.Items(I).Text = ID Then
          LVOstalo.Items(I).Selected = True
          LVOstalo.Items(I).Focused = True
          LVOstalo.Items(I).EnsureVisible()
          Exit For
        End If
      Next
    ElseIf mySel = 3 Then
      PopulateLVUgovoriOD()
      For I = 0 To LVUgovoriOD.Items.Count - 1
        If LVUgovoriOD.Items(I).Text = ID Then
          LVUgovoriOD.Items(I).Selected = True
          LVUgovoriOD.Items(I).Focused = True
          LVUgovoriOD.Items(I).EnsureVisible()
          Exit For
        End If
      Next
    ElseIf mySel = 4 Then
      PopulateLVOstalo2()
      For I = 0 To LVOstalo2.Items.Count - 1
        If LVOstalo2.Items(I).Text = ID Then
          LVOstalo2.Items(I).Selected = True
          LVOstalo2.Items(I).Focused = True
          LVOstalo2.Items(I).EnsureVisible()
          Exit For
        End If
      Next
    ElseIf mySel = 5 Then
      PopulateLVOstalo3()
      For I = 0 To LVOstalo3.Items.Count - 1
        If LVOstalo3.Items(I).Text = ID Then
          LVOstalo3.Items(I).Selected = True
          LVOstalo3.Items(I).Focused = True
          LVOstalo3.Items(I).EnsureVisible()
          Exit For
        End If
      Next
    End If

    ' Sviraj("STAVKA") runs, then Lock(False) leaves the edit mode that Modify entered with
    ' Lock(True).
    Sviraj("STAVKA")
    Lock(False)

  End Sub

#End Region

End Class
