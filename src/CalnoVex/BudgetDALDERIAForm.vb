' A Windows form that lists budget rows from tblBudgetDALDERIA and lets the user add, edit and
' delete them through an edit panel. The rows are shown joined with their project short name,
' source name and category name. Load fills LV, then the project combo, then the source and
' category combos, which are filtered by the selected project. The myLoading flag stops the
' project combo's change handler from reloading the other combos during that first fill. The PNL
' visibility decides edit mode: LockFields toggles it, and the Print/Exit buttons switch to
' Save/Cancel while it is shown. myID carries the record being edited, or -1 for a new one.
Imports System.Data.SqlClient
Public Class BudgetDALDERIAForm

    ''' <summary>
    ''' Stays True until Load has filled all four controls, so the SelectedIndex set inside
    ''' PopulateCBOProjects does not trigger an early reload of sources and categories.
    ''' </summary>
    Private myLoading As Boolean = True
    ''' <summary>
    ''' Key of the row in the edit panel: -1 after cmdNew (Save inserts), otherwise the ID read from
    ''' LV by LoadFields (Save updates).
    ''' </summary>
    Private myID As Integer = 0

    Private Sub BudgetDALDERIAForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myLoading = True
        PopulateLV()
        ' Projects must be filled before sources and categories, because both queries read
        ' cboProject.SelectedItem.ID.
        PopulateCBOProjects()
        PopulateCBOSources()
        PopulateCBOCategories()
        myLoading = False
    End Sub

    Private Sub PopulateLV()
        Dim mySQL As String = ""
        Dim myLI As ListViewItem
        Dim myCMD As SqlCommand
        Dim myDR As SqlDataReader

        ' Inner joins list only budget rows whose ProjectID, SourceID and CategoryID all match
        ' rows in the three lookup tables. The ordering groups rows by project, then source, then
        ' category, then date.
        mySQL = "SELECT tblBudgetDALDERIA.ID, tblProjects.ProjectShortName, tblIzvori.IzvorNazivEng, tblTroskoviGrupe.TrosakGrupaEng, tblBudgetDALDERIA.Datum, tblBudgetDALDERIA.Iznos " & vbCrLf
        mySQL &= " FROM tblBudgetDALDERIA INNER JOIN " & vbCrLf
        mySQL &= " tblProjects ON tblBudgetDALDERIA.ProjectID = tblProjects.ProjectID INNER JOIN " & vbCrLf
        mySQL &= " tblIzvori ON tblBudgetDALDERIA.SourceID = tblIzvori.IzvorID INNER JOIN " & vbCrLf
        mySQL &= " tblTroskoviGrupe ON tblBudgetDALDERIA.CategoryID = tblTroskoviGrupe.TrosakGrupaID " & vbCrLf
        mySQL &= " ORDER BY tblProjects.ProjectShortName, tblIzvori.IzvorNazivEng, tblTroskoviGrupe.TrosakGrupaEng, tblBudgetDALDERIA.Datum " & vbCrLf
        myCMD = New SqlCommand(mySQL, AppGetDB)
        myCMD.CommandType = CommandType.Text
        myDR = myCMD.ExecuteReader
        myCMD.Dispose()

        Me.LV.Items.Clear()
        'kada pronadje ove uslove dodaj slog u listview 
        Do While myDR.Read = True
            myLI = New ListViewItem
            ' The row ID goes into the item text; LoadFields and Delete read it back from there to
            ' find the database row.
            myLI.Text = CStr(myDR("ID"))
            myLI.SubItems.Add(NullToPrazno(myDR("ProjectShortName")))
            myLI.SubItems.Add(NullToPrazno(myDR("IzvorNazivEng")))
            myLI.SubItems.Add(NullToPrazno(myDR("TrosakGrupaEng")))
            myLI.SubItems.Add(NullToPrazno(myDR("Datum")))
            ' The amount is shown with two decimals. For example, a stored 1234.5 is shown with
            ' two decimal places in the current culture's number format.
            myLI.SubItems.Add(FormatNumber(NullToNula(myDR("Iznos")), 2))
            Me.LV.Items.Add(myLI)
            myLI = Nothing
        Loop
        myDR.Close()

        ' Selecting the first row gives Enter and the Modify button a target right after a reload,
        ' including after Save and Delete.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
        End If
    End Sub

    Private Sub PopulateCBOProjects()
        Me.cboProject.Items.Clear()
        Dim myProject As clsComboHolder
        Dim myCMD As New SqlCommand("ProjectsFilter", AppGetDB)
        Dim myDR As SqlDataReader

        myCMD.CommandType = CommandType.StoredProcedure

        ' The project list is filtered by the stored procedure using the current user's ID from
        ' gUserID.
        Dim myParamUserID As New SqlParameter("@UserID", SqlDbType.Int)
        myParamUserID.Value = gUserID
        myCMD.Parameters.Add(myParamUserID)

        myDR = myCMD.ExecuteReader
        myCMD.Dispose()

        Do While myDR.Read
            myProject = New clsComboHolder
            myProject.ID = CStr(myDR("ProjectID"))
            myProject.Naziv = NullToPrazno(myDR("ProjectShortName"))
            myProject.Naziv2 = NullToPrazno(myDR("ProjectLongNameEng"))
            Me.cboProject.Items.Add(myProject)
        Loop
        myDR.Close()

        ' This selection fires cboProject_SelectedIndexChanged, but during Load myLoading is still
        ' True, so the dependent combos are filled by Load itself.
        Me.cboProject.SelectedIndex = 0

    End Sub

    Private Sub PopulateCBOSources()
        Me.cboSource.Items.Clear()
        Dim mySource As clsComboHolder
        Dim mySQL As String = ""
        Dim myCMD As SqlCommand
        Dim myDR As SqlDataReader

        mySQL = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@ProjectID"

        myCMD = New SqlCommand(mySQL, AppGetDB)
        myCMD.CommandType = CommandType.Text
        ' Only sources belonging to the currently selected project are offered.
        myCMD.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        myDR = myCMD.ExecuteReader
        myCMD.Dispose()

        Do While myDR.Read = True
            mySource = New clsComboHolder
            mySource.ID = CStr(myDR("IzvorID"))
            ' Naziv2 holds the source's ProjectID as text rather than a second name.
            mySource.Naziv2 = CStr(myDR("ProjectID"))
            mySource.Naziv = NullToPrazno(myDR("IzvorNazivEng"))

            Me.cboSource.Items.Add(mySource)
        Loop
        myDR.Close()

        ' With no sources for the project, setting index 0 throws. The exception is swallowed,
        ' leaving no selection, which Save then rejects.
        Try
            Me.cboSource.SelectedIndex = 0
        Catch

        End Try

    End Sub

    Private Sub PopulateCBOCategories()
        Me.cboCategory.Items.Clear()
        Dim myCategor As clsComboHolder
        Dim mySQL As String = ""
        Dim myCMD As SqlCommand
        Dim myDR As SqlDataReader

        mySQL = "SELECT * FROM dbo.tblTroskoviGrupe WHERE ProjectID=@ProjectID"

        myCMD = New SqlCommand(mySQL, AppGetDB)
        myCMD.CommandType = CommandType.Text
        myCMD.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        myDR = myCMD.ExecuteReader
        myCMD.Dispose()

        Do While myDR.Read = True
            myCategor = New clsComboHolder
            myCategor.ID = CStr(myDR("TrosakGrupaID"))
            ' Both Naziv and Naziv2 get the same category name.
            myCategor.Naziv2 = NullToPrazno(myDR("TrosakGrupaEng"))
            myCategor.Naziv = NullToPrazno(myDR("TrosakGrupaEng"))

            Me.cboCategory.Items.Add(myCategor)
        Loop
        myDR.Close()

        Try
            Me.cboCategory.SelectedIndex = 0
        Catch

        End Try

    End Sub

    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged

        ' After Load, each project change reloads the sources and categories, so their previous
        ' selections are discarded.
        If myLoading = False Then
            PopulateCBOSources()
            PopulateCBOCategories()
        End If

    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        'ako je nesto markirano
        If Me.LV.SelectedItems.Count <> 0 Then
            Modify()
        End If
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        'ako je nesto markirano
        If Me.LV.SelectedItems.Count <> 0 Then
            ' Enter edits and Delete removes the selected row; other keys are ignored.
            If e.KeyCode = Keys.Enter Then
                Modify()
            ElseIf e.KeyCode = Keys.Delete Then
                Delete()
            End If
        End If

    End Sub

    Private Sub ClearFields()

        ' Setting the project fires SelectedIndexChanged, which reloads sources and categories for
        ' that project before their indices are set. If a list is empty, the exception skips the
        ' remaining combo settings.
        Try
            Me.txtDatum.Text = ""
            ' The amount field is reset to zero formatted with two decimals, and the date field is
            ' left empty, so Save will refuse the record until a date is typed.
            Me.txtIznos.Text = FormatNumber(0, 2)
            Me.cboProject.SelectedIndex = 0
            Me.cboSource.SelectedIndex = 0
            Me.cboCategory.SelectedIndex = 0
        Catch

        End Try

    End Sub

    Private Sub LockFields(ByVal ulaz As Boolean)

        If ulaz = True Then
            ' Edit mode places PNL at (12, 12) and hides LV, PB and the list buttons. cmdPrint and
            ' cmdExit are relabelled, and their click handlers branch on PNL.Visible to match.
            Me.PNL.Location = New System.Drawing.Point(12, 12)
            Me.PNL.Visible = True
            Me.LV.Visible = False
            Me.PB.Visible = False
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDel.Visible = False
            Me.cmdPrint.Text = "Save"
            Me.cmdExit.Text = "Cancel"
        Else
            Me.PNL.Visible = False
            Me.LV.Visible = True
            Me.PB.Visible = True
            Me.cmdNew.Visible = True
            Me.cmdModify.Visible = True
            Me.cmdDel.Visible = True
            Me.cmdPrint.Text = "Print"
            Me.cmdExit.Text = "Exit"
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' The -1 marker makes Save issue the INSERT branch.
        myID = -1
        ClearFields()
        LockFields(True)
        Me.cboProject.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode, matching the caption set by
        ' LockFields.
        If Me.PNL.Visible = True Then
            Save()
        Else
            Print()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Cancel leaves edit mode without saving; the list is not reloaded, since nothing changed.
        If Me.PNL.Visible = True Then
            LockFields(False)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub LoadFields()
        'da li je nesto markirano
        If LV.SelectedItems.Count <> 0 Then
            Try
                myID = CInt(Me.LV.SelectedItems(0).Text)
                Dim mySQL As String = ""
                Dim myI As Integer = 0
                Dim myJ As Integer = 0
                ' The ID comes from CInt of the item text, so a non-numeric text fails here and is
                ' caught below.
                mySQL = "SELECT * FROM tblBudgetDALDERIA WHERE ID=" & myID
                Dim myCMD As New SqlCommand(mySQL, AppGetDB)
                myCMD.CommandType = CommandType.Text
                Dim myDT As New DataTable
                Dim myDA As New SqlDataAdapter(myCMD)
                myDA.Fill(myDT)
                myDA.Dispose()
                myCMD.Dispose()
                For myJ = 0 To myDT.Rows.Count - 1
                    'trazim u combou odgovarajucu vrijednost
                    For myI = 0 To Me.cboProject.Items.Count - 1
                        ' IDs are held as strings and compared with the column value under late
                        ' binding. If no item matches, the selection set by ClearFields stays.
                        If Me.cboProject.Items(myI).ID = myDT.Rows(myJ).Item("ProjectID") Then
                            Me.cboProject.SelectedIndex = myI
                            'izlazim iz petlje ako sam nasao odgovarajuci item nove vrijednosti u liniju
                            Exit For
                        End If
                    Next
                    For myI = 0 To Me.cboSource.Items.Count - 1
                        If Me.cboSource.Items(myI).ID = myDT.Rows(myJ).Item("SourceID") Then
                            Me.cboSource.SelectedIndex = myI
                            Exit For
                        End If
                    Next
                    For myI = 0 To Me.cboCategory.Items.Count - 1
                        If Me.cboCategory.Items(myI).ID = myDT.Rows(myJ).Item("CategoryID") Then
                            Me.cboCategory.SelectedIndex = myI
                            Exit For
                        End If
                    Next
                    ' The date is only written when the column is non-empty, so an empty date
                    ' leaves the field blank from ClearFields.
                    If NullToPrazno(myDT.Rows(myJ).Item("Datum")) <> "" Then
                        Me.txtDatum.Text = FormatDateTime(myDT.Rows(myJ).Item("Datum"), DateFormat.ShortDate)
                    End If
                    Me.txtIznos.Text = FormatNumber(NullToNula(myDT.Rows(myJ).Item("Iznos")), 2)

                Next
                myDT.Dispose()

            Catch ex As Exception
                ' On any failure the full exception text is shown. Fields already set before the
                ' failure keep their values, and Modify still opens the panel.
                MsgBox(ex.ToString)
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub Modify()
        'da li je nesto markirano
        If Me.LV.SelectedItems.Count <> 0 Then
            ' Clearing first gives every field a default, so anything LoadFields cannot match or
            ' read stays at that default rather than at values from an earlier edit.
            ClearFields()
            LoadFields()
            LockFields(True)
            Me.cboProject.Focus()
        End If
    End Sub

    Private Sub Delete()
        'da li je nesto markirano
        If Me.LV.SelectedItems.Count <> 0 Then
            ' The confirmation text joins project, source and category from the selected row. For
            ' example, "P1", "Grant", "Travel" gives "P1/ Grant / Travel".
            Dim myString As String = LV.SelectedItems(0).SubItems(1).Text & "/ " & LV.SelectedItems(0).SubItems(2).Text & " / " & LV.SelectedItems(0).SubItems(3).Text
            ShowYesNo(LoadRes(58), myString, LoadRes(17))
            ' Only a non-zero gYesNo, set by ShowYesNo, proceeds with the delete.
            If gYesNo <> 0 Then
                Dim mySQL As String = ""
                Dim myCMD As SqlCommand

                mySQL = "DELETE FROM dbo.tblBudgetDALDERIA WHERE ID=@ID"
                myCMD = New SqlCommand(mySQL, AppGetDB)
                myCMD.CommandType = CommandType.Text
                ' The key is passed as the item text held in LV.
                myCMD.Parameters.AddWithValue("@ID", Me.LV.SelectedItems(0).Text)
                myCMD.ExecuteNonQuery()
                myCMD.Dispose()
                'repopuliraj LV
                PopulateLV()
            End If
        End If
    End Sub

    Private Sub Print()

        MsgBox("Under Construction")

    End Sub

    Private Sub Save()
        Dim mySQL As String = ""
        Dim myParam As SqlParameter
        Dim myCMD As SqlCommand

        ' The date must be non-empty; its format is checked only when the text is converted for
        ' the SmallDateTime parameter at execution.
        If txtDatum.Text = "" Then
            MsgBox("Niste upisali datum ")
            Exit Sub
        End If

        If Me.cboSource.SelectedItem Is Nothing OrElse Me.cboCategory.SelectedItem Is Nothing Then
            MsgBox("Niste odabrali izvor ili kategoriju ")
            Exit Sub
        End If

        ' An empty amount is replaced by a zero formatted with two decimals before it is sent.
        If Me.txtIznos.Text = "" Then
            Me.txtIznos.Text = FormatNumber(0, 2)
        End If

        If myID = -1 Then
            mySQL = "INSERT INTO tblBudgetDALDERIA (ProjectID, SourceID, CategoryID, Datum, Iznos) "
            mySQL &= " VALUES (@ProjectID, @SourceID, @CategoryID, @Datum, @Iznos) "
            ' The INSERT batch assigns the new identity to @ID, which is declared as an output
            ' parameter below for this case.
            mySQL &= " SELECT @ID=@@IDENTITY "
        Else
            mySQL = "UPDATE tblBudgetDALDERIA SET ProjectID=@ProjectID, SourceID=@SourceID, CategoryID=@CategoryID, Datum=@Datum, Iznos=@Iznos "
            mySQL &= " WHERE ID=@ID "
        End If

        myCMD = New SqlCommand(mySQL, AppGetDB)
        myCMD.CommandType = CommandType.Text

        myParam = New SqlParameter("@ID", SqlDbType.Int)
        ' For an insert @ID receives a value from the batch; for an update it supplies the key in
        ' the WHERE clause.
        If myID = -1 Then
            myParam.Direction = ParameterDirection.Output
        Else
            myParam.Value = myID
        End If
        myCMD.Parameters.Add(myParam)

        myParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        myParam.Value = Me.cboProject.SelectedItem.ID
        myCMD.Parameters.Add(myParam)

        myParam = New SqlParameter("@SourceID", SqlDbType.Int)
        myParam.Value = Me.cboSource.SelectedItem.ID
        myCMD.Parameters.Add(myParam)

        myParam = New SqlParameter("@CategoryID", SqlDbType.Int)
        myParam.Value = Me.cboCategory.SelectedItem.ID
        myCMD.Parameters.Add(myParam)

        myParam = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The date and amount are passed as text and converted to the parameter types when the
        ' command runs. Text that cannot be converted raises an error at ExecuteNonQuery.
        myParam.Value = Me.txtDatum.Text
        myCMD.Parameters.Add(myParam)

        myParam = New SqlParameter("@Iznos", SqlDbType.Decimal)
        myParam.Value = Me.txtIznos.Text
        myCMD.Parameters.Add(myParam)

        myCMD.ExecuteNonQuery()
        myCMD.Dispose()

        ' After a successful write the form returns to list mode and reloads LV, which reselects
        ' its first row.
        LockFields(False)
        PopulateLV()
        Me.LV.Focus()

    End Sub
End Class
