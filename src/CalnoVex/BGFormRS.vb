''' <summary>
''' Turns general-ledger postings in dbo.tblGkMaster into three tabular reports (Obrazac3, Obrazac5,
''' Obrazac6), each passed as a DataSet to OpenReport, and opens a fourth report through a
''' DevExpress XtraReport. The form's controls supply the filters: txtOdDat/txtDoDat give the
''' period, cboProject an optional project, LVIzvori the fund codes, and cbo1/cbo2 an extra value
''' passed to the report. Each report method rebuilds the shared DS and DT fields, then calls a leaf
''' helper (GetRowA/B/C) per account prefix; that helper queries the period itself and the same
''' period shifted back one year. Subtotal helpers (the _Niz methods) add up rows already inserted,
''' found by their RBR primary key, so children must be added before the totals that name them.
''' </summary>
Public Class BGFormRS
    ''' <summary>
    ''' DataSet handed to OpenReport by Obrazac3, Obrazac5 and Obrazac6. Each of them replaces it
    ''' with a new instance and disposes it after the report call, so it holds nothing useful
    ''' between reports.
    ''' </summary>
    Friend DS As DataSet
    ''' <summary>
    ''' Table the GetRow* helpers write into. The helpers read and append to whichever table is
    ''' current, so a report method must assign a fresh DT with its own columns and RBR primary key
    ''' before calling them.
    ''' </summary>
    Friend DT As DataTable
    ''' <summary>
    ''' Defaults runs last so that it only fills the date boxes still empty after the other setup
    ''' steps.
    ''' </summary>
    Private Sub BGFormRS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        PopulateLVIzvori()
        PopulateCBOProject()
        PopulateCBO1()
        PopulateCBO2()
        Defaults()
    End Sub

    ''' <summary>
    ''' Sets the caption, button texts and label texts, most of them from LoadRes resource ids.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Budžetski Obrasci RS (A)"
        ' Pressing Esc triggers cmdExit, which closes the form.
        Me.CancelButton = cmdExit

        Me.cmdPrint.Text = LoadRes(44, 0) '"Prikaz"
        Me.cmdExit.Text = LoadRes(22, 0) '"Izlaz"

        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"

        Me.lblProject.Text = LoadRes(53, 0) & ":"
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader8.Text = "Fond"
    End Sub

    ''' <summary>
    ''' Fills empty date boxes: the from-date becomes the first of January of gGodina and the
    ''' to-date becomes today. Dates the user typed or picked are left alone. The report methods
    ''' call this again, so a box cleared before printing is refilled instead of reaching CDate
    ''' empty.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            ' The literal is parsed with CDate and written back as a short date, so later CDate
            ' calls in the helpers read it in the current culture's format. Day and month are both
            ' 1, so the parse gives the same date under either day/month order.
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If

        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        End If
    End Sub

    ''' <summary>
    ''' Loads the preset period choices. The position of each entry in the combo is the index that
    ''' cboDatum_SelectedIndexChanged passes back to DatumiPrijedlog_Vrati.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO())
    End Sub

    ''' <summary>
    ''' Copies the chosen preset into both date boxes and moves focus to the print button.
    ''' </summary>
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim index As Integer = cboDatum.SelectedIndex
        ' The second argument picks the bound: 0 returns the start of the preset period and 1 its
        ' end.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    ''' <summary>
    ''' Fills the project combo. The first entry means "all projects", and one entry follows for
    ''' each project the stored procedure returns for the current user.
    ''' </summary>
    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()
        Dim cmbI As New clsComboHolder

        ' "%" marks the all-projects entry. The GetRow* helpers add no project filter while
        ' SelectedIndex is 0, and Obrazac3Stvarni_Crystal tests for "%" directly.
        cmbI.ID = "%"
        cmbI.Naziv = LoadRes(183, -1)
        ' Naziv2 is the text passed to OpenReport as the report header. For the all-projects entry
        ' it is the company name; for a project it is the project's long name.
        cmbI.Naziv2 = MojaFirma.Name

        cboProject.Items.Add(cmbI)

        Dim mSQL As SqlClient.SqlCommand
        Dim mPar As SqlClient.SqlParameter

        ' ProjectsFilter receives @UserID, so the list depends on gUserID.
        mSQL = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        mSQL.CommandType = CommandType.StoredProcedure

        mPar = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        mPar.Value = gUserID
        mSQL.Parameters.Add(mPar)

        Dim dr As SqlClient.SqlDataReader

        dr = mSQL.ExecuteReader
        mSQL.Dispose()
        Do While dr.Read
            cmbI = New clsComboHolder
            cmbI.ID = dr.Item("ProjectID")
            ' Null names become empty strings, so the combo text never comes from a DBNull.
            cmbI.Naziv = NullToPrazno(dr.Item("ProjectShortName"))
            cmbI.Naziv2 = NullToPrazno(dr.Item("ProjectLongNameLOC"))

            cboProject.Items.Add(cmbI)
        Loop
        dr.Close()
        ' Two items means the all-projects entry plus exactly one project, so that project is
        ' selected. For example, a user who sees one project gets it preselected. With zero or
        ' several projects the all-projects entry stays selected.
        If cboProject.Items.Count = 2 Then
            cboProject.SelectedIndex = 1
        ElseIf cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Adds five fund rows, codes 01 to 05, all checked. The code in Text is quoted into the SQL IN
    ''' list by the GetRow* helpers. The per-fund columns F1 to F5 in GetRowA are tied to the
    ''' literal codes '01' to '05', so a new code here gets no fund column of its own.
    ''' </summary>
    Private Sub PopulateLVIzvori()
        Dim lvi As ListViewItem

        lvi = New ListViewItem
        lvi.Text = "01"
        lvi.SubItems.Add("Fond 01")
        lvi.Checked = True
        Me.LVIzvori.Items.Add(lvi)

        lvi = New ListViewItem
        lvi.Text = "02"
        lvi.SubItems.Add("Fond 02")
        lvi.Checked = True
        Me.LVIzvori.Items.Add(lvi)

        lvi = New ListViewItem
        lvi.Text = "03"
        lvi.SubItems.Add("Fond 03")
        lvi.Checked = True
        Me.LVIzvori.Items.Add(lvi)

        lvi = New ListViewItem
        lvi.Text = "04"
        lvi.SubItems.Add("Fond 04")
        lvi.Checked = True
        Me.LVIzvori.Items.Add(lvi)

        lvi = New ListViewItem
        lvi.Text = "05"
        lvi.SubItems.Add("Fond 05")
        lvi.Checked = True
        Me.LVIzvori.Items.Add(lvi)
    End Sub

    ''' <summary>
    ''' Fills cbo1 with a blank entry and the values "a" and "b", and selects the blank one.
    ''' Obrazac3 passes the selected Naziv to OpenReport.
    ''' </summary>
    Private Sub PopulateCBO1()
        cbo1.Items.Clear()
        Dim cmbI As New clsComboHolder

        ' The blank first entry is the default, so the report gets an empty string unless the user
        ' picks "a" or "b".
        cmbI.ID = ""
        cmbI.Naziv = ""

        cbo1.Items.Add(cmbI)

        cmbI = New clsComboHolder
        cmbI.ID = "a"
        cmbI.Naziv = "a"

        cbo1.Items.Add(cmbI)

        cmbI = New clsComboHolder
        cmbI.ID = "b"
        cmbI.Naziv = "b"

        cbo1.Items.Add(cmbI)

        If cbo1.Items.Count > 0 Then
            cbo1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same three entries as cbo1. This combo feeds the Obrazac5 report.
    ''' </summary>
    Private Sub PopulateCBO2()
        cbo2.Items.Clear()
        Dim cmbI As New clsComboHolder

        cmbI.ID = ""
        cmbI.Naziv = ""

        cbo2.Items.Add(cmbI)

        cmbI = New clsComboHolder
        cmbI.ID = "a"
        cmbI.Naziv = "a"

        cbo2.Items.Add(cmbI)

        cmbI = New clsComboHolder
        cmbI.ID = "b"
        cmbI.Naziv = "b"

        cbo2.Items.Add(cmbI)

        If cbo2.Items.Count > 0 Then
            cbo2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Clicking a column header flips each row's check on its own instead of checking everything.
    ''' For example, with 01 and 02 checked, a click leaves 03, 04 and 05 checked.
    ''' </summary>
    Private Sub LVIzvori_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVIzvori.ColumnClick
        Dim i As Integer
        For i = 0 To Me.LVIzvori.Items.Count - 1
            Me.LVIzvori.Items(i).Checked = Not Me.LVIzvori.Items(i).Checked
        Next
    End Sub

    ''' <summary>
    ''' Dispatches to the report chosen by the radio buttons. rb4 is handled first because
    ''' Obrazac3Stvarni does not use the fund list.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If rb4.Checked Then
            Obrazac3Stvarni()
            Exit Sub
        End If


        ' Needed because with no fund checked the checked count differs from the total, so the
        ' helpers would append an empty IN () list, which SQL Server rejects as a syntax error.
        If Me.LVIzvori.CheckedItems.Count = 0 Then
            MsgBox("Morate obabrati bar jedan fond")
            Exit Sub
        End If
        ' If none of rb1 to rb3 is checked, nothing happens.
        If rb1.Checked Then
            Obrazac3()
        ElseIf rb2.Checked Then
            Obrazac5()
        ElseIf rb3.Checked Then
            Obrazac6()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

#Region "Obrazac3"
    ''' <summary>
    ''' Builds the revenue and expenditure table. Each leaf row sums postings for one four-digit
    ''' account prefix. Each subtotal row sums leaf rows or other subtotals by RBR. RBR is the
    ''' report's numbering, not the insertion order, so totals such as RBR 1 are inserted after the
    ''' rows they reference.
    ''' </summary>
    Private Sub Obrazac3()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Makes sure both date boxes hold a parsable date before the helpers run CDate on them.
        Defaults()

        ' Replaces the shared DS and DT, so rows from an earlier report run do not carry over.
        DS = New DataSet()
        DT = New DataTable()

        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("VRSTA", Type.GetType("System.String"))
        ' F1 to F5 hold the current-period amount per fund 01 to 05, FU the current-period total,
        ' PU the same period one year earlier, and POSTO the ratio FU/PU.
        DT.Columns.Add("F1", Type.GetType("System.Double"))
        DT.Columns.Add("F2", Type.GetType("System.Double"))
        DT.Columns.Add("F3", Type.GetType("System.Double"))
        DT.Columns.Add("F4", Type.GetType("System.Double"))
        DT.Columns.Add("F5", Type.GetType("System.Double"))
        DT.Columns.Add("FU", Type.GetType("System.Double"))
        DT.Columns.Add("PU", Type.GetType("System.Double"))
        DT.Columns.Add("POSTO", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))

        ' The RBR key is what GetRowA_Niz uses in Rows.Find. Adding a second row with the same RBR
        ' raises a ConstraintException.
        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        ' Revenue leaf rows pass Side "S" (debit minus credit) with ObrniPredznak True, so credit
        ' balances come out positive. For example, debits of 100 and credits of 1500 give -1400,
        ' and the row shows 1400.
        GetRowA(4, "7111", "а) Порези на доходак", "S", False, False, True)
        GetRowA(5, "7112", "b) Порези на добит правних лица", "S", False, False, True)
        GetRowA(6, "7113", "в) Порези на приходе капиталних добитака", "S", False, False, True)
        ' Subtotal RBR 3 adds rows 4, 5 and 6, which must already be in DT or Find returns Nothing
        ' and the addition fails.
        GetRowA_Niz(3, "711", "1. Приходи од пореза на доходак и добит (а до в)", "4,5,6", True, False)

        GetRowA(8, "7121", "a) Доприноси за социјално осигурање", "S", False, False, True)
        GetRowA_Niz(7, "712", "2. Доприноси за социјално осигурање (a)", "8", True, False)

        GetRowA(10, "7131", "a) Порези на лична примања и приходе од самосталних дјелатности", "S", False, False, True)
        GetRowA_Niz(9, "713", "3. Порези на лична примања и приходе од самосталних дјелатности (a)", "10", True, False)

        GetRowA(12, "7141", "a) Порези на имовину", "S", False, False, True)
        GetRowA(13, "7142", "б) Порези на насљеђе и поклоне", "S", False, False, True)
        GetRowA(14, "7143", "в) Порези на финансијске и капиталне трансакције", "S", False, False, True)
        GetRowA(15, "7149", "г) Остали порези на имовину", "S", False, False, True)
        GetRowA_Niz(11, "714", "4. Порези на имовину (a до г)", "12, 13, 14, 15", True, False)

        GetRowA(17, "7151", "а) Порези на промет производа", "S", False, False, True)
        GetRowA(18, "7152", "б) Порези на промет услуга", "S", False, False, True)
        GetRowA(19, "7153", "в) Акцизе", "S", False, False, True)
        GetRowA_Niz(16, "715", "5. Порези на промет производа и услуга (a до в)", "17, 18, 19", True, False)

        GetRowA(21, "7161", "а) Царине и увозне дажбине", "S", False, False, True)
        GetRowA_Niz(20, "716", "6. Царине и увозне дажбине (a)", "21", True, False)

        GetRowA(23, "7171", "а) Индиректни порези дозначени од УИО", "S", False, False, True)
        GetRowA_Niz(22, "717", "7. Индиректни порези дозначени од УИО (a)", "23", True, False)

        GetRowA(25, "7191", "а) Остали порески приходи", "S", False, False, True)
        GetRowA_Niz(24, "719", "8. Остали порески приходи (a)", "25", True, False)

        ' Top-level group built from the subtotals above it, not from leaf rows, so each posting
        ' is counted once.
        GetRowA_Niz(2, "71", "I ПОРЕСКИ ПРИХОДИ (1+2+3+4+5+6+7+8)", "3, 7, 9, 11, 16, 20, 22, 24", True, False)

        GetRowA(28, "7211", "а) Приходи од дивиденде, учешћа у капиталу у случних права", "S", False, False, True)
        GetRowA(29, "7212", "б) Приходи од закупа и ренте", "S", False, False, True)
        GetRowA(30, "7213", "в) Приходи од камата на готовину и готовинске еквиваленте", "S", False, False, True)
        GetRowA(31, "7214", "г) Приходи од хартија од вриједности и финансијских деривата", "S", False, False, True)
        GetRowA(32, "7215", "д) Приходи од камата и осталих накнада за дате зајмове", "S", False, False, True)
        GetRowA(33, "7216", "ђ) Приходи по основу ефективних позитивних курсних разлика", "S", False, False, True)
        GetRowA(34, "7219", "е) Остали приходи од имовине", "S", False, False, True)
        GetRowA_Niz(27, "721", "1. Приходи од финансијске и нефинансијске имовине и позитивних курсних разлика (a до е)",  _
                           "28, 29, 30, 31, 32, 33, 34", True, False)

        ' The trailing "" is the WithOut argument; an empty string adds no exclusion to the query.
        GetRowA(36, "7221", "а) Административне накнаде и таксе", "S", False, False, True, "")
        GetRowA(37, "7222", "б) Цудске накнаде и таксе", "S", False, False, True, "")
        GetRowA(38, "7223", "в) Комуналне накнаде и таксе", "S", False, False, True, "")
        GetRowA(39, "7224", "г) Накнаде по разним основама", "S", False, False, True, "")
        GetRowA(40, "7225", "д) Приходи од пружања јавних услуга", "S", False, False, True, "")
        GetRowA_Niz(35, "722", "2. Накнаде и таксе и приходи од пружања јавних услуга (a до д)", "36, 37, 38, 39, 40", True, False)

        GetRowA(42, "7231", "а) Новчане казне", "S", False, False, True, "")
        GetRowA_Niz(41, "723", "3. Новчане казне (a)", "42", True, False)

        GetRowA(44, "7291", "а) Остали непорески приходи", "S", False, False, True, "")
        GetRowA_Niz(43, "729", "4. Остали непорески приходи (a)", "44", True, False)

        GetRowA_Niz(26, "72", "II НЕПОРЕСКИ ПРИХОДИ (1+2+3+4)", "27, 35, 41, 43", True, False)

        GetRowA(47, "7311", "а) Грантови из иностранства", "S", False, False, True, "")
        GetRowA(48, "7312", "б) Грантови из земље", "S", False, False, True, "")
        GetRowA_Niz(46, "731", "1. Грантови (a+б)", "47, 48", True, False)

        GetRowA_Niz(45, "73", "III ГРАНТОВИ (1)", "46", True, False)

        GetRowA(51, "7711", "а) Приходи од реализације залиха", "S", False, False, True, "")
        GetRowA(52, "7712", "б) Корекција прихода за промјене вриједности залиха учинака", "S", False, False, True, "")
        GetRowA(53, "7713", "в) Приходи од укидања резервисања по основу обавеза", "S", False, False, True, "")
        GetRowA(54, "7714", "г) Финансијски приходи обрачунског карактера", "S", False, False, True, "")
        GetRowA(55, "7715", "д) Приходи од усклађивања бриједности имовине", "S", False, False, True, "")
        GetRowA(56, "7716", "ђ) Добици од продаје имовине", "S", False, False, True, "")
        GetRowA(57, "7717", "е) Помоћи у натури", "S", False, False, True, "")
        GetRowA(58, "7719", "ж) Остали приходи обрачунског карактера", "S", False, False, True, "")
        GetRowA_Niz(50, "771", "1. Приходи обрачунског карактера (a до ж)", "51, 52, 53, 54, 55, 56, 57, 58", True, False)

        GetRowA_Niz(49, "77", "IV ПРИХОДИ ОБРАЧУНСКОГ КАРАКТЕРА (1)", "50", True, False)

        GetRowA(61, "7811", "а) Трансфери држави", "S", False, False, True, "")
        GetRowA(62, "7812", "б) Трансфери ентитету", "S", False, False, True, "")
        GetRowA(63, "7813", "в) Трансфери јединицама локалне самоуправе", "S", False, False, True, "")
        GetRowA(64, "7814", "г) Трансфери мјесним заједницама", "S", False, False, True, "")
        GetRowA(65, "7815", "д) Трансфери фондовима", "S", False, False, True, "")
        GetRowA(66, "7819", "ђ) Трансфери осталим нивоима власти", "S", False, False, True, "")
        GetRowA_Niz(60, "781", "1. Трансфери између буџетских јединица различитих нивоа власти (a до ђ)", _
                        "61, 62, 63, 64, 65, 66", True, False)

        GetRowA(68, "7821", "а) Трансфери између буџетских јединица истог нивоа власти", "S", False, False, True, "")
        GetRowA_Niz(67, "782", "2. Трансфери између буџетских јединица истог нивоа власти (a)", "68", True, False)

        GetRowA_Niz(59, "78", "V ТРАНСФЕРИ ИЗМЕЂУ БУЏЕТСКИХ ЈЕДИНИЦА (1+2)", "60, 67", True, False)

        ' An empty KontoDisplay is stored as "-" by GetRowA_Niz. Rows 2, 26, 45, 49 and 59 are the
        ' five group totals inserted above.
        GetRowA_Niz(1, "", "А. П Р И Х О Д И (I+II+III+IV+V)", _
                         "2, 26, 45, 49, 59", True, False)

        GetRowA(72, "8111", "а) Примици за зграде и објекте", "S", False, False, True, "")
        GetRowA(73, "8112", "б) Примици за постројења и опрему", "S", False, False, True, "")
        GetRowA(74, "8113", "в) Примици за биолошку имовину", "S", False, False, True, "")
        GetRowA(75, "8114", "г) Примици за инвестициону имовину", "S", False, False, True, "")
        GetRowA(76, "8119", "д) Примици за осталу произведену имовину", "S", False, False, True, "")
        GetRowA_Niz(71, "811", "1. Примици за произведену сталну имовину (a до д)", "72, 73, 74, 75, 76", True, False)

        GetRowA(78, "8121", "а) Примици за драгоцјености", "S", False, False, True, "")
        GetRowA_Niz(77, "812", "2. Примици за драгоцјености (a)", "78", True, False)

        GetRowA(80, "8131", "а) Примици за земљиште", "S", False, False, True, "")
        GetRowA(81, "8132", "б) Примици за подземна и површинска налазишта", "S", False, False, True, "")
        GetRowA(82, "8133", "в) Примици за остала природна добра", "S", False, False, True, "")
        GetRowA(83, "8139", "г) Примици за осталу непроизведену имовину", "S", False, False, True, "")
        GetRowA_Niz(79, "813", "3. Примици за непроизведену сталну имовину (a до г)", "80, 81, 82, 83", True, False)

        GetRowA(85, "8141", "а) Примици од продаје сталне имовине намијењене продаји и обустављених пословања", "S", False, False, True, "")
        GetRowA_Niz(84, "814", "4. Примици од продаје сталне имовине намијењене продаји и обустављених пословања (a)", "85", True, False)

        GetRowA(87, "8151", "а) Примици за стратешке залихе", "S", False, False, True, "")
        GetRowA_Niz(86, "815", "5. Примици за стратешке залихе (a)", "87", True, False)

        GetRowA(89, "8161", "а) Примици од залиха материјала, учинака, побе и ситног инвентара, амбалаже и сл.", "S", False, False, True, "")
        GetRowA_Niz(88, "816", "6. Примици од залиха материјала, учинака, побе и ситног инвентара, амбалаже и сл. (a)", "89", True, False)

        GetRowA(91, "8171", "а) Примици по основу пореза на додату вриједност", "S", False, False, True, "")
        GetRowA_Niz(90, "817", "7. Примици по основу пореза на додату вриједност (a)", "91", True, False)

        GetRowA_Niz(70, "81", "I ПРИМИЦИ ЗА НЕФИНАНСИЈСКУ ИМОВИНУ (1+2+3+4+5+6+7)", "71, 77, 79, 84, 86, 88, 90", True, False)

        GetRowA(94, "9111", "а) Оримици од хартија од вриједности (изузев акција)", "S", False, False, True, "")
        GetRowA(95, "9112", "б) Примици од акција и учеђћа у капиталу", "S", False, False, True, "")
        GetRowA(96, "9113", "в) Примици од финансијских деривата", "S", False, False, True, "")
        GetRowA(97, "9114", "г) Примици од наплате датих зајмова", "S", False, False, True, "")
        GetRowA_Niz(93, "911", "1. Примици од финансијске имовине (a до г)", "94, 95, 96, 97", True, False)

        GetRowA_Niz(92, "91", "II ПРИМИЦИ ОД ФИНАНСИЈСКЕ ИМОВИНЕ (1)", "93", True, False)

        GetRowA(100, "9211", "а) Примици од издавања хартија од вриједности (изузев акција)", "S", False, False, True, "")
        GetRowA(101, "9212", "б) Примици од узетих зајмова", "S", False, False, True, "")
        GetRowA(102, "9213", "б) Примици од рефундације отплаћених зајмова", "S", False, False, True, "")
        GetRowA(103, "9219", "г) Примици од осталог задуживања", "S", False, False, True, "")
        GetRowA_Niz(99, "921", "1. Примици од задуживања (a до г)", "100, 101, 102, 103", True, False)

        GetRowA_Niz(98, "92", "III ПРИМИЦИ ОД ЗАДУЖИВАЊА (1)", "99", True, False)

        ' Receipts total from the three receipt groups 70, 92 and 98.
        GetRowA_Niz(69, "", "Б. П Р И М И Ц И (I+II+III)", _
                          "70, 92, 98", True, False)

        ' Grand total of revenues (RBR 1) and receipts (RBR 69).
        GetRowA_Niz(104, "", "УКУПНИ ПРИХОДИ И ПРИМИЦИ (А+Б)", _
                          "1, 69", True, False)

        ' Expenditure rows pass ObrniPredznak False, so debit minus credit is reported as it
        ' stands. A debit-side balance stays positive.
        GetRowA(108, "4111", "а) Расходи за бруто плате", "S", False, False, False, "")
        GetRowA(109, "4112", "б) Расходи за бруто накнаде трошкова и осталих личних примања запослених", "S", False, False, False, "")
        GetRowA_Niz(107, "411", "1. Расходи за лична примања (a+б)", "108, 109", True, False)

        GetRowA(111, "4121", "а) Расходи по основу закупа", "S", False, False, False, "")
        GetRowA(112, "4122", "б) Расходи по основу утрошка енергије, комуналних, комуникационих и транспортних услуга", "S", False, False, False, "")
        GetRowA(113, "4123", "в) Расходи за режијски материјал", "S", False, False, False, "")
        GetRowA(114, "4124", "г) Расходи за материјал за посебне намјене", "S", False, False, False, "")
        GetRowA(115, "4125", "д) Расходи за текуће одржавање", "S", False, False, False, "")
        GetRowA(116, "4126", "ђ) Расходи по основу путовања и смјештаја", "S", False, False, False, "")
        GetRowA(117, "4127", "е) Расходи за стручне услуге", "S", False, False, False, "")
        GetRowA(118, "4128", "ж) Расходи за услуге одржавања јавних површина и заштите животне средине", "S", False, False, False, "")
        GetRowA(119, "4129", "з) Остали непоменути расходи", "S", False, False, False, "")
        GetRowA_Niz(110, "412", "2. Расходи по основу коришћења роба и услуга (a до з)", _
                         "111, 112, 113, 114, 115, 116, 117, 118, 119", True, False)

        GetRowA(121, "4131", "а) Расходи по основу камата на хартије од вриједности", "S", False, False, False, "")
        GetRowA(122, "4132", "б) Расходи финансирања по основу финансијских деривата", "S", False, False, False, "")
        GetRowA(123, "4133", "в) Расходи по основу камата на примљене зајмове у земљи", "S", False, False, False, "")
        GetRowA(124, "4134", "г) Расходи по основу камата на примљене зајмове из иностранства", "S", False, False, False, "")
        GetRowA(125, "4135", "д) Расходи по основу камата на одобрене а нереализоване зајмове", "S", False, False, False, "")
        GetRowA(126, "4136", "ђ) Расходи по основу камата на преузете зајмове", "S", False, False, False, "")
        GetRowA(127, "4137", "е) Трошкови сервисирања примљених зајмова", "S", False, False, False, "")
        GetRowA(128, "4138", "ж) Расходи по основу ефективних негативних курсних разлика", "S", False, False, False, "")
        GetRowA(129, "4139", "з) Расходи по основу затезних камата", "S", False, False, False, "")
        GetRowA_Niz(120, "413", "3. Расходи финансирања и други финансијски трошкови (a до з)", _
                         "121, 122, 123, 124, 125, 126, 127, 128, 129", True, False)

        GetRowA(131, "4141", "а) Субвенције", "S", False, False, False, "")
        GetRowA_Niz(130, "414", "4. Субвенције (a)", "131", True, False)

        GetRowA(133, "4151", "а) Грантови у иностранство", "S", False, False, False, "")
        GetRowA(134, "4152", "б) Грантови у земљи", "S", False, False, False, "")
        GetRowA_Niz(132, "415", "5. Грантови (a+б)", "133, 134", True, False)

        GetRowA(136, "4161", "а) Дознаке грађанима које се исплаћују из буџета Републике, општина и градова", "S", False, False, False, "")
        GetRowA(137, "4162", "б) Дознаке другим институцијама обавезног социјалног осигурања које се исплаћују из буџета Републике, општина и градова", "S", False, False, False, "")
        GetRowA(138, "4163", "в) Дознаке пружаоцима услуга социјалне заштите", "S", False, False, False, "")
        GetRowA(139, "4169", "г) Остале дознаке на име социјалне заштите које се исплаћују из буџета Републике, општина и градова", "S", False, False, False, "")
        GetRowA_Niz(135, "416", "6. Дознаке на име социјалне заштите које се исплаћују из буџета Републике, опђтина и градова (a до г)", _
                         "136, 137, 138, 139", True, False)

        GetRowA(141, "4171", "а) Дознаке по основу пензијског осигурања", "S", False, False, False, "")
        GetRowA(142, "4172", "б) Дознаке по основу здравственог осигурања", "S", False, False, False, "")
        GetRowA(143, "4173", "в) Дознаке по основу осигурања од незапослености", "S", False, False, False, "")
        GetRowA(144, "4174", "г) Дознаке по основу дјечије заштите", "S", False, False, False, "")
        GetRowA(145, "4179", "д) Дознаке по основу осталих врста обавезне социјалне заштите", "S", False, False, False, "")
        GetRowA_Niz(140, "417", "7. Дознаке на име социјалне заштите које исплаћују институције обавезног социјалног осигурања (a до д)", _
                         "141, 142, 143, 144, 145", True, False)

        GetRowA_Niz(106, "41", "I ТЕКУЋИ РАСХОДИ ОСИМ РАСХОДА ОБРАЧУНСКОГ КАРАКТЕРА (1+2+3+4+5+6+7)", "107, 110, 120, 130, 132, 135, 140", True, False)

        GetRowA(148, "4711", "а) Набавна вриједност реализованих залиха", "S", False, False, False, "")
        GetRowA(149, "4712", "б) Расходи по основу амортизације", "S", False, False, False, "")
        GetRowA(150, "4713", "в) Расходи резервисања по основу обавеза", "S", False, False, False, "")
        GetRowA(151, "4714", "г) Финансијски расходи обрачунског карактера", "S", False, False, False, "")
        GetRowA(152, "4715", "д) Расходи од усклађивања вриједности имовине", "S", False, False, False, "")
        GetRowA(153, "4716", "ђ) Губици од продаје имовине", "S", False, False, False, "")
        GetRowA(154, "4717", "е) Дате помоћи у натури", "S", False, False, False, "")
        GetRowA(155, "4719", "ж) Остали расходи обрачунског карактера", "S", False, False, False, "")
        GetRowA_Niz(147, "471", "1. Расходи обрачунског карактера (a до ж)", "148, 149, 150, 151, 152, 153, 154, 155", True, False)

        GetRowA_Niz(146, "47", "II РАСХОДИ ОБРАЧУНСКОГ КАРАКТЕРА (1)", "147", True, False)

        GetRowA(158, "4811", "а) Трансфери држави", "S", False, False, False, "")
        GetRowA(159, "4812", "б) Трансфери ентитету", "S", False, False, False, "")
        GetRowA(160, "4813", "в) Трансфери јединицама локалне самоуправе", "S", False, False, False, "")
        GetRowA(161, "4814", "г) Трансфери мјесним заједницама", "S", False, False, False, "")
        GetRowA(162, "4815", "д) Трансфери фондовима", "S", False, False, False, "")
        GetRowA(163, "4819", "ђ) Трансфери осталим нивоима власти", "S", False, False, False, "")
        GetRowA_Niz(157, "481", "1. Трансфери између буџетских јединица различитих нивоа власти (a до ђ)", "158, 159, 160, 161, 162, 163", True, False)

        GetRowA(165, "4821", "а) Трансфери између буџетских јединица истог нивоа власти", "S", False, False, False, "")
        GetRowA_Niz(164, "482", "2. Трансфери између буџетских јединица истог нивоа власти (a)", "165", True, False)

        GetRowA_Niz(156, "48", "III ТРАНСФЕРИ ИЗМЕЂУ БУЅЕТСКИХ ЈЕДИНИЦА (1+2)", _
                         "157, 164", True, False)

        ' RBR 166 has no account behind it and is filled with zeros, so it adds nothing to RBR 105
        ' but still appears as a line.
        GetRowA_Blank(166, "IV БУЏЕТСКА РЕЗЕРВА", True)

        ' The four parts include the zero row 166, which keeps the formula text and the summed
        ' rows in step.
        GetRowA_Niz(105, "", "А. Р А С Х О Д И  (I+II+III+IV)", _
                          "106, 146, 156, 166", True, False)


        GetRowA(170, "5111", "а) Издаци за изградњу и прибављање зграда и објеката", "S", False, False, False, "")
        GetRowA(171, "5112", "б) Издаци за инвестиционо одржавање, реконструкцију и адаптацију зграда и објеката", "S", False, False, False, "")
        GetRowA(172, "5113", "в) Издаци за набавку постројења и опреме", "S", False, False, False, "")
        GetRowA(173, "5114", "г) Издаци за инвестиционо одржавање опреме", "S", False, False, False, "")
        GetRowA(174, "5115", "д) Издаци за биолошку имовину", "S", False, False, False, "")
        GetRowA(175, "5116", "ђ) Издаци за инвестициону имовину", "S", False, False, False, "")
        GetRowA(176, "5117", "е) Издаци за нематеријалну произведену имовину", "S", False, False, False, "")
        GetRowA_Niz(169, "511", "1. Издаци за произведену сталну имовину (a до е)", "170, 171, 172, 173, 174, 175, 176", True, False)

        GetRowA(178, "5121", "а) Издаци за драгоцјености", "S", False, False, False, "")
        GetRowA_Niz(177, "512", "2. Издаци за драгоцјености (a)", "178", True, False)

        GetRowA(180, "5131", "а) Издаци за прибављање земљишта", "S", False, False, False, "")
        GetRowA(181, "5132", "б) Издаци по основу улагања у побољшање земљишта", "S", False, False, False, "")
        GetRowA(182, "5133", "в) Издаци за за прибављање подземних и површинских налазишта", "S", False, False, False, "")
        GetRowA(183, "5134", "г) Издаци по основу улагања у побољшање подземних и површинских налазишта", "S", False, False, False, "")
        GetRowA(184, "5135", "д) Издаци за прибављање осталих природних добара", "S", False, False, False, "")
        GetRowA(185, "5136", "ђ) Издаци по основу улагања у побољшање осталих природних добара", "S", False, False, False, "")
        GetRowA(186, "5137", "е) Издаци за нематеријалну непроизведену имовину", "S", False, False, False, "")
        GetRowA_Niz(179, "513", "3. Издаци за непроизведену сталну имовину (a до е)", "180, 181, 182, 183, 184, 185, 186", True, False)

        GetRowA(188, "5141", "а) Издаци за сталну имовину намијењену продаји", "S", False, False, False, "")
        GetRowA_Niz(187, "514", "4. Издаци за сталну имовину намијењену продаји (a)", "188", True, False)

        GetRowA(190, "5151", "а) Издаци за стратешке залихе", "S", False, False, False, "")
        GetRowA_Niz(189, "515", "5. Издаци за стратешке залихе (a)", "190", True, False)

        GetRowA(192, "5161", "а) Издаци за залихе материјала, робе и ситног инвентара, амбалаже и сл.", "S", False, False, False, "")
        GetRowA_Niz(191, "516", "6. Издаци за залихе материјала, робе и ситног инвентара, амбалаже и сл. (a)", "192", True, False)

        GetRowA(194, "5171", "а) Издаци по основу пореза на додату вриједност", "S", False, False, False, "")
        GetRowA_Niz(193, "517", "7. Издаци по основу пореза на додату вриједност (a)", "194", True, False)

        GetRowA_Niz(168, "51", "I ИЗДАЦИ ЗА НЕФИНАНСИЈСКУ ИМОВИНУ (1+2+3+4+5+6+7)", "169, 177, 179, 187, 189, 191, 193", True, False)

        GetRowA(197, "6111", "а) Издаци за хартије од вриједности (изузев акција)", "S", False, False, False, "")
        GetRowA(198, "6112", "б) Издаци за акције и учешћа у капиталу", "S", False, False, False, "")
        GetRowA(199, "6113", "в) Издаци за финансијске деривате", "S", False, False, False, "")
        GetRowA(200, "6114", "г) Издаци за дате зајмове", "S", False, False, False, "")
        GetRowA_Niz(196, "611", "1. Издаци за финансијску имовину (a до г)", "197, 198, 199, 200", True, False)

        GetRowA_Niz(195, "61", "II ИЗДАЦИ ЗА ФИНАНСИЈСКУ ИМОВИНУ (1)", "196", True, False)

        GetRowA(203, "6211", "а) Издаци за отплату главнице по хартијама од вриједности (изузев акција)", "S", False, False, False, "")
        GetRowA(204, "6212", "б) Издаци за отплату дуга по финансијским дериватима", "S", False, False, False, "")
        GetRowA(205, "6213", "в) Издаци за отплату главнице примљених зајмова у земљи", "S", False, False, False, "")
        GetRowA(206, "6214", "г) Издаци за отплату главнице зајмова примљених из иностранства", "S", False, False, False, "")
        GetRowA(207, "6215", "д) Издаци за отплату главнице преузетих зајмова", "S", False, False, False, "")
        GetRowA(208, "6216", "ђ) Издаци за отплату зајмова који се рефундирају", "S", False, False, False, "")
        GetRowA(209, "6219", "е) Издаци за отплату осталих дугова", "S", False, False, False, "")
        GetRowA_Niz(202, "621", "1. Издаци за отплату дугова (a до е)", "203, 204, 205, 206, 207, 208, 209", True, False)

        GetRowA_Niz(201, "62", "III ИЗДАЦИ ЗА ОТПЛАТУ ДУГОВА (1)", "202", True, False)

        GetRowA_Niz(167, "", "Б. И З Д А Ц И  (I+II+III)", _
                          "168, 195, 201", True, False)

        ' Total of expenditures (RBR 105) and outlays (RBR 167).
        GetRowA_Niz(210, "", "УКУПНИ РАСХОДИ И ИЗДАЦИ (А+Б)", _
                          "105, 167", True, False)

        ' DT is attached last, after every row exists.
        DS.Tables.Add(DT)

        ' The date boxes are passed twice, in two parameter positions. The project's Naziv2 and
        ' cbo1's Naziv fill the header parameters; the remaining parameters are blank.
        OpenReport("BGRS_3", DS, Me.txtOdDat.Text, Me.txtDoDat.Text, cboProject.SelectedItem.Naziv2, _
                      cbo1.SelectedItem.naziv, Me.txtOdDat.Text, Me.txtDoDat.Text, "", "", "", "", "")

        ' The DataSet is disposed right after OpenReport returns; DT stays referenced by the field
        ' until the next report replaces it.
        DS.Dispose()
    End Sub

    ''' <summary>
    ''' Adds one leaf row to DT from two scalar queries. The first gives PU, the sum over the period
    ''' one year earlier. The second gives FU and the per-fund F1 to F5 for the period itself. Side
    ''' picks debit ("D"), credit ("P") or debit minus credit ("S"). NaDan moves the from-date to
    ''' January 1 of its year. ObrniPredznak negates every amount. WithOut excludes accounts that
    ''' start with that prefix.
    ''' </summary>
    Private Sub GetRowA(ByVal RBR As Integer, ByVal Konto As String, ByVal Vrsta As String, ByVal Side As String, ByVal Bold As Boolean, Optional ByVal NaDan As Boolean = False, _
                         Optional ByVal ObrniPredznak As Boolean = False, Optional ByVal WithOut As String = "")
        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("KONTO") = Konto
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        Dim strSQL As String = ""
        Dim mSQL As SqlClient.SqlCommand
        Dim mPar As SqlClient.SqlParameter
        Dim dr As SqlClient.SqlDataReader

        Dim i As Integer
        Dim strF As String = ""
        ' Both boxes must hold dates CDate can parse in the current culture, or this throws before
        ' any query runs.
        Dim mOdDat As Date = CDate(Me.txtOdDat.Text)
        Dim mDoDat As Date = CDate(Me.txtDoDat.Text)

        ' With NaDan the period starts on January 1 of the from-date's year, giving a year-to-date
        ' figure.
        If NaDan Then
            mOdDat = CDate("01/01/" & Year(mOdDat))
        End If

        ' Builds the quoted list of checked fund codes for the IN clause, for example '01','03'
        ' when 01 and 03 are checked.
        For i = 0 To Me.LVIzvori.Items.Count - 1
            If Me.LVIzvori.Items(i).Checked Then
                If strF = "" Then
                    strF = "'" & Me.LVIzvori.Items(i).Text & "'"
                Else
                    strF = strF & "," & "'" & Me.LVIzvori.Items(i).Text & "'"
                End If
            End If
        Next

        '' 1. Prethodna Godina
        Select Case Side
            ' If Side is none of "D", "P" or "S", strSQL stays empty and the command built from it
            ' fails.
            Case "D"
                strSQL = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                strSQL = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                strSQL = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select

        strSQL = strSQL & " FROM dbo.tblGkMaster "
        strSQL = strSQL & " WHERE DATDOK BETWEEN @ODDAT AND @DODAT  "
        ' Prefix match: the length of Konto decides how many leading characters are compared.
        ' "7111" matches any account whose first four characters are 7111, and "71" would cover
        ' the whole 71 group.
        strSQL = strSQL & " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        ' Index 0 is the all-projects entry, so a project filter is added only for a real project.
        If Me.cboProject.SelectedIndex > 0 Then
            strSQL = strSQL & " AND ProjectID=@ProjectID "
        End If

        ' The excluded prefix can have its own length. For example, Konto "47" with WithOut "471"
        ' would sum the 47 group without its 471 accounts.
        If WithOut <> "" Then
            strSQL = strSQL & " AND LEFT(KONTO," & WithOut.Length & ")<>@WithOut"
        End If

        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        mPar = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' Both bounds move back one year, so the previous-year query covers the same calendar
        ' span. This query has no fund filter, so PU is not limited to the checked funds.
        mPar.Value = DateAdd(DateInterval.Year, -1, mOdDat)
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        mPar.Value = DateAdd(DateInterval.Year, -1, mDoDat)
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        mPar.Value = Konto
        mSQL.Parameters.Add(mPar)

        If Me.cboProject.SelectedIndex > 0 Then
            ' ID comes from the clsComboHolder selected in cboProject.
            mSQL.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        End If
        If WithOut <> "" Then
            mSQL.Parameters.AddWithValue("@WithOut", WithOut)
        End If

        ' SUM over no rows returns NULL, which NullToNula turns into 0, so an account with no
        ' postings gives PU = 0.
        mRow("PU") = NullToNula(mSQL.ExecuteScalar)
        mSQL.Dispose()

        ' tekuca godina

        Select Case Side
            Case "D"
                strSQL = "SELECT SUM(DUGUJE) AS IZNOS, "
                ' One conditional sum per fund code. A null FOND is mapped to '0', which matches
                ' none of the five codes. When all funds are checked, such postings count toward
                ' IZNOS but toward none of F1 to F5, so F1+...+F5 can be less than FU.
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='01' THEN DUGUJE ELSE 0 END) AS F1, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='02' THEN DUGUJE ELSE 0 END) AS F2, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='03' THEN DUGUJE ELSE 0 END) AS F3, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='04' THEN DUGUJE ELSE 0 END) AS F4, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='05' THEN DUGUJE ELSE 0 END) AS F5 "
            Case "P"
                strSQL = "SELECT SUM(POTRAZUJE) AS IZNOS, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='01' THEN POTRAZUJE ELSE 0 END) AS F1, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='02' THEN POTRAZUJE ELSE 0 END) AS F2, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='03' THEN POTRAZUJE ELSE 0 END) AS F3, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='04' THEN POTRAZUJE ELSE 0 END) AS F4, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='05' THEN POTRAZUJE ELSE 0 END) AS F5 "
            Case "S"
                strSQL = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='01' THEN DUGUJE-POTRAZUJE ELSE 0 END) AS F1, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='02' THEN DUGUJE-POTRAZUJE ELSE 0 END) AS F2, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='03' THEN DUGUJE-POTRAZUJE ELSE 0 END) AS F3, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='04' THEN DUGUJE-POTRAZUJE ELSE 0 END) AS F4, "
                strSQL = strSQL & " SUM(CASE WHEN ISNULL(FOND,N'0')='05' THEN DUGUJE-POTRAZUJE ELSE 0 END) AS F5 "
        End Select

        ' The LEFT OUTER JOIN keeps postings that have no matching tblIzvori row, so they still
        ' count toward IZNOS.
        strSQL = strSQL & " FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        strSQL = strSQL & " WHERE DATDOK BETWEEN @ODDAT AND @DODAT "
        strSQL = strSQL & " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        If Me.cboProject.SelectedIndex > 0 Then
            strSQL = strSQL & " AND tblGkMaster.ProjectID=@ProjectID "
        End If
        If WithOut <> "" Then
            strSQL = strSQL & " AND LEFT(KONTO," & WithOut.Length & ")<>@WithOut"
        End If

        ' With every fund checked no fund condition is added, so postings with a null or unlisted
        ' fund are included. With a partial selection only the listed codes remain.
        If Me.LVIzvori.CheckedItems.Count = Me.LVIzvori.Items.Count Then
            ' nista
        Else
            ' A null fund becomes '0', which is not among the listed codes, so those postings drop
            ' out whenever the filter applies.
            strSQL = strSQL & " AND ISNULL(FOND,N'0') IN (" & strF & ") "
        End If


        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        mPar = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The current-period query uses the unshifted dates, after any NaDan adjustment.
        mPar.Value = mOdDat
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        mPar.Value = mDoDat
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        mPar.Value = Konto
        mSQL.Parameters.Add(mPar)

        If Me.cboProject.SelectedIndex > 0 Then
            mSQL.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        End If
        If WithOut <> "" Then
            mSQL.Parameters.AddWithValue("@WithOut", WithOut)
        End If

        dr = mSQL.ExecuteReader

        ' Zeros are set first, so the row has numbers even if the reader returns no row.
        mRow("FU") = 0
        mRow("F1") = 0
        mRow("F2") = 0
        mRow("F3") = 0
        mRow("F4") = 0
        mRow("F5") = 0
        ' An aggregate query without GROUP BY returns one row, so this loop runs once and
        ' NullToNula turns null sums into 0.
        Do While dr.Read
            mRow("FU") = NullToNula(dr.Item("IZNOS"))
            mRow("F1") = NullToNula(dr.Item("F1"))
            mRow("F2") = NullToNula(dr.Item("F2"))
            mRow("F3") = NullToNula(dr.Item("F3"))
            mRow("F4") = NullToNula(dr.Item("F4"))
            mRow("F5") = NullToNula(dr.Item("F5"))
        Loop
        dr.Close()
        mSQL.Dispose()

        ' The flip is applied after both queries, so PU, FU and the fund columns change sign
        ' together and POSTO keeps its sign.
        If ObrniPredznak Then
            mRow("PU") = -mRow("PU")
            mRow("FU") = -mRow("FU")
            mRow("F1") = -mRow("F1")
            mRow("F2") = -mRow("F2")
            mRow("F3") = -mRow("F3")
            mRow("F4") = -mRow("F4")
            mRow("F5") = -mRow("F5")
        End If

        ' The ratio is stored as a plain fraction, not multiplied by 100. FU 1200 against PU 1000
        ' gives 1.2. A zero previous-year amount gives 0 instead of a division by zero.
        If mRow("PU") = 0 Then
            mRow("POSTO") = 0
        Else
            mRow("POSTO") = mRow("FU") / mRow("PU")
        End If
        DT.Rows.Add(mRow)
    End Sub

    ''' <summary>
    ''' Builds a subtotal row by adding or subtracting rows already in DT. Niz is a comma-separated
    ''' list of RBR values, where a leading "-" subtracts that row. SamoPozitive clamps negative PU
    ''' and FU to zero. The ratio is computed from the summed totals, not by combining the
    ''' children's ratios.
    ''' </summary>
    Private Sub GetRowA_Niz(ByVal RBR As Integer, ByVal KontoDisplay As String, ByVal Vrsta As String, ByVal Niz As String, ByVal Bold As Boolean, ByVal SamoPozitive As Boolean)
        ' Split keeps any spaces, so "12, 13" yields "12" and " 13".
        Dim Matrica() As String = Niz.Split(",")

        Dim Iznos_Prethodna As Double = 0
        Dim Iznos_Tekuca As Double = 0
        Dim F1 As Double = 0
        Dim F2 As Double = 0
        Dim F3 As Double = 0
        Dim F4 As Double = 0
        Dim F5 As Double = 0

        Dim i As Integer = 0

        For i = 0 To Matrica.Length - 1
            ' The sign is recognised only as the first character of an element, so "-13" subtracts
            ' row 13 from every column.
            If Matrica(i).ToString.Substring(0, 1) = "-" Then
                ' Find looks the row up by the RBR primary key. An RBR that has not been added yet
                ' returns Nothing and the indexer on it throws.
                Iznos_Prethodna = Iznos_Prethodna - DT.Rows.Find(Matrica(i).ToString.Substring(1))("PU")
                Iznos_Tekuca = Iznos_Tekuca - DT.Rows.Find(Matrica(i).ToString.Substring(1))("FU")
                F1 = F1 - DT.Rows.Find(Matrica(i).ToString.Substring(1))("F1")
                F2 = F2 - DT.Rows.Find(Matrica(i).ToString.Substring(1))("F2")
                F3 = F3 - DT.Rows.Find(Matrica(i).ToString.Substring(1))("F3")
                F4 = F4 - DT.Rows.Find(Matrica(i).ToString.Substring(1))("F4")
                F5 = F5 - DT.Rows.Find(Matrica(i).ToString.Substring(1))("F5")
            Else
                Iznos_Prethodna = Iznos_Prethodna + DT.Rows.Find(Matrica(i))("PU")
                Iznos_Tekuca = Iznos_Tekuca + DT.Rows.Find(Matrica(i))("FU")
                F1 = F1 + DT.Rows.Find(Matrica(i))("F1")
                F2 = F2 + DT.Rows.Find(Matrica(i))("F2")
                F3 = F3 + DT.Rows.Find(Matrica(i))("F3")
                F4 = F4 + DT.Rows.Find(Matrica(i))("F4")
                F5 = F5 + DT.Rows.Find(Matrica(i))("F5")
            End If
        Next

        ' Only the two totals are clamped; F1 to F5 keep their sign. For example, children of 50
        ' and -80 give FU 0 with SamoPozitive, and -30 without it.
        If SamoPozitive Then
            If Iznos_Prethodna < 0 Then Iznos_Prethodna = 0
            If Iznos_Tekuca < 0 Then Iznos_Tekuca = 0
        End If

        ' Group rows without an account prefix show "-" in the KONTO column.
        If KontoDisplay = "" Then KontoDisplay = "-"

        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("KONTO") = KontoDisplay
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        mRow("F1") = F1
        mRow("F2") = F2
        mRow("F3") = F3
        mRow("F4") = F4
        mRow("F5") = F5

        mRow("FU") = Iznos_Tekuca
        mRow("PU") = Iznos_Prethodna

        ' Same rule as in GetRowA: FU 300 against PU 600 gives 0.5, and PU 0 gives 0.
        If mRow("PU") = 0 Then
            mRow("POSTO") = 0
        Else
            mRow("POSTO") = mRow("FU") / mRow("PU")
        End If

        DT.Rows.Add(mRow)

    End Sub

    ''' <summary>
    ''' Adds a labelled row with every amount set to zero, so it can be listed inside a subtotal
    ''' without changing it.
    ''' </summary>
    Private Sub GetRowA_Blank(ByVal RBR As Integer, ByVal Vrsta As String, ByVal Bold As Boolean)
        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("KONTO") = "-"
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        mRow("F1") = 0
        mRow("F2") = 0
        mRow("F3") = 0
        mRow("F4") = 0
        mRow("F5") = 0
        mRow("FU") = 0
        mRow("PU") = 0
        mRow("POSTO") = 0

        DT.Rows.Add(mRow)
    End Sub
#End Region

#Region "Obrazac5"
    ''' <summary>
    ''' Builds the balance table. Leaf rows hold cumulative balances up to the to-date (NETO, BRUTO)
    ''' and up to the same date one year earlier (PRET). The same RBR-keyed subtotal scheme is used,
    ''' with GetRowB and GetRowB_Niz.
    ''' </summary>
    Private Sub Obrazac5()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Defaults()

        DS = New DataSet()
        DT = New DataTable()

        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("KONTO", Type.GetType("System.String"))
        DT.Columns.Add("VRSTA", Type.GetType("System.String"))
        ' ISPRAVKA is filled with 0.00 by the query in GetRowB, and BRUTO and NETO come from the
        ' same expression, so in leaf rows they are equal.
        DT.Columns.Add("BRUTO", Type.GetType("System.Double"))
        DT.Columns.Add("ISPRAVKA", Type.GetType("System.Double"))
        DT.Columns.Add("NETO", Type.GetType("System.Double"))
        DT.Columns.Add("PRET", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))

        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        '------------------------------------
        '0111: Nefinansijska imovina: Stalna sredstva
        GetRowB(4, "0111", "а) Зграде и објекти", "S", False, False, False, "", False)
        GetRowB(5, "0112", "б) Постројења и опрема", "S", False, False, False, "", False)
        GetRowB(6, "0113", "в) Биолошка имовина", "S", False, False, False, "", False)
        GetRowB(7, "0114", "г) Инвестициона имовина", "S", False, False, False, "", False)
        GetRowB(8, "0115", "д) Нематеријлна произведена имовина", "S", False, False, False, "", False)
        ' The asset leaf rows for 0111 to 0115 pass ObrniPredznak False and Kum False, so a debit
        ' balance is shown as positive.
        GetRowB_Niz(3, "011", "1. Произведена стална имовина (а до д)", "4,5,6,7,8", True, False)

        '0121: Deo: Drugo
        GetRowB(10, "0121", "а) Драгоцјености", "S", False, False, False, "", False)
        GetRowB_Niz(9, "012", "2. Драгоцјености (а)", "10", True, False)

        '0131: Deo: Drugo
        GetRowB(12, "0131", "а) Земљиште", "S", False, False, False, "", False)
        GetRowB(13, "0132", "б) Подземна и површинска налазишта", "S", False, False, False, "", False)
        GetRowB(14, "0133", "в) Остала природна добра", "S", False, False, False, "", False)
        GetRowB(15, "0134", "г) Нематеријална произведена имовина", "S", False, False, False, "", False)
        GetRowB_Niz(11, "013", "3. Непроизведена стална имовина (а до г)", "12,13,14,15", True, False)

        GetRowB(17, "0141", "а) Нефинансијска имовина у сталним средствима у припреми", "S", False, False, False, "", False)
        GetRowB(18, "0142", "б) Аванси за нефинансијску имовину у сталним средствима", "S", False, False, False, "", False)
        GetRowB_Niz(16, "014", "4. Нефинансијка имовина у сталним средствима у припреми и аванси (а+б)", "17,18", True, False)
        ' Group total over the four 01x subtotals, which were added just above.
        GetRowB_Niz(2, "01", "I НЕФИНАНСИЈСКА ИМОВИНА У СТАЛНИМ СРЕДСТВИМА (1+2+3+4)", "3,9,11,16", True, False)
        '------------------------------------

        '------------------------------------
        GetRowB(21, "0211", "а) Стална имовина намијењена продаји и обустављена пословања", "S", False, False, False, "", False)
        GetRowB_Niz(20, "021", "1. Стална имовина намијењена продаји и обустављена пословања (а)", "21", True, False)

        GetRowB(23, "0221", "а) Стратешке залихе", "S", False, False, False, "", False)
        GetRowB_Niz(22, "022", "2. Стратешке залихе (а)", "23", True, False)

        '0231: Deo: Zalihe materijala, ucinaka
        GetRowB(25, "0231", "а) Залихе материјала", "S", False, False, False, "", False)
        GetRowB(26, "0232", "б) Залихе недовршених учинака", "S", False, False, False, "", False)
        GetRowB(27, "0233", "в) Залихе довршених учинака", "S", False, False, False, "", False)
        GetRowB(28, "0234", "г) Залихе робе", "S", False, False, False, "", False)
        GetRowB_Niz(24, "023", "3. Залихе материјала, учинака и роба (а до г)", "25,26,27,28", True, False)

        '0241: Deo: Pobs, inv, amb
        GetRowB(30, "0241", "а) Ситан инвентар, ауто гуме, одјећа, обућа и сл.", "S", False, False, False, "", False)
        GetRowB_Niz(29, "024", "4. Ситан инвентар, ауто гуме, одјећа, обућа и сл. (а)", "30", True, False)

        '0251: Deo: Avansi
        GetRowB(32, "0251", "а) Аванси за нефинансијску имовину у текућим средствима", "S", False, False, False, "", False)
        GetRowB_Niz(31, "025", "5. Аванси за нефинансијску имовину у текућим средствима (а)", "32", True, False)

        ' Sum of the five 02x subtotals.
        GetRowB_Niz(19, "02", "II НЕФИНАНСИЈСКА ИМОВИНА У ТЕКУЋИМ СРЕДСТВИМА (1+2+3+4+5)", "20,22,24,29,31", True, False)
        '------------------------------------

        GetRowB_Niz(1, "", "А. Н Е Ф И Н А Н С И Ј С К А   И М О В И Н А (I+II)", _
                           "2,19", True, False)

        '------------------------------------
        '1111: Finansijska imovina bez otplate
   
        GetRowB(36, "1111", "а) Орочена нобчана средства преко годину дана", "S", False, False, False, "", True)
        ' The 1xxx asset rows pass Kum True, which moves the from-date to a fixed early start.
        ' GetRowB filters only on the to-date, so this does not change the sums.
        GetRowB(37, "1112", "б) Дугорочне хартије од вриједности (осим акција)", "S", False, False, False, "", True)
        GetRowB(38, "1113", "в) Акције и учешћа у капиталу", "S", False, False, False, "", True)
        GetRowB(39, "1114", "г) Дугорочни финансијски деривати", "S", False, False, False, "", True)
        GetRowB(40, "1115", "д) Дугорочни зајмови", "S", False, False, False, "", True)
        GetRowB_Niz(35, "111", "1. Дугорочни пласмани (а до д)", "36,37,38,39,40", True, False)

        GetRowB(42, "1121", "а) Потраживања за порезе, доприносе и непореске приходе за које је продужен рок плаћања", "S", False, False, False, "", True)
        GetRowB(43, "1129", "б) Остала дугорочна потраживања", "S", False, False, False, "", True)
        GetRowB_Niz(41, "112", "2. Дугорочна потраживања (а+б)", "42,43", True, False)

        GetRowB(45, "1171", "а) Дугорочна разграничења", "S", False, False, False, "", True)
        GetRowB_Niz(44, "117", "3. Дугорочна разграничења (а)", "45", True, False)

        GetRowB(47, "1181", "а) Остала дугорочна финансијска имовина", "S", False, False, False, "", True)
        GetRowB_Niz(46, "118", "4. Остала дугорочна финансијска имовина (а)", "47", True, False)

        GetRowB_Niz(34, "11", "I ДУГОРОЧНА ФИНАНСИЈСКА ИМОВИНА (1+2+3+4)", "35,41,44,46", True, False)
        '-------------------------------------

        GetRowB(50, "1211", "а) Благајна", "S", False, False, False, "", True)
        GetRowB(51, "1212", "б) Банковни рачуни", "S", False, False, False, "", True)
        GetRowB(52, "1213", "в) Издвојена новчана средства и акредитиви", "S", False, False, False, "", True)
        GetRowB(53, "1219", "г) Остала готовина и готовински еквиваленти", "S", False, False, False, "", True)
        GetRowB_Niz(49, "121", "1. Готовина и готовински еквиваленти (а до г)", "50,51,52,53", True, False)

        'Kratkorocni plasmani: Alternativni
        GetRowB(55, "1221", "а) Орочена новчана средства до годину дана", "S", False, False, False, "", True)
        GetRowB(56, "1222", "б) Хартије од вриједности које доспијевају до годину дана", "S", False, False, False, "", True)
        GetRowB(57, "1223", "в) Финансијски деривати који доспијевају до годину дана", "S", False, False, False, "", True)
        GetRowB(58, "1224", "г) Краткорочни зајмови", "S", False, False, False, "", True)
        GetRowB(59, "1225", "д) Дугорочни зајмови који доспијевају на наплату до годину дана", "S", False, False, False, "", True)
        ' Subtotal 122 over the five 122x leaf rows added just above.
        GetRowB_Niz(54, "122", "2. Краткорочни пласмани (а до д)", "55,56,57,58,59", True, False)

        'Kratkorocna potrazivanja
        GetRowB(61, "1231", "а) Потраживања по основу продаје и извршених услуга", "S", False, False, False, "", True)
        GetRowB(62, "1232", "б) Потраживања за камате, дивиденде и друге финансијске приходе", "S", False, False, False, "", True)
        GetRowB(63, "1233", "в) Потраживања од запослених", "S", False, False, False, "", True)
        GetRowB(64, "1234", "г) Потраживања за неплаћене порезе, доприносе и непореске приходе", "S", False, False, False, "", True)
        GetRowB(65, "1235", "д) Потраживања за порезе, доприносе и непореске приходе за које је продужен рок плаћања, а доспијевају на наплату у року до годину дана", _
                "S", False, False, False, "", True)
        GetRowB(66, "1236", "ђ) Потраживања за више плаћене порезе, доприносе и непореске приходе", "S", False, False, False, "", True)
        GetRowB(67, "1237", "е) Потраживања по основу пореза на додату вриједност", "S", False, False, False, "", True)
        GetRowB(68, "1239", "ж) Остала краткорочна потраживања", "S", False, False, False, "", True)
        GetRowB_Niz(60, "123", "3. Краткорочна потраживања (а до ж)", "61,62,63,64,65,66,67,68", True, False)

        '1271: Kratkorocna razgranicenja
        GetRowB(70, "1271", "а) Краткорочно разграничени расходи", "S", False, False, False, "", True)
        GetRowB(71, "1272", "б) Краткорочно разграничени приходи", "S", False, False, False, "", True)
        GetRowB(72, "1279", "в) Остала краткорочна разграничења", "S", False, False, False, "", True)
        GetRowB_Niz(69, "127", "4. Краткорочна разграничења (а до в)", "70,71,72", True, False)

        '1281: Deo: Ostalo: Ostala kratkorocna finansijska imovina
        GetRowB(74, "1281", "а) Остала краткорочна финансијска имовина", "S", False, False, False, "", True)
        GetRowB_Niz(73, "128", "5. Остала краткорочна финансијска имовина (а)", "74", True, False)

        'Finansijska imovina i obracunski odnosi medju budzetskim jedinicima
        GetRowB(76, "1291", "а) Финансијски и обрачунски односи између буџетских јединица различитих нивоа власти", "S", False, False, False, "", True)
        GetRowB(77, "1292", "б) Финансијски и обрачунски односи између буџетских јединица различитих нивоа власти", "S", False, False, False, "", True)
        GetRowB_Niz(75, "129", "6. Финансијски и обрачунски односи између буџетских јединица (а+б)", "76,77", True, False)

        GetRowB_Niz(48, "12", "II КРАТКОРОЧНА ФИНАНСИЈСКА ИМОВИНА (1+2+3+4+5+6)", "49,54,60,69,73,75", True, False)

        ' RBR 33 combines the long-term (34) and short-term (48) financial asset groups.
        GetRowB_Niz(33, "", "Б. Ф И Н А Н С И Ј С К А   И М О В И Н А (I+II)", "34,48", True, False)
        ' Total assets: non-financial (RBR 1) plus financial (RBR 33).
        GetRowB_Niz(78, "", "УКУПНА ИМОВИНА (А+Б)", _
                        "1,33", True, False)

        '---------------------------------------------------------
        '2111 Dugorocne finansijske obaveze - dugorocne obaveze
        GetRowB(82, "2111", "а) Дугорочне обавезе по основу хартија од вриједности", "S", False, False, True, "", False)
        ' Liability rows pass ObrniPredznak True, so credit balances become positive. For example,
        ' debits of 300 and credits of 800 give -500, shown as 500.
        GetRowB(83, "2112", "б) Дугорочне обавезе за финансијске деривате", "S", False, False, True, "", False)
        GetRowB(84, "2113", "в) Дугорочне обавезе по зајмовима", "S", False, False, True, "", False)
        GetRowB_Niz(81, "211", "1. Дугорочне финансијске обавезе (а до в)", "82,83,84", True, False)

        'Dugorocne obaveze
        GetRowB(86, "2171", "а) Дугорочна резервисања и разграничења", "S", False, False, True, "", False)
        GetRowB_Niz(85, "217", "2. Дугорочна резервисања и разграничења (а)", "86", True, False)

        GetRowB(88, "2181", "а) Остале дугорочне обавезе", "S", False, False, True, "", False)
        GetRowB_Niz(87, "218", "3. Остале дугорочне обавезе (а)", "88", True, False)

        GetRowB_Niz(80, "21", "I ДУГОРОЧНЕ ОБАВЕЗЕ (1+2+3)", "81,85,87", True, False)
        '---------------------------------------------------------

        '-----------------------------------------------------------------
        '2211 kratkorocne finansijske obaveze
        GetRowB(91, "2211", "а) Краткорочне обавезе по основу готовинских еквивалената", "S", False, False, True, "", False)
        GetRowB(92, "2212", "б) Краткорочне обавезе по основу хартија од вриједности", "S", False, False, True, "", False)
        GetRowB(93, "2213", "в) Краткорочне обавезе за финансијске деривате", "S", False, False, True, "", False)
        GetRowB(94, "2214", "г) Обавезе по краткорочним зајмовима", "S", False, False, True, "", False)
        GetRowB(95, "2215", "д) Обавезе по дугорочним зајмовима који доспијевају на наплату до годину дана", "S", False, False, True, "", False)
        GetRowB_Niz(90, "221", "1. Краткорочне финансијске обавезе (а до д)", "91,92,93,94,95", True, False)

        '2222: Obaveze za licna primanja
        GetRowB(97, "2221", "а) Обавезе за бруто плате запослених", "S", False, False, True, "", False)
        GetRowB(98, "2222", "б) Обавезе за бруто накнаде трошкова и осталих личних примања запослених", "S", False, False, True, "", False)
        GetRowB_Niz(96, "222", "2. Обавезе за лична примања (а+б)", "97,98", True, False)

        '2231: Obaveze iz poslovanja
        GetRowB(100, "2231", "а) Обавезе из пословања у земљи", "S", False, False, True, "", False)
        GetRowB(101, "2232", "б) Обавезе из пословања у иностранству", "S", False, False, True, "", False)
        GetRowB_Niz(99, "223", "3. Обавезе из пословања (а+б)", "100,101", True, False)

        '2241: Obaveze za rashode finansiranja i ostale finansijske troskove
        GetRowB(103, "2241", "а) Обавезе за камате на хартије од вриједности", "S", False, False, True, "", False)
        GetRowB(104, "2242", "б) Обавезе за расходе финансирања по основу финансијских деривата", "S", False, False, True, "", False)
        GetRowB(105, "2243", "в) Обавезе за камате по зајмовима", "S", False, False, True, "", False)
        GetRowB(106, "2249", "г) Обавезе по основу осталих трошкова финансирања", "S", False, False, True, "", False)
        GetRowB_Niz(102, "224", "4. Обавезе за расходе финансирања и друге финансијске трошкове (а до г)", "103,104,105,106", True, False)

        '2251: Obaveze za subvencije, grantove i drustvena davanja
        GetRowB(108, "2251", "а) Обавезе за субвенције", "S", False, False, True, "", False)
        GetRowB(109, "2252", "б) Обавезе за грантове", "S", False, False, True, "", False)
        GetRowB(110, "2253", "в) Обавезе за дознаке на име социјалне заштите које се исплаћују из буџета Републике, општина и градова", "S", False, False, True, "", False)
        GetRowB(111, "2254", "г) Обавезе за дознаке на име социјалне заштите које исплаћују институције обавезног социјалног осигурања", "S", False, False, True, "", False)
        GetRowB(112, "2259", "д) Остале обавезе за субвенције, грантове и дознаке на име социјалне заштите", "S", False, False, True, "", False)
        GetRowB_Niz(107, "225", "5. Обавезе за субвенције, грантове и дознаке на име социјалне заштите (а до д)", _
                         "108,109,110,111,112", True, False)

        '2271: Kratkorocna rezervisanja i razgranicenja
        GetRowB(114, "2271", "а) Краткорочно разграничени расходи", "S", False, False, True, "", False)
        GetRowB(115, "2272", "б) Краткорочно разграничени приходи", "S", False, False, True, "", False)
        GetRowB(116, "2273", "в) Краткорочна резервисања", "S", False, False, True, "", False)
        GetRowB(117, "2279", "г) Остала краткорочна разграничења", "S", False, False, True, "", False)
        GetRowB_Niz(113, "227", "6. Краткорочна резервисања и разграничења (а до г)", "114,115,116,117", True, False)

        '2281: Ostale kratkorocne obaveze
        GetRowB(119, "2281", "а) Остале краткорочне обавезе", "S", False, False, True, "", False)
        GetRowB_Niz(118, "228", "7. Остале краткорочне обавезе (а)", "119", True, False)

        '2292: Kratkorocne obaveze prema budzetskim jedinicima
        GetRowB(121, "2291", "а) Финансијски и обрачунски односи између буџетских јединица различитих нивоа власти", "S", False, False, True, "", False)
        GetRowB(122, "2292", "б) Финансијски и обрачунски односи између буџетских јединица истог нивоа власти", "S", False, False, True, "", False)
        GetRowB_Niz(120, "229", "8. Финансијски и обрачунски односи између буџетских јединица (а+б)", "121,122", True, False)
        ' Eight subtotals, each built from leaf rows already added.
        GetRowB_Niz(89, "22", "II КРАТКОРОЧНЕ ОБАВЕЗЕ (1+2+3+4+5+6+7+8)", "90,96,99,102,107,113,118,120", True, False)


        GetRowB_Niz(79, "", "А. О Б А В Е З Е (I+II)", "80,89", True, False)

        ' A single-row sum, so RBR 123 repeats the figures of RBR 79 under its own label.
        GetRowB_Niz(123, "", "УКУПНЕ ОБАВЕЗЕ (А)", "79", True, False)

        '3. Власни извори
        'Trajni izvori sredstava
        GetRowB(127, "3111", "а) Трајни извори средстава", "S", False, False, True, "", False)
        ' Equity rows also pass ObrniPredznak True, so credit balances show as positive like the
        ' liabilities.
        GetRowB_Niz(126, "311", "1. Трајни извори средстава (а)", "127", True, False)
        GetRowB_Niz(125, "31", "I ТРАЈНИ ИЗВОРИ СРЕДСТАВА (1)", "126", True, False)

        '3212: Rezerve
        GetRowB(130, "3211", "а) Резерве", "S", False, False, True, "", False)
        GetRowB_Niz(129, "321", "1. Резерве (а)", "130", True, False)
        GetRowB_Niz(128, "32", "II РЕЗЕРВЕ (1)", "129", True, False)

        '3311: Finansijski rezultat
        GetRowB(133, "3311", "а) Финансијски резултат ранијих година", "S", False, False, True, "", False)
        GetRowB(134, "3312", "б) Финансијски резултат текуће године", "S", False, False, True, "", False)
        GetRowB_Niz(132, "331", "1. Финансијски резултат (а+б)", "133,134", True, False)
        GetRowB_Niz(131, "33", "III ФИНАНСИЈСКИ РЕЗУЛТАТ (1)", "132", True, False)


        GetRowB_Niz(124, "", "А. В Л А С Т И Т И   И З В О Р И (I+II+III)", "125,128,131", True, False)
        ' Copies RBR 124 into the total line, as with RBR 123.
        GetRowB_Niz(135, "", "УКУПНИ ВЛАСТИТИ ИЗВОРИ (А)", "124", True, False)

        ' Account 391 is taken as debit minus credit without a flip.
        GetRowB(136, "391", "А. ВАНБИЛАНСНА АКТИВА", "S", False, False, False, "", False)
        ' Account 392 is flipped, so a credit balance shows as positive.
        GetRowB(137, "392", "Б. ВАНБИЛАНСНА ПАСИВА", "S", False, False, True, "", False)


        ' DT is attached only after the last row is added.
        DS.Tables.Add(DT)

        ' Same call shape as Obrazac3, but the extra header value comes from cbo2.
        OpenReport("BGRS_5", DS, Me.txtOdDat.Text, Me.txtDoDat.Text, cboProject.SelectedItem.Naziv2, _
                      cbo2.SelectedItem.naziv, Me.txtOdDat.Text, Me.txtDoDat.Text, "", "", "", "", "")

        DS.Dispose()
    End Sub

    ''' <summary>
    ''' Adds a balance leaf row. PRET sums postings up to the to-date minus one year, with no fund
    ''' filter. BRUTO, ISPRAVKA and NETO sum postings up to the to-date, with the fund filter. Side,
    ''' ObrniPredznak and WithOut work as in GetRowA. NaDan and Kum only change the from-date, which
    ''' neither query's WHERE clause uses.
    ''' </summary>
    Private Sub GetRowB(ByVal RBR As Integer, ByVal Konto As String, ByVal Vrsta As String, ByVal Side As String, ByVal Bold As Boolean, Optional ByVal NaDan As Boolean = False, _
                       Optional ByVal ObrniPredznak As Boolean = False, Optional ByVal WithOut As String = "", Optional ByVal Kum As Boolean = False)
        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("KONTO") = Konto
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        Dim strSQL As String = ""
        Dim mSQL As SqlClient.SqlCommand
        Dim mPar As SqlClient.SqlParameter
        Dim dr As SqlClient.SqlDataReader

        Dim i As Integer
        Dim strF As String = ""
        Dim mOdDat As Date = CDate(Me.txtOdDat.Text)
        Dim mDoDat As Date = CDate(Me.txtDoDat.Text)

        ' Kept the same as GetRowA. Here the adjusted mOdDat only reaches the @OdDat parameter.
        If NaDan Then
            mOdDat = CDate("01/01/" & Year(mOdDat))
        End If

        If Kum Then
            mOdDat = CDate("01/01/2000")
        End If

        ' Same quoted fund list as in GetRowA, used in the IN clause below.
        For i = 0 To Me.LVIzvori.Items.Count - 1
            If Me.LVIzvori.Items(i).Checked Then
                If strF = "" Then
                    strF = "'" & Me.LVIzvori.Items(i).Text & "'"
                Else
                    strF = strF & "," & "'" & Me.LVIzvori.Items(i).Text & "'"
                End If
            End If
        Next

        '' 1. Prethodna Godina
        Select Case Side
            Case "D"
                strSQL = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                strSQL = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                strSQL = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select

        strSQL = strSQL & " FROM dbo.tblGkMaster "
        ' Only an upper bound: a balance is everything posted up to the cut-off, whatever the
        ' from-date.
        strSQL = strSQL & " WHERE DATDOK <= @DODAT  "
        strSQL = strSQL & " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        If Me.cboProject.SelectedIndex > 0 Then
            strSQL = strSQL & " AND ProjectID=@ProjectID "
        End If

        If WithOut <> "" Then
            strSQL = strSQL & " AND LEFT(KONTO," & WithOut.Length & ")<>@WithOut"
        End If

        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        mPar = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' @OdDat is bound but the SQL text does not reference it. The shifted @DoDat makes PRET
        ' the balance one year before the to-date.
        mPar.Value = DateAdd(DateInterval.Year, -1, mOdDat)
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        mPar.Value = DateAdd(DateInterval.Year, -1, mDoDat)
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        mPar.Value = Konto
        mSQL.Parameters.Add(mPar)

        If Me.cboProject.SelectedIndex > 0 Then
            mSQL.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        End If
        If WithOut <> "" Then
            mSQL.Parameters.AddWithValue("@WithOut", WithOut)
        End If

        ' A null sum becomes 0 here too.
        mRow("PRET") = NullToNula(mSQL.ExecuteScalar)
        mSQL.Dispose()

        ' tekuca godina

        Select Case Side
            Case "D"
                strSQL = "SELECT SUM(DUGUJE) AS IZNOS, "
                ' Debit side: BRUTO and NETO are the same sum and ISPRAVKA is a constant zero.
                strSQL = strSQL & " SUM(DUGUJE) AS BRUTO, "
                strSQL = strSQL & " 0.00 AS ISPRAVKA, "
                strSQL = strSQL & " SUM(DUGUJE) AS NETO "

            Case "P"
                strSQL = "SELECT SUM(POTRAZUJE) AS IZNOS, "
                strSQL = strSQL & " SUM(POTRAZUJE) AS BRUTO, "
                strSQL = strSQL & " 0.00 AS ISPRAVKA, "
                strSQL = strSQL & " SUM(POTRAZUJE) AS NETO "

            Case "S"
                strSQL = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS, "
                strSQL = strSQL & " SUM(DUGUJE-POTRAZUJE) AS BRUTO, "
                strSQL = strSQL & " 0.00 AS ISPRAVKA, "
                strSQL = strSQL & " SUM(DUGUJE-POTRAZUJE) AS NETO "
        End Select

        strSQL = strSQL & " FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        ' The current balance also has only the upper date bound.
        strSQL = strSQL & " WHERE DATDOK <= @DODAT "
        strSQL = strSQL & " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        If Me.cboProject.SelectedIndex > 0 Then
            strSQL = strSQL & " AND tblGkMaster.ProjectID=@ProjectID "
        End If
        If WithOut <> "" Then
            strSQL = strSQL & " AND LEFT(KONTO," & WithOut.Length & ")<>@WithOut"
        End If

        ' As in GetRowA, the fund condition is added only for a partial selection, and null funds
        ' count as '0'.
        If Me.LVIzvori.CheckedItems.Count = Me.LVIzvori.Items.Count Then
            ' nista
        Else
            strSQL = strSQL & " AND ISNULL(FOND,N'0') IN (" & strF & ") "
        End If


        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        mPar = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        mPar.Value = mOdDat
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        mPar.Value = mDoDat
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        mPar.Value = Konto
        mSQL.Parameters.Add(mPar)

        If Me.cboProject.SelectedIndex > 0 Then
            mSQL.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        End If
        If WithOut <> "" Then
            mSQL.Parameters.AddWithValue("@WithOut", WithOut)
        End If

        dr = mSQL.ExecuteReader

        ' Zero defaults cover an empty reader. IZNOS is selected but not copied into the row.
        mRow("BRUTO") = 0
        mRow("ISPRAVKA") = 0
        mRow("NETO") = 0

        Do While dr.Read
            mRow("BRUTO") = NullToNula(dr.Item("BRUTO"))
            mRow("ISPRAVKA") = NullToNula(dr.Item("ISPRAVKA"))
            mRow("NETO") = NullToNula(dr.Item("NETO"))
        Loop
        dr.Close()
        mSQL.Dispose()

        ' Negates all four amounts together. ISPRAVKA is zero, so flipping it leaves it at 0.
        If ObrniPredznak Then
            mRow("PRET") = -mRow("PRET")
            mRow("BRUTO") = -mRow("BRUTO")
            mRow("ISPRAVKA") = -mRow("ISPRAVKA")
            mRow("NETO") = -mRow("NETO")
        End If

        DT.Rows.Add(mRow)
    End Sub

    ''' <summary>
    ''' Same mechanics as GetRowA_Niz, over PRET, BRUTO, ISPRAVKA and NETO. No ratio column exists
    ''' in this table.
    ''' </summary>
    Private Sub GetRowB_Niz(ByVal RBR As Integer, ByVal KontoDisplay As String, ByVal Vrsta As String, ByVal Niz As String, ByVal Bold As Boolean, ByVal SamoPozitive As Boolean)
        Dim Matrica() As String = Niz.Split(",")


        Dim Iznos_Prethodna As Double = 0
        Dim BRUTO As Double = 0
        Dim ISPRAVKA As Double = 0
        Dim NETO As Double = 0

        Dim i As Integer = 0

        For i = 0 To Matrica.Length - 1
            If Matrica(i).ToString.Substring(0, 1) = "-" Then
                Iznos_Prethodna = Iznos_Prethodna - DT.Rows.Find(Matrica(i).ToString.Substring(1))("PRET")
                BRUTO = BRUTO - DT.Rows.Find(Matrica(i).ToString.Substring(1))("BRUTO")
                ISPRAVKA = ISPRAVKA - DT.Rows.Find(Matrica(i).ToString.Substring(1))("ISPRAVKA")
                NETO = NETO - DT.Rows.Find(Matrica(i).ToString.Substring(1))("NETO")
            Else
                Iznos_Prethodna = Iznos_Prethodna + DT.Rows.Find(Matrica(i))("PRET")
                BRUTO = BRUTO + DT.Rows.Find(Matrica(i))("BRUTO")
                ISPRAVKA = ISPRAVKA + DT.Rows.Find(Matrica(i))("ISPRAVKA")
                NETO = NETO + DT.Rows.Find(Matrica(i))("NETO")
            End If
        Next

        ' Here all four sums are clamped, unlike GetRowA_Niz, which clamps only the two totals.
        If SamoPozitive Then
            If Iznos_Prethodna < 0 Then Iznos_Prethodna = 0
            If BRUTO < 0 Then BRUTO = 0
            If ISPRAVKA < 0 Then ISPRAVKA = 0
            If NETO < 0 Then NETO = 0
        End If

        If KontoDisplay = "" Then KontoDisplay = "-"

        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("KONTO") = KontoDisplay
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        mRow("BRUTO") = BRUTO
        mRow("ISPRAVKA") = ISPRAVKA
        mRow("NETO") = NETO

        mRow("PRET") = Iznos_Prethodna
      
        DT.Rows.Add(mRow)

    End Sub

    ''' <summary>
    ''' Zero row for the balance layout, with "-" as its account text.
    ''' </summary>
    Private Sub GetRowB_Blank(ByVal RBR As Integer, ByVal Vrsta As String, ByVal Bold As Boolean)
        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("KONTO") = "-"
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        mRow("BRUTO") = 0
        mRow("ISPRAVKA") = 0
        mRow("NETO") = 0
        mRow("PRET") = 0
        DT.Rows.Add(mRow)
    End Sub
#End Region

#Region "Obrazac6"
    ''' <summary>
    ''' Builds the cash-flow table from three account-based rows, two adjusted rows and zero rows.
    ''' Two steps use DataTable.Rows by position, so they depend on how many rows were added before
    ''' them.
    ''' </summary>
    Private Sub Obrazac6()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Defaults()

        DS = New DataSet()
        DT = New DataTable()

        ' This table has no KONTO column, so the C helpers do not store an account code.
        DT.Columns.Add("RBR", Type.GetType("System.Int32"))
        DT.Columns.Add("VRSTA", Type.GetType("System.String"))
        DT.Columns.Add("TEK", Type.GetType("System.Double"))
        DT.Columns.Add("PRE", Type.GetType("System.Double"))
        DT.Columns.Add("BOLD", Type.GetType("System.Boolean"))

        DT.PrimaryKey = New DataColumn() {DT.Columns("RBR")}

        '-----------------------------
        ' Pozitivni elementi
        GetRowC_Blank(3, "1. Приливи готовине по основу пореских прихода", False)
        ' Rows 3 to 6 are zero rows. Their RBR values still have to exist for the RBR 2 formula.
        GetRowC_Blank(4, "2. Приливи готовине по основу непореских прихода", False)
        GetRowC_Blank(5, "3. Приливи готовине по основу грантова", False)
        GetRowC_Blank(6, "4. Приливи готовине по основу трансфера између буџетских јединица", False)

        ' At this point DT holds five rows: RBR 3, 4, 5, 6 and then 2.
        GetRowC_Niz(2, "", "I ПРИЛИВИ ГОТОВИНЕ ИЗ ПОСЛОВНИХ АКТИВНОСТИ (1+2+3+4)", "3,4,5,6", True, False)

        ' RBR 8 sums the whole class 4 (prefix "4"). It lands at position 5 in DT.Rows.
        GetRowC(8, "4", "1. Одливи готовине по основу расхода за лична примања", "S", False, False, False, "")
        GetRowC(9, "47", "2. Одливи готовине по основу расхода по основи коришћења роба и услуга", "S", False, False, False, "")
        ' Position 6 is RBR 9 (prefix "47") and position 5 is RBR 8. RBR 9 becomes the class-4 sum
        ' minus the 47 sum. For example, 1000 and 150 give 850. Adding or removing a row before
        ' this point shifts the positions, and the wrong rows would be combined.
        DT.Rows(6)("TEK") = DT.Rows(5)("TEK") - DT.Rows(6)("TEK")
        DT.Rows(6)("PRE") = DT.Rows(5)("PRE") - DT.Rows(6)("PRE")

        ' Rows 10 to 15 are zero rows, so RBR 7 comes only from RBR 8 and the adjusted RBR 9.
        GetRowC_Blank(10, "3. Одливи готовине по основу расхода финансирања и других финансијских трошкова", False)
        GetRowC_Blank(11, "4. Одливи готовине по основу субвенција", False)
        GetRowC_Blank(12, "5. Одливи готовине по основу грантова", False)
        GetRowC_Blank(13, "6. Одливи готовине по основу дознака на име социјалне заштите које се исплаћују из буџета Републике, општина и градова", False)
        GetRowC_Blank(14, "7. Одливи готовине по основу дознака на име социјалне заштите које исплаћују институције обавезног социјалног осигуранја", False)
        GetRowC_Blank(15, "8. Одливи готовине по основу трансфера између буџетских јединица", False)

        ' The RBR 7 sum reads RBR 9 after the positional adjustment, so the adjustment must stay
        ' before this call.
        GetRowC_Niz(7, "", "II ОДЛИВИ ГОТОВИНЕ ИЗ ПОСЛОВНИХ АКТИВНОСТИ (1+2+3+4+5+6+7+8)", "8,9,10,11,12,13,14,15", True, False)
        '-----------------------------

        GetRowC_Niz(1, "", "А. Н Е Т О  Н О В Ч А Н И  Т О К О В И  И З  П О С Л О В Н Е  А К Т И В Н О С Т И  (I+II)", "2,7", True, False)


        '-----------------------------
        GetRowC(18, "5", "1. Примици за нефинансијску имовину", "S", False, False, False, "")
        ' RBR 18 sums prefix "5" as debit minus credit. RBR 19 is a zero row.
        GetRowC_Blank(19, "2. Примици од финансијске имовине", False)

        GetRowC_Niz(17, "", "I ПРИЛИВИ ГОТОВИНЕ ИЗ ИНВЕСТИЦИОНИХ АКТИВНОСТИ (1+2)", "18,19", True, False)


        GetRowC(21, "8", "1. Издаци за нефинансијску имовину ", "S", False, False, False, "")
        ' RBR 22 uses Side "D", so only debits on prefix 2717 are summed. Credits on that prefix
        ' do not lower it.
        GetRowC(22, "2717", "2. Издаци за финансијску имовину ", "D", False, False, False, "")
        GetRowC_Niz(20, "", "II ОДЛИВИ ГОТОВИНЕ ИЗ ИНВЕСТИЦИОНИХ АКТИВНОСТИ (1+2)", "21,22", True, False)
        '-----------------------------------------------------------------

        GetRowC_Niz(16, "", "Б. Н Е Т О  Н О В Ч А Н И  Т О К О Б И  И З  И Н Б Е С Т И Ц И О Х И Х  А К Т И В Н О С Т И (I+II) ", "17,20", True, False)

        ' Financing inflows and outflows are zero rows, so groups 24, 26 and 23 total zero.
        GetRowC_Blank(25, "1. Примици од задуживања", False)

        GetRowC_Niz(24, "", "I ПРИЛИВИ ГОТОВИНЕ ИЗ АКТИВНОСТИ ФИНАНСИРАЊА (1)", "25", True, False)

        GetRowC_Blank(27, "1. Издаци за отплату дугова", False)

        GetRowC_Niz(26, "", "II ОДЛИВИ ГОТОВИНЕ ИЗ АКТИВНОСТИ ФИНАНСИРАЊА (1)", "27", True, False)

        GetRowC_Niz(23, "", "В. Н Е Т О  Н О В Ч А Н И  Т О К О В И  И З   А К Т И В Н О С Т И  Ф И Н А Н С И Р А Њ А (I+II)", "24,26", True, False)

        ' RBR 28 adds the three net groups A, B and C (RBR 1, 16 and 23).
        GetRowC_Niz(28, "", "Г. Н Е Т О  П О В Е Ћ А Њ Е / С М А Њ Е Њ Е  Г О Т О В И Н Е  И  Г О Т О В И Н С К И Х  Е К В И В А Л Е Н А Т А (А+Б+В)", "1,16,23", True, False)

        ' The sum computed for RBR 29 is replaced at once. Position 28 is RBR 29 and position 27
        ' is RBR 28. RBR 29's current value becomes RBR 28's previous-period value, and its
        ' previous value becomes 0.
        GetRowC_Niz(29, "", "Д. Г О Т О В И Н А  И  Г О Т О В И Н С К И  Е К В И В А Л Е Н Т И  Н А  П О Ч Е Т К У  П Е Р И О Д А ", "1,16,23", True, False)
        DT.Rows(28)("TEK") = DT.Rows(27)("PRE")
        DT.Rows(28)("PRE") = 0

        ' With RBR 28 at TEK 500 and PRE 300, RBR 29 becomes TEK 300 and PRE 0, and RBR 30 then
        ' gets TEK 800 and PRE 300.
        GetRowC_Niz(30, "", "Ђ. Г О Т О В И Н А  И  Г О Т О В И Н С К И  Е К В И В А Л Е Н Т И  Н А  К Р А Ј У  П Е Р И О Д А (Г+Д)", "28,29", True, False)

        DS.Tables.Add(DT)

        ' No cbo value is passed; only the dates and the project header fill the parameters.
        OpenReport("BGRS_6", DS, Me.txtOdDat.Text, Me.txtDoDat.Text, cboProject.SelectedItem.Naziv2, _
                      "", "", "", "", "", "", "", "")

        DS.Dispose()
    End Sub

    ''' <summary>
    ''' Adds one cash-flow leaf row. PRE is the prefix sum for the period one year earlier, without
    ''' the fund filter. TEK is the sum for the period itself, with the fund filter when funds are
    ''' partly checked. Side, NaDan, ObrniPredznak and WithOut work as in GetRowA.
    ''' </summary>
    Private Sub GetRowC(ByVal RBR As Integer, ByVal Konto As String, ByVal Vrsta As String, ByVal Side As String, ByVal Bold As Boolean, Optional ByVal NaDan As Boolean = False, _
                         Optional ByVal ObrniPredznak As Boolean = False, Optional ByVal WithOut As String = "")
        Dim mRow As DataRow
        mRow = DT.NewRow


        mRow("RBR") = RBR
        ' KONTO is not set because this table has no such column.
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        Dim strSQL As String = ""
        Dim mSQL As SqlClient.SqlCommand
        Dim mPar As SqlClient.SqlParameter
        Dim dr As SqlClient.SqlDataReader

        Dim i As Integer
        Dim strF As String = ""
        Dim mOdDat As Date = CDate(Me.txtOdDat.Text)
        Dim mDoDat As Date = CDate(Me.txtDoDat.Text)

        If NaDan Then
            mOdDat = CDate("01/01/" & Year(mOdDat))
        End If

        For i = 0 To Me.LVIzvori.Items.Count - 1
            If Me.LVIzvori.Items(i).Checked Then
                If strF = "" Then
                    strF = "'" & Me.LVIzvori.Items(i).Text & "'"
                Else
                    strF = strF & "," & "'" & Me.LVIzvori.Items(i).Text & "'"
                End If
            End If
        Next

        '' 1. Prethodna Godina
        Select Case Side
            Case "D"
                strSQL = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                strSQL = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                strSQL = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select

        strSQL = strSQL & " FROM dbo.tblGkMaster "
        strSQL = strSQL & " WHERE DATDOK BETWEEN @ODDAT AND @DODAT  "
        strSQL = strSQL & " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        If Me.cboProject.SelectedIndex > 0 Then
            strSQL = strSQL & " AND ProjectID=@ProjectID "
        End If

        If WithOut <> "" Then
            strSQL = strSQL & " AND LEFT(KONTO," & WithOut.Length & ")<>@WithOut"
        End If

        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        mPar = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' Both bounds shift back one year, as in GetRowA.
        mPar.Value = DateAdd(DateInterval.Year, -1, mOdDat)
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        mPar.Value = DateAdd(DateInterval.Year, -1, mDoDat)
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        mPar.Value = Konto
        mSQL.Parameters.Add(mPar)

        If Me.cboProject.SelectedIndex > 0 Then
            mSQL.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        End If
        If WithOut <> "" Then
            mSQL.Parameters.AddWithValue("@WithOut", WithOut)
        End If

        ' A null sum becomes 0, so a prefix without postings contributes nothing.
        mRow("PRE") = NullToNula(mSQL.ExecuteScalar)
        mSQL.Dispose()

        ' tekuca godina

        Select Case Side
            Case "D"
                strSQL = "SELECT SUM(DUGUJE) AS IZNOS "
            Case "P"
                strSQL = "SELECT SUM(POTRAZUJE) AS IZNOS "
            Case "S"
                strSQL = "SELECT SUM(DUGUJE-POTRAZUJE) AS IZNOS "
        End Select

        ' The LEFT JOIN keeps postings without a matching tblIzvori row.
        strSQL = strSQL & " FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        strSQL = strSQL & " WHERE DATDOK BETWEEN @ODDAT AND @DODAT "
        strSQL = strSQL & " AND LEFT(KONTO," & Konto.Length & ")=@KONTO "

        If Me.cboProject.SelectedIndex > 0 Then
            strSQL = strSQL & " AND tblGkMaster.ProjectID=@ProjectID "
        End If
        If WithOut <> "" Then
            strSQL = strSQL & " AND LEFT(KONTO," & WithOut.Length & ")<>@WithOut"
        End If

        ' The fund filter applies only to TEK, and only when not every fund is checked.
        If Me.LVIzvori.CheckedItems.Count = Me.LVIzvori.Items.Count Then
            ' nista
        Else
            strSQL = strSQL & " AND ISNULL(FOND,N'0') IN (" & strF & ") "
        End If


        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        mPar = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        mPar.Value = mOdDat
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        mPar.Value = mDoDat
        mSQL.Parameters.Add(mPar)

        mPar = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        mPar.Value = Konto
        mSQL.Parameters.Add(mPar)

        If Me.cboProject.SelectedIndex > 0 Then
            mSQL.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        End If
        If WithOut <> "" Then
            mSQL.Parameters.AddWithValue("@WithOut", WithOut)
        End If

        dr = mSQL.ExecuteReader

        ' A zero default, then the single aggregate row overwrites it.
        mRow("TEK") = 0
        Do While dr.Read
            mRow("TEK") = NullToNula(dr.Item("IZNOS"))
        Loop
        dr.Close()
        mSQL.Dispose()

        ' Both amounts are negated together. No Obrazac6 call sets this.
        If ObrniPredznak Then
            mRow("PRE") = -mRow("PRE")
            mRow("TEK") = -mRow("TEK")
        End If


        DT.Rows.Add(mRow)
    End Sub

    ''' <summary>
    ''' Adds or subtracts PRE and TEK of rows already in DT, by RBR. A leading "-" on an element
    ''' subtracts that row.
    ''' </summary>
    Private Sub GetRowC_Niz(ByVal RBR As Integer, ByVal KontoDisplay As String, ByVal Vrsta As String, ByVal Niz As String, ByVal Bold As Boolean, ByVal SamoPozitive As Boolean)
        Dim Matrica() As String = Niz.Split(",")


        Dim Iznos_Prethodna As Double = 0
        Dim Iznos_Tekuca As Double = 0

        Dim i As Integer = 0

        For i = 0 To Matrica.Length - 1
            If Matrica(i).ToString.Substring(0, 1) = "-" Then
                Iznos_Prethodna = Iznos_Prethodna - DT.Rows.Find(Matrica(i).ToString.Substring(1))("PRE")
                Iznos_Tekuca = Iznos_Tekuca - DT.Rows.Find(Matrica(i).ToString.Substring(1))("TEK")
            Else
                Iznos_Prethodna = Iznos_Prethodna + DT.Rows.Find(Matrica(i))("PRE")
                Iznos_Tekuca = Iznos_Tekuca + DT.Rows.Find(Matrica(i))("TEK")
            End If
        Next

        ' Clamps both totals at zero when requested.
        If SamoPozitive Then
            If Iznos_Prethodna < 0 Then Iznos_Prethodna = 0
            If Iznos_Tekuca < 0 Then Iznos_Tekuca = 0
        End If

        If KontoDisplay = "" Then KontoDisplay = "-"

        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        mRow("TEK") = Iznos_Tekuca
        mRow("PRE") = Iznos_Prethodna

        DT.Rows.Add(mRow)

    End Sub

    ''' <summary>
    ''' Zero row with a label. It exists so formulas can name it by RBR.
    ''' </summary>
    Private Sub GetRowC_Blank(ByVal RBR As Integer, ByVal Vrsta As String, ByVal Bold As Boolean)
        Dim mRow As DataRow
        mRow = DT.NewRow

        mRow("RBR") = RBR
        mRow("VRSTA") = Vrsta
        mRow("BOLD") = Bold

        mRow("PRE") = 0
        mRow("TEK") = 0

        DT.Rows.Add(mRow)
    End Sub
#End Region

#Region "Obrazac 3 stvarni iznosi"

    ''' <summary>
    ''' Opens the rb4 report through DevExpress instead of OpenReport. It takes the selected
    ''' project's ID ("%" for all projects) and the two dates, and ignores the fund list, cbo1 and
    ''' cbo2.
    ''' </summary>
    Private Sub Obrazac3Stvarni()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Both boxes must hold parsable dates. Defaults is not called on this path, so an empty
        ' box makes CDate throw.
        Dim xRpt As DevExpress.XtraReports.UI.XtraReport = New rptx_Obrazac3RS(Me.cboProject.SelectedItem.ID, CDate(txtOdDat.Text), CDate(txtDoDat.Text))
        Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(xRpt, False)
        ' Shows the report in a ribbon preview window; the report instance is not disposed here.
        printTool.ShowRibbonPreview()

    End Sub

    ''' <summary>
    ''' Builds the posting list behind the Obrazac3RS report. It reads the project row and one
    ''' settings row, fetches every posting up to the to-date in date and ID order, numbers the
    ''' rows, and hands the DataSet to OpenReport with the project name and NadleznoMinistarstvo as
    ''' parameters.
    ''' </summary>
    Private Sub Obrazac3Stvarni_Crystal()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""
        Dim mSQL As SqlClient.SqlCommand
        Dim mPar As SqlClient.SqlParameter

        ' This local DS hides the form field, so this path does not touch the DataSet used by the
        ' other reports.
        Dim DS As New DataSet("DS_IZVJESTAJIX3")
        Dim DT1 As New DataTable
        Dim DT2 As New DataTable

        Dim i As Integer = 0
        ' Holds the project ID, not its name. "%" means all projects.
        Dim mNazProjekta As String = Me.cboProject.SelectedItem.ID
        Dim NazivProjekta As String = ""
        Dim mOdDat As Date = CDate(txtOdDat.Text)
        Dim mDoDat As Date = CDate(txtDoDat.Text)

        ' The project row is needed only for the long name passed to the report.
        If mNazProjekta <> "%" Then
            strSQL = "SELECT * FROM dbo.tblProjects WHERE ProjectID=@ProjectID"
            mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
            mSQL.CommandType = CommandType.Text
            mSQL.Parameters.AddWithValue("@ProjectID", mNazProjekta)
            Dim mAdapter As New SqlClient.SqlDataAdapter(mSQL)
            mAdapter.Fill(DT1)
            mAdapter.Dispose()
            mSQL.Dispose()
        End If

        ' DT2 is read only at row 0 below.
        strSQL = "SELECT * FROM dbo.tblSingles"
        mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
        mSQL.CommandType = CommandType.Text

        Dim mAdapter2 As New SqlClient.SqlDataAdapter(mSQL)
        mAdapter2.Fill(DT2)
        mAdapter2.Dispose()
        mSQL.Dispose()

        ' RBR starts as 0 and is renumbered after the fill. PERIOD repeats the to-date on every
        ' row.
        strSQL = "SELECT 0 AS RBR, @doDat AS PERIOD,  "
        ' The category and the middle part of KONTA depend only on whether KontoTypeID equals 3; a
        ' null KontoTypeID counts as 0.
        strSQL = strSQL & " CASE WHEN ISNULL(KontoTypeID,0)=3 THEN '05-99999999' ELSE '05-19560001' END AS KATEGORIJA, "
        ' KONTA joins the posting's account, the partner's OZNAKA ('000000' when there is no
        ' partner), a four-character code and a fixed suffix, separated by hyphens.
        strSQL = strSQL & " tblGKMaster.KONTO + N'-' + ISNULL(OZNAKA,'000000') + N'-' + CASE WHEN ISNULL(KontoTypeID,0)=3 THEN '0000' ELSE '0443' END + N'-1956004' AS KONTA, "
        strSQL = strSQL & " DUGUJE, POTRAZUJE, OPISLOC AS OPIS, VNID + '-' + CAST(NALOG AS NVARCHAR) + N' ' + OPISENG AS NAPOMENA  "
        strSQL = strSQL & " FROM dbo.tblGKMaster "
        strSQL = strSQL & " INNER JOIN tblKonta ON tblGKMaster.Konto = tblKonta.Konto "
        strSQL = strSQL & " LEFT OUTER JOIN tblPartners ON tblGKMaster.PartnerID=tblPartners.PartnerID "
        ' Postings whose description ends in "." are dropped. A null description is treated as
        ' empty and kept.
        strSQL = strSQL & " WHERE DATDOK <= @DODAT "
        strSQL = strSQL & " AND RIGHT(ISNULL(OPISLOC,''),1)<>'.' "
        If mNazProjekta <> "%" Then
            strSQL = strSQL & " AND tblGKMaster.ProjectID=@ProjectID "
        End If

       
        ' Failures while building or filling the main query are shown in a message box, and the
        ' method returns without a report.
        Try
            strSQL = strSQL & " ORDER BY DATDOK, ID "
            mSQL = New SqlClient.SqlCommand(strSQL, AppGetDB)
            mSQL.CommandType = CommandType.Text


            ' @ODDAT is bound but not referenced in the SQL, so the list starts from the earliest
            ' posting.
            mPar = New SqlClient.SqlParameter("@ODDAT", SqlDbType.SmallDateTime)
            mPar.Value = mOdDat
            mSQL.Parameters.Add(mPar)

            mPar = New SqlClient.SqlParameter("@DODAT", SqlDbType.SmallDateTime)
            mPar.Value = mDoDat
            mSQL.Parameters.Add(mPar)

            If mNazProjekta <> "%" Then
                mSQL.Parameters.AddWithValue("@ProjectID", mNazProjekta)
            End If

            Dim mAdapter3 As New SqlClient.SqlDataAdapter(mSQL)

            ' The table name DTX_OBRAZAC3 is set by the Fill call. It becomes Tables(0) because DS
            ' was empty before.
            mAdapter3.Fill(DS, "DTX_OBRAZAC3")
            mAdapter3.Dispose()
            mSQL.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try


        ' Gives the rows a running number 1, 2, 3 … in the query's date and ID order.
        For i = 0 To DS.Tables(0).Rows.Count - 1
            DS.Tables(0).Rows(i)("RBR") = i + 1
        Next
        ' AcceptChanges marks the renumbered rows as unchanged before the DataSet goes to the
        ' report.
        DS.AcceptChanges()

        If mNazProjekta <> "%" Then
            ' When the project row is missing, NazivProjekta stays empty.
            If Not DT1 Is Nothing Then
                If DT1.Rows.Count > 0 Then
                    NazivProjekta = NullToPrazno(DT1.Rows(0)("ProjectLongNameLoc"))
                End If
            End If
        End If

        ' Requires at least one row in tblSingles; with none, Rows(0) throws here.
        OpenReport("Obrazac3RS", DS, NazivProjekta, NullToPrazno(DT2.Rows(0)("NadleznoMinistarstvo")), _
                    "", "", "", "", "", "", "", "", "")
        ' The DataSet and the settings table are disposed once OpenReport returns.
        DS.Dispose()
        DT2.Dispose()

    End Sub

#End Region

End Class
