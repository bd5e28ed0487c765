' Shows the budget lines of one project for one year and lets the user add, change, delete and
' print them. The year combo and the project list supply the two keys; PopulateLV reads both, so
' Load fills captions, rights, years and projects before lines. Changing the year reloads projects
' and then lines, and changing the project reloads lines only. New creates zero-amount lines for
' every combination of source, cost group, activity and unit when the project has none for that
' year. Modify and Delete write straight to tblBudgetMaster for the selected line, and MyReadOnly,
' set from user rights, blocks them.
Imports System.Data.SqlClient
Public Class BudgetMasterForm
    ''' <summary>
    ''' Set True only in UserRights; Modify and Delete check it as well as relying on their hidden
    ''' buttons.
    ''' </summary>
    Private MyReadOnly As Boolean = False

    Private Sub BudgetMasterForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Resursi()
        Call UserRights()
        Call PopulateCBOGodine()
        Call PopulateLB()
        Call PopulateLV()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it resizes LV's columns, which must already
        ' exist.
        PostaviVelicinuForme()
    End Sub

    ''' <summary>
    ''' Sizes the form to the working area, then spreads LV's spare width over every column except
    ''' column 0. Example: LV 1040 wide leaves 1000; if columns 1 to 10 add up to 800, the 200 left
    ''' over is split over Count = 10, so each column gains 20.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        'postavi da su *LV* kolone iste sirine, kao i forma
        Dim PreostaloZaNaSirate As Integer = LV.Width - 40 'za ScrollBar
        Dim NaslednaKol As Integer = 0
        Dim FixedSirina As Integer = 0
        Dim Count As Integer = LV.Columns.Count - 1
        Dim DodataSirina As Integer = 0

        For NaslednaKol = 1 To LV.Columns.Count - 1
            FixedSirina += LV.Columns(NaslednaKol).Width
        Next
        DodataSirina = PreostaloZaNaSirate - FixedSirina
        ' The quotient is rounded back into the Integer, and a zero or negative share leaves the
        ' columns unchanged.
        DodataSirina /= Count

        If DodataSirina > 0 Then
            For NaslednaKol = 1 To LV.Columns.Count - 1
                LV.Columns(NaslednaKol).Width += DodataSirina
            Next
        End If
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(176, -1)
        ' Esc now runs cmdExit_Click, so it takes the same exit path as the button.
        Me.CancelButton = Me.cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)

        ColumnHeader3.Text = "ID"
        ColumnHeader4.Text = LoadRes(93, -1)
        ColumnHeader5.Text = LoadRes(588, -1)
        ColumnHeader6.Text = LoadRes(255, -1)
        ColumnHeader7.Text = LoadRes(538, -1)
        ' The quarter and total captions are fixed text rather than resources.
        ColumnHeader8.Text = " Q1 "
        ColumnHeader9.Text = " Q2 "
        ColumnHeader10.Text = " Q3 "
        ColumnHeader11.Text = " Q4 "
        ColumnHeader12.Text = " Total "

    End Sub

    Private Sub UserRights()
        Dim xUser As clsUSER

        xUser = CurrentUser
        With xUser
            ' When CurrentUser.FI equals 1, the three editing buttons are hidden and MyReadOnly is
            ' set; Print and Exit stay available.
            If .FI = 1 Then
                cmdNew.Visible = False
                cmdModify.Visible = False
                cmdDelete.Visible = False
                MyReadOnly = True
            End If
        End With
    End Sub

    Private Sub PopulateCBOGodine()
        Dim xHolder As clsComboHolder
        Dim g As Integer
        Dim Godina As Integer

        cboGodina.Items.Clear()

        ' Each year is stored as a string in both ID and Naziv.
        For g = 2003 To 2025
            xHolder = New clsComboHolder
            xHolder.ID = CStr(g)
            xHolder.Naziv = CStr(g)
            cboGodina.Items.Add(xHolder)
        Next g

        Godina = Now.Year
        ' Falls back to the last listed year so that some item is always selected. For example, in
        ' 2030 it selects 2025. PopulateLV and NoviWizzard read SelectedItem.ID without checking
        ' it.
        If Not (Godina >= 2003 And Godina <= 2025) Then Godina = 2025

        '---potrazi item vo combo
        For g = 0 To cboGodina.Items.Count - 1
            ' No item built above has ID "%", so only the comparison of the string ID with the
            ' Integer year decides. For example, "2024" matches 2024.
            If cboGodina.Items(g).id <> "%" _
                    AndAlso cboGodina.Items(g).id = Godina Then
                ' Setting SelectedIndex raises cboGodina_SelectedIndexChanged, so projects and
                ' lines are loaded here as well as by the calls that follow in Load.
                cboGodina.SelectedIndex = g
                Exit For
            End If
        Next g

    End Sub
    Private Sub PopulateLB()
        ' ProjectsFilter gets only the user ID, so the project list does not depend on the chosen
        ' year.
        Dim cmd As New SqlCommand("ProjectsFilter", AppGetDB)
        Dim prm As SqlParameter
        Dim cRead As SqlDataReader
        'setup parameter
        cmd.CommandType = CommandType.StoredProcedure
        'setup parameter
        prm = New SqlParameter("@UserID", SqlDbType.Int)
        prm.Value = CurrentUser.UserID
        cmd.Parameters.Add(prm)
        'read data
        cRead = cmd.ExecuteReader()
        cmd.Dispose()

        LB.Items.Clear()
        Do While cRead.Read
            Dim xItem As New ListViewItem
            ' The project ID goes in the item text, and PopulateLV and NoviWizzard read it back
            ' from there.
            xItem.Text = cRead("ProjectID")
            xItem.SubItems.Add(NullToPrazno(cRead("ProjectShortName")))

            LB.Items.Add(xItem)
        Loop
        cRead.Close()

        If LB.Items.Count > 0 Then
            ' Selecting the first project raises LB_SelectedIndexChanged, which loads that
            ' project's lines.
            LB.Items(0).Selected = True
        End If

    End Sub
    Private Sub PopulateLV()
        Dim cmd As SqlCommand
        Dim prm As SqlParameter
        Dim cRead As SqlDataReader
        Dim ProjectID As Integer
        Dim xItem As ListViewItem

        ' With no project selected, the line list is emptied and nothing is queried.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        ProjectID = CInt(LB.SelectedItems(0).Text)

        cmd = New SqlCommand("BudgetMasterLV", AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        prm = New SqlParameter("@ProjectID", SqlDbType.Int)
        prm.Value = ProjectID
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@Godina", SqlDbType.Int)
        prm.Value = cboGodina.SelectedItem.ID
        cmd.Parameters.Add(prm)

        ' The procedure also receives the current user's language, up to 32 characters.
        prm = New SqlParameter("@Jezik", SqlDbType.NVarChar, 32)
        prm.Value = CurrentUser.Language
        cmd.Parameters.Add(prm)

        cRead = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()
        ' Each row holds ID, then four text columns (index 1–4), then Q1–Q4 (index 5–8) and Total
        ' (index 9). Modify and Delete depend on these positions. Nulls become empty text or zero,
        ' and amounts are shown with two decimals, so 1234.5 might show as "1,234.50" under the
        ' current culture.
        Do While cRead.Read
            xItem = New ListViewItem
            xItem.Text = cRead("ID")
            xItem.SubItems.Add(NullToPrazno(cRead("Izvor")))
            xItem.SubItems.Add(NullToPrazno(cRead("Trosak")))
            xItem.SubItems.Add(NullToPrazno(cRead("Aktivnost")))
            xItem.SubItems.Add(NullToPrazno(cRead("ObrJed")))
            xItem.SubItems.Add(FormatNumber(NullToNula(cRead("Q1")), 2))
            xItem.SubItems.Add(FormatNumber(NullToNula(cRead("Q2")), 2))
            xItem.SubItems.Add(FormatNumber(NullToNula(cRead("Q3")), 2))
            xItem.SubItems.Add(FormatNumber(NullToNula(cRead("Q4")), 2))
            xItem.SubItems.Add(FormatNumber(NullToNula(cRead("Total")), 2))
            LV.Items.Add(xItem)
        Loop
        cRead.Close()
        If LV.Items.Count > 0 Then
            ' Selects the first line so that Modify and Delete have a target without a click.
            LV.Items(0).Selected = True
        End If

    End Sub
    Private Sub cboGodina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGodina.SelectedIndexChanged
        ' Projects are reloaded first so that PopulateLV reads a fresh project selection with the
        ' new year.
        Call PopulateLB()
        Call PopulateLV()
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        'update LV
        Call PopulateLV()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' New works only when a project is selected and it has no lines for this year; otherwise
        ' it returns silently.
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If LV.Items.Count > 0 Then Exit Sub
        ShowYesNo(LoadRes(675, -1), LoadRes(572, -1), LoadRes(17, -1))
        ' ShowYesNo leaves its answer in gYesNo, and any nonzero value counts as yes.
        If gYesNo <> 0 Then
            Call NoviWizzard()
        End If
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        If MyReadOnly Or LV.SelectedItems.Count = 0 Then Exit Sub
        ' The form has no edit panel: each quarter is asked in turn with its current amount, and the
        ' total is their sum. Cancel (or text that is no number) leaves the line as it was.
        Dim Q(3) As Double
        For i As Integer = 0 To 3
            ' Columns 5 to 8 are Q1 to Q4. The prompt is the trimmed caption, for example "Q1:",
            ' and the proposed value is the amount as displayed, which IsNumeric and CDbl accept
            ' back.
            Dim Unos As String = InputBox(LV.Columns(i + 5).Text.Trim() & ":", Me.Text, LV.SelectedItems(0).SubItems(i + 5).Text)
            If Not IsNumeric(Unos) Then Exit Sub
            ' The update runs only after all four quarters are entered.
            Q(i) = CDbl(Unos)
        Next
        Dim cmd As New SqlCommand("UPDATE dbo.tblBudgetMaster SET Q1=@Q1, Q2=@Q2, Q3=@Q3, Q4=@Q4, Total=@Total WHERE ID=@ID", AppGetDB)
        For i As Integer = 0 To 3
            cmd.Parameters.Add("@Q" & (i + 1), SqlDbType.Float).Value = Q(i)
        Next
        ' Total is always recomputed from the four quarters. For example, 100, 200, 0 and 50 store
        ' 350, whatever total the row had before.
        cmd.Parameters.Add("@Total", SqlDbType.Float).Value = Q(0) + Q(1) + Q(2) + Q(3)
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Reloading selects the first line again, not the one just edited.
        Call PopulateLV()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If MyReadOnly Or LV.SelectedItems.Count = 0 Then Exit Sub
        ' The confirmation shows the line's Izvor and Trosak texts (subitems 1 and 2).
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text & " / " & LV.SelectedItems(0).SubItems(2).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub
        Dim cmd As New SqlCommand("DELETE FROM dbo.tblBudgetMaster WHERE ID=@ID", AppGetDB)
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        Call PopulateLV()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The report gets the form caption and the LV control itself, so it prints the lines
        ' currently shown for the selected project and year.
        Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(New rptx_LVPrint(Me.Text, LV), False)
        printTool.ShowRibbonPreview()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Sviraj runs before the form closes.
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads sources and activities for the selected project, plus all cost groups and all units.
    ''' It then calls BudgetMasterNew once per combination. For example, 2 sources, 5 groups, 3
    ''' activities and 4 units give 120 calls. If any table is empty, nothing is inserted and the
    ''' list stays empty.
    ''' </summary>
    Private Sub NoviWizzard()
        'get podatoci za dodavanje *NOV* budzet
        Dim IzvoriTable As New DataTable
        Dim TroskoviTable As New DataTable
        Dim AktivnostiTable As New DataTable
        Dim ObrJedTable As New DataTable

        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim prm As SqlParameter
        Dim SQLStr As String

        Dim i, j, k, l As Integer

        Cursor.Current = Cursors.WaitCursor

        SQLStr = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@ProjectID"
        cmd = New SqlCommand(SQLStr, AppGetDB)
        cmd.CommandType = CommandType.Text
        prm = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' The project ID is passed as the item's text; the Int parameter converts it.
        prm.Value = LB.SelectedItems(0).Text
        cmd.Parameters.Add(prm)
        da = New SqlDataAdapter(cmd)
        da.Fill(IzvoriTable)
        cmd.Dispose()
        da.Dispose()

        SQLStr = "SELECT * FROM dbo.tblTroskoviGrupe"
        cmd = New SqlCommand(SQLStr, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        da.Fill(TroskoviTable)
        cmd.Dispose()
        da.Dispose()

        SQLStr = "SELECT * FROM dbo.tblAktivnosti WHERE ProjectID=@ProjectID"
        cmd = New SqlCommand(SQLStr, AppGetDB)
        cmd.CommandType = CommandType.Text
        prm = New SqlParameter("@ProjectID", SqlDbType.Int)
        prm.Value = LB.SelectedItems(0).Text
        cmd.Parameters.Add(prm)
        da = New SqlDataAdapter(cmd)
        da.Fill(AktivnostiTable)
        cmd.Dispose()
        da.Dispose()

        SQLStr = "SELECT * FROM dbo.tblObrJedinice"
        cmd = New SqlCommand(SQLStr, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        da.Fill(ObrJedTable)
        cmd.Dispose()
        da.Dispose()
        '----------------------
        '----------------------
        SQLStr = "BudgetMasterNew"
        ' The nested loops repeat the selected project and year on every call and change only the
        ' four row IDs.
        For i = 0 To IzvoriTable.Rows.Count - 1
            For j = 0 To TroskoviTable.Rows.Count - 1
                For k = 0 To AktivnostiTable.Rows.Count - 1
                    For l = 0 To ObrJedTable.Rows.Count - 1
                        cmd = New SqlCommand(SQLStr, AppGetDB)
                        cmd.CommandType = CommandType.StoredProcedure

                        prm = New SqlParameter("@ID", SqlDbType.Int)
                        ' The output ID is declared for the procedure, but the loop does not read
                        ' it.
                        prm.Direction = ParameterDirection.Output
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@ProjectID", SqlDbType.Int)
                        prm.Value = LB.SelectedItems(0).Text
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Godina", SqlDbType.Int)
                        prm.Value = cboGodina.SelectedItem.ID
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@IzvorID", SqlDbType.Int)
                        prm.Value = IzvoriTable.Rows(i).Item("IzvorID")
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@TrosakID", SqlDbType.Int)
                        prm.Value = TroskoviTable.Rows(j).Item("TrosakGrupaID")
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@AktivnostID", SqlDbType.Int)
                        prm.Value = AktivnostiTable.Rows(k).Item("AktivnostID")
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@ObrJedID", SqlDbType.Int)
                        prm.Value = ObrJedTable.Rows(l).Item("ObrJedID")
                        cmd.Parameters.Add(prm)

                        ' Every new line starts at zero in all quarters and the total; amounts are
                        ' entered later through Modify.
                        prm = New SqlParameter("@Q1", SqlDbType.Float)
                        prm.Value = 0
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Q2", SqlDbType.Float)
                        prm.Value = 0
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Q3", SqlDbType.Float)
                        prm.Value = 0
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Q4", SqlDbType.Float)
                        prm.Value = 0
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Total", SqlDbType.Float)
                        prm.Value = 0
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
                        ' Today's date is passed as short-date text, so the stored SmallDateTime
                        ' has no time of day.
                        prm.Value = FormatDateTime(Now, DateFormat.ShortDate)
                        cmd.Parameters.Add(prm)

                        prm = New SqlParameter("@Remarks", SqlDbType.NVarChar, 512)
                        prm.Value = ""
                        cmd.Parameters.Add(prm)

                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                    Next l
                Next k
            Next j
        Next i
        '----------------------
        '----------------------
        IzvoriTable.Dispose()
        TroskoviTable.Dispose()
        AktivnostiTable.Dispose()
        ObrJedTable.Dispose()

        ' The cursor is restored before reloading, and the reload shows the lines just created.
        Cursor.Current = Cursors.Default
        Call PopulateLV()
    End Sub
End Class
