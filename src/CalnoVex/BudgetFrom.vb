' Shows the budget of a chosen project and year in two grids and lets the user edit one budget
' row's four quarterly amounts and its description. Load fills the year combo, then the project
' list, then both grids; changing the project or the year refills both grids from stored
' procedures. Modify copies the selected row into the edit panel and loads the matching actual
' amounts, and Save writes the row back and refreshes its grid. The field MyGDjeSam records which
' grid the user last entered or clicked. Modify, GetIzvrsenje and Save all read it to pick the
' grid, the query and the stored procedure.
Imports System.Data.SqlClient
Public Class BudgetFrom
    ''' <summary>
    ''' Set to True when CurrentUser.FI is 1. Modify then refuses to open the edit panel.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Edit panel position. These start values are replaced in PostaviVelicinuForme by the position
    ''' that centres pnl on the resized form, and Lock(True) moves the panel there.
    ''' </summary>
    Dim PNL_X = 102, PNL_Y = 286
    ''' <summary>
    ''' 0 while LV is the active grid and 1 while LV2 is. It is set by each grid's Enter and
    ''' MouseClick handlers and read by ResursiDynamic, Modify, GetIzvrsenje and Save.
    ''' </summary>
    Dim MyGDjeSam As Integer = 0

    ''' <summary>
    ''' The order matters. The year combo must hold a selection before PopulateLV and PopulateLV2
    ''' read cboGodina.SelectedItem.ID, and LB must be filled and have a selected row before those
    ''' two methods do anything but clear their grids.
    ''' </summary>
    Private Sub BudgetFrom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UserRights()
        PopulateCBOGodine()
        PopulateLB()
        PopulateLV()
        PopulateLV2()

    End Sub

    ''' <summary>
    ''' F1 opens help entry 321 for this form.
    ''' </summary>
    Private Sub OvaForma_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(321, Me)
        End If
    End Sub

#Region "Initialize Form"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()
    End Sub

#End Region

#Region "Subs"

    ''' <summary>
    ''' Sizes the form to the working area and widens grid columns to fill LV. It also fixes the
    ''' panel's centre position and splits the height between LV and LV2.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        ' setup is the width the columns should fill, keeping 40 pixels spare. Column 0 (the ID
        ' column) is left out of both the sum and the widening.
        Dim setup As Integer = LV.Width - 40
        Dim icntr As Integer = 0
        Dim cntr As Integer = 0
        Dim cntr2 As Integer = LV.Columns.Count - 1
        Dim razliku As Integer = 0

        For icntr = 1 To LV.Columns.Count - 1
            cntr = cntr + LV.Columns(icntr).Width
        Next

        ' The spare width is shared equally among columns 1 and up. Example: LV.Width 1000 gives
        ' setup 960; with 10 columns whose columns 1 to 9 sum to 700, (960 - 700) / 9 = 28.9 is
        ' stored in the Integer as 29, and each of those columns grows by 29.
        razliku = setup - cntr
        razliku = razliku / cntr2

        ' Columns never shrink. LV2 gets the same extra width as LV even though it was worked out
        ' from LV's columns alone.
        If razliku > 0 Then
            For icntr = 1 To LV.Columns.Count - 1
                LV.Columns(icntr).Width = LV.Columns(icntr).Width + razliku
            Next

            For icntr = 1 To LV2.Columns.Count - 1
                LV2.Columns(icntr).Width = LV2.Columns(icntr).Width + razliku
            Next
        End If

        ' Example: form width 1880 and panel width 600 give PNL_X = 940 - 300 = 640.
        PNL_X = Me.Width / 2 - (pnl.Width / 2)
        PNL_Y = Me.Height / 2 - (pnl.Height / 2)

        ' LV takes just under half the form height. LV2 starts 16 pixels below LV's height and is
        ' 4 pixels shorter than LV.
        LV.Height = (Me.Height / 2) - 28
        LV2.Location = New Point(LV2.Location.X, 16 + LV.Height)
        LV2.Height = LV.Height - 4
    End Sub

    ''' <summary>
    ''' Sets fixed captions from the LoadRes resources. The Q1 to Q4 and Total headers are literal
    ''' text.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(176, -1)
        ' Esc goes through cmdExit_Click, so it cancels an edit while the panel is open and closes
        ' the form otherwise.
        Me.CancelButton = cmdExit
        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)

        ColumnHeader3.Text = "ID"
        ColumnHeader4.Text = LoadRes(177, -1)
        ColumnHeader5.Text = LoadRes(93, -1)
        ColumnHeader6.Text = LoadRes(71, -1)

        ColumnHeader7.Text = "Q1"
        ColumnHeader8.Text = "Q2"
        ColumnHeader9.Text = "Q3"
        ColumnHeader10.Text = "Q4"
        ColumnHeader11.Text = "Total"


        ColumnHeader12.Text = "ID"
        ColumnHeader13.Text = LoadRes(177, -1)
        ColumnHeader14.Text = LoadRes(588, -1)
        ColumnHeader15.Text = LoadRes(71, -1)

        ColumnHeader16.Text = "Q1"
        ColumnHeader17.Text = "Q2"
        ColumnHeader18.Text = "Q3"
        ColumnHeader19.Text = "Q4"
        ColumnHeader20.Text = "Total"
    End Sub

    ''' <summary>
    ''' Relabels the edit panel for the active grid. The two branches differ only in the caption
    ''' over txtKonto, resource 93 for LV and 588 for LV2, which match the headers of each grid's
    ''' third column.
    ''' </summary>
    Private Sub ResursiDynamic()
        If MyGDjeSam = 0 Then
            lblProject.Text = LoadRes(53, -1) & ":"
            lblGodina.Text = LoadRes(177, -1) & ":"
            lblKonto.Text = LoadRes(93, -1) & ":"
            lblOpis.Text = LoadRes(91, -1) & ":"
        Else
            lblProject.Text = LoadRes(53, -1) & ":"
            lblGodina.Text = LoadRes(177, -1) & ":"
            lblKonto.Text = LoadRes(588, -1) & ":"
            lblOpis.Text = LoadRes(91, -1) & ":"
        End If
    End Sub

    Private Sub UserRights()
        If CurrentUser.FI = 1 Then
            cmdModify.Visible = False
            MyReadOnly = True
        End If

        'mi ne uzimamo Budget prava obzirom da on prihvata unos Budgeta
        'takodje budgetiranje mogu da vide i prema izvorima

    End Sub

    ''' <summary>
    ''' Fills cboGodina with an "all years" entry whose ID is "%", followed by the years 2003 to
    ''' 2025, and selects the current year.
    ''' </summary>
    Private Sub PopulateCBOGodine()
        Dim cntr As Integer = 0
        Dim kojijegodina As Integer
        Dim kblk As clsComboHolder

        Cursor.Current = Cursors.WaitCursor

        cboGodina.Items.Clear()

        'dodajemo ALL, i odredjujemo koja je defaultna
        kblk = New clsComboHolder
        kblk.ID = "%"
        kblk.Naziv = LoadRes(178, -1)
        cboGodina.Items.Add(kblk)

        For cntr = 2003 To 2025
            kblk = New clsComboHolder
            kblk.ID = cntr
            kblk.Naziv = cntr
            cboGodina.Items.Add(kblk)
        Next

        kojijegodina = Now.Year
        ' If the current year is outside the listed range, 2025 is selected instead.
        If kojijegodina < 2003 Or kojijegodina > 2025 Then kojijegodina = 2025

        ' Selecting an index raises cboGodina_SelectedIndexChanged. At this point LB has not been
        ' filled yet, so that handler only clears both grids.
        For cntr = 0 To cboGodina.Items.Count - 1
            ' The "%" entry is skipped because comparing "%" with the numeric year would need a
            ' numeric conversion of "%".
            If cboGodina.Items(cntr).id <> "%" Then
                If cboGodina.Items(cntr).id = kojijegodina Then
                    cboGodina.SelectedIndex = cntr
                    Exit For
                End If
            End If
        Next

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills LB from ProjectsFilter for the current user. Each row holds ProjectID as its text and
    ''' the short name as sub-item 1, and Modify reads that sub-item for txtProject.
    ''' </summary>
    Private Sub PopulateLB()
        Dim cmdLB As SqlCommand
        Dim cParam As SqlParameter
        Dim dr2 As SqlDataReader
        Dim LI As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        cmdLB = New SqlCommand("ProjectsFilter", AppGetDB)
        cmdLB.CommandType = CommandType.StoredProcedure

        cParam = New SqlParameter("@UserID", SqlDbType.Int)
        cParam.Value = CurrentUser.UserID
        cmdLB.Parameters.Add(cParam)

        dr2 = cmdLB.ExecuteReader
        cmdLB.Dispose()

        LB.Items.Clear()
        Do While dr2.Read
            LI = New ListViewItem
            LI.Text = dr2("ProjectID")
            LI.SubItems.Add(NullToPrazno(dr2("ProjectShortName")))
            LB.Items.Add(LI)
        Loop
        dr2.Close()

        ' Selects the first project so that the grid loads that follow have a project to use. With
        ' no projects nothing is selected, and both grids stay empty.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads LV from BudgetLV for the selected project and year. It appends two summary rows, a
    ''' dash row and a totals row, and selects the first row.
    ''' </summary>
    Private Sub PopulateLV()
        Dim cmdLV As SqlCommand
        Dim cParam As SqlParameter
        Dim dr2 As SqlDataReader
        Dim LI As ListViewItem
        Dim Project As Integer
        Dim APRQ1 As Double = 0
        Dim APRQ2 As Double = 0
        Dim APRQ3 As Double = 0
        Dim APRQ4 As Double = 0
        Dim APRT As Double = 0
        Dim APR As Double = 0

        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The project is the numeric ProjectID held in the LB row's text.
        Project = LB.SelectedItems(0).Text

        cmdLV = New SqlCommand("BudgetLV", AppGetDB)
        cmdLV.CommandType = CommandType.StoredProcedure

        cParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        cParam.Value = Project
        cmdLV.Parameters.Add(cParam)

        cParam = New SqlParameter("@Godina", SqlDbType.NVarChar, 4)
        ' The year sent is either "%" or a year number taken from the combo item's ID.
        cParam.Value = cboGodina.SelectedItem.ID
        cmdLV.Parameters.Add(cParam)

        dr2 = cmdLV.ExecuteReader
        cmdLV.Dispose()

        LV.Items.Clear()
        Do While dr2.Read
            LI = New ListViewItem
            ' The sub-item positions are fixed: 1 year, 2 Konto, 3 name, 4 to 7 the quarters and 8
            ' the row total. Modify reads the cells by these indices, so any change to the order
            ' must be made there too.
            LI.Text = dr2("BudgetID")
            LI.SubItems.Add(NullToNula(dr2("Godina")))
            LI.SubItems.Add(NullToPrazno(dr2("Konto")))

            ' The name column shows the English or the local name depending on
            ' CurrentUser.Language.
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dr2("IzvorNazivEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dr2("IzvorNazivLoc")))
            End If


            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q1")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q2")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q3")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q4")), 2))

            ' Each row's total is the sum of its four quarters, with nulls passed through
            ' NullToNula. Example: 100 + 200 + 0 + 50 gives 350.00.
            APR = NullToNula(dr2("Q1")) + NullToNula(dr2("Q2")) + NullToNula(dr2("Q3")) + NullToNula(dr2("Q4"))
            LI.SubItems.Add(FormatNumber(APR, 2))

            ' The description is not shown as a column. It travels in Tag, and Modify puts it into
            ' txtOpis.
            LI.Tag = NullToPrazno(dr2("Opis"))
            LV.Items.Add(LI)

            APRQ1 = APRQ1 + NullToNula(dr2("Q1"))
            APRQ2 = APRQ2 + NullToNula(dr2("Q2"))
            APRQ3 = APRQ3 + NullToNula(dr2("Q3"))
            APRQ4 = APRQ4 + NullToNula(dr2("Q4"))
            APRT = APRT + APR
        Loop
        dr2.Close()

        ' Both summary rows use "-1" as their ID text. Modify refuses to edit a row with that ID,
        ' and Save's search by BudgetID never matches them.
        If LV.Items.Count > 0 Then
            LI = New ListViewItem
            LI.Text = "-1"
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LV.Items.Add(LI)

            LI = New ListViewItem
            LI.Text = "-1"
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(FormatNumber(APRQ1, 2))
            LI.SubItems.Add(FormatNumber(APRQ2, 2))
            LI.SubItems.Add(FormatNumber(APRQ3, 2))
            LI.SubItems.Add(FormatNumber(APRQ4, 2))
            LI.SubItems.Add(FormatNumber(APRT, 2))
            LV.Items.Add(LI)
        End If

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same as PopulateLV but for LV2, loaded from BudgetLV2. Column 2 holds KategorijaID and
    ''' column 3 holds the cost group name. The totals and "-1" summary rows work as in LV.
    ''' </summary>
    Private Sub PopulateLV2()
        Dim cmdLV As SqlCommand
        Dim cParam As SqlParameter
        Dim dr2 As SqlDataReader
        Dim LI As ListViewItem
        Dim Project As Integer
        Dim APRQ1 As Double = 0
        Dim APRQ2 As Double = 0
        Dim APRQ3 As Double = 0
        Dim APRQ4 As Double = 0
        Dim APRT As Double = 0
        Dim APR As Double = 0

        If LB.SelectedItems.Count = 0 Then
            LV2.Items.Clear()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Project = LB.SelectedItems(0).Text

        cmdLV = New SqlCommand("BudgetLV2", AppGetDB)
        cmdLV.CommandType = CommandType.StoredProcedure

        cParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        cParam.Value = Project
        cmdLV.Parameters.Add(cParam)

        cParam = New SqlParameter("@Godina", SqlDbType.NVarChar, 4)
        cParam.Value = cboGodina.SelectedItem.ID
        cmdLV.Parameters.Add(cParam)

        dr2 = cmdLV.ExecuteReader
        cmdLV.Dispose()

        LV2.Items.Clear()
        Do While dr2.Read
            LI = New ListViewItem
            LI.Text = dr2("BudgetID")
            LI.SubItems.Add(NullToNula(dr2("Godina")))
            LI.SubItems.Add(NullToPrazno(dr2("KategorijaID")))

            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dr2("TrosakGrupaEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dr2("TrosakGrupaLoc")))
            End If


            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q1")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q2")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q3")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr2("Q4")), 2))

            APR = NullToNula(dr2("Q1")) + NullToNula(dr2("Q2")) + NullToNula(dr2("Q3")) + NullToNula(dr2("Q4"))
            LI.SubItems.Add(FormatNumber(APR, 2))

            LI.Tag = NullToPrazno(dr2("Opis"))
            LV2.Items.Add(LI)

            APRQ1 = APRQ1 + NullToNula(dr2("Q1"))
            APRQ2 = APRQ2 + NullToNula(dr2("Q2"))
            APRQ3 = APRQ3 + NullToNula(dr2("Q3"))
            APRQ4 = APRQ4 + NullToNula(dr2("Q4"))
            APRT = APRT + APR
        Loop
        dr2.Close()

        If LV2.Items.Count > 0 Then
            LI = New ListViewItem
            LI.Text = "-1"
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LI.SubItems.Add(" ------------")
            LV2.Items.Add(LI)

            LI = New ListViewItem
            LI.Text = "-1"
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(FormatNumber(APRQ1, 2))
            LI.SubItems.Add(FormatNumber(APRQ2, 2))
            LI.SubItems.Add(FormatNumber(APRQ3, 2))
            LI.SubItems.Add(FormatNumber(APRQ4, 2))
            LI.SubItems.Add(FormatNumber(APRT, 2))
            LV2.Items.Add(LI)
        End If

        If LV2.Items.Count > 0 Then LV2.Items(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' A new project or year refreshes both grids. Each grid then selects its first row, which may
    ''' be a summary row.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
        PopulateLV2()
    End Sub

    Private Sub cboGodina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGodina.SelectedIndexChanged
        PopulateLV()
        PopulateLV2()
    End Sub

    ''' <summary>
    ''' The button has two roles. When the edit panel is hidden it plays the exit sound and closes
    ''' the form. When the panel is open it only unlocks the form, throwing away the edited values.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        If pnl.Visible = False Then
            Sviraj("IZLAZ")
            Close()
        Else
            Lock(False)
        End If
    End Sub

    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    ''' <summary>
    ''' The button has two roles. When the edit panel is hidden it opens UpitnaBudget for the
    ''' selected year, first closing any open instance and ignoring errors from that close. When the
    ''' panel is open it runs Save.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If pnl.Visible = False Then
            Try
                UpitnaBudget.Close()
            Catch ex As Exception
            End Try
            UpitnaBudget.Owner = Me
            UpitnaBudget.MyGodina = cboGodina.SelectedItem.ID
            UpitnaBudget.MyPosiljalac = "Budget"
            UpitnaBudget.Show()
            UpitnaBudget.BringToFront()
        Else
            Save()
        End If
    End Sub

    ''' <summary>
    ''' Opens the edit panel for the selected row of the active grid. Nothing happens when no budget
    ''' row or project is selected, when the form is read-only, or when a "-1" summary row is
    ''' selected.
    ''' </summary>
    Private Sub Modify()
        If MyGDjeSam = 0 Then
            If LV.SelectedItems.Count <> 0 Then
                If LB.SelectedItems.Count <> 0 Then
                    If MyReadOnly = False Then
                        If LV.SelectedItems(0).Text <> "-1" Then
                            ResursiDynamic()
                            ' Locking first disables both grids. This keeps MyGDjeSam and the
                            ' selected row unchanged until Save or cancel, and Save depends on
                            ' both.
                            Lock(True)
                            txtProject.Text = LB.SelectedItems(0).SubItems(1).Text
                            txtGodina.Text = LV.SelectedItems(0).SubItems(1).Text
                            txtKonto.Text = LV.SelectedItems(0).SubItems(2).Text
                            txtKontoNaziv.Text = LV.SelectedItems(0).SubItems(3).Text
                            txtQ1.Text = FormatNumber(LV.SelectedItems(0).SubItems(4).Text, 2)
                            txtQ2.Text = FormatNumber(LV.SelectedItems(0).SubItems(5).Text, 2)
                            txtQ3.Text = FormatNumber(LV.SelectedItems(0).SubItems(6).Text, 2)
                            txtQ4.Text = FormatNumber(LV.SelectedItems(0).SubItems(7).Text, 2)
                            txtOpis.Text = LV.SelectedItems(0).Tag
                            ' The total is recomputed from the four quarter boxes rather than
                            ' copied from column 8. Example: 1,000.00, 0.00, 250.00 and 0.00 give
                            ' 1,250.00.
                            txtTotal.Text = FormatNumber(CDbl(txtQ1.Text) + CDbl(txtQ2.Text) + CDbl(txtQ3.Text) + CDbl(txtQ4.Text), 2)

                            ' Fills the actual-amount boxes using the project ID, the row's year
                            ' and the row's column 2 value, each converted to Integer by the
                            ' parameter types.
                            GetIzvrsenje(LB.SelectedItems(0).Text, LV.SelectedItems(0).SubItems(1).Text, LV.SelectedItems(0).SubItems(2).Text)
                        End If
                    End If
                End If
            End If
        Else
            If LV2.SelectedItems.Count <> 0 Then
                If LB.SelectedItems.Count <> 0 Then
                    If MyReadOnly = False Then
                        If LV2.SelectedItems(0).Text <> "-1" Then
                            ResursiDynamic()
                            Lock(True)
                            txtProject.Text = LB.SelectedItems(0).SubItems(1).Text
                            txtGodina.Text = LV2.SelectedItems(0).SubItems(1).Text
                            txtKonto.Text = LV2.SelectedItems(0).SubItems(2).Text
                            txtKontoNaziv.Text = LV2.SelectedItems(0).SubItems(3).Text
                            txtQ1.Text = FormatNumber(LV2.SelectedItems(0).SubItems(4).Text, 2)
                            txtQ2.Text = FormatNumber(LV2.SelectedItems(0).SubItems(5).Text, 2)
                            txtQ3.Text = FormatNumber(LV2.SelectedItems(0).SubItems(6).Text, 2)
                            txtQ4.Text = FormatNumber(LV2.SelectedItems(0).SubItems(7).Text, 2)
                            txtOpis.Text = LV2.SelectedItems(0).Tag
                            txtTotal.Text = FormatNumber(CDbl(txtQ1.Text) + CDbl(txtQ2.Text) + CDbl(txtQ3.Text) + CDbl(txtQ4.Text), 2)

                            ' In the LV2 branch the third argument is column 2 of LV2, the
                            ' KategorijaID, and the query compares it with TrosakGrupaID.
                            GetIzvrsenje(LB.SelectedItems(0).Text, LV2.SelectedItems(0).SubItems(1).Text, LV2.SelectedItems(0).SubItems(2).Text)
                        End If
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shows posted POTRAZUJE amounts per quarter and in total for the project, year and third key.
    ''' The query filters on KontoTypeID 3 or 4 and TRANS 5 or 55.
    ''' </summary>
    Private Sub GetIzvrsenje(Projekat As Integer, Godina As Integer, KatIzvor As Integer)
        Dim qstr As String = ""
        ' The boxes are zeroed first because the query can return no row, and then they keep 0.00.
        txtI1.Text = FormatNumber(0, 2)
        txtI2.Text = FormatNumber(0, 2)
        txtI3.Text = FormatNumber(0, 2)
        txtI4.Text = FormatNumber(0, 2)
        txtIT.Text = FormatNumber(0, 2)

        If MyGDjeSam = 0 Then
            qstr = "SELECT "
            ' Each quarter takes three months of DATDOK. Example: a posting dated in May with
            ' POTRAZUJE 500 adds 500 to IZV2 and to IZVT. Because every month 1 to 12 falls in
            ' exactly one quarter, IZVT equals IZV1 + IZV2 + IZV3 + IZV4.
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 1 AND 3 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV1, "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 4 AND 6 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV2, "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 7 AND 9 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV3, "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 10 AND 12 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV4, "
            qstr = qstr & " SUM(dbo.tblGkMaster.POTRAZUJE) AS IZVT "
            qstr = qstr & " FROM dbo.tblKonta INNER JOIN "
            qstr = qstr & " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO "
            qstr = qstr & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
            qstr = qstr & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
            qstr = qstr & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @Projekat) AND (YEAR(dbo.tblGkMaster.DATDOK) = @Godina) AND (dbo.tblGkMaster.IzvorID=@KatIzvor) "
            ' With no GROUP BY, the aggregate returns one row. The HAVING drops that row when the
            ' total is 0, which leaves the zeroed boxes in place.
            qstr = qstr & " HAVING (SUM(dbo.tblGkMaster.POTRAZUJE) <> 0) "


            Dim MyCmd As SqlCommand = New SqlCommand(qstr, AppGetDB)
            MyCmd.CommandType = CommandType.Text
            MyCmd.Parameters.AddWithValue("@Projekat", Projekat)
            MyCmd.Parameters.AddWithValue("@Godina", Godina)
            MyCmd.Parameters.AddWithValue("@KatIzvor", KatIzvor)

            Dim RST As SqlDataReader = MyCmd.ExecuteReader()
            Do While RST.Read
                txtI1.Text = FormatNumber(RST("IZV1"), 2)
                txtI2.Text = FormatNumber(RST("IZV2"), 2)
                txtI3.Text = FormatNumber(RST("IZV3"), 2)
                txtI4.Text = FormatNumber(RST("IZV4"), 2)
                txtIT.Text = FormatNumber(RST("IZVT"), 2)
            Loop
            RST.Close()
            MyCmd.Dispose()
        Else
            ' This branch adds a join to tblTroskovi and matches the third key against
            ' TrosakGrupaID instead of IzvorID. The quarter sums are the same as above.
            qstr = "SELECT "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 1 AND 3 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV1, "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 4 AND 6 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV2, "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 7 AND 9 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV3, "
            qstr = qstr & " SUM(CASE WHEN MONTH(dbo.tblGkMaster.DATDOK) BETWEEN 10 AND 12 THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS IZV4, "
            qstr = qstr & " SUM(dbo.tblGkMaster.POTRAZUJE) AS IZVT "
            qstr = qstr & " FROM dbo.tblKonta INNER JOIN "
            qstr = qstr & " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO INNER JOIN "
            qstr = qstr & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "
            qstr = qstr & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
            qstr = qstr & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
            qstr = qstr & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @Projekat) AND (YEAR(dbo.tblGkMaster.DATDOK) = @Godina) AND  "
            qstr = qstr & " (dbo.tblTroskovi.TrosakGrupaID = @KatIzvor) "
            qstr = qstr & " HAVING (SUM(dbo.tblGkMaster.POTRAZUJE) <> 0) "

            Dim MyCmd As SqlCommand = New SqlCommand(qstr, AppGetDB)
            MyCmd.CommandType = CommandType.Text
            MyCmd.Parameters.AddWithValue("@Projekat", Projekat)
            MyCmd.Parameters.AddWithValue("@Godina", Godina)
            MyCmd.Parameters.AddWithValue("@KatIzvor", KatIzvor)

            Dim RST As SqlDataReader = MyCmd.ExecuteReader()
            Do While RST.Read
                txtI1.Text = FormatNumber(RST("IZV1"), 2)
                txtI2.Text = FormatNumber(RST("IZV2"), 2)
                txtI3.Text = FormatNumber(RST("IZV3"), 2)
                txtI4.Text = FormatNumber(RST("IZV4"), 2)
                txtIT.Text = FormatNumber(RST("IZVT"), 2)
            Loop
            RST.Close()
            MyCmd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' True shows the edit panel at PNL_X, PNL_Y, disables the year, project and both grids, hides
    ''' cmdModify, and switches the two buttons to their save and cancel captions. False reverses
    ''' all of this.
    ''' </summary>
    Private Sub Lock(ulaz As Boolean)
        If ulaz = False Then
            pnl.Visible = False
            cboGodina.Enabled = True
            LB.Enabled = True
            LV.Enabled = True
            LV2.Enabled = True
            cmdModify.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            pnl.Location = New Point(PNL_X, PNL_Y)
            pnl.BringToFront()
            pnl.Visible = True
            cboGodina.Enabled = False
            LB.Enabled = False
            LV.Enabled = False
            LV2.Enabled = False
            cmdModify.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    ''' <summary>
    ''' Writes the four quarters and the description of the row being edited. It then reloads that
    ''' grid, reselects the row and closes the panel.
    ''' </summary>
    Private Sub Save()
        Dim cmdLM As SqlCommand
        Dim cParam As SqlParameter
        Dim i As Integer = 0
        Dim BUDGETID As Integer = 0
        Dim SPNAME As String

        ' Blank quarters are sent as 0. Non-blank text is handed to the Float parameters as it
        ' stands.
        If txtQ1.Text = "" Then txtQ1.Text = 0
        If txtQ2.Text = "" Then txtQ2.Text = 0
        If txtQ3.Text = "" Then txtQ3.Text = 0
        If txtQ4.Text = "" Then txtQ4.Text = 0

        ' MyGDjeSam picks both the stored procedure and the grid whose selected row gives the
        ' BudgetID. Both grids stay disabled while editing, so this is still the row Modify
        ' opened.
        If MyGDjeSam = 0 Then
            SPNAME = "BudgetModify"
            BUDGETID = LV.SelectedItems(0).Text
        Else
            SPNAME = "BudgetKategorijeModify"
            BUDGETID = LV2.SelectedItems(0).Text
        End If

        cmdLM = New SqlCommand(SPNAME, AppGetDB)
        cmdLM.CommandType = CommandType.StoredProcedure

        cParam = New SqlParameter("@BudgetID", SqlDbType.Int)
        cParam.Value = BUDGETID
        cmdLM.Parameters.Add(cParam)

        cParam = New SqlParameter("@Q1", SqlDbType.Float)
        cParam.Value = txtQ1.Text
        cmdLM.Parameters.Add(cParam)

        cParam = New SqlParameter("@Q2", SqlDbType.Float)
        cParam.Value = txtQ2.Text
        cmdLM.Parameters.Add(cParam)

        cParam = New SqlParameter("@Q3", SqlDbType.Float)
        cParam.Value = txtQ3.Text
        cmdLM.Parameters.Add(cParam)

        cParam = New SqlParameter("@Q4", SqlDbType.Float)
        cParam.Value = txtQ4.Text
        cmdLM.Parameters.Add(cParam)

        cParam = New SqlParameter("@Opis", SqlDbType.NVarChar, 64)
        cParam.Value = txtOpis.Text
        cmdLM.Parameters.Add(cParam)

        cmdLM.ExecuteNonQuery()
        cmdLM.Dispose()


        If MyGDjeSam = 0 Then
            Log("Save Budget:" & BUDGETID)
            ' Reloading selects the first row, so the loop below moves the selection back to the
            ' saved BudgetID and scrolls to it.
            PopulateLV()
            For i = 0 To LV.Items.Count - 1
                If LV.Items(i).Text = BUDGETID Then
                    LV.Items(i).Selected = True
                    LV.Items(i).Focused = True
                    LV.Items(i).EnsureVisible()
                    Exit For
                End If
            Next i
            Sviraj("STAVKA")
            Lock(False)
            LV.Focus()
        Else
            Log("Save Budget Category:" & BUDGETID)
            PopulateLV2()
            For i = 0 To LV2.Items.Count - 1
                If LV2.Items(i).Text = BUDGETID Then
                    LV2.Items(i).Selected = True
                    LV2.Items(i).Focused = True
                    LV2.Items(i).EnsureVisible()
                    Exit For
                End If
            Next i
            Sviraj("STAVKA")
            Lock(False)
            LV2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Puts 0.00 into blank quarter boxes and recomputes txtTotal. Example: 100, blank, 25.5 and 0
    ''' give 125.50.
    ''' </summary>
    Private Sub Racunaj()
        If txtQ1.Text = "" Then txtQ1.Text = FormatNumber(0, 2)
        If txtQ2.Text = "" Then txtQ2.Text = FormatNumber(0, 2)
        If txtQ3.Text = "" Then txtQ3.Text = FormatNumber(0, 2)
        If txtQ4.Text = "" Then txtQ4.Text = FormatNumber(0, 2)
        txtTotal.Text = FormatNumber(CDbl(txtQ1.Text) + CDbl(txtQ2.Text) + CDbl(txtQ3.Text) + CDbl(txtQ4.Text), 2)
    End Sub

#End Region

#Region "Control Events"

    ''' <summary>
    ''' Leaving any quarter box keeps the total in step with the four boxes.
    ''' </summary>
    Private Sub txtQs_Leave(sender As Object, e As EventArgs) Handles txtQ1.Leave, txtQ2.Leave, txtQ3.Leave, txtQ4.Leave
        Racunaj()
    End Sub

    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count <> 0 Then
            Modify()
        End If
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        End If
    End Sub

    Private Sub LV2_DoubleClick(sender As Object, e As EventArgs) Handles LV2.DoubleClick
        If LV2.SelectedItems.Count <> 0 Then
            Modify()
        End If
    End Sub

    Private Sub LV2_KeyDown(sender As Object, e As KeyEventArgs) Handles LV2.KeyDown
        If LV2.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        End If
    End Sub

    ''' <summary>
    ''' Entering or clicking a grid switches MyGDjeSam, which decides the branch Modify and Save
    ''' will take.
    ''' </summary>
    Private Sub LV2_Enter(sender As Object, e As EventArgs) Handles LV2.Enter
        MyGDjeSam = 1
    End Sub

    Private Sub LV_Enter(sender As Object, e As EventArgs) Handles LV.Enter
        MyGDjeSam = 0
    End Sub

    Private Sub LV2_MouseClick(sender As Object, e As MouseEventArgs) Handles LV2.MouseClick
        MyGDjeSam = 1
    End Sub

    Private Sub LV_MouseClick(sender As Object, e As MouseEventArgs) Handles LV.MouseClick
        MyGDjeSam = 0
    End Sub

    ''' <summary>
    ''' Copies the actual amounts over the budget amounts. txtTotal is copied from txtIT rather than
    ''' recomputed, and it matches the four quarters because IZVT is their sum.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        txtQ1.Text = txtI1.Text
        txtQ2.Text = txtI2.Text
        txtQ3.Text = txtI3.Text
        txtQ4.Text = txtI4.Text
        txtTotal.Text = txtIT.Text
    End Sub

#End Region

End Class
