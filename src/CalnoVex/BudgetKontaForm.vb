' Shows each account's quarterly budget for the year picked in the combo, lets a user edit one
' row's quarters and description in an overlay panel, and prints a report for the same year. Load
' runs Resursi, UserRights, PopulateCBOGodine and PopulateLV in that order. PopulateLV must follow
' the combo fill because it reads the selected year's ID. Whether pnl is visible decides the
' form's mode: while it shows, cmdPrint saves and cmdExit cancels. Modify fills the panel from the
' selected row, Save writes it through a stored procedure and reloads, and Lock switches between
' the two modes.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Public Class BudgetKontaForm


    ''' <summary>
    ''' Set by UserRights for users with FI = 1; Modify then refuses to open the editor, so the
    ''' panel can never be shown for such users.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    ''' <summary>
    ''' Starting coordinates for the edit panel; PostaviVelicinuForme replaces both with values that
    ''' centre the panel, and Lock moves pnl here when editing starts.
    ''' </summary>
    Private PNL_X = 102
    Private PNL_Y = 286


    Private Sub BudgetKontaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Resursi()
        Call UserRights()
        Call PopulateCBOGodine()
        Call PopulateLV()

    End Sub

    Public Sub New()

        InitializeComponent()
        ' Runs after InitializeComponent because it reads the designer sizes of LV and pnl.
        PostaviVelicinuForme()

    End Sub

    Private Sub PostaviVelicinuForme()

        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        ' Spare width is spread evenly over columns 1 onward, and column 0 keeps its size. For
        ' example, an LV 1000 wide gives adj_width 960; if columns 1 to 8 total 800, need_width is
        ' 160 and each of the 8 columns grows by 20.
        Dim adj_width As Integer = Me.LV.Width - 40
        Dim ix As Integer = 0

        Dim total_width As Integer = 0
        For ix = 1 To Me.LV.Columns.Count - 1
            total_width += Me.LV.Columns(ix).Width
        Next ix

        ' See how wide everyone needs to be.
        Dim need_width As Integer = (adj_width - total_width)
        Dim wid As Integer = Me.LV.Columns.Count - 1
        ' Widen the columns.
        need_width /= wid
        ' When the columns already fill or exceed the list, nothing is shrunk.
        If need_width > 0 Then
            For ix = 1 To Me.LV.Columns.Count() - 1
                Me.LV.Columns(ix).Width += need_width
            Next ix
        End If

        ' Centres the panel within the form's new size, not within the screen.
        Me.PNL_X = Me.Width / 2 - Me.pnl.Width / 2
        Me.PNL_Y = Me.Height / 2 - Me.pnl.Height / 2

    End Sub


    Private Sub Resursi()

        Me.Text = JeziciStuff.LoadRes(906, -1)
        ' Esc goes through cmdExit_Click, so it cancels an open edit or else closes the form.
        Me.CancelButton = Me.cmdExit
        Me.cmdModify.Text = JeziciStuff.LoadRes(42, 0)
        Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader4.Text = JeziciStuff.LoadRes(177, -1)
        Me.ColumnHeader5.Text = JeziciStuff.LoadRes(85, -1)

        Me.ColumnHeader6.Text = JeziciStuff.LoadRes(71, -1)

        Me.ColumnHeader7.Text = "Q1"
        Me.ColumnHeader8.Text = "Q2"
        Me.ColumnHeader9.Text = "Q3"
        Me.ColumnHeader10.Text = "Q4"
        Me.ColumnHeader11.Text = "Total"

        Me.lblGodina.Text = JeziciStuff.LoadRes(177, -1)
        Me.lblKonto.Text = JeziciStuff.LoadRes(85, -1)
        Me.lblOpis.Text = JeziciStuff.LoadRes(91, -1)

    End Sub

    Private Sub UserRights()

        If CurrentUser.FI = 1 Then

            cmdModify.Visible = False
            MyReadOnly = True

        End If

    End Sub

    Private Sub PopulateCBOGodine()

        Dim ix As Integer
        Dim Index As Integer
        Dim aComboHolder As clsComboHolder

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        cboGodina.Items.Clear()

        ' The first entry has ID "%", which is passed as @Godina to the list and report procedures
        ' to mean every year.
        aComboHolder = New clsComboHolder
        aComboHolder.ID = "%"
        aComboHolder.Naziv = JeziciStuff.LoadRes(178, -1)
        cboGodina.Items.Add(aComboHolder)

        For ix = 2003 To 2025
            aComboHolder = New clsComboHolder
            aComboHolder.ID = ix
            aComboHolder.Naziv = ix
            cboGodina.Items.Add(aComboHolder)
        Next ix

        ' The current year is preselected when it is in the listed range; otherwise 2025, the last
        ' entry, is chosen.
        Dim Godina As Integer = Now.Year
        If (Godina >= 2003) And (Godina <= 2025) Then
            'nista-postavice se na Godina
        Else
            Godina = 2025 'ovo je glupost-ali nek ostane iz historijskih razloga
        End If

        For Index = 0 To Me.cboGodina.Items.Count - 1
            ' The "%" entry is skipped so the late-bound comparison against an Integer year is
            ' never made on a non-numeric string.
            If Me.cboGodina.Items(Index).id <> "%" Then
                If Me.cboGodina.Items(Index).id = Godina Then
                    ' Setting SelectedIndex raises SelectedIndexChanged, which already loads the
                    ' list once before Load calls PopulateLV itself.
                    cboGodina.SelectedIndex = Index
                    Exit For
                End If
            End If
        Next

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub PopulateLV()

        Dim ListItem As ListViewItem
        Dim q1, q2, q3, q4, total, gtot1, gtot2, gtot3, gtot4, gtotal As Double
        gtot1 = 0
        gtot2 = 0
        gtot3 = 0
        gtot4 = 0
        gtotal = 0

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' The selected year's ID, or "%", is the only filter the stored procedure receives.
        Dim cmd As SqlCommand = New SqlCommand("BudgetKontaLV", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure

        Dim prm As SqlParameter = New SqlParameter("@Godina", SqlDbType.NVarChar, 4)
        prm.Value = cboGodina.SelectedItem.ID
        cmd.Parameters.Add(prm)

        Dim dtrResult As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()
        Me.LV.Items.Clear()

        ' Column order per row is ID, year, account, account name, Q1 to Q4 and total; Modify
        ' reads subitems by these same indexes.
        While dtrResult.Read
            ListItem = New ListViewItem
            'ID
            ListItem.Text = dtrResult("ID")
            ListItem.SubItems.Add(NullToNula(dtrResult("Godina")))
            ListItem.SubItems.Add(NullToPrazno(dtrResult("Konto")))
            ' The account name column comes from KontoEng for English users and from KontoLoc for
            ' everyone else.
            If CurrentUser.Language = "English" Then
                ListItem.SubItems.Add(NullToPrazno(dtrResult("KontoEng")))
            Else
                ListItem.SubItems.Add(NullToPrazno(dtrResult("KontoLoc")))
            End If
            ListItem.SubItems.Add(FormatNumber(NullToNula(dtrResult("Q1")), 2))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dtrResult("Q2")), 2))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dtrResult("Q3")), 2))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dtrResult("Q4")), 2))
            q1 = NullToNula(dtrResult("Q1"))
            q2 = NullToNula(dtrResult("Q2"))
            q3 = NullToNula(dtrResult("Q3"))
            q4 = NullToNula(dtrResult("Q4"))
            ' The row total is summed from the unformatted values rather than parsed back from the
            ' displayed text.
            total = (q1 + q2 + q3 + q4)
            ListItem.SubItems.Add(FormatNumber(total, 2))
            'OPIS
            ListItem.Tag = NullToPrazno(dtrResult("Opis"))

            Me.LV.Items.Add(ListItem)

            ' Running totals for the footer; for example, two rows with Q1 of 100 and 50 give
            ' gtot1 = 150.
            gtot1 += NullToNula(dtrResult("Q1"))
            gtot2 += NullToNula(dtrResult("Q2"))
            gtot3 += NullToNula(dtrResult("Q3"))
            gtot4 += NullToNula(dtrResult("Q4"))
            gtotal = gtotal + total

        End While

        dtrResult.Close()

        ' Adds two footer rows, a dashed separator and the column sums, only when there is data.
        ' Both use the ID "-1", which Modify checks to refuse editing them.
        If Me.LV.Items.Count > 0 Then
            ListItem = New ListViewItem
            ListItem.Text = "-1"
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ------------")
            ListItem.SubItems.Add(" ------------")
            ListItem.SubItems.Add(" ------------")
            ListItem.SubItems.Add(" ------------")
            ListItem.SubItems.Add(" ------------")
            Me.LV.Items.Add(ListItem)

            ListItem = New ListViewItem
            ListItem.Text = "-1"
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(FormatNumber(gtot1, 2))
            ListItem.SubItems.Add(FormatNumber(gtot2, 2))
            ListItem.SubItems.Add(FormatNumber(gtot3, 2))
            ListItem.SubItems.Add(FormatNumber(gtot4, 2))
            ListItem.SubItems.Add(FormatNumber(gtotal, 2))
            Me.LV.Items.Add(ListItem)
        End If


        ' The first data row is selected so Enter or Modify has a target without a click.
        If Me.LV.Items.Count > 0 Then Me.LV.Items(0).Selected = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub cboGodina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGodina.SelectedIndexChanged

        Call PopulateLV()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' A visible panel means an edit is open, so the button acts as cancel and the form stays
        ' open.
        If Me.pnl.Visible = False Then
            Sviraj("IZLAZ")
            Me.Close()
        Else
            Lock(False)
        End If

    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click

        Call Modify()

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        ' The same button prints while browsing and saves while the edit panel is open.
        If Me.pnl.Visible = False Then
            Call Printaj()
        Else
            Call Save()
        End If

    End Sub

    Private Sub Modify()

        ' Editing is refused with no selection, for read-only users, and on the footer rows.
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        If Me.LV.SelectedItems(0).Text = "-1" Then Exit Sub

        Call Lock(True)
        Me.txtGodina.Text = Me.LV.SelectedItems(0).SubItems(1).Text
        Me.txtKonto.Text = Me.LV.SelectedItems(0).SubItems(2).Text
        Me.txtKontoNaziv.Text = Me.LV.SelectedItems(0).SubItems(3).Text
        ' The displayed amounts are reformatted to two decimals so Racunaj and Save parse a
        ' consistent text.
        Me.txtQ1.Text = FormatNumber(Me.LV.SelectedItems(0).SubItems(4).Text, 2)
        Me.txtQ2.Text = FormatNumber(Me.LV.SelectedItems(0).SubItems(5).Text, 2)
        Me.txtQ3.Text = FormatNumber(Me.LV.SelectedItems(0).SubItems(6).Text, 2)
        Me.txtQ4.Text = FormatNumber(Me.LV.SelectedItems(0).SubItems(7).Text, 2)

        Me.txtOpis.Text = Me.LV.SelectedItems(0).Tag

        ' ako se promijenio iznos (ali nije pritisnuta druga kontrola i nije okinut event -leave) stavi total na pravu vrijednost
        Me.txtTotal.Text = FormatNumber(CDbl(Me.txtQ1.Text) + CDbl(Me.txtQ2.Text) + CDbl(Me.txtQ3.Text) + CDbl(Me.txtQ4.Text), 2)

    End Sub

    Private Sub Lock(ulaz As Boolean)

        ' False restores browsing mode: it hides the panel, re-enables the list and year combo,
        ' and puts back the Print and Exit captions.
        If ulaz = False Then
            Me.pnl.Visible = False
            LV.Enabled = True
            cmdModify.Visible = True

            Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
            lnkRefresh.Visible = True
            cboGodina.Enabled = True
            Exit Sub
        End If

        ' True disables the list and combo so the selected row cannot change while editing; Save
        ' relies on SelectedItems(0) still being the edited row.
        Me.pnl.Location = New System.Drawing.Point(PNL_X, PNL_Y)
        Me.pnl.BringToFront()
        Me.pnl.Visible = True
        Me.LV.Enabled = False

        Me.cmdModify.Visible = False
        Me.cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
        Me.cmdExit.Text = JeziciStuff.LoadRes(45, 0)
        lnkRefresh.Visible = False
        cboGodina.Enabled = False

    End Sub

    Private Sub Save()

        Dim SQLString As String
        Dim prm As SqlParameter
        Dim i As Integer
        Dim ID As Integer = 0

        ' Blank quarters are saved as 0 instead of an empty value.
        If Me.txtQ1.Text = "" Then Me.txtQ1.Text = 0
        If Me.txtQ2.Text = "" Then Me.txtQ2.Text = 0
        If Me.txtQ3.Text = "" Then Me.txtQ3.Text = 0
        If Me.txtQ4.Text = "" Then Me.txtQ4.Text = 0

        SQLString = "BudgetKontaModify"

        ' The row's ID comes from the list item's text, which is the first column loaded by
        ' PopulateLV.
        ID = CInt(Me.LV.SelectedItems(0).Text)
        ' ovo master id-e onda stavke
        Dim cmd As SqlCommand = New SqlCommand(SQLString, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure

        prm = New SqlParameter("@ID", SqlDbType.Int)
        prm.Value = ID
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@Q1", SqlDbType.Float)
        prm.Value = Me.txtQ1.Text
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@Q2", SqlDbType.Float)
        prm.Value = Me.txtQ2.Text
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@Q3", SqlDbType.Float)
        prm.Value = Me.txtQ3.Text
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@Q4", SqlDbType.Float)
        prm.Value = Me.txtQ4.Text
        cmd.Parameters.Add(prm)

        ' The description parameter is declared with a size of 64.
        prm = New SqlParameter("@Opis", SqlDbType.NVarChar, 64)
        prm.Value = Me.txtOpis.Text
        cmd.Parameters.Add(prm)

        cmd.ExecuteNonQuery()
        cmd.Dispose()
        Log("Save Konta Budget:" & CStr(ID))

        ' The list is reloaded so the edited amounts and the footer sums reflect the saved values.
        Call PopulateLV()

        ' The reload clears the selection, so the saved row is found again by ID and scrolled into
        ' view. The footer rows parse as -1 and are checked like any other row.
        For i = 0 To Me.LV.Items.Count - 1
            If CDbl(LV.Items(i).Text) = ID Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        ' Leaving edit mode only after the reselect keeps focus on the row that was saved.
        Call Lock(False)
        Me.LV.Focus()

    End Sub

    Private Sub Racunaj()

        ' An emptied quarter is shown as a formatted zero, so CDbl below never receives an empty
        ' string.
        If Me.txtQ1.Text = "" Then Me.txtQ1.Text = FormatNumber(0, 2)
        If Me.txtQ2.Text = "" Then Me.txtQ2.Text = FormatNumber(0, 2)
        If Me.txtQ3.Text = "" Then Me.txtQ3.Text = FormatNumber(0, 2)
        If Me.txtQ4.Text = "" Then Me.txtQ4.Text = FormatNumber(0, 2)

        Me.txtTotal.Text = FormatNumber(CDbl(Me.txtQ1.Text) + CDbl(Me.txtQ2.Text) + CDbl(Me.txtQ3.Text) + CDbl(Me.txtQ4.Text), 2)

    End Sub

    ''' <summary>
    ''' Recomputes the total whenever focus leaves any of the four quarter boxes; Modify computes it
    ''' once directly because no Leave has fired yet.
    ''' </summary>
    Private Sub txtQs_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQ1.Leave, txtQ2.Leave, _
    txtQ3.Leave, txtQ4.Leave

        Call Racunaj()

    End Sub

    ''' <summary>
    ''' Double-click and Enter both open the editor on the selected row, subject to the same checks
    ''' inside Modify.
    ''' </summary>
    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick

        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Call Modify()

    End Sub

    Private Sub LV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown

        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Call Modify()

    End Sub

    Private Sub lnkRefresh_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkRefresh.LinkClicked

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Runs DYNAMIC_BUDGET_KONTA before reloading, so the list shows whatever state it leaves.
        DYNAMIC_BUDGET_KONTA()
        Call PopulateLV()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub Printaj()

        Dim ds As New DataSet
        Dim SQLString As String
        Dim prm As SqlParameter

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        SQLString = "BudgetKontaReport"
        Dim cmd As SqlCommand = New SqlCommand(SQLString, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure

        ' The report procedure receives the user's language as well as the year, unlike the list
        ' procedure, which receives only the year.
        prm = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        prm.Value = CurrentUser.Language
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@Godina", SqlDbType.NVarChar, 16)
        prm.Value = cboGodina.SelectedItem.ID
        cmd.Parameters.Add(prm)

        Dim dar As New SqlDataAdapter(cmd)
        dar.Fill(ds)
        dar.Dispose()

        ' The filled dataset and the selected year ID, which may be "%", are passed to OpenReport.
        OpenReport("BudgetKontaReport", ds, cboGodina.SelectedItem.ID, "", "", "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub


End Class
