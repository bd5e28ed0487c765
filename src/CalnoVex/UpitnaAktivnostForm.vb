Imports System.Data.SqlClient

''' <summary>
''' Expenditure by activity ("FINAktivnosti"): the posted lines of the period that carry an
''' activity, summed (debit less credit) by activity and cost type for one project or all projects
''' the user may see, with a total per activity and a grand total.
''' </summary>
Public Class UpitnaAktivnostForm
    Private MyPosiljalac As String = ""

    Private Sub UpitnaAktivnostForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBOProject()
        PopulateCBODatum()
        Defaults()
    End Sub

    ''' <summary>
    ''' Call this before the form loads.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit
        Text = LoadRes(230, -1)

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblProject.Text = LoadRes(53, -1) & ":"
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"

        ColumnHeader1.Text = LoadRes(96, -1)
        ColumnHeader2.Text = LoadRes(95, -1)
        ColumnHeader3.Text = LoadRes(295, -1)
    End Sub

    Private Sub Defaults()
        ' An empty from-date becomes 1 January of gGodina. "1/1/" reads the same whether the
        ' culture puts the day or the month first. The value is then reformatted to the culture's
        ' short date.
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    Private Sub PopulateCBOProject()
        Dim MyStruct As clsComboHolder

        cboProject.Items.Clear()

        MyStruct = New clsComboHolder
        ' "%" stands for "all projects". PopulateLV compares the ID with LIKE, so "%" matches
        ' every ProjectID, while the tblUsersProjects filter still limits the rows to the user's
        ' projects.
        MyStruct.ID = "%"
        MyStruct.Naziv = LoadRes(183, -1)
        cboProject.Items.Add(MyStruct)

        Dim MyCom As New SqlCommand("ProjectsFilter", AppGetDB)
        MyCom.CommandType = CommandType.StoredProcedure
        MyCom.Parameters.Add("@UserID", SqlDbType.Int).Value = gUserID
        ' The reader stays usable after the command is disposed. It is closed only after every row
        ' has been read.
        Dim ProjReader As SqlDataReader = MyCom.ExecuteReader
        MyCom.Dispose()
        While ProjReader.Read
            MyStruct = New clsComboHolder
            MyStruct.ID = ProjReader("ProjectID")
            MyStruct.Naziv = NullToPrazno(ProjReader("ProjectShortName"))
            cboProject.Items.Add(MyStruct)
        End While
        ProjReader.Close()

        ' Index 0 is the "%" entry, so a freshly loaded form shows all projects. SelectedItem is
        ' not Nothing when PopulateLV reads its ID.
        cboProject.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim index As Integer = cboDatum.SelectedIndex
        ' Column 0 of the suggestion gives the from-date and column 1 the to-date for the chosen
        ' index.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Defaults runs again so that a cleared date box is refilled before PopulateLV passes it
        ' to CDate. Text that is present but cannot be parsed still throws there.
        Defaults()
        PopulateLV()

        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool
        ' The report title is made from the caption, the project text and the two dates. The
        ' report is built from the rows PopulateLV has just filled.
        MyReport = New rptx_LVPrint(Me.Text & ": " & cboProject.Text & " (" & txtOdDat.Text & " - " & txtDoDat.Text & ")", LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        SQLString = "SELECT dbo.tblGkMaster.AktivnostID, dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblAktivnostiSub.SubAktivnostNazivENG, "
        SQLString += " dbo.tblTroskovi.TrosakNazivLOC, dbo.tblTroskovi.TrosakNazivENG, "
        ' Each group sums debit minus credit. For example, debit 100 and credit 30 on one entry
        ' add 70, and an entry of credit 50 alone subtracts 50.
        SQLString += " SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS IZNOS "
        SQLString += " FROM dbo.tblGkMaster LEFT OUTER JOIN "
        SQLString += " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN "
        SQLString += " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "
        ' Only posted entries count. An entry with a null or zero activity is left out, so every
        ' row has a real activity to group on.
        SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (ISNULL(dbo.tblGkMaster.AktivnostID, 0) <> 0) "
        SQLString += " AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        ' Only projects the user may see, and of those the chosen one unless "all" is chosen.
        SQLString += " AND dbo.tblGkMaster.ProjectID IN (SELECT ProjectID FROM dbo.tblUsersProjects WHERE UserID = @UserID AND AccessLevel <> 0) "
        ' IDs are cast to text, so an ID without wildcards matches only the exact string. "1"
        ' matches project 1 and not project 12.
        SQLString += " AND CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID "
        SQLString += " GROUP BY dbo.tblGkMaster.AktivnostID, dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblAktivnostiSub.SubAktivnostNazivENG, "
        SQLString += " dbo.tblTroskovi.TrosakNazivLOC, dbo.tblTroskovi.TrosakNazivENG "
        ' This ordering is required by the loop below. It adds a total row whenever the activity
        ' changes, so unsorted rows would split one activity into several totals.
        SQLString += " ORDER BY dbo.tblGkMaster.AktivnostID "

        Dim cmd As New SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@OdDat", SqlDbType.SmallDateTime).Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = gUserID
        cmd.Parameters.Add("@ProjectID", SqlDbType.NVarChar, 16).Value = CStr(cboProject.SelectedItem.ID)
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' Only the exact value "English" selects the ENG name columns. Every other language uses
        ' the LOC columns.
        Dim English As Boolean = (CurrentUser.Language = "English")
        Dim LI As ListViewItem
        Dim Aktivnost As String = ""
        Dim Ukupno As Double = 0
        Dim UkupnoAktivnost As Double = 0

        LV.Items.Clear()
        LV.BeginUpdate()
        For i As Integer = 0 To dt.Rows.Count - 1
            ' A total row closes each activity before the next one starts.
            If i > 0 AndAlso NullToPrazno(dt.Rows(i)("AktivnostID")) <> Aktivnost Then
                DodajUkupno(LoadRes(170, -1), UkupnoAktivnost)
                UkupnoAktivnost = 0
            End If
            ' Aktivnost remembers the current activity for the change test on the next row.
            Aktivnost = NullToPrazno(dt.Rows(i)("AktivnostID"))

            LI = New ListViewItem(Aktivnost & " " & NullToPrazno(dt.Rows(i)(If(English, "SubAktivnostNazivENG", "SubAktivnostNazivLOC"))))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)(If(English, "TrosakNazivENG", "TrosakNazivLOC"))))
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("IZNOS")), 2))
            LV.Items.Add(LI)
            ' Each amount goes into both the activity subtotal and the grand total.
            UkupnoAktivnost += NullToNula(dt.Rows(i)("IZNOS"))
            Ukupno += NullToNula(dt.Rows(i)("IZNOS"))
        Next
        ' For example, activity 3 with 10 and 20 and activity 5 with 5 gives 10, 20, total 30,
        ' then 5, total 5, then the grand total 35. With no rows, only the grand total of 0 is
        ' added.
        If dt.Rows.Count > 0 Then DodajUkupno(LoadRes(170, -1), UkupnoAktivnost)
        DodajUkupno(LoadRes(170, -1) & " " & LoadRes(178, -1), Ukupno)
        dt.Dispose()
        LV.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' A total row leaves the first column blank, puts the label in the second column and the
    ''' amount in the third, all in bold, so it lines up under the cost type and amount of the
    ''' detail rows.
    ''' </summary>
    Private Sub DodajUkupno(ByVal Naziv As String, ByVal Iznos As Double)
        Dim LI As New ListViewItem("")
        LI.SubItems.Add(Naziv)
        LI.SubItems.Add(FormatNumber(Iznos, 2))
        LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
        LV.Items.Add(LI)
    End Sub

End Class
