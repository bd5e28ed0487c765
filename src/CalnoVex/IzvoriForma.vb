' Shows the projects returned for the current user in LV and, for the selected project, the rows
' of tblIzvori in LVStavke, edited through panel PN. Lock switches between browsing and the edit
' panel. While PN is visible, cmdPrint saves and cmdExit returns to browsing. New and Modify both
' open the panel, and lblCode holds "-1" for a new row or the row's IzvorID. Save uses lblCode to
' choose INSERT or UPDATE, reloads LVStavke, reselects the saved row and runs the DYNAMIC_
' routines. Delete first checks tblGkMaster for references and asks for confirmation.
Imports System.Runtime
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Public Class IzvoriForma

    ''' <summary>
    ''' Set by UserRights when CurrentUser.SA is 1. Delete and Modify return early while it is True,
    ''' so double-click, Enter and the Delete key do nothing either.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Stays True until Load finishes, so LV_SelectedIndexChanged ignores the first-row selection
    ''' that PopulateLV makes. Load then calls PopulateLVStavke itself.
    ''' </summary>
    Dim myLoading As Boolean = True

#Region "Standard Forma Stuff"
    ''' <summary>
    ''' UserRights runs after Lock(False), so its hiding of the edit buttons is not undone here.
    ''' PopulateLV must come before PopulateLVStavke, which reads LV's selection.
    ''' </summary>
    Private Sub UsersForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myLoading = True
        Lock(False)
        Resursi()
        UserRights()
        PopulateCBOValuta()
        PopulateLV()
        PopulateLVStavke()
        myLoading = False
    End Sub 'UsersForm_Load

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(277, Me)
        End If

    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(28, -1)

        ' Esc goes through cmdExit_Click, which closes the edit panel when it is open and closes
        ' the form otherwise.
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblIzvorNazivEng.Text = LoadRes(71, -1) & " English:"
        lblIzvorNazivLoc.Text = LoadRes(71, -1) & " Local:"
        lblFond.Text = "Fond:"
        lblOrgValuta.Text = LoadRes(946, -1) & ":"

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)

        ColumnHeader3.Text = LoadRes(118, -1)
        ColumnHeader4.Text = LoadRes(71, -1) & " English"
        ColumnHeader5.Text = LoadRes(71, -1) & " Local"


    End Sub

    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdDelete.Visible = False
            cmdModify.Visible = False
            cmdNew.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        ' ProjectsFilter receives the current user's ID. Each item's text is ProjectID and
        ' SubItems(1) is the short name, which LoadFields and cmdNew_Click copy into lblProject.
        Dim Com As New SqlCommand("ProjectsFilter", AppGetDB)
        Com.CommandType = CommandType.StoredProcedure

        Dim paramOrgJedinicaID As New SqlParameter("@UserID", SqlDbType.Int)
        paramOrgJedinicaID.Value = CurrentUser.UserID
        Com.Parameters.Add(paramOrgJedinicaID)

        Dim myReader As SqlDataReader = Com.ExecuteReader
        Dim Red As ListViewItem
        LV.Items.Clear()
        While myReader.Read()
            Red = New ListViewItem
            Red.Text = myReader.Item("ProjectID")
            Red.SubItems.Add(NullToPrazno(myReader.Item("ProjectShortName")))

            LV.Items.Add(Red)
        End While
        myReader.Close()
        Com.Dispose()

        ' Outside Load this selection raises LV_SelectedIndexChanged, which refreshes LVStavke.
        ' This is how the rows list follows PopulateLV after a Delete.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

    End Sub

    Private Sub PopulateLVStavke()
        Dim ProjectID As Integer
        ' With no selected project the rows list is emptied. Otherwise ProjectID comes from the
        ' item text written by PopulateLV.
        If LV.SelectedItems.Count = 0 Then
            LVStavke.Items.Clear()
            Return
        Else
            ProjectID = CInt(LV.SelectedItems(0).Text)
        End If
        ' Item text is IzvorID, SubItems(1) the English name and SubItems(2) the local name.
        ' Delete shows and logs SubItems(1).
        Dim SQLcmd As String = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@ProjectID"
        Dim Com As New SqlCommand(SQLcmd, AppGetDB)
        Com.CommandType = CommandType.Text

        Dim MyParam As New SqlParameter("@ProjectID", SqlDbType.Int)
        MyParam.Value = ProjectID
        Com.Parameters.Add(MyParam)

        Dim MyReader As SqlDataReader = Com.ExecuteReader
        Dim Red As ListViewItem
        LVStavke.Items.Clear()
        While MyReader.Read()
            Red = New ListViewItem
            Red.Text = MyReader.Item("IzvorID")
            Red.SubItems.Add(NullToPrazno(MyReader.Item("IzvorNazivEng")))
            Red.SubItems.Add(NullToPrazno(MyReader.Item("IzvorNazivLoc")))

            LVStavke.Items.Add(Red)
        End While
        MyReader.Close()
        Com.Dispose()

        If LVStavke.Items.Count > 0 Then
            LVStavke.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Both ID and Naziv get ValutaID, so the combo shows the same value that LoadFields matches
    ''' against and Save writes. An empty table gives Vel = -1 and the loop adds nothing.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        cboValuta.Items.Clear()

        Dim i, Vel As Short
        Dim Tabela As DataTable
        Dim ComboItems As clsComboHolder
        Tabela = New DataTable
        Tabela = GetValute()
        Vel = Tabela.Rows.Count - 1
        For i = 0 To Vel
            ComboItems = New clsComboHolder
            ComboItems.ID = Tabela.Rows(i).Item("ValutaID")
            ComboItems.Naziv = Tabela.Rows(i).Item("ValutaID")
            cboValuta.Items.Add(ComboItems)
        Next i
        Tabela.Dispose()

        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' PN.Visible is the form's mode flag, read by cmdPrint_Click and cmdExit_Click. True hides
    ''' both lists and the edit buttons, places PN at 12,12 and relabels print and exit with
    ''' resources 55 and 45. False reverses this and restores the labels 44 and 22 used in Resursi.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            LVStavke.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            LVStavke.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

#End Region

    Private Sub ClearFields()
        txtIzvorNazivEng.Text = ""
        txtIzvorNazivLoc.Text = ""
        txtFond.Text = ""
        ' Leaving no currency selected makes Save write an empty string for Valuta.
        cboValuta.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Fills the panel from the row whose IzvorID is the selected item's text. lblCode gets that
    ''' ID, which later makes Save run an UPDATE. If no combo item's ID equals the Valuta column,
    ''' the combo stays at -1 from ClearFields.
    ''' </summary>
    Private Sub LoadFields()
        Dim i As Integer
        Dim SQLcmd As String
        Dim Com As SqlCommand
        Dim MyReader As SqlDataReader
        Dim MyParam As SqlParameter

        ClearFields()

        If LVStavke.SelectedItems.Count = 0 Then
            Return
        End If

        SQLcmd = "SELECT * FROM tblIzvori WHERE IzvorID=@IzvorID"
        Com = New SqlCommand(SQLcmd, AppGetDB)
        Com.CommandType = CommandType.Text

        MyParam = New SqlParameter("@IzvorID", SqlDbType.Int)
        MyParam.Value = LVStavke.SelectedItems(0).Text
        Com.Parameters.Add(MyParam)

        MyReader = Com.ExecuteReader
        While MyReader.Read()
            lblCode.Text = MyReader.Item("IzvorID")
            txtIzvorNazivEng.Text = NullToPrazno(MyReader.Item("IzvorNazivEng"))
            txtIzvorNazivLoc.Text = NullToPrazno(MyReader.Item("IzvorNazivLoc"))
            txtFond.Text = NullToPrazno(MyReader.Item("FOND"))
            For i = 0 To cboValuta.Items.Count - 1
                If cboValuta.Items(i).ID = NullToPrazno(MyReader.Item("Valuta")) Then
                    cboValuta.SelectedIndex = i
                    Exit For
                End If
            Next i

        End While
        MyReader.Close()
        Com.Dispose()
        lblProject.Text = LV.SelectedItems(0).SubItems(1).Text
    End Sub

#Region "Command Buttons Actions"
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closing the panel discards its edits without touching the database or the lists.
        If PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' A project must be selected because Save takes ProjectID from LV.SelectedItems(0).
        If LV.SelectedItems.Count = 0 Then
            Return
        End If

        ' Unregistered: with 0 or 1 existing rows a new one is allowed, but with 2 the count is
        ' above 1 and message 196 is shown. So this form adds at most two rows per project.
        If gRegistrovanaApp = False Then
            If LVStavke.Items.Count > 1 Then
                MsgBox(LoadRes(196, -1))
                Return
            End If
        End If

        ClearFields()
        Lock(True)
        ' Save compares lblCode with the exact string "-1" in three places to pick INSERT, the
        ' output parameter and the returned ID.
        lblCode.Text = "-1"   '-1 je new
        lblProject.Text = LV.SelectedItems(0).SubItems(1).Text
        txtIzvorNazivEng.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' One button, two roles: print while browsing, save while the panel is shown.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

#End Region

    Private Sub LVStavke_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVStavke.DoubleClick
        If LVStavke.SelectedItems.Count = 0 Then
            Return
        End If
        Modify()
    End Sub

    Private Sub LVStavke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVStavke.KeyDown
        If LVStavke.SelectedItems.Count = 0 Then
            Return
        End If

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub LV_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.SelectedIndexChanged
        If myLoading Then Return
        If LV.SelectedItems.Count > 0 Then
            PopulateLVStavke()
        End If
    End Sub

#Region "Database Actions"

    Private Sub Save()
        Dim SQLCmd As String = ""
        Dim myReturn As Integer
        Dim i As Integer
        Dim MyCom As SqlCommand
        Dim MyParam As SqlParameter

        Dim TekstGreska As String = ""
        ' MM appends one entry per empty name field and MME wraps the collected text. Nothing is
        ' written unless both names are filled.
        If txtIzvorNazivEng.Text = "" Then TekstGreska = TekstGreska & MM(lblIzvorNazivEng.Text)
        If txtIzvorNazivLoc.Text = "" Then TekstGreska = TekstGreska & MM(lblIzvorNazivLoc.Text)

        If TekstGreska <> "" Then
            MsgBox(MME(TekstGreska))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then

            'ja sam ista idea kao za evidencija produzetka na gorivima, 
            'no preskacem sve to zajedno i jednostavno radim ubacivanje i uzimanje ID-ja jer mi ne triba bilo sta 
            'u stilu vracanja ID-ja, cim ista ne kontroliram nego samo pisem i ne moze niko vratit nazad
            'a probao sam

            SQLCmd = "INSERT INTO dbo.tblIzvori " & vbCrLf
            SQLCmd = SQLCmd & " (ProjectID, IzvorNazivEng, IzvorNazivLoc, FOND, Valuta) " & vbCrLf
            SQLCmd = SQLCmd & " VALUES (@ProjectID, @IzvorNazivEng, @IzvorNazivLoc, @FOND,@Valuta) " & vbCrLf
            ' The same batch returns the new identity through the output parameter @IzvorID, which
            ' is read after ExecuteNonQuery.
            SQLCmd = SQLCmd & " SELECT @IzvorID=@@IDENTITY "
        Else
            SQLCmd = "UPDATE dbo.tblIzvori " & vbCrLf
            SQLCmd = SQLCmd & " SET ProjectID = @ProjectID, IzvorNazivEng = @IzvorNazivEng, IzvorNazivLoc = @IzvorNazivLoc, FOND = @FOND, Valuta=@Valuta " & vbCrLf
            SQLCmd = SQLCmd & " WHERE (IzvorID = @IzvorID) " & vbCrLf
        End If

        MyCom = New SqlCommand(SQLCmd, AppGetDB)
        MyCom.CommandType = CommandType.Text

        ' One @IzvorID parameter serves both statements: output for INSERT, input holding lblCode
        ' for UPDATE.
        MyParam = New SqlParameter("@IzvorID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            MyParam.Direction = ParameterDirection.Output
        Else
            MyParam.Value = lblCode.Text
        End If
        MyCom.Parameters.Add(MyParam)

        MyParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' UPDATE also rewrites ProjectID from the current LV selection. The list is hidden while
        ' editing, so this is the project selected when the panel opened.
        MyParam.Value = LV.SelectedItems(0).Text
        MyCom.Parameters.Add(MyParam)

        MyParam = New SqlParameter("@IzvorNazivEng", SqlDbType.NVarChar, 64)
        MyParam.Value = txtIzvorNazivEng.Text
        MyCom.Parameters.Add(MyParam)

        MyParam = New SqlParameter("@IzvorNazivLoc", SqlDbType.NVarChar, 64)
        MyParam.Value = txtIzvorNazivLoc.Text
        MyCom.Parameters.Add(MyParam)

        MyParam = New SqlParameter("@FOND", SqlDbType.NVarChar, 2)
        MyParam.Value = txtFond.Text
        MyCom.Parameters.Add(MyParam)

        MyParam = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        If cboValuta.SelectedIndex = -1 Then
            MyParam.Value = ""
        Else
            MyParam.Value = cboValuta.SelectedItem.ID
        End If
        MyCom.Parameters.Add(MyParam)

        MyCom.ExecuteNonQuery()
        ' myReturn is the new identity or the edited row's ID. It is used only to find and
        ' reselect that row after PopulateLVStavke reloads the list.
        If lblCode.Text = "-1" Then ' new
            myReturn = MyCom.Parameters("@IzvorID").Value
        Else
            myReturn = CInt(lblCode.Text)  ' ni vundi majke da uzimam originalni vec uzimam novi bez obzira sto u principu mogu uzeti bilo koji od ovo dvoje
        End If
        MyCom.Dispose()
        ' For a new row lblCode.Text is still "-1" here, so the log line carries -1 rather than
        ' the new ID.
        Log("Save Source:" & lblCode.Text & "-" & txtIzvorNazivEng.Text)

        PopulateLVStavke()
        For i = 0 To LVStavke.Items.Count - 1
            If LVStavke.Items(i).Text = myReturn Then
                LVStavke.Items(i).Selected = True
                LVStavke.Items(i).Focused = True
                LVStavke.Items(i).EnsureVisible()
                Exit For
            End If
        Next i

        ' These three routines run after every save, in this order, before the panel closes.
        DYNAMIC_TENDERI_POSTO()

        DYNAMIC_BUDGET_IZVORI()

        DYNAMIC_OBRJED_IZVORI()

        Sviraj("STAVKA")
        Lock(False)

    End Sub

    Private Sub Delete()

        If LVStavke.SelectedItems.Count = 0 Then
            Return
        End If
        If MyReadOnly Then Return

        Dim SqlCmd As String
        Dim MyCom As SqlCommand
        Dim MyParam As SqlParameter
        Dim TekstGreska As String

        TekstGreska = ""
        'Kao referencijalni integritet
        If ProvjeraBrisanja("dbo.tblGkMaster", "IzvorID", LVStavke.SelectedItems(0).Text) = False Then
            TekstGreska = TekstGreska & " - tblGkMaster" & vbCrLf
        End If
        If TekstGreska <> "" Then
            TekstGreska = LoadRes(263, -1) & ":" & vbCrLf & TekstGreska & vbCrLf & LoadRes(264, -1)
            WarningMessage(TekstGreska)
            Exit Sub
        End If

        ShowYesNo(LoadRes(58, -1), LVStavke.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        ' ShowYesNo reports through gYesNo, where 0 means the user declined.
        If gYesNo = 0 Then Exit Sub

        SqlCmd = "DELETE FROM dbo.tblIzvori WHERE IzvorID=@IzvorID"

        MyCom = New SqlCommand(SqlCmd, AppGetDB)
        MyCom.CommandType = CommandType.Text
        MyParam = New SqlParameter("@IzvorID", SqlDbType.Int)
        MyParam.Value = LVStavke.SelectedItems(0).Text
        MyCom.Parameters.Add(MyParam)
        MyCom.ExecuteNonQuery()
        MyCom.Dispose()

        ' Logged before PopulateLV because the reload replaces the selected items read here. The
        ' reload then selects the first project again and refreshes LVStavke through the selection
        ' event.
        Log("Delete Source:" & LVStavke.SelectedItems(0).Text & "-" & LVStavke.SelectedItems(0).SubItems(1).Text)
        PopulateLV()

    End Sub

    Private Sub Modify()
        If LVStavke.SelectedItems.Count = 0 Then
            Return
        End If

        If MyReadOnly Then Return

        ' Opens the panel with the selected row loaded, so lblCode holds a real ID and Save
        ' updates rather than inserts.
        Lock(True)
        LoadFields()
        txtIzvorNazivEng.Focus()
    End Sub

    Private Sub Print()
        Dim SqlCmd As String
        Dim MyCom As SqlCommand
        Dim MySet As New DataSet

        ' IzvoriReport is called with no parameters, so the report does not depend on the selected
        ' project. The filled DataSet is passed to OpenReport under the same report name.
        SqlCmd = "IzvoriReport"
        MyCom = New SqlCommand(SqlCmd, AppGetDB)
        MyCom.CommandType = CommandType.StoredProcedure
        Dim MyAdapter As New SqlDataAdapter(MyCom)
        MyAdapter.Fill(MySet)
        MyCom.Dispose()
        MyAdapter.Dispose()

        Cursor.Current = Cursors.WaitCursor
        OpenReport("IzvoriReport", MySet, "", "", "", "", "", "", "", "", "", "", "")
        MySet.Dispose()
    End Sub

#End Region

End Class
