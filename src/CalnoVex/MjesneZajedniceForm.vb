' Maintains the local-community records of tblMjesneZajednice through a three-level TreeView of
' regions, towns and communities, a ListView whose contents depend on the selected tree level, and
' an edit panel shown in place of the list. On load the form sets captions, applies user rights,
' fills the town combo and builds the tree. Each later tree selection is routed through Nivo to
' one of three list fillers. New and Modify switch the form into edit mode with Lock(True), after
' which the Print and Exit buttons act as save and cancel. Save and Delete write through commands
' on AppGetDB and then rebuild the tree with PopulateTV, which uses MyNemojPopulate to keep
' selection events from refilling the list mid-rebuild.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing


Public Class MjesneZajedniceForm
    ''' <summary>
    ''' Set by UserRights when the current user's SA is 1. While it is True, Modify, Save and Delete
    ''' each return early, whatever buttons happen to be visible.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' True only while PopulateTV rebuilds the tree. TV_AfterSelect returns immediately while it is
    ''' set, so selection changes during the rebuild do not reload LV.
    ''' </summary>
    Dim MyNemojPopulate As Boolean = False


    ''' <summary>
    ''' The order matters: captions first, then rights, then the combo that LoadFields matches
    ''' against, then the tree whose selected node PopulateLV_Opcine reads.
    ''' </summary>
    Private Sub MjesneZajedniceForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Resursi()
        Call UserRights()
        '---------------------
        Call PopulateCBOGrad()
        Call PopulateTV()
        ' PopulateTV leaves the first region selected when any region exists, so this lists that
        ' region's towns. With an empty tree it just clears LV.
        Call PopulateLV_Opcine()
    End Sub


    ''' <summary>
    ''' All captions come from LoadRes by number. The same numbers are reused later, e.g. 71 and 596
    ''' for the list headers in PopulateLV_MZ, and 44 and 22 when Lock(False) restores the button
    ''' texts.
    ''' </summary>
    Private Sub Resursi()
        '****************************************************
        '   Sets the resources for the form
        '****************************************************

        Text = LoadRes(594, -1)
        ' Binding CancelButton sends the Esc key to cmdExit_Click, which either cancels an open
        ' edit or closes the form.
        CancelButton = cmdExit

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(71, -1)
        ColumnHeader3.Text = LoadRes(596, -1)

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        '------------------

        lblGrad.Text = LoadRes(401, -1) & ":"
        lblNaziv.Text = LoadRes(71, -1) & ":"
        lblPovrsina.Text = LoadRes(597, -1) & ":"
        lblBrojStanovnika.Text = LoadRes(598, -1) & ":"
        lblNadmorskaVisina.Text = LoadRes(599, -1) & ":"
        lblRijeke.Text = LoadRes(600, -1) & ":"
        lblPlanine.Text = LoadRes(601, -1) & ":"
        lblIstSpomenici.Text = LoadRes(602, -1) & ":"
        lblPrivObjekti.Text = LoadRes(603, -1) & ":"
        lblStokaKrupna.Text = LoadRes(604, -1) & ":"
        lblStokaSitna.Text = LoadRes(605, -1) & ":"
        lblKontakt.Text = LoadRes(596, -1) & ":"
        lblNaselja.Text = LoadRes(606, -1) & ":"
        lblPotrebe.Text = LoadRes(607, -1) & ":"

    End Sub

    ''' <summary>
    ''' An SA value of 1 marks a read-only user. Any other value leaves every editing button visible
    ''' and MyReadOnly False.
    ''' </summary>
    Private Sub UserRights()
        '=========================================================
        'Ako je samo READ-ONLY
        'Dissable sve sto narusava podatke
        '==========================================================
        If UserStuff.CurrentUser.SA = 1 Then 'nemoze nista raditi
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
        '------------------------------
    End Sub

    '-------------------------------------------------------------------------

    Friend Sub PopulateTV()
        '*****************************************************************************
        'Purpose: Loads regions, towns and local communities into the TreeView
        '
        '*****************************************************************************
        Dim strSQL As String
        Dim drMyRecords As SqlDataReader
        Dim NodeX As TreeNode
        Dim i As Integer
        Dim j As Integer

        ' Builds the tree in three passes, one query each. Distinct regions become bold roots
        ' tagged with the region name, towns become children tagged with GradID, and communities
        ' become italic grandchildren tagged with MZID. The list fillers, Print and Save all read
        ' these Tag values back.
        Cursor.Current = Cursors.WaitCursor
        MyNemojPopulate = True

        ' Roots come only from towns with DrzavaID=1, but the town query below has no such filter.
        ' A town whose region is not among these roots finds no parent and is left out of the
        ' tree, and so are its communities.
        strSQL = "SELECT DISTINCT Regija FROM dbo.tblGradovi WHERE DrzavaID=1 ORDER BY Regija"
        Dim scmSQL = New SqlCommand(strSQL, AppGetDB)
        scmSQL.CommandType = CommandType.Text
        drMyRecords = scmSQL.ExecuteReader
        scmSQL.Dispose()

        ' After Clear there is no selection. When at least one region exists, the SelectedNode
        ' assignment at the end therefore changes the selection and raises AfterSelect.
        TV.Nodes.Clear()
        TV.BeginUpdate()
        'Nivo 0 Regija
        Do While drMyRecords.Read
            NodeX = New TreeNode
            NodeX.Text = NullToPrazno(drMyRecords("Regija"))
            NodeX.Tag = NullToPrazno(drMyRecords("Regija"))
            NodeX.NodeFont = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            TV.Nodes.Add(NodeX)
            NodeX = Nothing
        Loop
        ' Each reader is closed before the next query is executed on AppGetDB.
        drMyRecords.Close()

        'Nivo 1 Grad
        strSQL = "SELECT GradID, GradNaziv, Regija FROM dbo.tblGradovi ORDER BY Regija, GradNaziv "
        Dim scmSQL1 = New SqlCommand(strSQL, AppGetDB)
        scmSQL1.CommandType = CommandType.Text
        drMyRecords = scmSQL1.ExecuteReader
        scmSQL1.Dispose()

        Do While drMyRecords.Read
            ' Every town row scans all roots and compares the root's string Tag with the row's
            ' region. Under Option Strict Off this Object comparison is done late-bound. The work
            ' grows as the number of towns times the number of regions.
            For i = 0 To TV.GetNodeCount(False) - 1
                If TV.Nodes(i).Tag = NullToPrazno(drMyRecords("Regija")) Then
                    NodeX = New TreeNode
                    NodeX.Text = NullToPrazno(drMyRecords("GradNaziv"))
                    NodeX.Tag = drMyRecords("GradID")
                    NodeX.NodeFont = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
                    TV.Nodes(i).Nodes.Add(NodeX)
                    NodeX = Nothing
                End If
            Next
        Loop
        drMyRecords.Close()

        'Nivo 2
        strSQL = "SELECT MZID, GradID, Naziv FROM dbo.tblMjesneZajednice ORDER BY Naziv "
        Dim scmSQL2 = New SqlCommand(strSQL, AppGetDB)
        scmSQL2.CommandType = CommandType.Text
        drMyRecords = scmSQL2.ExecuteReader
        scmSQL2.Dispose()

        ' Communities are attached by comparing each town node's GradID Tag with the row's GradID
        ' across every region and town. A community whose town is not in the tree is skipped. Rows
        ' arrive sorted by Naziv, so each town's children end up in alphabetical order.
        Do While drMyRecords.Read
            For i = 0 To TV.GetNodeCount(False) - 1
                For j = 0 To TV.Nodes(i).GetNodeCount(False) - 1
                    If TV.Nodes(i).Nodes(j).Tag = drMyRecords("GradID") Then
                        NodeX = New TreeNode
                        NodeX.Text = NullToPrazno(drMyRecords("Naziv"))
                        NodeX.Tag = drMyRecords("MZID")
                        NodeX.NodeFont = New System.Drawing.Font("Tahoma", 8, FontStyle.Italic)
                        TV.Nodes(i).Nodes(j).Nodes.Add(NodeX)
                        NodeX = Nothing
                    End If
                Next
            Next
        Loop
        drMyRecords.Close()
        TV.EndUpdate()
        ' ExpandAll runs while MyNemojPopulate is still True, so any selection it causes is
        ' ignored.
        TV.ExpandAll()
        Cursor.Current = Cursors.Default
        ' The guard is dropped before the first root is selected, so that selection does reach
        ' TV_AfterSelect and fills LV for the first region.
        MyNemojPopulate = False
        If TV.Nodes.Count > 0 Then
            TV.SelectedNode = TV.Nodes(0)
            TV.Nodes(0).EnsureVisible()
        End If
    End Sub
    '------------------------
    Private Sub PopulateLV_MZ()
        '*****************************************************************************
        'Purpose: Loads values from dbo.tblMjesneZajednice  into LV
        '
        '*****************************************************************************
        Dim strSQL As String = ""
        Dim drMyRecords As SqlDataReader
        Dim LvsX As ListViewItem
        Dim mIDX As Integer = 0  'ID od Node-a - Tag.node

        ' Runs for a town node (level 1) and lists that town's communities with MZID, Naziv and
        ' Kontakt. An empty tree only empties LV.
        If TV.Nodes.Count = 0 Then '* Brise
            LV.Items.Clear()
            Exit Sub
        End If

        ' The town node's Tag holds GradID. Assigning it to an Integer converts it implicitly
        ' under Option Strict Off.
        mIDX = TV.SelectedNode.Tag
        strSQL = "SELECT MZID,Naziv,Kontakt FROM dbo.tblMjesneZajednice WHERE GradID=" & mIDX

        ' The headers are reset on every call because the three list fillers share the same three
        ' columns, each giving them a different meaning.
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(71, -1)
        ColumnHeader3.Text = LoadRes(596, -1)

        Dim scmSQL = New SqlCommand(strSQL, AppGetDB)
        scmSQL.CommandType = CommandType.Text
        drMyRecords = scmSQL.ExecuteReader
        scmSQL.Dispose()

        'clearing the listview 
        LV.Items.Clear()

        Cursor.Current = Cursors.WaitCursor

        Do While drMyRecords.Read
            LvsX = New ListViewItem
            LvsX.Text = drMyRecords("MZID")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Naziv")))
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Kontakt")))
            LV.Items.Add(LvsX)
            LvsX = Nothing
        Loop
        drMyRecords.Close()
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    '------------------------
    '------------------------
    Private Sub PopulateLV_Opcine()
        '*****************************************************************************
        'Purpose: Loads values from dbo.tblGradovi into LV the form
        '
        '*****************************************************************************
        Dim strSQL = ""
        Dim drMyRecords As SqlDataReader
        Dim LvsX As ListViewItem
        Dim mIDX = ""  'ID od Node-a - Tag.node

        ' Runs for a region node (level 0) and once on load, and lists the towns of that region.
        ' The region name from the root's Tag is passed as the @Regija parameter, so quotes or
        ' spaces in the name need no escaping.
        If TV.Nodes.Count = 0 Then '* Brise
            LV.Items.Clear()
            Exit Sub
        End If

        ' mIDX is inferred as String from its initializer, which matches the string Tag of a root
        ' node.
        mIDX = TV.SelectedNode.Tag
        strSQL = "SELECT GradID, GradNaziv, Regija FROM dbo.tblGradovi WHERE Regija=@Regija"

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(401, -1)
        ColumnHeader3.Text = LoadRes(246, -1)

        Dim scmSQL = New SqlCommand(strSQL, AppGetDB)
        scmSQL.CommandType = CommandType.Text
        scmSQL.Parameters.AddWithValue("@Regija", mIDX)
        drMyRecords = scmSQL.ExecuteReader
        scmSQL.Dispose()

        'clearing the listview 
        LV.Items.Clear()

        Cursor.Current = Cursors.WaitCursor

        Do While drMyRecords.Read
            LvsX = New ListViewItem
            LvsX.Text = drMyRecords("GradID")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("GradNaziv")))
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Regija")))
            LV.Items.Add(LvsX)
            LvsX = Nothing
        Loop
        drMyRecords.Close()
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    '------------------------
    Private Sub PopulateLV_Podaci()
        '*****************************************************************************
        'Purpose: Loads values from dbo.tblMjesneZajednice  into LV
        '
        '*****************************************************************************
        Dim strSQL As String = ""
        Dim drMyRecords As SqlDataReader
        Dim LvsX As ListViewItem
        Dim mIDX As Integer = 0  'ID od Node-a - Tag.node

        ' Shows one community as a property sheet. Each column of the record becomes its own row,
        ' numbered 1 to 13, holding a LoadRes caption and the value. Unlike the other fillers, the
        ' headers here are set before the empty-tree check, so they change even when LV is only
        ' cleared.
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(112, -1)
        ColumnHeader3.Text = LoadRes(166, -1)

        If TV.Nodes.Count = 0 Then '* Brise
            LV.Items.Clear()
            Exit Sub
        End If

        mIDX = TV.SelectedNode.Tag
        strSQL = "SELECT * FROM dbo.tblMjesneZajednice WHERE MZID=" & mIDX

        Dim scmSQL = New SqlCommand(strSQL, AppGetDB)
        scmSQL.CommandType = CommandType.Text
        drMyRecords = scmSQL.ExecuteReader
        scmSQL.Dispose()

        'clearing the listview 
        LV.Items.Clear()

        Cursor.Current = Cursors.WaitCursor

        ' MZID is the key, so at most one record is expected and the loop body runs once. If the
        ' record is missing, LV stays empty. The captions reuse the numbers of the edit-panel
        ' labels set in Resursi, so the list and the panel read alike.
        Do While drMyRecords.Read

            '' Naziv
            LvsX = New ListViewItem
            LvsX.Text = "1"
            LvsX.SubItems.Add(LoadRes(71, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Naziv")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' Povrsina
            LvsX = New ListViewItem
            LvsX.Text = "2"
            LvsX.SubItems.Add(LoadRes(597, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Povrsina")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' BrojStanovnika
            LvsX = New ListViewItem
            LvsX.Text = "3"
            LvsX.SubItems.Add(LoadRes(598, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("BrojStanovnika")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' NadmorskaVisina
            LvsX = New ListViewItem
            LvsX.Text = "4"
            LvsX.SubItems.Add(LoadRes(599, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("NadmorskaVisina")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' Rijeke
            LvsX = New ListViewItem
            LvsX.Text = "5"
            LvsX.SubItems.Add(LoadRes(600, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Rijeke")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' Planine
            LvsX = New ListViewItem
            LvsX.Text = "6"
            LvsX.SubItems.Add(LoadRes(601, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Planine")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' IstSpomenici
            LvsX = New ListViewItem
            LvsX.Text = "7"
            LvsX.SubItems.Add(LoadRes(602, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("IstSpomenici")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' PrivObjekti
            LvsX = New ListViewItem
            LvsX.Text = "8"
            LvsX.SubItems.Add(LoadRes(603, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("PrivObjekti")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' StokaKrupna
            LvsX = New ListViewItem
            LvsX.Text = "9"
            LvsX.SubItems.Add(LoadRes(604, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("StokaKrupna")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' StokaSitna
            LvsX = New ListViewItem
            LvsX.Text = "10"
            LvsX.SubItems.Add(LoadRes(605, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("StokaSitna")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' Kontakt
            LvsX = New ListViewItem
            LvsX.Text = "11"
            LvsX.SubItems.Add(LoadRes(596, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Kontakt")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' Naselja
            LvsX = New ListViewItem
            LvsX.Text = "12"
            LvsX.SubItems.Add(LoadRes(606, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Naselja")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

            '' Potrebe
            LvsX = New ListViewItem
            LvsX.Text = "13"
            LvsX.SubItems.Add(LoadRes(607, -1) & ":")
            LvsX.SubItems.Add(NullToPrazno(drMyRecords("Potrebe")))
            LV.Items.Add(LvsX)
            LvsX = Nothing

        Loop
        drMyRecords.Close()
        ' Leaving row 1 selected is what lets LoadFields pass its SelectedItems check when Modify
        ' follows.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub PopulateCBOGrad()
        Dim drMyRecords As SqlDataReader
        Dim scmSQL = New SqlCommand("SELECT * FROM tblGradovi ORDER BY GradNaziv", AppGetDB)
        scmSQL.CommandType = CommandType.Text
        drMyRecords = scmSQL.ExecuteReader
        scmSQL.Dispose()

        cboGrad.Items.Clear()

        Do While drMyRecords.Read()
            Dim objHolder As New clsComboHolder
            objHolder.ID = drMyRecords("GradID")
            objHolder.Naziv = NullToPrazno(drMyRecords("GradNaziv"))
            cboGrad.Items.Add(objHolder)
        Loop

        drMyRecords.Close()
    End Sub
    '-----------------------------


    Private Sub Lock(ByVal Ulaz As Boolean)
        ' False returns to browse mode: the list is shown, the panel is hidden, the editing
        ' buttons reappear and the Print and Exit captions are restored. True enters edit mode:
        ' the panel is placed at (275, 13), the editing buttons are hidden, and Print and Exit get
        ' new captions because they now trigger Save and cancel.
        If Ulaz = False Then
            PNL.Visible = False
            LV.Visible = True

            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True

            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)

        Else
            LV.Visible = False

            PNL.Location = New Point(275, 13)
            PNL.Visible = True


            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False


            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If

    End Sub


    ''' <summary>
    ''' The numeric boxes get zero formatted with two decimals, so Save's Float parameters receive a
    ''' number-shaped string. Setting SelectedIndex to -1 leaves no town chosen, so Save's
    ''' validation asks for one.
    ''' </summary>
    Private Sub ClearFields()
        'TXT-----------------
        cboGrad.SelectedIndex = -1
        txtNaziv.Text = ""
        txtPovrsina.Text = FormatNumber(0, 2)
        txtBrojStanovnika.Text = FormatNumber(0, 2)
        txtNadmorskaVisina.Text = FormatNumber(0, 2)
        '
        txtRijeke.Text = ""
        txtPlanine.Text = ""
        txtIstSpomenici.Text = ""
        txtPrivObjekti.Text = ""
        txtStokaKrupna.Text = FormatNumber(0, 2)
        txtStokaSitna.Text = FormatNumber(0, 2)
        txtKontakt.Text = ""
        '
        txtNaselja.Text = ""
        txtPotrebe.Text = ""
    End Sub
    Private Sub LoadFields()
        '*****************************************************************************
        'Purpose: Loads values from dbo.tblMjesneZajednice into the form
        '
        '*****************************************************************************
        Dim strSQL As String
        Dim drMyRecords As SqlDataReader
        Dim InxCBO As Integer
        Dim InxTV As Integer

        ' Clearing first means the panel keeps these blank and zero defaults if no record matches
        ' the id.
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub  '* za svaki slucaj

        ' The record id comes from the selected tree node, which Modify has already checked is a
        ' community (level 2). The LV selection above serves only as a guard.
        InxTV = TV.SelectedNode.Tag

        strSQL = "SELECT * FROM tblMjesneZajednice WHERE MZID=" & InxTV

        Dim scmSQL = New SqlCommand(strSQL, AppGetDB)
        scmSQL.CommandType = CommandType.Text
        drMyRecords = scmSQL.ExecuteReader
        scmSQL.Dispose()

        Do While drMyRecords.Read = True
            ' lblCode keeps the record's MZID. Save treats any value other than -1 as an update of
            ' that id.
            lblCode.Text = drMyRecords("MZID")
            '
            txtNaziv.Text = NullToPrazno(drMyRecords("Naziv"))
            ' NullToNula feeds FormatNumber, so a NULL shows as zero with two decimals. For
            ' example, 12.5 shows as 12.50.
            txtPovrsina.Text = FormatNumber(NullToNula(drMyRecords("Povrsina")), 2)
            txtBrojStanovnika.Text = FormatNumber(NullToNula(drMyRecords("BrojStanovnika")), 2)
            txtNadmorskaVisina.Text = FormatNumber(NullToNula(drMyRecords("NadmorskaVisina")), 2)
            '
            txtRijeke.Text = NullToPrazno(drMyRecords("Rijeke"))
            txtPlanine.Text = NullToPrazno(drMyRecords("Planine"))
            txtIstSpomenici.Text = NullToPrazno(drMyRecords("IstSpomenici"))
            txtPrivObjekti.Text = NullToPrazno(drMyRecords("PrivObjekti"))
            txtStokaKrupna.Text = FormatNumber(NullToNula(drMyRecords("StokaKrupna")), 2)
            txtStokaSitna.Text = FormatNumber(NullToNula(drMyRecords("StokaSitna")), 2)
            txtKontakt.Text = NullToPrazno(drMyRecords("Kontakt"))
            '
            txtNaselja.Text = NullToPrazno(drMyRecords("Naselja"))
            txtPotrebe.Text = NullToPrazno(drMyRecords("Potrebe"))

            'CB
            For InxCBO = 0 To cboGrad.Items.Count - 1
                ' This is a linear search for the combo entry whose ID equals the record's GradID,
                ' compared late-bound. If no entry matches, the combo stays unselected from
                ' ClearFields.
                If cboGrad.Items(InxCBO).ID = NullToNula(drMyRecords("GradID")) Then
                    cboGrad.SelectedIndex = InxCBO
                    Exit For
                End If
            Next
        Loop
        drMyRecords.Close()

    End Sub
    ''' <summary>
    ''' Finds the node's depth by probing its parents and catching the exception that reading
    ''' through a Nothing parent raises. For a community, Parent.Parent exists and the result is 2.
    ''' For a town, that access throws and the inner Parent access succeeds, giving 1. For a region
    ''' both accesses throw and the result stays Nothing, which is 0 for a Short. The
    ''' Text-equals-itself tests are true whenever they run, so only the exceptions decide the
    ''' result.
    ''' </summary>
    Private Function Nivo(ByVal NodeA As TreeNode) As Short
        '*****************************************************************************
        'Purpose: gets the level (#) of a Node in the TreeView
        'Input:   Node
        'Returns: Level of a given Node
        'Called by: TV_AfterSelect, Modify, Delete, Print
        '*****************************************************************************
        Nivo = Nothing
        'The first Root has no parent
        Try
            ' Example: for a town under a region, NodeA.Parent.Parent is Nothing, so reading its
            ' Text throws and control falls to the Catch below.
            If NodeA.Parent.Parent.Text = NodeA.Parent.Parent.Text Then Nivo = 2
        Catch
            Try
                If NodeA.Parent.Text = NodeA.Parent.Text Then Nivo = 1
            Catch Ex As Exception
                Nivo = Nothing
            End Try
        End Try
        'Returns the Level of a given Node
    End Function

    ''' <summary>
    ''' Each level maps to one filler: a region lists its towns, a town lists its communities, and a
    ''' community is shown field by field. These are skipped while PopulateTV rebuilds.
    ''' </summary>
    Private Sub TV_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV.AfterSelect
        '********************************************************************************************************************
        'sender is the object (textbox, form ...) that this procedure handles the event for
        'e contains the event parameters
        '
        'Fills LV according to the level of the selected node
        '********************************************************************************************************************
        If MyNemojPopulate = True Then Exit Sub
        Select Case Nivo(TV.SelectedNode)
            Case 0
                PopulateLV_Opcine()
            Case 1
                PopulateLV_MZ()
            Case 2
                PopulateLV_Podaci()
        End Select

    End Sub
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        '*****************************************************************************
        'Purpose: Delete the selected local community
        'Inputs:  none
        'Returns: none
        '*****************************************************************************
        Delete()
    End Sub
    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    ''' <summary>
    ''' PNL.Visible marks edit mode. In edit mode, Exit returns to browse mode without writing the
    ''' panel's values. Otherwise it calls Sviraj with IZLAZ and closes the form.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        '--------------------------------------------------------------------------
        '
        '--------------------------------------------------------------------------
        If PNL.Visible = True Then 'Ako je visible znaci Zapis aktivan te je ovo Cancel (prekid)
            Call Lock(False)
        Else
            Call Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        lblCode.Text = "-1"
        cboGrad.Focus()
    End Sub
    ''' <summary>
    ''' The same button prints in browse mode and saves in edit mode, and Lock sets its caption to
    ''' match.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PNL.Visible = False Then
            Call Print()
        Else
            Call Save()
        End If
    End Sub
    ''' <summary>
    ''' Only a community node can be edited; a region or town selection does nothing.
    ''' </summary>
    Private Sub Modify()
        If TV.Nodes.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        If Nivo(TV.SelectedNode) = 2 Then
            Lock(True)
            LoadFields()
            cboGrad.Focus()
        End If
    End Sub
    Private Sub Save()
        '*****************************************************************************
        'Purpose: Saves data to dbo.tblMjesneZajednice
        '*****************************************************************************
        Dim strSPName As String
        Dim cmdInsertCommand As SqlCommand
        Dim IDParam As SqlParameter
        Dim InxTV1 As Integer
        Dim InxTv2 As Integer
        Dim InxTv3 As Integer
        Dim mMZID As Integer = 0

        ' Writes through a stored procedure chosen by lblCode, then rebuilds the tree and
        ' reselects the saved community.
        If MyReadOnly = True Then Exit Sub

        'da ne dolazi do Null exceptiona
        If txtPovrsina.Text = "" Then txtPovrsina.Text = FormatNumber(0, 2)
        If txtBrojStanovnika.Text = "" Then txtBrojStanovnika.Text = FormatNumber(0, 2)
        If txtNadmorskaVisina.Text = "" Then txtNadmorskaVisina.Text = FormatNumber(0, 2)
        If txtStokaKrupna.Text = "" Then txtStokaKrupna.Text = FormatNumber(0, 2)
        If txtStokaSitna.Text = "" Then txtStokaSitna.Text = FormatNumber(0, 2)


        ' The messages for each missing required field (town, name) are built with MM from the
        ' label captions and joined. They are shown together through MME, and nothing is written.
        Dim strPoruka As String = ""
        If cboGrad.Text = "" Then strPoruka = strPoruka & MM(lblGrad.Text)
        If txtNaziv.Text = "" Then strPoruka = strPoruka & MM(lblNaziv.Text)
        If strPoruka <> "" Then
            MsgBox(MME(strPoruka))
            Exit Sub
        End If

        ' The -1 comes from cmdNew_Click. For an edit, LoadFields has put the real MZID here.
        If lblCode.Text = "-1" Then 'New Record
            strSPName = "MjesneZajedniceNew"
        Else
            strSPName = "MjesneZajedniceModify"
        End If

        cmdInsertCommand = New SqlCommand(strSPName, AppGetDB)
        cmdInsertCommand.CommandType = CommandType.StoredProcedure

        'MZID
        IDParam = New SqlParameter("@MZID", SqlDbType.Int)
        ' For a new record, @MZID is an output parameter that the procedure fills and that is read
        ' back after execution. For an edit, it carries the existing id as input.
        If lblCode.Text = "-1" Then
            IDParam.Direction = ParameterDirection.Output
        Else
            IDParam.Value = lblCode.Text
        End If
        cmdInsertCommand.Parameters.Add(IDParam)

        'GradID
        IDParam = New SqlParameter("@GradID", SqlDbType.Int)
        ' SelectedItem is the clsComboHolder added by PopulateCBOGrad, and its ID is read
        ' late-bound under Option Strict Off.
        IDParam.Value = cboGrad.SelectedItem.ID
        cmdInsertCommand.Parameters.Add(IDParam)

        '        Naziv, Povrsina, BrojStanovnika, NadmorskaVisina,
        'Rijeke , Planine , IstSpomenici , PrivObjekti, 
        'StokaKrupna , StokaSitna
        'Kontakt , Naselja, Potrebe

        IDParam = New SqlParameter("@Naziv", SqlDbType.NVarChar, 64)
        ' The NVarChar sizes used here (64, 512, 4000) are the lengths sent to the procedure.
        ' Longer input is cut to that size when it is sent.
        IDParam.Value = txtNaziv.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@Povrsina", SqlDbType.Float)
        ' The Float parameters receive the textbox text, which the provider converts when the
        ' command runs. Text that does not parse as a number makes ExecuteNonQuery throw.
        IDParam.Value = txtPovrsina.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@BrojStanovnika", SqlDbType.Float)
        IDParam.Value = txtBrojStanovnika.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@NadmorskaVisina", SqlDbType.Float)
        IDParam.Value = txtNadmorskaVisina.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        '
        IDParam = New SqlParameter("@Rijeke", SqlDbType.NVarChar, 512)
        IDParam.Value = txtRijeke.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@Planine", SqlDbType.NVarChar, 512)
        IDParam.Value = txtPlanine.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@IstSpomenici", SqlDbType.NVarChar, 512)
        IDParam.Value = txtIstSpomenici.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@PrivObjekti", SqlDbType.NVarChar, 512)
        IDParam.Value = txtPrivObjekti.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@StokaKrupna", SqlDbType.Float)
        IDParam.Value = txtStokaKrupna.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@StokaSitna", SqlDbType.Float)
        IDParam.Value = txtStokaSitna.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@Kontakt", SqlDbType.NVarChar, 64)
        IDParam.Value = txtKontakt.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@Naselja", SqlDbType.NVarChar, 4000)
        IDParam.Value = txtNaselja.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        IDParam = New SqlParameter("@Potrebe", SqlDbType.NVarChar, 4000)
        IDParam.Value = txtPotrebe.Text
        cmdInsertCommand.Parameters.Add(IDParam)

        cmdInsertCommand.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' The output value exists only after ExecuteNonQuery returns, so it is read before the
            ' command is disposed.
            mMZID = cmdInsertCommand.Parameters("@MZID").Value
        Else
            mMZID = lblCode.Text
        End If
        cmdInsertCommand.Dispose()

        ' For a new record lblCode is still -1 at this point, so the log line carries -1 rather
        ' than the generated id.
        Log("Save Local Community:" & lblCode.Text & "-" & txtNaziv.Text)

        'Reload TV
        Call PopulateTV()

        'Selektira spremljeni zapis

        For InxTV1 = 0 To TV.Nodes.Count - 1
            ' PopulateTV has reselected the first region. This walks the region, town and
            ' community nodes, selects the one whose Tag equals mMZID, and jumps to Izvrti on the
            ' first hit. If the community is not in the tree, for example because its town's
            ' region has no root, the first region stays selected.
            For InxTv2 = 0 To TV.Nodes(InxTV1).Nodes.Count - 1
                For InxTv3 = 0 To TV.Nodes(InxTV1).Nodes(InxTv2).Nodes.Count - 1
                    If TV.Nodes(InxTV1).Nodes(InxTv2).Nodes(InxTv3).Tag = mMZID Then
                        ' The guard is off by now, so this selection raises TV_AfterSelect and
                        ' lists the saved record field by field.
                        TV.SelectedNode = TV.Nodes(InxTV1).Nodes(InxTv2).Nodes(InxTv3)
                        GoTo Izvrti
                    End If
                Next InxTv3
            Next InxTv2
        Next InxTV1
Izvrti:
        ' Browse mode is restored only after a successful write. If ExecuteNonQuery throws, the
        ' panel stays open with the user's input.
        Sviraj("STAVKA")
        Call Lock(False)

    End Sub
    Private Sub Delete()
        '*****************************************************************************
        'Purpose: Deletes the selected local community
        '*****************************************************************************
        Dim strSQL As String
        Dim cmdDelete As SqlCommand


        ' Only a confirmed community node is deleted; regions and towns stop at the level check
        ' below.
        If TV.Nodes.Count = 0 Then Exit Sub   'nema Node-a
        If MyReadOnly = True Then Exit Sub
        If Nivo(TV.SelectedNode) <> 2 Then Exit Sub 'Samo MZ

        ' ShowYesNo reports the answer through gYesNo. A value of 0 means the user declined, and
        ' nothing is deleted.
        ShowYesNo(LoadRes(58, -1), TV.SelectedNode.Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        strSQL = "DELETE FROM dbo.tblMjesneZajednice WHERE MZID=" & TV.SelectedNode.Tag

        cmdDelete = New SqlCommand(strSQL, AppGetDB)
        cmdDelete.CommandType = CommandType.Text
        cmdDelete.ExecuteNonQuery()
        cmdDelete.Dispose()

        ' This is logged before PopulateTV, so TV.SelectedNode still refers to the deleted
        ' community's node. After the rebuild, the first region is selected instead.
        Log("Delete Local Community:" & TV.SelectedNode.Text)

        'Populate the treeview
        Call PopulateTV()
    End Sub

    Private Sub Print()
        Dim StrSQL As String
        Dim cmdSQL As SqlCommand
        Dim adapter As SqlDataAdapter
        Dim MyDataSet As New DataSet

        ' Builds one joined query of communities with their town and region, filtered by the
        ' selected level. The filled DataSet is handed to OpenReport under the name
        ' MjesneZajedniceReport.
        If TV.Nodes.Count = 0 Then '* Brise
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor  'Wait - tuce sat
        StrSQL = "SELECT dbo.tblMjesneZajednice.MZID, dbo.tblGradovi.Regija, dbo.tblGradovi.GradID, dbo.tblGradovi.GradNaziv, dbo.tblMjesneZajednice.Naziv, dbo.tblMjesneZajednice.Povrsina,  " & vbCrLf
        StrSQL = StrSQL & "dbo.tblMjesneZajednice.BrojStanovnika, dbo.tblMjesneZajednice.NadmorskaVisina, dbo.tblMjesneZajednice.Rijeke, dbo.tblMjesneZajednice.Planine,  " & vbCrLf
        StrSQL = StrSQL & "dbo.tblMjesneZajednice.IstSpomenici, dbo.tblMjesneZajednice.PrivObjekti, dbo.tblMjesneZajednice.StokaKrupna, dbo.tblMjesneZajednice.StokaSitna,  " & vbCrLf
        StrSQL = StrSQL & "dbo.tblMjesneZajednice.Kontakt, dbo.tblMjesneZajednice.Naselja, dbo.tblMjesneZajednice.Potrebe " & vbCrLf
        StrSQL = StrSQL & "FROM dbo.tblMjesneZajednice INNER JOIN " & vbCrLf
        StrSQL = StrSQL & "dbo.tblGradovi ON dbo.tblMjesneZajednice.GradID = dbo.tblGradovi.GradID " & vbCrLf
        ' Level 0 filters by region name through a parameter, level 1 by the town node's GradID
        ' Tag, and level 2 by the community's MZID Tag. For example, a selected town tagged 7
        ' yields WHERE dbo.tblGradovi.GradID=7.
        If Nivo(TV.SelectedNode) = 0 Then
            StrSQL = StrSQL & " WHERE dbo.tblGradovi.Regija=@Regija "
        ElseIf Nivo(TV.SelectedNode) = 1 Then
            StrSQL = StrSQL & " WHERE dbo.tblGradovi.GradID=" & TV.SelectedNode.Tag
        Else
            StrSQL = StrSQL & " WHERE dbo.tblMjesneZajednice.MZID=" & TV.SelectedNode.Tag
        End If

        cmdSQL = New SqlCommand(StrSQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text
        ' The parameter is added only for level 0, the only query text that contains @Regija.
        If Nivo(TV.SelectedNode) = 0 Then cmdSQL.Parameters.AddWithValue("@Regija", CStr(TV.SelectedNode.Tag))
        adapter = New SqlDataAdapter(cmdSQL)
        ' Fill puts the result into a single table named Table, which is the DataSet passed to the
        ' report.
        adapter.Fill(MyDataSet)
        adapter.Dispose()

        Call OpenReport("MjesneZajedniceReport", MyDataSet, "", "", "", "", "", "", "", "", "", "", "")

        MyDataSet.Dispose()

    End Sub

End Class
