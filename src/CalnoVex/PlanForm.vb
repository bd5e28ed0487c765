' Shows tenders from tblTenderi in a tree-and-list browser whose grouping is chosen in cboVrsta:
' by status, region, project, responsible user or type data. Each of the five modes has a tree
' builder (PopulateTV…) and a list builder (PopulateLV…). The tree builder clears TV and fills up
' to three levels from several queries, matching each row to parent nodes by their Tag values. The
' list builder reads the selected node, asks Nivo for its depth and turns that node's and its
' ancestors' tags into a WHERE clause. Changing cboVrsta rebuilds the tree and then the list, and
' TV_AfterSelect refills the list whenever the selection moves, including selections made in code
' by the tree builders. MyLoading keeps the combo handler quiet during Load, which opens the user
' mode directly, and double-click, Enter or cmdModify open the selected tender in
' TenderSingleForm.
Imports System.Data.SqlClient
Imports CalnoVex.modDatabase

Public Class PlanForm
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' True only while PlanForm_Load runs. cboVrsta_SelectedIndexChanged returns at once while it
    ''' is set, so setting the default combo index in PopulateCBOVrsta does not build a tree before
    ''' Load builds one itself.
    ''' </summary>
    Dim MyLoading As Boolean = False
    ''' <summary>
    ''' Label for type-data nodes whose Tekst is empty. PopulateLV_Ostali compares a node's text
    ''' with this string to tell such nodes apart from real text. It is loaded once, when the form
    ''' instance is created.
    ''' </summary>
    Dim MyNijeDefinirano As String = JeziciStuff.LoadRes(226)
    ''' <summary>
    ''' The order matters: captions and rights come first, then the combo is filled while MyLoading
    ''' is still True, then the user-mode tree and list are built to match the combo's default index
    ''' 3.
    ''' </summary>
    Private Sub PlanForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyLoading = True

        Call Resursi()
        Call UserRights()
        Call PopulateCBOVrsta()
        Call PopulateTV_Korisnici()
        ' When the tree has nodes, setting SelectedNode in PopulateTV_Korisnici has already raised
        ' TV_AfterSelect and filled the list. This call repeats that for the same selection, and
        ' it clears the list when the tree is empty.
        Call PopulateLV_Korisnici()

        MyLoading = False
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Runs in the constructor, after InitializeComponent has created LV, so the column sizing
        ' inside can read LV's width.
        PostaviVelicinuForme()
    End Sub
    ''' <summary>
    ''' Makes the form fill most of the primary screen's working area (40 pixels narrower, 100
    ''' shorter, centred). LV's fourth column, index 3, which holds the notes text, gets whatever
    ''' width remains after 860 pixels for the other columns, with a minimum of 180.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Dim i As Integer = 0

        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        ' LV.Width is read after the form resize above. Example: an LV 1300 wide gives 1300 - 800
        ' - 60 = 440; an LV 950 wide gives 90, which is raised to the 180 minimum.
        i = LV.Width - 800 - 60
        If i < 180 Then i = 180
        LV.Columns.Item(3).Width = i
    End Sub
    ''' <summary>
    ''' Sets captions; most come from JeziciStuff.LoadRes resource numbers and a few are fixed text.
    ''' Headers 3, 7, 8 and 9 line up with the fund, status, WB code and percent subitems that every
    ''' list builder adds in the same order.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Plan"

        ' Makes Escape press cmdExit, so leaving with the keyboard goes through cmdExit_Click
        ' exactly like a click.
        Me.CancelButton = cmdExit

        ColumnHeader1.Text = JeziciStuff.LoadRes(0118)
        ColumnHeader2.Text = JeziciStuff.LoadRes(0071)
        ColumnHeader3.Text = "Fond"
        ColumnHeader4.Text = JeziciStuff.LoadRes(0161)
        ColumnHeader5.Text = JeziciStuff.LoadRes(0053)
        ColumnHeader6.Text = JeziciStuff.LoadRes(0205)
        ColumnHeader7.Text = "Status"
        ColumnHeader8.Text = "WB Code"
        ColumnHeader9.Text = " % "

        cmdModify.Text = JeziciStuff.LoadRes(0042, 0)
        cmdPrint.Text = JeziciStuff.LoadRes(0044, 0)
        cmdExit.Text = JeziciStuff.LoadRes(0022, 0)
    End Sub
    ''' <summary>
    ''' A CurrentUser.SA value of 1 sets MyReadOnly and hides cmdModify. Double-click and Enter on
    ''' LV still reach ShowDetails, since those handlers check only for a selected row.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            Me.cmdModify.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Adds the five grouping modes in a fixed order. The handlers switch on SelectedIndex, not on
    ''' clsComboHolder.ID, so the IDs 0 to 4 only mirror the positions. Inserting or reordering
    ''' items therefore means changing TV_AfterSelect and cboVrsta_SelectedIndexChanged as well.
    ''' </summary>
    Private Sub PopulateCBOVrsta()
        Dim Predmet As clsComboHolder

        cboVrsta.Items.Clear()
        Predmet = New clsComboHolder
        Predmet.ID = 0
        Predmet.Naziv = JeziciStuff.LoadRes(0611)
        cboVrsta.Items.Add(Predmet)
        Predmet = Nothing

        Predmet = New clsComboHolder
        Predmet.ID = 1
        Predmet.Naziv = JeziciStuff.LoadRes(0612)
        cboVrsta.Items.Add(Predmet)
        Predmet = Nothing

        Predmet = New clsComboHolder
        Predmet.ID = 2
        Predmet.Naziv = JeziciStuff.LoadRes(0624)
        cboVrsta.Items.Add(Predmet)
        Predmet = Nothing

        Predmet = New clsComboHolder
        Predmet.ID = 3
        Predmet.Naziv = JeziciStuff.LoadRes(0625)
        cboVrsta.Items.Add(Predmet)
        Predmet = Nothing

        Predmet = New clsComboHolder
        Predmet.ID = 4
        Predmet.Naziv = JeziciStuff.LoadRes(0737)
        cboVrsta.Items.Add(Predmet)
        Predmet = Nothing

        ' Index 3 is the user mode that PlanForm_Load builds. The change event this raises is
        ' ignored because MyLoading is still True at this point.
        cboVrsta.SelectedIndex = 3
    End Sub
    ''' <summary>
    ''' Status mode. Six bold status roots each hold every filtered project that has tenders, and
    ''' under a project sit the users responsible for tenders in that status and project. Roots
    ''' carry status codes as Tag, projects their ProjectID and users their UserID, and PopulateLV
    ''' reads these tags back.
    ''' </summary>
    Friend Sub PopulateTV()
        Dim tvNode As TreeNode
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        ' The tree is cleared first. The matching EndUpdate comes only after both queries, so the
        ' tree repaints once rather than per added node.
        TV.Nodes.Clear()
        TV.BeginUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        tvNode = New TreeNode
        With tvNode
            ' Each status root uses the same number as the resource ID of its label and as its
            ' Tag, and that Tag is compared with tblTenderi.TMPCurrentStatus. The trailing spaces
            ' give the bold text room, since a TreeView sizes labels with its own font rather than
            ' with NodeFont. Root order is 162, 163, 164, 750, 165, 610.
            .Text = JeziciStuff.LoadRes(0162) & "  "
            .Tag = 162
            .NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        TV.Nodes.Add(tvNode)
        tvNode = Nothing

        tvNode = New TreeNode
        With tvNode
            .Text = JeziciStuff.LoadRes(0163) & "  "
            .Tag = 163
            .NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        TV.Nodes.Add(tvNode)
        tvNode = Nothing

        tvNode = New TreeNode
        With tvNode
            .Text = JeziciStuff.LoadRes(0164) & "  "
            .Tag = 164
            .NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        TV.Nodes.Add(tvNode)
        tvNode = Nothing

        tvNode = New TreeNode
        With tvNode
            .Text = JeziciStuff.LoadRes(0750) & "  "
            .Tag = 750
            .NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        TV.Nodes.Add(tvNode)
        tvNode = Nothing

        tvNode = New TreeNode
        With tvNode
            .Text = JeziciStuff.LoadRes(0165) & "  "
            .Tag = 165
            .NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        TV.Nodes.Add(tvNode)
        tvNode = Nothing

        tvNode = New TreeNode
        With tvNode
            .Text = JeziciStuff.LoadRes(0610) & "  "
            .Tag = 610
            .NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        TV.Nodes.Add(tvNode)
        tvNode = Nothing

        ' Projects are limited to those returned by ProjectsFilter_fn for gUserID and to those
        ' with at least one tender. gUserID is written into the SQL text. There is no ORDER BY, so
        ' projects come in the order the server returns them.
        MySQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
        MySQL &= "FROM dbo.tblProjects INNER JOIN dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        MySQL &= "WHERE dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblTenderi) "

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        ' Each project row is copied under all six status roots, so a project shows under a status
        ' even when it has no tender in that status. i is re-read per row but is 5 here.
        While DR.Read
            i = TV.GetNodeCount(False) - 1

            For j = 0 To i
                tvNode = New TreeNode
                tvNode.Text = NullToPrazno(DR.Item("ProjectShortName"))
                tvNode.Tag = DR.Item("ProjectID")
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)

                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            Next j
        End While
        DR.Close()

        ' Returns distinct user, status and project triples for tenders with a PL_User, sorted by
        ' user name, so users appear alphabetically under each project. This query has no
        ' ProjectsFilter_fn join; triples whose project is not in the tree find no matching node
        ' and are dropped.
        MySQL = "SELECT DISTINCT dbo.tblUsers.UserID, dbo.tblUsers.UserName, dbo.tblTenderi.TMPCurrentStatus, dbo.tblTenderi.ProjectID "
        MySQL &= "FROM dbo.tblUsers INNER JOIN "
        MySQL &= "dbo.tblTenderi ON dbo.tblUsers.UserID = dbo.tblTenderi.PL_User "
        MySQL &= "ORDER BY dbo.tblUsers.UserName "
        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1

            For j = 0 To i
                k = TV.Nodes(j).GetNodeCount(False) - 1
                For m = 0 To k
                    ' A user node is placed only where the root's status code and the child's
                    ' ProjectID both equal the row's values. The Tags are Objects compared with =,
                    ' so the comparison is late-bound. Each row scans every root and every child:
                    ' with 10 projects that is 6 x 10 = 60 checks per row.
                    If TV.Nodes(j).Tag = NullToNula(DR.Item("TMPCurrentStatus")) AndAlso TV.Nodes(j).Nodes(m).Tag = DR.Item("ProjectID") Then

                        tvNode = New TreeNode
                        tvNode.Text = NullToPrazno(DR.Item("UserName"))
                        tvNode.Tag = DR.Item("UserID")
                        tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Italic)

                        TV.Nodes(j).Nodes(m).Nodes.Add(tvNode)
                        tvNode = Nothing

                    End If
                Next m
            Next j
        End While
        DR.Close()

        ' EndUpdate ends the batched update begun before the first query, letting the tree repaint
        ' once with all three levels before the roots are expanded.
        TV.EndUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.Default

        'Expand sve nodes
        i = TV.GetNodeCount(False) - 1
        For j = 0 To i
            TV.Nodes(j).Expand()
        Next j

        ' Selecting root 0 raises TV_AfterSelect, which fills the list for this mode. The six
        ' fixed roots guarantee that index 0 exists here.
        TV.SelectedNode = TV.Nodes.Item(0)
        TV.Nodes.Item(0).EnsureVisible()
    End Sub
    ''' <summary>
    ''' Status-mode list. It lists the tenders that match the selected node together with its
    ''' ancestors.
    ''' </summary>
    Friend Sub PopulateLV()
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim lstView As ListViewItem
        Dim TempPLAC As Double = 0

        MySQL = ""

        'ako nema selektovanog u TV.ode..return
        If TV.Nodes.Count = 0 Then
            ' With no tree nodes there is no selection to filter by, so the list is emptied and
            ' the query is skipped.
            LV.Items.Clear()
            Exit Sub
        End If

        ' This is the base query shared by the list builders: tenders left-joined to payments
        ' (Tenderi_Placanja_fn, matched on UgovorID = TenderID), projects and users. A tender with
        ' no payment, project or user row still appears, with those fields blank.
        MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske,  " & vbCrLf
        MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  " & vbCrLf
        ' UGOV is contract plus annex. If either is NULL the sum is NULL and ISNULL turns it into
        ' 0, which the percent code below shows as 0. PLAC is 0 when there is no payment row.
        MySQL &= "                      dbo.tblTenderi.WBCode, ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks,0) AS UGOV, ISNULL(Tenderi_Placanja_fn.PLACENO,0) AS PLAC " & vbCrLf
        MySQL &= "FROM         dbo.tblTenderi LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID " & vbCrLf

        ' Nivo gives the depth of the selected node: 0 for a status root, 1 for a project under
        ' it, 2 for a user under that. Each deeper level adds its ancestors' tags, so level 2
        ' filters on user, project and status together. Unlike the tree, the query has no
        ' ProjectsFilter_fn join, so a status root lists every tender in that status.
        Select Case Nivo(TV.SelectedNode)
            Case 0  '1-ni Nivo-samo status
                MySQL &= " WHERE TMPCurrentStatus=" & TV.SelectedNode.Tag
            Case 1  '2-ni nivo-status i projekt
                MySQL &= " WHERE dbo.tblProjects.ProjectID=" & TV.SelectedNode.Tag & " AND TMPCurrentStatus=" & TV.SelectedNode.Parent.Tag
            Case Else  '3-ti nivo-status,projekat,user
                MySQL &= " WHERE PL_User=" & TV.SelectedNode.Tag & " AND dbo.tblProjects.ProjectID=" & TV.SelectedNode.Parent.Tag & " AND TMPCurrentStatus=" & TV.SelectedNode.Parent.Parent.Tag
        End Select

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        ' The old items are removed only after the query has run. If ExecuteReader throws, the
        ' previous rows are still shown.
        LV.Items.Clear()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        While DR.Read
            lstView = New ListViewItem
            lstView.Text = CType(DR.Item("TenderID"), String)
            lstView.SubItems.Add(NullToPrazno(DR.Item("NazivLoc")))
            ' FormatNumber with 2 decimals uses the current culture's separators; for example
            ' 1234.5 can appear as 1,234.50.
            lstView.SubItems.Add(FormatNumber(NullToNula(DR.Item("PL_FOND")), 2))
            lstView.SubItems.Add(NullToPrazno(DR.Item("Zabiljeske")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("UserName")))
            ' The numeric status is also the resource number of its caption. These are the same
            ' numbers used as status Tags in the trees.
            lstView.SubItems.Add(JeziciStuff.LoadRes(NullToNula(DR.Item("TMPCurrentStatus"))))
            lstView.SubItems.Add(NullToPrazno(DR.Item("WBCode")))

            ' Percent paid is PLAC / UGOV x 100, shown with no decimals. Example: PLAC 2500 with
            ' UGOV 10000 gives 25, and PLAC 1000 with UGOV 3000 gives 33.33, shown as 33. A UGOV
            ' of 0, including a NULL contract or annex, shows 0 instead of dividing by zero.
            If DR.Item("UGOV") = 0 Then
                TempPLAC = 0
            Else
                TempPLAC = DR.Item("PLAC") / DR.Item("UGOV") * 100
            End If
            lstView.SubItems.Add(FormatNumber(TempPLAC, 0))

            LV.Items.Add(lstView)
        End While
        DR.Close()

        ' Selecting the first row gives ShowDetails a selected item to open. The title then shows
        ' the row count, for example Plan (12).
        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If
        Me.Text = "Plan (" & CType(LV.Items.Count, String) & ")"

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Region mode. Roots are the regions of tenders' cities, the cities sit under each region, and
    ''' under a city come the filtered projects with tenders there. Region roots keep the region
    ''' text as Tag, cities their GradID and projects their ProjectID.
    ''' </summary>
    Friend Sub PopulateTV_Regije()
        Dim tvNode As TreeNode
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        TV.Nodes.Clear()
        TV.BeginUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Only regions with a tender in one of their cities become roots, sorted by name. The Tag
        ' keeps the text without the display padding so later rows can compare against it.
        MySQL = "SELECT DISTINCT dbo.tblGradovi.Regija "
        MySQL &= "FROM dbo.tblTenderi INNER JOIN "
        MySQL &= "dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID "
        MySQL &= "ORDER BY dbo.tblGradovi.Regija "
        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read

            tvNode = New TreeNode
            tvNode.Text = NullToPrazno(DR.Item("Regija")) & "    "
            tvNode.Tag = NullToPrazno(DR.Item("Regija"))
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Bold)

            TV.Nodes.Add(tvNode)
            tvNode = Nothing
        End While
        DR.Close()

        ' Cities with tenders, sorted by name, are each attached under the root whose region text
        ' matches. This query has no project filter, so a city whose tenders all belong to
        ' projects outside the filter still appears, with no children.
        MySQL = "SELECT DISTINCT dbo.tblGradovi.GradID, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Regija "
        MySQL &= "FROM dbo.tblTenderi INNER JOIN "
        MySQL &= "dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID "
        MySQL &= "ORDER BY dbo.tblGradovi.GradNaziv "
        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1

            For j = 0 To i
                If TV.Nodes(j).Tag = NullToPrazno(DR.Item("Regija")) Then

                    tvNode = New TreeNode
                    tvNode.Text = NullToPrazno(DR.Item("GradNaziv"))
                    tvNode.Tag = NullToNula(DR.Item("GradID"))
                    tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)

                    TV.Nodes(j).Nodes.Add(tvNode)
                    tvNode = Nothing

                End If
            Next j
        End While
        DR.Close()

        ' Returns project, city and region triples for tenders whose project passes
        ' ProjectsFilter_fn for gUserID. DISTINCT means a project with several tenders in one city
        ' appears only once under that city.
        MySQL = "SELECT DISTINCT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblGradovi.GradID, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Regija " & vbCrLf
        MySQL &= "FROM         dbo.tblTenderi INNER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        MySQL &= "                      dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblTenderi.ProjectID = ProjectsFilter_fn.ProjectID " & vbCrLf
        MySQL &= "ORDER BY dbo.tblProjects.ProjectShortName " & vbCrLf

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1

            For j = 0 To i
                k = TV.Nodes(j).GetNodeCount(False) - 1
                For m = 0 To k
                    ' Each row is checked against every city of every region. Only the node whose
                    ' region text and GradID both equal the row's values receives the project
                    ' node.
                    If TV.Nodes(j).Tag = NullToPrazno(DR.Item("Regija")) AndAlso TV.Nodes(j).Nodes(m).Tag = NullToNula(DR.Item("GradID")) Then

                        tvNode = New TreeNode
                        tvNode.Text = NullToPrazno(DR.Item("ProjectShortName"))
                        tvNode.Tag = DR.Item("ProjectID")
                        tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Italic)

                        TV.Nodes(j).Nodes(m).Nodes.Add(tvNode)
                        tvNode = Nothing

                    End If
                Next m
            Next j
        End While
        DR.Close()

        TV.EndUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.Default

        'Expand regions
        i = TV.GetNodeCount(False) - 1
        For j = 0 To i
            TV.Nodes(j).Expand()
        Next j

        ' Unlike status mode, the roots here come from data, so the selection is guarded for an
        ' empty tree. Selecting root 0 raises TV_AfterSelect, which fills the list.
        If TV.Nodes.Count > 0 Then
            TV.SelectedNode = TV.Nodes.Item(0)
            TV.Nodes.Item(0).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' Region-mode list. tblGradovi is inner-joined, so tenders without a matching GradID are left
    ''' out at every level.
    ''' </summary>
    Friend Sub PopulateLV_Regije()
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim lstView As ListViewItem
        Dim TempPLAC As Double = 0
        Dim MyRegija As String = ""

        MySQL = ""

        'ako nema selektovanog u TV.ode..return
        If TV.Nodes.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske,  " & vbCrLf
        MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  " & vbCrLf
        MySQL &= "                      dbo.tblGradovi.GradID, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Regija, dbo.tblTenderi.WBCode, ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS PLAC,  " & vbCrLf
        MySQL &= "                      ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks, 0) AS UGOV " & vbCrLf
        MySQL &= "FROM         dbo.tblTenderi INNER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID " & vbCrLf

        ' Level 0 filters on the region, level 1 on the city and its parent region, and level 2 on
        ' the project, its parent city and its grandparent region. The region is always sent as
        ' the @Regija parameter, taken from whichever ancestor is the root, while the numeric tags
        ' are written into the text.
        Select Case Nivo(TV.SelectedNode)
            Case 0  '1-ni Nivo-samo Regija
                MySQL &= " WHERE dbo.tblGradovi.Regija=@Regija"
                MyRegija = CStr(TV.SelectedNode.Tag)
            Case 1  '2-ni nivo-regija i Grad
                MySQL &= " WHERE dbo.tblGradovi.GradID=" & TV.SelectedNode.Tag & " AND dbo.tblGradovi.Regija=@Regija"
                MyRegija = CStr(TV.SelectedNode.Parent.Tag)
            Case Else  '3-ti nivo-regija,Grad,projekat
                MySQL &= " WHERE dbo.tblTenderi.ProjectID=" & TV.SelectedNode.Tag & " AND dbo.tblGradovi.GradID=" & TV.SelectedNode.Parent.Tag & " AND dbo.tblGradovi.Regija=@Regija"
                MyRegija = CStr(TV.SelectedNode.Parent.Parent.Tag)
        End Select

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' One parameter serves all three WHERE variants, because each of them ends with the same
        ' Regija condition.
        cmd.Parameters.AddWithValue("@Regija", MyRegija)
        DR = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        While DR.Read
            lstView = New ListViewItem
            lstView.Text = CType(DR.Item("TenderID"), String)
            lstView.SubItems.Add(NullToPrazno(DR.Item("NazivLoc")))
            lstView.SubItems.Add(FormatNumber(NullToNula(DR.Item("PL_FOND")), 2))
            lstView.SubItems.Add(NullToPrazno(DR.Item("Zabiljeske")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("UserName")))
            lstView.SubItems.Add(JeziciStuff.LoadRes(NullToNula(DR.Item("TMPCurrentStatus"))))
            lstView.SubItems.Add(NullToPrazno(DR.Item("WBCode")))

            If DR.Item("UGOV") = 0 Then
                TempPLAC = 0
            Else
                TempPLAC = DR.Item("PLAC") / DR.Item("UGOV") * 100
            End If
            lstView.SubItems.Add(FormatNumber(TempPLAC, 0))

            LV.Items.Add(lstView)
        End While
        DR.Close()

        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If
        Me.Text = "Plan (" & CType(LV.Items.Count, String) & ")"

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Project mode. Filtered projects with tenders form the roots, each holds the same six status
    ''' children, and under a status sit the users responsible for tenders with that project and
    ''' status.
    ''' </summary>
    Friend Sub PopulateTV_Projekti()
        Dim tvNode As TreeNode
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        TV.Nodes.Clear()
        TV.BeginUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'jedan red u LBX - Projekt  = polja iz tabele Projects
        MySQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
        MySQL &= "FROM dbo.tblProjects INNER JOIN dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        MySQL &= "WHERE dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblTenderi) "

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        ' The root Tag holds the ProjectID that the later user rows and PopulateLV_Projekti
        ' compare against. Roots come in server order, since the query has no ORDER BY.
        While DR.Read
            tvNode = New TreeNode
            tvNode.Text = NullToPrazno(DR.Item("ProjectShortName")) & "    "
            tvNode.Tag = DR.Item("ProjectID")
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Bold)

            TV.Nodes.Add(tvNode)
            tvNode = Nothing
        End While
        DR.Close()

        ' Every project gets all six statuses, in the order 162, 163, 164, 750, 165, 610, whether
        ' or not it has tenders in them. Tag holds the status code.
        i = TV.GetNodeCount(False) - 1
        For j = 0 To i
            'first child-status-plan
            tvNode = New TreeNode
            tvNode.Text = JeziciStuff.LoadRes(0162)
            tvNode.Tag = 162
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
            TV.Nodes.Item(j).Nodes.Add(tvNode)
            tvNode = Nothing

            'second child-status-plan
            tvNode = New TreeNode
            tvNode.Text = JeziciStuff.LoadRes(0163)
            tvNode.Tag = 163
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
            TV.Nodes.Item(j).Nodes.Add(tvNode)
            tvNode = Nothing

            'third child-status-plan
            tvNode = New TreeNode
            tvNode.Text = JeziciStuff.LoadRes(0164)
            tvNode.Tag = 164
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
            TV.Nodes.Item(j).Nodes.Add(tvNode)
            tvNode = Nothing

            'forth child-status-plan
            tvNode = New TreeNode
            tvNode.Text = JeziciStuff.LoadRes(0750)
            tvNode.Tag = 750
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
            TV.Nodes.Item(j).Nodes.Add(tvNode)
            tvNode = Nothing

            'fifht child-status-plan
            tvNode = New TreeNode
            tvNode.Text = JeziciStuff.LoadRes(0165)
            tvNode.Tag = 165
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
            TV.Nodes.Item(j).Nodes.Add(tvNode)
            tvNode = Nothing

            'sixth child-status-plan
            tvNode = New TreeNode
            tvNode.Text = JeziciStuff.LoadRes(0610)
            tvNode.Tag = 610
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
            TV.Nodes.Item(j).Nodes.Add(tvNode)
            tvNode = Nothing
        Next j

        ' This is the same user-triple query as in status mode, without the project filter. Rows
        ' for projects that are not roots find no node and are skipped.
        MySQL = "SELECT DISTINCT dbo.tblUsers.UserID, dbo.tblUsers.UserName, dbo.tblTenderi.TMPCurrentStatus, dbo.tblTenderi.ProjectID "
        MySQL &= "FROM dbo.tblUsers INNER JOIN "
        MySQL &= "dbo.tblTenderi ON dbo.tblUsers.UserID = dbo.tblTenderi.PL_User "
        MySQL &= "ORDER BY dbo.tblUsers.UserName "

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1

            For j = 0 To i
                k = TV.Nodes.Item(j).GetNodeCount(False) - 1
                For m = 0 To k
                    ' Here the root must equal ProjectID and the child must equal
                    ' TMPCurrentStatus, the reverse of the nesting used in status mode.
                    If TV.Nodes.Item(j).Tag = NullToNula(DR.Item("ProjectID")) AndAlso TV.Nodes.Item(j).Nodes(m).Tag = DR.Item("TMPCurrentStatus") Then

                        tvNode = New TreeNode
                        tvNode.Text = NullToPrazno(DR.Item("UserName"))
                        tvNode.Tag = DR.Item("UserID")
                        tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Italic)

                        TV.Nodes.Item(j).Nodes(m).Nodes.Add(tvNode)
                        tvNode = Nothing
                    End If
                Next m
            Next j
        End While
        DR.Close()

        i = TV.GetNodeCount(False) - 1
        For j = 0 To i
            TV.Nodes(j).Expand()
        Next j

        TV.EndUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.Default

        ' Selecting the first project raises TV_AfterSelect, which fills the list for this mode.
        If TV.Nodes.Count > 0 Then
            TV.SelectedNode = TV.Nodes.Item(0)
            TV.Nodes.Item(0).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' Project-mode list. It uses the same base query, columns and percent rules as the status-mode
    ''' list.
    ''' </summary>
    Friend Sub PopulateLV_Projekti()
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim lstView As ListViewItem
        Dim TempPLAC As Double = 0

        MySQL = ""

        'ako nema selektovanog u TV.ode..return
        If TV.Nodes.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske,  " & vbCrLf
        MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  " & vbCrLf
        MySQL &= "                      dbo.tblTenderi.WBCode, ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks,0) AS UGOV, ISNULL(Tenderi_Placanja_fn.PLACENO,0) AS PLAC " & vbCrLf
        MySQL &= "FROM         dbo.tblTenderi LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID " & vbCrLf

        ' Level 0 filters on the project, level 1 on the status and its parent project, and level
        ' 2 on the user, its parent status and its grandparent project.
        Select Case Nivo(TV.SelectedNode)
            Case 0  '1-ni Nivo-samo Projekat
                MySQL &= " WHERE dbo.tblProjects.ProjectID=" & TV.SelectedNode.Tag
            Case 1  '2-ni nivo-Projekat i status
                MySQL &= " WHERE TMPCurrentStatus=" & TV.SelectedNode.Tag & " AND dbo.tblProjects.ProjectID=" & TV.SelectedNode.Parent.Tag
            Case Else  '3-ti nivo-Projekat, status i PL_User
                MySQL &= " WHERE PL_User=" & TV.SelectedNode.Tag & " AND TMPCurrentStatus=" & TV.SelectedNode.Parent.Tag & " AND dbo.tblProjects.ProjectID=" & TV.SelectedNode.Parent.Parent.Tag
        End Select

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        While DR.Read
            lstView = New ListViewItem
            lstView.Text = CType(DR.Item("TenderID"), String)
            lstView.SubItems.Add(NullToPrazno(DR.Item("NazivLoc")))
            lstView.SubItems.Add(FormatNumber(NullToNula(DR.Item("PL_FOND")), 2))
            lstView.SubItems.Add(NullToPrazno(DR.Item("Zabiljeske")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("UserName")))
            lstView.SubItems.Add(JeziciStuff.LoadRes(NullToNula(DR.Item("TMPCurrentStatus"))))
            lstView.SubItems.Add(NullToPrazno(DR.Item("WBCode")))
            If DR.Item("UGOV") = 0 Then
                TempPLAC = 0
            Else
                TempPLAC = DR.Item("PLAC") / DR.Item("UGOV") * 100
            End If
            lstView.SubItems.Add(FormatNumber(TempPLAC, 0))

            LV.Items.Add(lstView)
        End While
        DR.Close()

        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If
        Me.Text = "Plan (" & CType(LV.Items.Count, String) & ")"

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' User mode, the mode PlanForm_Load opens. Users responsible for tenders form the roots, each
    ''' gets a status child for every status in which that user has tenders, and the filtered
    ''' projects sit under each status. Afterwards the logged-in user, gUserID, is selected when
    ''' present.
    ''' </summary>
    Friend Sub PopulateTV_Korisnici()
        Dim tvNode As TreeNode
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        TV.Nodes.Clear()
        TV.BeginUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Only users set as PL_User on some tender are included, sorted by name. The root Tag
        ' holds the UserID.
        MySQL = "SELECT UserID, UserName FROM dbo.tblUsers WHERE UserID IN (SELECT DISTINCT PL_User FROM dbo.tblTenderi) "
        MySQL &= "ORDER BY UserName "
        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read

            tvNode = New TreeNode
            tvNode.Text = NullToPrazno(DR.Item("UserName")) & "      "
            tvNode.Tag = DR.Item("UserID")
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Bold)
            tvNode.Expand()

            TV.Nodes.Add(tvNode)
            tvNode = Nothing
        End While
        DR.Close()

        ' The reader is closed before this loop, so the count queries in ImalStatusaZaUsera run
        ' while no reader from this method is open. Each user costs six count queries: 20 users
        ' make 120 round trips.
        i = TV.GetNodeCount(False) - 1

        For j = 0 To i
            'first child-status-plan
            If ImalStatusaZaUsera(TV.Nodes.Item(j).Tag, 162) Then
                tvNode = New TreeNode
                tvNode.Text = JeziciStuff.LoadRes(0162)
                tvNode.Tag = 162
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            End If

            'second child-status-plan
            If ImalStatusaZaUsera(TV.Nodes.Item(j).Tag, 163) Then
                tvNode = New TreeNode
                tvNode.Text = JeziciStuff.LoadRes(0163)
                tvNode.Tag = 163
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            End If

            'third child-status-plan
            If ImalStatusaZaUsera(TV.Nodes.Item(j).Tag, 164) Then
                tvNode = New TreeNode
                tvNode.Text = JeziciStuff.LoadRes(0164)
                tvNode.Tag = 164
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            End If

            'forth child-status-plan
            If ImalStatusaZaUsera(TV.Nodes.Item(j).Tag, 750) Then
                tvNode = New TreeNode
                tvNode.Text = JeziciStuff.LoadRes(0750)
                tvNode.Tag = 750
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            End If

            'fifht child-status-plan
            If ImalStatusaZaUsera(TV.Nodes.Item(j).Tag, 165) Then
                tvNode = New TreeNode
                tvNode.Text = JeziciStuff.LoadRes(0165)
                tvNode.Tag = 165
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            End If

            'sixth child-status-plan
            If ImalStatusaZaUsera(TV.Nodes.Item(j).Tag, 610) Then
                tvNode = New TreeNode
                tvNode.Text = JeziciStuff.LoadRes(0610)
                tvNode.Tag = 610
                tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)
                TV.Nodes.Item(j).Nodes.Add(tvNode)
                tvNode = Nothing
            End If
        Next j

        ' Every filtered project with tenders is added under every status child of every user. No
        ' check ties a project to that user and status, so some project nodes lead to an empty
        ' list.
        MySQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
        MySQL &= "FROM dbo.tblProjects INNER JOIN dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        MySQL &= "WHERE dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblTenderi) "

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1

            For j = 0 To i
                k = TV.Nodes(j).GetNodeCount(False) - 1
                ' k is -1 for a user with no status children, for example one whose tenders all
                ' have other status codes; the inner loop then adds nothing.
                For m = 0 To k
                    tvNode = New TreeNode
                    tvNode.Text = NullToPrazno(DR.Item("ProjectShortName"))
                    tvNode.Tag = DR.Item("ProjectID")
                    tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Italic)

                    TV.Nodes(j).Nodes(m).Nodes.Add(tvNode)
                    tvNode = Nothing
                Next m
            Next j
        End While
        DR.Close()

        TV.EndUpdate()

        'select current User in the tree/lv
        If TV.Nodes.Count > 0 Then
            TV.SelectedNode = TV.Nodes.Item(0)
            TV.Nodes.Item(0).EnsureVisible()
        End If

        ' Root 0 was selected above as a fallback. This loop moves the selection to the root whose
        ' Tag equals gUserID, expands it and focuses the tree. Each selection change raises
        ' TV_AfterSelect and refills the list, and the other roots are only expanded.
        i = TV.GetNodeCount(False) - 1
        For j = 0 To i
            If TV.Nodes(j).Tag = gUserID Then
                TV.SelectedNode = TV.Nodes(j)
                TV.Nodes(j).EnsureVisible()
                TV.Nodes(j).Expand()
                TV.Focus()
            Else
                TV.Nodes(j).Expand()
            End If
        Next j

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' User-mode list. Level 0 filters on PL_User, level 1 on the status and its parent user, and
    ''' level 2 on the project, its parent status and its grandparent user.
    ''' </summary>
    Friend Sub PopulateLV_Korisnici()
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim lstView As ListViewItem
        Dim TempPLAC As Double = 0

        MySQL = ""

        'ako nema selektovanog u TV.ode..return
        If TV.Nodes.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske,  " & vbCrLf
        MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  " & vbCrLf
        MySQL &= "                      dbo.tblTenderi.WBCode, ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks,0) AS UGOV, ISNULL(Tenderi_Placanja_fn.PLACENO,0) AS PLAC " & vbCrLf
        MySQL &= "FROM         dbo.tblTenderi LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID " & vbCrLf

        Select Case Nivo(TV.SelectedNode)
            Case 0  '1-ni Nivo-samo user
                MySQL &= " WHERE PL_User=" & TV.SelectedNode.Tag
            Case 1  '2-ni nivo-status i user
                MySQL &= " WHERE TMPCurrentStatus=" & TV.SelectedNode.Tag & " AND PL_User=" & TV.SelectedNode.Parent.Tag
            Case Else  '3-ti nivo-user,status,projekat
                MySQL &= " WHERE dbo.tblProjects.ProjectID=" & TV.SelectedNode.Tag & " AND TMPCurrentStatus=" & TV.SelectedNode.Parent.Tag & " AND PL_User=" & TV.SelectedNode.Parent.Parent.Tag
        End Select

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        While DR.Read
            lstView = New ListViewItem
            lstView.Text = CType(DR.Item("TenderID"), String)
            lstView.SubItems.Add(NullToPrazno(DR.Item("NazivLoc")))
            lstView.SubItems.Add(FormatNumber(NullToNula(DR.Item("PL_FOND")), 2))
            lstView.SubItems.Add(NullToPrazno(DR.Item("Zabiljeske")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("UserName")))
            lstView.SubItems.Add(JeziciStuff.LoadRes(NullToNula(DR.Item("TMPCurrentStatus"))))
            lstView.SubItems.Add(NullToPrazno(DR.Item("WBCode")))

            If DR.Item("UGOV") = 0 Then
                TempPLAC = 0
            Else
                TempPLAC = DR.Item("PLAC") / DR.Item("UGOV") * 100
            End If
            lstView.SubItems.Add(FormatNumber(TempPLAC, 0))

            LV.Items.Add(lstView)
        End While
        DR.Close()

        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If
        Me.Text = "Plan (" & CType(LV.Items.Count, String) & ")"

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reports whether any tender has the given user as PL_User and the given status. COUNT returns
    ''' a number even when no rows match, so 0 means none. PopulateTV_Korisnici calls it so that it
    ''' adds only statuses that have tenders.
    ''' </summary>
    Private Function ImalStatusaZaUsera(ByVal UserID As Integer, ByVal Status As Integer) As Boolean
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim BR As Integer = 0
        Dim rVal As Boolean = False

        MySQL = "SELECT COUNT(TenderID) FROM dbo.tblTenderi WHERE PL_User=" & UserID & " AND TMPCurrentStatus=" & Status
        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' ExecuteScalar returns an Object, which is converted to Integer implicitly here.
        BR = cmd.ExecuteScalar
        cmd.Dispose()

        If BR = 0 Then
            rVal = False
        Else
            rVal = True
        End If
        Return rVal
    End Function
    ''' <summary>
    ''' Type-data mode. Filtered projects with tenders form the roots, each project's type
    ''' definitions from tblTipDefinicije sit under it, and under a type come the distinct texts
    ''' recorded for that TipID in tblTipPodaci. Empty text is labelled with MyNijeDefinirano.
    ''' </summary>
    Friend Sub PopulateTV_Ostali()
        Dim tvNode As TreeNode
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim i As Integer
        Dim j As Integer

        TV.Nodes.Clear()
        TV.BeginUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        MySQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
        MySQL &= "FROM dbo.tblProjects INNER JOIN dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        MySQL &= "WHERE dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblTenderi) "

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            tvNode = New TreeNode
            tvNode.Text = NullToPrazno(DR.Item("ProjectShortName")) & "    "
            tvNode.Tag = DR.Item("ProjectID")
            tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Bold)

            TV.Nodes.Add(tvNode)
            tvNode = Nothing
        End While
        DR.Close()

        ' All type definitions are read. A row is used only where a root's ProjectID matches, so
        ' definitions for projects that are not in the tree are dropped.
        MySQL = "SELECT TipID, ProjectID, TipNazivEng, TipNazivLoc, TipType, Izbornik "
        MySQL &= "FROM dbo.tblTipDefinicije "

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1
            For j = 0 To i
                If TV.Nodes(j).Tag = NullToPrazno(DR.Item("ProjectID")) Then
                    tvNode = New TreeNode

                    ' The English name is used only when CurrentUser.Language is exactly
                    ' "English"; any other value shows the local name.
                    If CurrentUser.Language = "English" Then
                        tvNode.Text = NullToPrazno(DR.Item("TipNazivEng"))
                    Else
                        tvNode.Text = NullToPrazno(DR.Item("TipNazivLoc"))
                    End If
                    ' Tag holds the TipID, which the text level below and PopulateLV_Ostali both
                    ' rely on.
                    tvNode.Tag = NullToNula(DR.Item("TipID"))

                    tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Regular)

                    TV.Nodes.Item(j).Nodes.Add(tvNode)
                    tvNode = Nothing
                End If
            Next j
        End While
        DR.Close()

        Dim MyTekst As String = ""
        ' Reads distinct pairs of TipID and text, with NULL text turned into empty text, so NULL
        ' and empty text share a single node.
        MySQL = "SELECT DISTINCT TipID, ISNULL(Tekst,N'') AS MYTEKST FROM dbo.tblTipPodaci "
        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        DR = cmd.ExecuteReader
        cmd.Dispose()

        While DR.Read
            i = TV.GetNodeCount(False) - 1
            For j = 0 To i
                Dim k As Integer = TV.Nodes.Item(j).GetNodeCount(False) - 1
                For l As Integer = 0 To k
                    ' A text node goes under each type node whose Tag equals the row's TipID,
                    ' whichever project that type node belongs to.
                    If TV.Nodes.Item(j).Nodes(l).Tag = NullToNula(DR.Item("TipID")) Then

                        tvNode = New TreeNode
                        MyTekst = NullToPrazno(DR.Item("MYTEKST"))
                        If MyTekst = "" Then MyTekst = MyNijeDefinirano
                        tvNode.Text = MyTekst
                        ' The text node's Tag repeats its parent's TipID. PopulateLV_Ostali reads
                        ' the TipID from this Tag and the project from two levels up.
                        tvNode.Tag = DR.Item("TipID")

                        tvNode.NodeFont = New Font("Tahoma", 8, FontStyle.Italic)

                        TV.Nodes.Item(j).Nodes(l).Nodes.Add(tvNode)
                        tvNode = Nothing
                    End If
                Next l
            Next j
        End While
        DR.Close()

        TV.EndUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.Default

        ' ExpandAll opens all three levels, whereas the other modes expand only their roots.
        TV.ExpandAll()

        If TV.Nodes.Count > 0 Then
            TV.SelectedNode = TV.Nodes.Item(0)
            TV.Nodes.Item(0).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' Type-data list. Levels 0 and 1 filter on a single project: the root's own project, or the
    ''' parent project of a type node, so a type node lists all tenders of its project. Level 2
    ''' joins tblTipPodaci and filters on text, project and TipID.
    ''' </summary>
    Friend Sub PopulateLV_Ostali()
        Dim MySQL As String
        Dim cmd As SqlCommand
        Dim DR As SqlDataReader
        Dim lstView As ListViewItem
        Dim TempPLAC As Double = 0
        ' Stays Nothing unless the text branch sets it. Only then is the @Tekst parameter added,
        ' because only that SQL contains @Tekst.
        Dim MyTekst As String = Nothing

        MySQL = ""

        'ako nema selektovanog u TV.ode..return
        If TV.Nodes.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        Select Case Nivo(TV.SelectedNode)
            Case 0  '1-ni Nivo-samo PROJEKAT-(tip)
                MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske,  " & vbCrLf
                MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  " & vbCrLf
                MySQL &= "                      dbo.tblTenderi.WBCode, ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks,0) AS UGOV, ISNULL(Tenderi_Placanja_fn.PLACENO,0) AS PLAC " & vbCrLf
                MySQL &= "FROM         dbo.tblTenderi LEFT OUTER JOIN " & vbCrLf
                MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
                MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
                MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID " & vbCrLf
                MySQL &= " WHERE dbo.tblProjects.ProjectID=" & TV.SelectedNode.Tag

            Case 1  '2-nd Nivo-samo TIP
                MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske,  " & vbCrLf
                MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  " & vbCrLf
                MySQL &= "                      dbo.tblTenderi.WBCode, ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks,0) AS UGOV, ISNULL(Tenderi_Placanja_fn.PLACENO,0) AS PLAC " & vbCrLf
                MySQL &= "FROM         dbo.tblTenderi LEFT OUTER JOIN " & vbCrLf
                MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
                MySQL &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
                MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID " & vbCrLf
                MySQL &= " WHERE dbo.tblProjects.ProjectID=" & TV.SelectedNode.Parent.Tag

            Case Else  '3-ti nivo - projekat, tip i tekst
                ' These fragments are joined without line breaks, so each fragment must end with a
                ' space to keep the SQL words apart.
                MySQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.PL_FOND, dbo.tblTenderi.Zabiljeske, "
                MySQL &= "                      dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectID, dbo.tblUsers.UserName, dbo.tblTenderi.PL_User, dbo.tblTenderi.TMPCurrentStatus,  "
                MySQL &= "                      dbo.tblTenderi.WBCode, ISNULL(dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks, 0) AS UGOV, ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS PLAC,  "
                MySQL &= "                      ISNULL(dbo.tblTipPodaci.Tekst, N'') AS TEKST "
                ' The inner join keeps only tenders that have a tblTipPodaci row.
                MySQL &= "FROM         dbo.tblTenderi INNER JOIN "
                MySQL &= "                      dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID LEFT OUTER JOIN "
                MySQL &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN "
                MySQL &= "                     dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
                MySQL &= "                      dbo.tblUsers ON dbo.tblTenderi.PL_User = dbo.tblUsers.UserID "
                ' The "not defined" node is recognised by its label, so a real Tekst value equal
                ' to MyNijeDefinirano is queried as empty text. This branch filters on TipID as
                ' well. The @Tekst branch below filters on text, project and TipID.
                If TV.SelectedNode.Text = MyNijeDefinirano Then
                    MySQL &= " WHERE  ISNULL(dbo.tblTipPodaci.Tekst, N'')=N'' AND dbo.tblProjects.ProjectID=" & TV.SelectedNode.Parent.Parent.Tag & " AND dbo.tblTipPodaci.TipID=" & TV.SelectedNode.Tag
                Else
                    MySQL &= " WHERE  ISNULL(dbo.tblTipPodaci.Tekst, N'')=@Tekst AND dbo.tblProjects.ProjectID=" & TV.SelectedNode.Parent.Parent.Tag & " AND dbo.tblTipPodaci.TipID=" & TV.SelectedNode.Tag
                    MyTekst = TV.SelectedNode.Text
                End If
        End Select

        cmd = New SqlCommand(MySQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        If MyTekst IsNot Nothing Then cmd.Parameters.AddWithValue("@Tekst", MyTekst)
        DR = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        While DR.Read
            lstView = New ListViewItem
            lstView.Text = CType(DR.Item("TenderID"), String)
            lstView.SubItems.Add(NullToPrazno(DR.Item("NazivLoc")))
            lstView.SubItems.Add(FormatNumber(NullToNula(DR.Item("PL_FOND")), 2))
            lstView.SubItems.Add(NullToPrazno(DR.Item("Zabiljeske")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            lstView.SubItems.Add(NullToPrazno(DR.Item("UserName")))
            lstView.SubItems.Add(JeziciStuff.LoadRes(NullToNula(DR.Item("TMPCurrentStatus"))))
            lstView.SubItems.Add(NullToPrazno(DR.Item("WBCode")))
            If DR.Item("UGOV") = 0 Then
                TempPLAC = 0
            Else
                TempPLAC = DR.Item("PLAC") / DR.Item("UGOV") * 100
            End If
            lstView.SubItems.Add(FormatNumber(TempPLAC, 0))

            LV.Items.Add(lstView)
        End While
        DR.Close()

        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If
        Me.Text = "Plan (" & CType(LV.Items.Count, String) & ")"

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns the depth of a node: 0 for a root, 1 for its child and 2 for anything deeper. It
    ''' probes Parent.Parent and lets the NullReferenceException from a missing parent fall into the
    ''' Catch, then probes Parent the same way. Comparing a value with itself is true whenever it
    ''' can be evaluated, so only the exceptions decide the result. A Nothing node also ends at 0.
    ''' </summary>
    Private Function Nivo(ByVal NodeA As TreeNode) As Int16
        Try
            ' Example: for a user node under a project under a status root, Parent.Parent is the
            ' root, so 2 is returned. For a project node, Parent.Parent is Nothing and reading its
            ' Text throws.
            If NodeA.Parent.Parent.Text = NodeA.Parent.Parent.Text Then
                Return 2
            End If
        Catch
            Try
                If NodeA.Parent.Text = NodeA.Parent.Text Then
                    Return 1
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Try
    End Function
    ''' <summary>
    ''' Opens the same details view as a double-click. The button is hidden for read-only users.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Call ShowDetails()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Sviraj is called with "IZLAZ" before the form closes. Escape also reaches this handler
        ' through CancelButton.
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()
    End Sub
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        ' Clicking empty space when nothing is selected leaves ShowDetails uncalled.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Call ShowDetails()
    End Sub
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' Only Enter opens details; other keys keep the ListView's default handling.
        If e.KeyCode = Keys.Enter Then
            ShowDetails()
        End If
    End Sub
    ''' <summary>
    ''' Opens TenderSingleForm for the first selected row. Any open instance is closed first and
    ''' exceptions from that are ignored. The default form instance is then shown with this form as
    ''' owner, so it stays above the plan.
    ''' </summary>
    Private Sub ShowDetails()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Try
            TenderSingleForm.Close()
        Catch ex As Exception
            'not open so nothing to do
        End Try

        With TenderSingleForm
            .Owner = Me
            ' SetID receives the TenderID as text, taken from the item's first column.
            .SetID(LV.SelectedItems.Item(0).Text)
            .SetPosiljalac("Info")
            .Show()
            .BringToFront()
        End With
    End Sub
    ''' <summary>
    ''' Refills the list for the current mode whenever the tree selection changes, including
    ''' selections set in code by the tree builders. It is not gated by MyLoading, so it also runs
    ''' during Load.
    ''' </summary>
    Private Sub TV_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV.AfterSelect
        Select Case cboVrsta.SelectedIndex
            Case 0
                Call PopulateLV()
            Case 1
                Call PopulateLV_Regije()
            Case 2
                Call PopulateLV_Projekti()
            Case 3
                Call PopulateLV_Korisnici()
            Case 4
                Call PopulateLV_Ostali()
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds the tree and then the list for the chosen mode. The explicit list call repeats what
    ''' TV_AfterSelect already did when the tree builder selected a node, and it clears LV when the
    ''' new tree is empty.
    ''' </summary>
    Private Sub cboVrsta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVrsta.SelectedIndexChanged
        If MyLoading = True Then Exit Sub

        Select Case cboVrsta.SelectedIndex
            Case 0
                Call PopulateTV()
                Call PopulateLV()
            Case 1
                Call PopulateTV_Regije()
                Call PopulateLV_Regije()
            Case 2
                Call PopulateTV_Projekti()
                Call PopulateLV_Projekti()
            Case 3
                Call PopulateTV_Korisnici()
                Call PopulateLV_Korisnici()
            Case 4
                Call PopulateTV_Ostali()
                Call PopulateLV_Ostali()
        End Select
    End Sub
    ''' <summary>
    ''' Opens PlanPrintanjeForm owned by this form, first closing any open instance the same way
    ''' ShowDetails does.
    ''' </summary>
    Private Sub Print()
        Try
            PlanPrintanjeForm.Close()
        Catch ex As Exception
            'not open so nothing to do
        End Try

        With PlanPrintanjeForm
            .Owner = Me
            .Show()
            .BringToFront()
        End With
    End Sub

End Class
