' A realization report form for contracts (tenders) in the projects the user checks, over a start
' and end date typed into two boxes or picked from a preset list. Printaj reads ledger sums per
' contract into three keyed tables and decides which contracts stay. It then computes amount
' columns F02 to F12 per contract and either previews rptx_Realizacija or hands the table back
' through its ByRef argument. Print_Peltavik and Export_Peltavik take that table, add city,
' region, code and manager per contract, and rename or reshape columns. The result goes to a
' second report or to an Excel file written through OLE DB. All of them read the same checkboxes
' and radio buttons, so the export and print paths set some of those controls before calling
' Printaj.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb

''' <summary>
''' Realization report over the checked projects and date range. Printaj builds the per-contract
''' table that the preview, Print_Peltavik and Export_Peltavik all use.
''' </summary>
Public Class RealizacijaForm
    ''' <summary>
    ''' Fills both combo boxes and the date boxes, then loads the project list, which is scoped to
    ''' the current user by gUserID.
    ''' </summary>
    Private Sub RealizacijaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateCBODatum()
        Call PopulateCBOExport()
        Call Defaults()
        Call PopulateLVProjekti()
    End Sub
    ''' <summary>
    ''' Fills only empty date boxes, so dates the user typed or picked survive a reload or a Print
    ''' click. The start box gets the first day of year gGodina and the end box gets today, both in
    ''' the local short date format.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            ' Day and month in the built string are both 1, so CDate reads it the same way under
            ' day-first and month-first cultures. FormatDateTime with 2 then rewrites it as the
            ' local short date.
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), 2)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now(), 2)
        End If
    End Sub
    ''' <summary>
    ''' The combo positions must line up with the indexes DatumiPrijedlog_Vrati accepts, because the
    ''' change handler passes SelectedIndex straight through.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim lIndex As Integer

        lIndex = cboDatum.SelectedIndex
        ' Second argument 0 gives the start of the chosen preset and 1 gives its end. Both are
        ' reformatted to the short date form that the CDate calls in Printaj and in the export
        ' column headers parse back.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(lIndex, 0), 2)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(lIndex, 1), 2)
        ' Focus moves to the print button so Enter runs the report for the dates just set.
        cmdPrint.Focus()
    End Sub

    Private Sub PopulateCBOExport()
        cboExport.Items.Clear()
        cboExport.Items.AddRange(ExportPrijedlog_CBO)
    End Sub
    ''' <summary>
    ''' The handler below depends on these positions: index 1 exports to Excel and index 2 prints.
    ''' The dashed entry at index 0 does nothing when chosen.
    ''' </summary>
    Friend Function ExportPrijedlog_CBO() As String()
        Return New String() {"---------------", "Export Excel", "Printaj"}
    End Function
    Private Sub cboExport_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboExport.SelectedIndexChanged
        Dim lIndex As Integer

        ' Only a change of selection raises this event, so choosing the entry that is already
        ' selected does not run the export or print again.
        lIndex = cboExport.SelectedIndex

        If lIndex = 1 Then
            Export_Peltavik()
        ElseIf lIndex = 2 Then
            Print_Peltavik()
        End If
    End Sub
    ''' <summary>
    ''' Runs Printaj in detail mode to get one row per contract. It then adds a running number, a
    ''' status text, lookup columns and renamed date columns under the F-names that
    ''' rptx_Realizacija_Peltavik binds to, and previews that report.
    ''' </summary>
    Private Sub Print_Peltavik()

        Dim i As Integer = 0
        Dim Grad As String = ""
        Dim Kanton As String = ""
        Dim WBCode As String = ""
        Dim Projekat_Vodi As String = ""
        Dim Projekat_Short As String = ""
        Dim PrintGroupBy As Integer = 0
        Dim Projekti As String = ""
        Dim ProjektiNazivi As String = ""
        Dim VrijediPartnera As Integer = 0
        Dim StatusN As Integer = 0
        Dim CBDetaljiChecked As Integer = 0
        Dim OrderByGroupBy As Integer = 0

        Dim DT As DataTable = New DataTable("DT")

        ' Forcing detail mode makes Printaj skip its group-by step. The returned table therefore
        ' keeps TenderID, SignedOn, Completed, Canceled and CompletedPlan, which the steps below
        ' read and rename. The checkbox stays checked after this call.
        cbDetalji.Checked = True
        ' DT is passed ByRef. Printaj replaces it with a copy of its final table, or leaves this
        ' empty table in place when it stops early, for example when no project is checked.
        Call Printaj(DT)

        If DT Is Nothing OrElse DT.Rows.Count = 0 Then Exit Sub

        ' F13 numbers rows from 1 in the order Printaj returned them, which its query sorts by
        ' TenderID.
        DT.Columns.Add("F13", GetType(Integer))
        For i = 0 To DT.Rows.Count - 1
            DT.Rows(i)("F13") = i + 1
        Next

        ' Status precedence for F22: a missing signing date wins even over a cancel date, then
        ' canceled, then completed, then signed. For example, a row with SignedOn and Canceled
        ' both filled gets "Otkazan".
        DT.Columns.Add("F22", GetType(String))
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("SignedOn")) = "" Then
                DT.Rows(i)("F22") = "Nisu ispunjeni uslovi za potpis"
            ElseIf NullToPrazno(DT.Rows(i)("Canceled")) <> "" Then
                DT.Rows(i)("F22") = "Otkazan"
            ElseIf NullToPrazno(DT.Rows(i)("Completed")) <> "" Then
                DT.Rows(i)("F22") = "Završen"
            ElseIf NullToPrazno(DT.Rows(i)("SignedOn")) <> "" Then
                DT.Rows(i)("F22") = "Potpisan"
            Else
                DT.Rows(i)("F22") = ""
            End If

            ' When F12 is zero and F10 holds an amount, F12 takes that amount. For example, F12 =
            ' 0 and F10 = 1500 gives F12 = 1500, so the column carries both cancel amounts. The
            ' comparisons run late bound on the Object values of the row.
            If DT.Rows(i)("F12") = 0 AndAlso DT.Rows(i)("F10") <> 0 Then
                DT.Rows(i)("F12") = DT.Rows(i)("F10")
            End If
        Next


        ' Text columns for the per-contract lookup. They are filled in the loop below before any
        ' rename, because the lookup still needs the TenderID column by that name.
        DT.Columns.Add("F17", GetType(String))
        DT.Columns.Add("F18", GetType(String))
        DT.Columns.Add("F16", GetType(String))
        DT.Columns.Add("F23", GetType(String))
        DT.Columns.Add("F15", GetType(String))

        For i = 0 To DT.Rows.Count - 1
            ' The locals are reset per row because GetGradKanton assigns only when its query
            ' returns a row. Without the reset, a contract whose joins find nothing would show the
            ' previous contract's city and region.
            Grad = ""
            Kanton = ""
            WBCode = ""
            Projekat_Vodi = ""
            Projekat_Short = ""
            ' One database query per contract, so a long list costs one round trip per row.
            Call GetGradKanton(DT.Rows(i)("TenderID"), Grad, Kanton, WBCode, Projekat_Vodi, Projekat_Short)

            DT.Rows(i)("F17") = Grad
            DT.Rows(i)("F18") = Kanton
            DT.Rows(i)("F16") = WBCode
            DT.Rows(i)("F23") = Projekat_Vodi
            DT.Rows(i)("F15") = Projekat_Short
        Next

        ' The report binds to F14 and F19 to F21, so these renames must come after every step that
        ' reads the original names. Canceled is not renamed and is still read below.
        DT.Columns("TenderID").ColumnName = "F14"
        DT.Columns("SignedOn").ColumnName = "F19"
        DT.Columns("CompletedPlan").ColumnName = "F20"
        DT.Columns("Completed").ColumnName = "F21"

        ' For a canceled contract the completion column F21 is overwritten with the cancel date,
        ' so the report shows when the contract ended either way.
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("Canceled")) <> "" Then
                DT.Rows(i)("F21") = DT.Rows(i)("Canceled")
            End If
        Next

        ' Same radio-to-code mapping as in Printaj, with no 6. If no radio button is checked the
        ' code stays 0, the same as rbAktivnosti.
        If rbAktivnosti.Checked Then
            PrintGroupBy = 0
        ElseIf rbProjekti.Checked Then
            PrintGroupBy = 1
        ElseIf rbIzvori.Checked Then
            PrintGroupBy = 2
        ElseIf rbTipKorinsika.Checked Then
            PrintGroupBy = 3
        ElseIf rbKantoni.Checked Then
            PrintGroupBy = 4
        ElseIf rbOpćine.Checked Then
            PrintGroupBy = 5
        ElseIf rbObrJed.Checked Then
            PrintGroupBy = 7
        ElseIf rbPartneri.Checked Then
            PrintGroupBy = 8
        End If

        ' Builds the comma-and-space list of checked project short names that the report receives.
        For i = 0 To LVProjekti.CheckedItems.Count - 1
            If Projekti = "" Then
                Projekti = LVProjekti.CheckedItems(i).Text
                ProjektiNazivi = LVProjekti.CheckedItems(i).SubItems(1).Text
            Else
                Projekti = Projekti & "," & LVProjekti.CheckedItems(i).Text
                ProjektiNazivi = ProjektiNazivi & ", " & LVProjekti.CheckedItems(i).SubItems(1).Text
            End If
        Next

        If cbObrnuto.Checked = False Then
            OrderByGroupBy = 0
        Else
            OrderByGroupBy = 1
        End If


        If cbGrupa1.Checked Then
            VrijediPartnera = 1
        Else
            VrijediPartnera = 0
        End If

        If cbGrupa2.Checked Then
            StatusN = 1
        Else
            StatusN = 0
        End If

        If cbDetalji.Checked Then
            CBDetaljiChecked = 1
        Else
            CBDetaljiChecked = 0
        End If

        Try
            ' The report gets a copy of DT, and preview errors are shown in a message rather than
            ' raised.
            Dim rptxN As New rptx_Realizacija_Peltavik(DT.Copy, txtOdDat.Text, txtDoDat.Text, PrintGroupBy, ProjektiNazivi, OrderByGroupBy, VrijediPartnera, StatusN, CBDetaljiChecked)
            Dim printToolN As ReportPrintTool = New ReportPrintTool(rptxN, False)
            printToolN.ShowRibbonPreview()

        Catch ex As Exception
            MsgBox("Print:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same per-contract table and cuts it to the exported columns. It turns dates into
    ''' short date text, derives a status, gives columns readable headers that carry the chosen
    ''' dates, adds the lookups, and orders the columns before writing them to Excel.
    ''' </summary>
    Private Sub Export_Peltavik()
        Dim i As Integer = 0
        Dim Grad As String = ""
        Dim Kanton As String = ""
        Dim WBCode As String = ""
        Dim Projekat_Vodi As String = ""

        Dim DT As DataTable = New DataTable("DT")

        ' Detail mode is needed for the per-contract date columns and GRUPA1/GRUPA2 kept below.
        cbDetalji.Checked = True
        ' rbProjekti makes GRUPA1 the project short name and GRUPA2 the sub-activity name; a
        ' checked cbObrnuto swaps the two, and the renames to Projekat and Aktivnost below follow it.
        ' The radio button stays selected afterwards.
        rbProjekti.Checked = True 'ProjektiNazivi = OK
        Call Printaj(DT)

        If DT Is Nothing OrElse DT.Rows.Count = 0 Then Exit Sub

        ' Walks backwards because RemoveAt shifts every later column down one. A forward loop
        ' would skip the column right after each removed one. Dropped here are F03, Archive,
        ' Received, STATUS, the three X date columns, Ugovoreno and Aneks.
        For i = DT.Columns.Count - 1 To 0 Step -1
            Select Case DT.Columns(i).ColumnName

                Case "F01", "F01A", "F02", "F04", "F05", "F06", "F07", "F08", "F09", "F10", "F11", "F12", "TenderID", "GRUPA1", "GRUPA2", "SignedOn", "Completed", "Canceled", "CompletedPlan"

                Case Else
                    DT.Columns.RemoveAt(i)
            End Select
        Next

        DT.AcceptChanges()

        ' RBR numbers the exported rows from 1 in TenderID order and is moved to the first
        ' position at the end.
        DT.Columns.Add("RBR", GetType(Integer))
        For i = 0 To DT.Rows.Count - 1
            DT.Rows(i)("RBR") = i + 1
        Next

        'Potpisan
        DT.Columns.Add("Potpisan", GetType(String))
        ' Each date column is rebuilt as short date text without time and its source column
        ' removed. The Excel column then gets a text type through ExcelType. An empty or null date
        ' becomes an empty string.
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("SignedOn")) <> "" Then
                DT.Rows(i)("Potpisan") = FormatDateTime(CDate(DT.Rows(i)("SignedOn")), 2)
            Else
                DT.Rows(i)("Potpisan") = ""
            End If
        Next
        DT.Columns.Remove("SignedOn")

        'Planirani_Završetak
        DT.Columns.Add("Planirani_Završetak", GetType(String))
        ' Same pattern for the planned completion date. Nothing below reads CompletedPlan, so it
        ' is removed right away.
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("CompletedPlan")) <> "" Then
                DT.Rows(i)("Planirani_Završetak") = FormatDateTime(CDate(DT.Rows(i)("CompletedPlan")), 2)
            Else
                DT.Rows(i)("Planirani_Završetak") = ""
            End If
        Next
        DT.Columns.Remove("CompletedPlan")

        'Završen
        DT.Columns.Add("Završen", GetType(String))
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("Completed")) <> "" Then
                DT.Rows(i)("Završen") = FormatDateTime(CDate(DT.Rows(i)("Completed")), 2)
            Else
                DT.Rows(i)("Završen") = ""
            End If
        Next
        DT.Columns.Remove("Completed")

        'Otkazan
        DT.Columns.Add("Otkazan", GetType(String))
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("Canceled")) <> "" Then
                DT.Rows(i)("Otkazan") = FormatDateTime(CDate(DT.Rows(i)("Canceled")), 2)
            Else
                DT.Rows(i)("Otkazan") = ""
            End If
        Next
        DT.Columns.Remove("Canceled")

        'Status
        DT.Columns.Add("Status", GetType(String))
        ' Same precedence as F22 in Print_Peltavik, read from the text columns just built.
        For i = 0 To DT.Rows.Count - 1
            If NullToPrazno(DT.Rows(i)("Potpisan")) = "" Then
                DT.Rows(i)("Status") = "Nisu ispunjeni uslovi za potpis"
            ElseIf NullToPrazno(DT.Rows(i)("Otkazan")) <> "" Then
                DT.Rows(i)("Status") = "Otkazan"
            ElseIf NullToPrazno(DT.Rows(i)("Završen")) <> "" Then
                DT.Rows(i)("Status") = "Završen"
            ElseIf NullToPrazno(DT.Rows(i)("Potpisan")) <> "" Then
                DT.Rows(i)("Status") = "Potpisan"
            Else
                DT.Rows(i)("Status") = ""
            End If
        Next

        ' The new names become the Excel column headers. ExportToExcel wraps each name in
        ' brackets, so names with a hyphen, such as the F12 header below, are accepted.
        DT.Columns("TenderID").ColumnName = "ID"
        DT.Columns("F01").ColumnName = "Naziv"
        DT.Columns("F01A").ColumnName = "Korisnik"
        DT.Columns("F02").ColumnName = "Odobreno"
        DT.Columns("F04").ColumnName = "Ugovoreno"
        DT.Columns("F05").ColumnName = "Nije_Ugovoreno"

        Dim NaslovColumn As String = ""
        ' Header for the cumulative sum, carrying the end date. Replace turns each dot of the
        ' short date into an underscore: a dd.MM.yyyy date gives
        ' Realizovano_do_dd_MM_yyyy_Kumulativ. Other separators, such as slashes, are left as they
        ' are.
        NaslovColumn = "Realizovano_do_" & FormatDateTime(CDate(txtDoDat.Text), 2) & "_Kumulativ"
        NaslovColumn = NaslovColumn.Replace(".", "_")
        DT.Columns("F06").ColumnName = NaslovColumn

        ' Period realization header with both dates, made the same way.
        NaslovColumn = "Realizovano_od_" & FormatDateTime(CDate(txtOdDat.Text), 2) & "_do_" & FormatDateTime(CDate(txtDoDat.Text), 2)
        NaslovColumn = NaslovColumn.Replace(".", "_")
        DT.Columns("F07").ColumnName = NaslovColumn

        NaslovColumn = "Plaćeno_od_" & FormatDateTime(CDate(txtOdDat.Text), 2) & "_do_" & FormatDateTime(CDate(txtDoDat.Text), 2)
        NaslovColumn = NaslovColumn.Replace(".", "_")
        DT.Columns("F08").ColumnName = NaslovColumn

        ' F09 to F12 keep the meaning Printaj gives them: unspent on completed contracts, canceled
        ' after signing, remaining to realize, and canceled before signing.
        DT.Columns("F09").ColumnName = "Neutrošena_sredstva_po_završenim_projektima"
        DT.Columns("F10").ColumnName = "Otkazano"
        DT.Columns("F11").ColumnName = "Ostalo_za_Realizaciju"
        DT.Columns("F12").ColumnName = "Nije_Ugovoreno-Otkazano"

        DT.Columns.Add("Grad", GetType(String))
        DT.Columns.Add("Kanton", GetType(String))
        DT.Columns.Add("WBCode", GetType(String))
        DT.Columns.Add("Projekat_Vodi", GetType(String))

        For i = 0 To DT.Rows.Count - 1
            Grad = ""
            Kanton = ""
            WBCode = ""
            Projekat_Vodi = ""
            ' The last argument is the literal "". VB passes a temporary copy for a ByRef literal,
            ' so the project short name the lookup reads is discarded on this path.
            Call GetGradKanton(DT.Rows(i)("ID"), Grad, Kanton, WBCode, Projekat_Vodi, "")

            DT.Rows(i)("Grad") = Grad
            DT.Rows(i)("Kanton") = Kanton
            DT.Rows(i)("WBCode") = WBCode
            DT.Rows(i)("Projekat_Vodi") = Projekat_Vodi
        Next

        If cbObrnuto.Checked Then
            DT.Columns("GRUPA1").ColumnName = "Aktivnost"
            DT.Columns("GRUPA2").ColumnName = "Projekat"
        Else
            DT.Columns("GRUPA1").ColumnName = "Projekat"
            DT.Columns("GRUPA2").ColumnName = "Aktivnost"
        End If

        ' Each SetOrdinal shifts the others, so order matters. Starting from Printaj's column
        ' order, RBR goes first and ID moves to 1. WBCode then sits right after ID. Grad and
        ' Kanton land after the name and partner columns and before the amounts.
        DT.Columns("RBR").SetOrdinal(0)
        DT.Columns("WBCode").SetOrdinal(2)
        DT.Columns("Grad").SetOrdinal(7)
        DT.Columns("Kanton").SetOrdinal(8)

        DT.AcceptChanges()

        ' ExportToExcel gets a copy, so disposing DT right after does not affect what it writes.
        Call ExportToExcel(DT.Copy)

        DT.Dispose()
    End Sub

    ''' <summary>
    ''' Looks up city name, region, code, project-lead user name and project short name for one
    ''' contract and returns them through the ByRef arguments. All four joins are inner, so a
    ''' contract missing any joined row returns nothing and the arguments keep their incoming
    ''' values.
    ''' </summary>
    Private Sub GetGradKanton(ByVal TenderID As Integer, _
                              ByRef Grad As String, _
                              ByRef Kanton As String, _
                              ByRef WBCode As String, _
                              ByRef Projekat_Vodi As String, _
                              ByRef Projekat_Short As String)

        Dim SQLString As String = ""

        SQLString = "SELECT dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Regija, WBCode, UserName, ProjectShortName " & vbCrLf
        SQLString = SQLString & " FROM dbo.tblTenderi INNER JOIN " & vbCrLf
        SQLString = SQLString & " dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID " & vbCrLf
        SQLString = SQLString & " INNER JOIN tblUsers ON UserID=PL_User "
        SQLString = SQLString & " INNER JOIN tblProjects ON tblProjects.ProjectID=tblTenderi.ProjectID "
        ' The TenderID integer is concatenated into the SQL text rather than passed as a
        ' parameter.
        SQLString = SQLString & " WHERE (dbo.tblTenderi.TenderID = " & TenderID & ") " & vbCrLf

        Dim adoComm As SqlCommand = New SqlCommand(SQLString, AppGetDB)
        adoComm.CommandType = CommandType.Text

        Dim SQLReader As SqlDataReader = adoComm.ExecuteReader

        ' If several rows come back, the last one read wins. A NULL in any of the five fields
        ' makes its assignment throw, since DBNull does not convert to String.
        While SQLReader.Read
            Grad = SQLReader("GradNaziv")
            Kanton = SQLReader("Regija")
            WBCode = SQLReader("WBCode")
            Projekat_Vodi = SQLReader("UserName")
            Projekat_Short = SQLReader("ProjectShortName")
        End While

        SQLReader.Close()
        adoComm.Dispose()
    End Sub


    ''' <summary>
    ''' Lists projects the current user can reach with a non-zero access level that also have at
    ''' least one contract, ordered by short name. Item Text is the ProjectID, which Printaj
    ''' converts with CInt, and SubItems(1) is the short name it joins into the report heading list.
    ''' </summary>
    Private Sub PopulateLVProjekti()
        Dim SQLString As String = ""

        Dim adoComm As SqlCommand = Nothing
        Dim adoPar As SqlParameter
        Dim SQLReader As SqlDataReader
        Dim lstX As ListViewItem

        ' The wait cursor is set back to default at the end only on the normal path. An exception
        ' from the query leaves the cursor reset to whatever the form does next.
        Cursor.Current = Cursors.WaitCursor

        SQLString = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblUsersProjects.UserID, dbo.tblUsersProjects.AccessLevel,   " & vbCrLf
        SQLString = SQLString & " dbo.tblProjects.BrRacunSpec, dbo.tblProjects.BrRacunLoc, dbo.tblProjects.PosebnoTroskovi, dbo.tblProjects.ProjectLongNameEng,   " & vbCrLf
        SQLString = SQLString & " dbo.tblProjects.ProjectLongNameLoc  " & vbCrLf
        SQLString = SQLString & " FROM dbo.tblProjects INNER JOIN  " & vbCrLf
        SQLString = SQLString & " dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID  " & vbCrLf
        SQLString = SQLString & " WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0)  " & vbCrLf
        SQLString = SQLString & " AND dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM tblTenderi) "
        SQLString = SQLString & " ORDER BY dbo.tblProjects.ProjectShortName  " & vbCrLf


        adoComm = New SqlCommand(SQLString, AppGetDB)
        adoComm.CommandType = CommandType.Text
        adoPar = New SqlParameter("@UserID", SqlDbType.Int)
        adoPar.Value = gUserID

        adoComm.Parameters.Add(adoPar)
        SQLReader = adoComm.ExecuteReader
        adoComm.Dispose()

        LVProjekti.Items.Clear()

        While SQLReader.Read

            lstX = New ListViewItem
            lstX.Text = SQLReader("ProjectID")
            lstX.SubItems.Add(NullToPrazno(SQLReader("ProjectShortName")))
            LVProjekti.Items.Add(lstX)
        End While
        SQLReader.Close()

        If LVProjekti.Items.Count > 0 Then
            ' The first row is only selected, not checked. Printaj reads CheckedItems, so the user
            ' must still tick at least one project.
            LVProjekti.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Clicking any column header inverts each item's check state rather than checking all. For
    ''' example, three of five checked becomes the other two checked.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim i As Integer

        For i = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(i).Checked = Not LVProjekti.Items(i).Checked
        Next
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Called without a table, so RetDT is Nothing and Printaj shows the summary report preview
        ' itself.
        Call Printaj()
    End Sub

    ''' <summary>
    ''' Builds the realization table for the checked projects and date range. It sums ledger credits
    ''' and payments per contract into three keyed tables, keeps contracts that qualify, and queries
    ''' one row per contract with the grouping labels. It fills F04 to F12 from those sums and the
    ''' contract dates, and groups by label unless detail mode is on. With RetDT Nothing it previews
    ''' rptx_Realizacija; otherwise RetDT receives a copy.
    ''' </summary>
    Private Sub Printaj(Optional ByRef RetDT As DataTable = Nothing)

        ' The only guard before the database work. With nothing checked the IN lists below would
        ' be empty.
        If LVProjekti.CheckedItems.Count = 0 Then
            MsgBox("Niste selektirali niti jedan Projekat")
            Exit Sub
        End If

        ' Refills empty date boxes so the CDate calls below have text to parse. Text CDate cannot
        ' parse still throws there, before the Try.
        Call Defaults()

        Dim Projekti As String = ""
        Dim ProjektiNazivi As String = ""
        Dim Ugovori As String = ""
        Dim mDownloadUgovora As String = ""


        Dim adoComm As SqlCommand
        Dim DTX_ROCNOST As DataTable = New DataTable("DTX_ROCNOST")
        Dim DTX As DataTable = New DataTable()
        Dim DTX_ODOBRENO As DataTable = New DataTable()
        Dim DTX_FAKT_KUM As DataTable = New DataTable()
        Dim DTX_PLACENO_TEK As DataTable = New DataTable()

        Dim adoPar As SqlParameter

        Dim SQLString As String = ""
        Dim Potpisan As String = ""
        Dim ODDAT As Date = CDate(txtOdDat.Text)
        Dim DODAT As Date = CDate(txtDoDat.Text)


        Dim DR As DataRow
        Dim IzvrsenaNaknada As Boolean = False
        Dim IzvrsenoPlacanje As Boolean = False
        Dim i As Integer = 0
        Dim iX As Integer = 0
        Dim j As Integer = 0
        Dim CBDetaljiChecked As Integer = 0
        Dim CBSviChecked As Integer = 0
        Dim GroupBy As Integer = 0
        Dim VrijediPartnera As Integer = 0
        Dim StatusN As Integer = 0
        Dim OrderByGroupBy As Integer = 0

        Cursor.Current = Cursors.WaitCursor
        Me.Text = "Pripremam podatke..."

        Try

            ' Projekti becomes a comma-separated list of integer ProjectIDs, such as 3,7,12,
            ' spliced into the IN clauses below. CInt throws on item text that is not numeric.
            For i = 0 To LVProjekti.CheckedItems.Count - 1
                If Projekti = "" Then
                    Projekti = CInt(LVProjekti.CheckedItems(i).Text)
                    ProjektiNazivi = LVProjekti.CheckedItems(i).SubItems(1).Text
                Else
                    Projekti = Projekti & "," & CInt(LVProjekti.CheckedItems(i).Text)
                    ProjektiNazivi = ProjektiNazivi & ", " & LVProjekti.CheckedItems(i).SubItems(1).Text
                End If
            Next

            ' The code passed to the report: 0 activities, 1 projects, 2 sources, 3 contract
            ' types, 4 regions, 5 cities, 7 organisational units, 8 partners.
            If rbAktivnosti.Checked Then
                GroupBy = 0
            ElseIf rbProjekti.Checked Then
                GroupBy = 1
            ElseIf rbIzvori.Checked Then
                GroupBy = 2
            ElseIf rbTipKorinsika.Checked Then
                GroupBy = 3
            ElseIf rbKantoni.Checked Then
                GroupBy = 4
            ElseIf rbOpćine.Checked Then
                GroupBy = 5
            ElseIf rbObrJed.Checked Then
                GroupBy = 7
            ElseIf rbPartneri.Checked Then
                GroupBy = 8
            End If

            If cbObrnuto.Checked = False Then
                OrderByGroupBy = 0
            Else
                OrderByGroupBy = 1
            End If

            If cbGrupa1.Checked Then
                VrijediPartnera = 1
            Else
                VrijediPartnera = 0
            End If

            If cbGrupa2.Checked Then
                StatusN = 1
            Else
                StatusN = 0
            End If

            If cbDetalji.Checked Then
                CBDetaljiChecked = 1
            Else
                CBDetaljiChecked = 0
            End If

            ' With cbSvi checked, the contract filter below is skipped and every contract of the
            ' checked projects goes into the main query.
            If cbSvi.Checked Then
                CBSviChecked = 1
            Else
                CBSviChecked = 0
            End If

            'REALIZACIJA PO KONTI
            'Naknada i Transfer

            SQLString = "SELECT UgovorID AS TenderID, "
            ' DTX_ODOBRENO: per contract, the sum of non-zero credits on accounts of type 2 posted
            ' between the two dates inclusive. It becomes F07 and also keeps a contract in the
            ' filter below.
            SQLString = SQLString & " SUM(POTRAZUJE) As IZNOS "
            SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
            SQLString = SQLString & " dbo.tblKonta On dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            SQLString = SQLString & " WHERE "
            SQLString = SQLString & " (dbo.tblKonta.KontoTypeID = 2 And POTRAZUJE<>0 And DATNALOG BETWEEN @ODDAT And @DODAT) "
            SQLString = SQLString & " AND dbo.tblGkMaster.ProjectID IN (" & Projekti & ") "
            SQLString = SQLString & " GROUP BY UgovorID "

            adoComm = New SqlCommand(SQLString, AppGetDB)
            adoComm.CommandType = CommandType.Text
            adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
            adoPar.Value = ODDAT
            adoComm.Parameters.Add(adoPar)
            adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
            adoPar.Value = DODAT
            adoComm.Parameters.Add(adoPar)
            Dim DA As SqlDataAdapter = New SqlDataAdapter(adoComm)
            DA.Fill(DTX_ODOBRENO)
            DA.Dispose()
            adoComm.Dispose()
            ' The primary key on TenderID is what lets Rows.Find below look up a contract's sum.
            DTX_ODOBRENO.PrimaryKey = New DataColumn() {DTX_ODOBRENO.Columns("TenderID")}


            SQLString = "SELECT UgovorID AS TenderID, "
            SQLString = SQLString & " SUM(POTRAZUJE) As IZNOS "
            SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
            SQLString = SQLString & " dbo.tblKonta On dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            SQLString = SQLString & " WHERE "
            ' DTX_FAKT_KUM: the same type-2 credit sum with no lower date bound, so it is
            ' cumulative up to the end date. It becomes F06.
            SQLString = SQLString & " dbo.tblKonta.KontoTypeID = 2 And POTRAZUJE<>0 And DATNALOG <= @DODAT "
            SQLString = SQLString & " AND dbo.tblGkMaster.ProjectID IN (" & Projekti & ") "
            SQLString = SQLString & " GROUP BY UgovorID "

            adoComm = New SqlCommand(SQLString, AppGetDB)
            adoComm.CommandType = CommandType.Text
            adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
            adoPar.Value = ODDAT
            adoComm.Parameters.Add(adoPar)
            adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
            adoPar.Value = DODAT
            adoComm.Parameters.Add(adoPar)
            DA = New SqlDataAdapter(adoComm)
            DA.Fill(DTX_FAKT_KUM)
            DA.Dispose()
            adoComm.Dispose()
            DTX_FAKT_KUM.PrimaryKey = New DataColumn() {DTX_FAKT_KUM.Columns("TenderID")}


            SQLString = "SELECT UgovorID AS TenderID, "
            SQLString = SQLString & " SUM(POTRAZUJE) As IZNOS "
            SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
            SQLString = SQLString & " dbo.tblKonta On dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            SQLString = SQLString & " WHERE "
            ' DTX_PLACENO_TEK: credits on account types 3 or 4 with TRANS 5 or 55, booked
            ' (KNJIZENO=1) and dated within the period. It becomes F08 and is the payment test in
            ' the filter.
            SQLString = SQLString & " (dbo.tblKonta.KontoTypeID = 3 Or dbo.tblKonta.KontoTypeID = 4) "
            SQLString = SQLString & " AND (dbo.tblGkMaster.TRANS=5 Or dbo.tblGkMaster.TRANS=55) "
            SQLString = SQLString & " And DATNALOG BETWEEN @ODDAT And @DODAT And POTRAZUJE<>0 "
            SQLString = SQLString & " AND dbo.tblGkMaster.KNJIZENO=1 "
            SQLString = SQLString & " AND dbo.tblGkMaster.ProjectID IN (" & Projekti & ") "
            SQLString = SQLString & " GROUP BY UgovorID "

            adoComm = New SqlCommand(SQLString, AppGetDB)
            adoComm.CommandType = CommandType.Text
            adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
            adoPar.Value = ODDAT
            adoComm.Parameters.Add(adoPar)
            adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
            adoPar.Value = DODAT
            adoComm.Parameters.Add(adoPar)
            Dim DA2 As SqlDataAdapter = New SqlDataAdapter(adoComm)
            DA2.Fill(DTX_PLACENO_TEK)
            DA2.Dispose()
            adoComm.Dispose()
            DTX_PLACENO_TEK.PrimaryKey = New DataColumn() {DTX_PLACENO_TEK.Columns("TenderID")}

            If CBSviChecked = 0 Then
                ' OSTAJE starts at 0 and is set to 1 when a contract should stay in the report.
                ' Contracts with a zero PL_FOND are never listed.
                SQLString = "SELECT TenderID, SignedOn, Completed, Archive, Canceled, Received, 0 AS OSTAJE "
                SQLString = SQLString & " FROM tblTenderi "
                SQLString = SQLString & " WHERE tblTenderi.ProjectID IN (" & Projekti & ") "
                SQLString = SQLString & " AND PL_FOND<>0 "

                adoComm = New SqlCommand(SQLString, AppGetDB)
                adoComm.CommandType = CommandType.Text
                Dim DA3 = New SqlDataAdapter(adoComm)
                DA3.Fill(DTX)
                DA3.Dispose()
                adoComm.Dispose()

                j = DTX.Rows.Count - 1
                ' A contract stays if any of these holds. It was canceled or completed on or after
                ' the start date. It is still open and was signed by the end date. It was received
                ' by the end date but not yet signed, completed or canceled by then. Or it has
                ' type-2 credits or payments in the period. For example, one completed before the
                ' start date with no period postings is dropped.
                For i = j To 0 Step -1

                    ' DataRow column names are matched without regard to case, so CANCELED finds
                    ' the Canceled column.
                    If NullToPrazno(DTX.Rows(i)("CANCELED")) <> "" Then
                        If DTX.Rows(i)("CANCELED") >= ODDAT And DTX.Rows(i)("CANCELED") <= DODAT Then
                            DTX.Rows(i)("OSTAJE") = 1
                        End If
                        If DTX.Rows(i)("CANCELED") > DODAT Then
                            DTX.Rows(i)("OSTAJE") = 1
                        End If
                    End If

                    If NullToPrazno(DTX.Rows(i)("COMPLETED")) <> "" Then
                        If DTX.Rows(i)("COMPLETED") >= ODDAT And DTX.Rows(i)("COMPLETED") <= DODAT Then
                            DTX.Rows(i)("OSTAJE") = 1
                        End If
                        If DTX.Rows(i)("COMPLETED") > DODAT Then
                            DTX.Rows(i)("OSTAJE") = 1
                        End If
                    End If

                    If NullToPrazno(DTX.Rows(i)("COMPLETED")) = "" AndAlso NullToPrazno(DTX.Rows(i)("CANCELED")) = "" Then
                        If NullToPrazno(DTX.Rows(i)("SIGNEDON")) <> "" AndAlso DTX.Rows(i)("SIGNEDON") <= DODAT Then
                            DTX.Rows(i)("OSTAJE") = 1
                        End If
                    End If

                    If NullToPrazno(DTX.Rows(i)("SIGNEDON")) = "" OrElse DTX.Rows(i)("SIGNEDON") > DODAT Then
                        If NullToPrazno(DTX.Rows(i)("COMPLETED")) = "" OrElse DTX.Rows(i)("COMPLETED") > DODAT Then
                            If NullToPrazno(DTX.Rows(i)("CANCELED")) = "" OrElse DTX.Rows(i)("CANCELED") > DODAT Then
                                If DTX.Rows(i)("RECEIVED") <= DODAT Then
                                    DTX.Rows(i)("OSTAJE") = 1
                                End If
                            End If
                        End If
                    End If

                    ' The two flags are set only when the date rules left OSTAJE at 0, so they
                    ' record contracts kept by ledger activity alone.
                    IzvrsenaNaknada = False
                    IzvrsenoPlacanje = False
                    If DTX.Rows(i)("OSTAJE") = 0 Then
                        DR = DTX_ODOBRENO.Rows.Find(DTX.Rows(i)("TenderID"))
                        If Not DR Is Nothing Then
                            DTX.Rows(i)("OSTAJE") = 1
                            IzvrsenaNaknada = True
                        End If
                    End If
                    If DTX.Rows(i)("OSTAJE") = 0 Then
                        DR = DTX_PLACENO_TEK.Rows.Find(DTX.Rows(i)("TenderID"))
                        If Not DR Is Nothing Then
                            DTX.Rows(i)("OSTAJE") = 1
                            IzvrsenoPlacanje = True
                        End If
                    End If
                    ' Contracts kept only because of a payment, with no type-2 credit in the
                    ' period, are collected one per line in mDownloadUgovora.
                    If Not IzvrsenaNaknada Then
                        If IzvrsenoPlacanje Then
                            mDownloadUgovora = mDownloadUgovora & DTX.Rows(i)("TenderID") & vbCrLf
                        End If
                    End If

                    ' Progress in the title bar counts up from 1 to the number of rows while the
                    ' loop runs backwards.
                    Me.Text = "Pripremam (1 od 2)..." & j - i + 1 & "/" & j + 1

                Next

                ' Removal walks backwards so RemoveAt does not shift rows not yet checked.
                For i = DTX.Rows.Count - 1 To 0 Step -1
                    If DTX.Rows(i)("OSTAJE") = 0 Then
                        DTX.Rows.RemoveAt(i)
                    End If
                Next

                DTX.AcceptChanges()

                ' Ugovori becomes the comma-separated TenderID list for the main query's IN
                ' clause.
                For i = 0 To DTX.Rows.Count - 1
                    If Ugovori = "" Then
                        Ugovori = DTX.Rows(i)("TenderID")
                    Else
                        Ugovori = Ugovori & "," & DTX.Rows(i)("TenderID")
                    End If
                Next

                ' No qualifying contract: the title is reset and the method stops before the main
                ' query, which would otherwise run with an empty IN list.
                If Ugovori = "" Then
                    Me.Text = "Realizacija"
                    MsgBox("Ne postoje Ugovori za traženi period i odabrane projekte")
                    Exit Sub
                End If

            End If

            SQLString = "SELECT tblTenderi.TenderID, "

            ' Detail mode: one row per contract, with GRUPA1 and GRUPA2 chosen by the radio button
            ' and swapped when cbObrnuto is checked. F01 is "TenderID-name" and F01A the partner.
            ' If no radio button is checked, none of these four columns is selected.
            If VrijediPartnera = 1 OrElse StatusN = 1 OrElse CBDetaljiChecked = 1 Then
                If rbAktivnosti.Checked Then
                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        ' For contracts of project 56, the value of Const_Energetska is spliced
                        ' into the SQL as a quoted literal in place of the sub-activity name.
                        SQLString = SQLString & " '" & Const_Energetska & "' "
                        SQLString = SQLString & " ELSE "
                        SQLString = SQLString & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        SQLString = SQLString & " END AS GRUPA1, "

                        SQLString = SQLString & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                        SQLString = SQLString & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        SQLString = SQLString & " '" & Const_Energetska & "' "
                        SQLString = SQLString & " ELSE "
                        SQLString = SQLString & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        SQLString = SQLString & " END AS GRUPA2, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "
                ElseIf rbProjekti.Checked Then
                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA1, "
                        SQLString = SQLString & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        SQLString = SQLString & " '" & Const_Energetska & "' "
                        SQLString = SQLString & " ELSE "
                        SQLString = SQLString & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        SQLString = SQLString & " END AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA2, "
                        SQLString = SQLString & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                        SQLString = SQLString & " '" & Const_Energetska & "' "
                        SQLString = SQLString & " ELSE "
                        SQLString = SQLString & " tblAktivnostiSub.SubAktivnostNazivLOC "
                        SQLString = SQLString & " END AS GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "

                ElseIf rbIzvori.Checked Then
                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblIzvori.IzvorNazivLoc AS GRUPA1, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblIzvori.IzvorNazivLoc AS GRUPA2, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "

                ElseIf rbTipKorinsika.Checked Then
                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblTipUgovora.TipUgovoraNazivLoc AS GRUPA1, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblTipUgovora.TipUgovoraNazivLoc AS GRUPA2, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "

                ElseIf rbKantoni.Checked Then

                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblGradovi.Regija As GRUPA1, "
                        SQLString = SQLString & " tblGradovi.GradNaziv As GRUPA2, "
                    Else
                        SQLString = SQLString & " tblGradovi.Regija As GRUPA2, "
                        SQLString = SQLString & " tblGradovi.GradNaziv As GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "


                ElseIf rbOpćine.Checked Then

                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblGradovi.GradNaziv As GRUPA1, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblGradovi.GradNaziv As GRUPA2, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "

                ElseIf rbObrJed.Checked Then
                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblObrJedinice.ObrJedLoc As GRUPA1, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblObrJedinice.ObrJedLoc As GRUPA2, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "

                ElseIf rbPartneri.Checked Then
                    If cbObrnuto.Checked = False Then
                        SQLString = SQLString & " tblPartners.PartnerName As GRUPA1, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA2, "
                    Else
                        SQLString = SQLString & " tblPartners.PartnerName As GRUPA2, "
                        SQLString = SQLString & " tblProjects.ProjectShortName AS GRUPA1, "
                    End If
                    SQLString = SQLString & " CAST(tblTenderi.TenderID AS NVARCHAR) + '-' +  tblTenderi.NAZIVLOC AS F01, "
                    SQLString = SQLString & " tblPartners.PartnerName AS F01A, "

                End If
            Else
                ' Summary mode: GRUPA1 and GRUPA2 are empty and F01 carries the grouping label.
                ' Later grouping on F01 and F01A then merges all contracts sharing a label into
                ' one row.
                If rbAktivnosti.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " CASE WHEN tblTenderi.ProjectID=56 THEN "
                    SQLString = SQLString & " '" & Const_Energetska & "' "
                    SQLString = SQLString & " ELSE "
                    SQLString = SQLString & " tblAktivnostiSub.SubAktivnostNazivLOC "
                    SQLString = SQLString & " END AS F01, "
                    SQLString = SQLString & " '' AS F01A, "
                ElseIf rbProjekti.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " tblProjects.ProjectShortName AS F01, "
                    SQLString = SQLString & " '' AS F01A, "
                ElseIf rbIzvori.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " tblIzvori.IzvorNazivLoc AS F01, "
                    SQLString = SQLString & " '' AS F01A, "
                ElseIf rbTipKorinsika.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " tblTipUgovora.TipUgovoraNazivLoc AS F01, "
                    SQLString = SQLString & " '' AS F01A, "
                ElseIf rbKantoni.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " tblGradovi.Regija AS F01, "
                    SQLString = SQLString & " '' AS F01A, "
                ElseIf rbOpćine.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " tblGradovi.GradNaziv  AS F01, "
                    SQLString = SQLString & " ''AS F01A, "
                ElseIf rbObrJed.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & " tblObrJedinice.ObrJedLoc  AS F01, "
                    SQLString = SQLString & " ''AS F01A, "
                ElseIf rbPartneri.Checked Then
                    SQLString = SQLString & " '' AS GRUPA2, "
                    SQLString = SQLString & " '' AS GRUPA1, "
                    SQLString = SQLString & "  tblPartners.PartnerName  AS F01, "
                    SQLString = SQLString & " ''AS F01A, "
                End If
            End If

            ' F02 starts as PL_FOND. F03 = 1 per contract, so its sum after grouping counts
            ' contracts. F04 to F12 come back as zero decimals and are filled in the loop below.
            SQLString = SQLString & " tblTenderi.PL_FOND AS F02, "
            SQLString = SQLString & " 1 AS F03, "
            SQLString = SQLString & " 0.00 AS F04, "
            SQLString = SQLString & " 0.00 AS F05, "
            SQLString = SQLString & " 0.00 AS F06, "
            SQLString = SQLString & " 0.00 AS F07, "
            SQLString = SQLString & " 0.00 AS F08, "
            SQLString = SQLString & " 0.00 AS F09, "
            SQLString = SQLString & " 0.00 AS F10, "
            SQLString = SQLString & " 0.00 AS F11, "
            SQLString = SQLString & " 0.00 AS F12, "
            SQLString = SQLString & " Canceled, "
            SQLString = SQLString & " Completed, "
            SQLString = SQLString & " Archive, "
            SQLString = SQLString & " SignedOn, "
            SQLString = SQLString & " Received, "
            SQLString = SQLString & " TMPCURRENTSTATUS AS STATUS, "
            ' ISNULL swaps a missing date for @FUDAT, so the X columns can be compared with the
            ' end date without null checks. A missing date then counts as later than the end date
            ' whenever that date is earlier than @FUDAT.
            SQLString = SQLString & " ISNULL(tblTenderi.Canceled,@FUDAT) AS CanceledX, "
            SQLString = SQLString & " ISNULL(tblTenderi.Completed,@FUDAT) AS CompletedX, "
            SQLString = SQLString & " ISNULL(tblTenderi.SignedOn,@FUDAT) AS SignedOnX, "
            SQLString = SQLString & " tblTenderi.Ugovoreno, "
            SQLString = SQLString & " tblTenderi.Aneks, "
            SQLString = SQLString & " tblTenderi.CompletedPlan "
            SQLString = SQLString & " FROM tblTenderi  " & vbCrLf
            SQLString = SQLString & " INNER JOIN tblProjects ON tblTenderi.ProjectID = tblProjects.ProjectID " & vbCrLf
            ' Every join is inner, so a kept contract lacking a project, sub-activity, activity,
            ' source, type, city, partner or unit row drops out of the result.
            SQLString = SQLString & " INNER JOIN tblAktivnostiSub ON tblTenderi.AktivnostID = tblAktivnostiSub.SubActivnostID " & vbCrLf
            SQLString = SQLString & " INNER JOIN tblAktivnosti ON tblAktivnostiSub.AktivnostID = tblAktivnosti.AktivnostID  " & vbCrLf
            SQLString = SQLString & " INNER JOIN tblIzvori ON tblTenderi.tmpIzvor=tblIzvori.IzvorID "
            SQLString = SQLString & " INNER JOIN tblTipUgovora ON tblTenderi.TipUgovorID=tblTipUgovora.TipUgovoraID "
            SQLString = SQLString & " INNER JOIN tblGradovi ON tblTenderi.GradID=tblGradovi.GradID "
            SQLString = SQLString & " INNER JOIN tblPartners ON tblTenderi.PartnerID=tblPartners.PartnerID "
            SQLString = SQLString & " INNER JOIN tblObrJedinice ON tblTenderi.ObrJedID=tblObrJedinice.ObrJedID "

            ' cbSvi decides between the filtered contract list and every contract of the checked
            ' projects. The second form applies neither the PL_FOND filter nor the date rules.
            If cbSvi.Checked = False Then
                SQLString = SQLString & " WHERE tblTenderi.TenderID IN (" & Ugovori & ") "
            Else
                SQLString = SQLString & " WHERE tblTenderi.ProjectID IN (" & Projekti & ") "
            End If

            SQLString = SQLString & " ORDER BY tblTenderi.TenderID "

            adoComm = New SqlCommand(SQLString, AppGetDB)
            adoComm.CommandType = CommandType.Text
            adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
            adoPar.Value = txtOdDat.Text
            adoComm.Parameters.Add(adoPar)
            adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
            adoPar.Value = txtDoDat.Text
            adoComm.Parameters.Add(adoPar)
            adoPar = New SqlParameter("@FUDAT", SqlDbType.Date)
            ' The fixed date that ISNULL uses for missing Canceled, Completed and SignedOn values.
            adoPar.Value = #1/1/2079#
            adoComm.Parameters.Add(adoPar)

            Try
                Dim DA3 As SqlDataAdapter = New SqlDataAdapter(adoComm)
                DA3.Fill(DTX_ROCNOST)

            Catch ex As Exception
                Me.Text = "Realizacija"
                ' A failed query shows the full SQL text with the error, then stops after
                ' resetting the title.
                MsgBox(SQLString & vbNewLine & ex.Message)
                Exit Sub
            End Try

            Try

                j = DTX_ROCNOST.Rows.Count - 1
                For i = 0 To j
                    IzvrsenaNaknada = False
                    IzvrsenoPlacanje = False
                    ' iX keeps the current TenderID so the error message below names the contract
                    ' that failed.
                    iX = DTX_ROCNOST.Rows(i)("TenderID")
                    DR = DTX_FAKT_KUM.Rows.Find(DTX_ROCNOST.Rows(i)("TenderID"))
                    ' Contracts absent from a sum table keep 0 in that F column. FMDec is given 2
                    ' as its second argument.
                    If Not DR Is Nothing Then DTX_ROCNOST.Rows(i)("F06") = FMDec(DR("IZNOS"), 2)
                    DR = DTX_ODOBRENO.Rows.Find(DTX_ROCNOST.Rows(i)("TenderID"))
                    If Not DR Is Nothing Then
                        DTX_ROCNOST.Rows(i)("F07") = FMDec(DR("IZNOS"), 2)
                        IzvrsenaNaknada = True
                    End If

                    DR = DTX_PLACENO_TEK.Rows.Find(DTX_ROCNOST.Rows(i)("TenderID"))
                    If Not DR Is Nothing Then
                        DTX_ROCNOST.Rows(i)("F08") = FMDec(DR("IZNOS"), 2)
                        IzvrsenoPlacanje = True
                    End If

                    If NullToPrazno(DTX_ROCNOST.Rows(i)("SignedON")) <> "" Then
                        If DTX_ROCNOST.Rows(i)("SignedON") <= DODAT Then
                            ' Signed by the end date: F04 = F02 - (F06 - F07), the fund less what
                            ' was realized before the period. For example, F02 = 10000, F06 = 7000
                            ' and F07 = 2000 give F04 = 5000. A contract completed before the
                            ' start date with nothing realized in the period gets 0.
                            DTX_ROCNOST.Rows(i)("F04") = DTX_ROCNOST.Rows(i)("F02") - (DTX_ROCNOST.Rows(i)("F06") - DTX_ROCNOST.Rows(i)("F07"))
                            If NullToPrazno(DTX_ROCNOST.Rows(i)("COMPLETED")) <> "" Then
                                If DTX_ROCNOST.Rows(i)("COMPLETED") < ODDAT AndAlso DTX_ROCNOST.Rows(i)("F07") = 0 Then
                                    DTX_ROCNOST.Rows(i)("F04") = 0D
                                End If
                            End If
                        End If


                    End If

                    ' Not signed by the end date, not canceled by then and received by then: the
                    ' whole fund goes to F05.
                    If NullToPrazno(DTX_ROCNOST.Rows(i)("SIGNEDON")) = "" OrElse DTX_ROCNOST.Rows(i)("SIGNEDON") > DODAT Then
                        If NullToPrazno(DTX_ROCNOST.Rows(i)("CANCELED")) = "" OrElse DTX_ROCNOST.Rows(i)("CANCELED") > DODAT Then
                            If DTX_ROCNOST.Rows(i)("RECEIVED") <= DODAT Then
                                DTX_ROCNOST.Rows(i)("F05") = DTX_ROCNOST.Rows(i)("F02")
                            End If
                        End If
                    End If

                    ' Only one of F10, F09, F12 and F11 is filled per contract. Signed and
                    ' canceled by the end date gives F10 = F04 - F07. For example, 5000 - 2000 =
                    ' 3000.
                    If DTX_ROCNOST.Rows(i)("CanceledX") <= DODAT AndAlso DTX_ROCNOST.Rows(i)("SignedOnX") <= DODAT Then
                        DTX_ROCNOST.Rows(i)("F10") = DTX_ROCNOST.Rows(i)("F04") - DTX_ROCNOST.Rows(i)("F07")
                    ElseIf DTX_ROCNOST.Rows(i)("CompletedX") <= DODAT AndAlso DTX_ROCNOST.Rows(i)("SignedOnX") <= DODAT Then
                        DTX_ROCNOST.Rows(i)("F09") = DTX_ROCNOST.Rows(i)("F02") - DTX_ROCNOST.Rows(i)("F06")
                        If DTX_ROCNOST.Rows(i)("CompletedX") < ODDAT AndAlso DTX_ROCNOST.Rows(i)("F07") = 0 Then
                            DTX_ROCNOST.Rows(i)("F09") = 0D
                        End If
                    ElseIf NullToPrazno(DTX_ROCNOST.Rows(i)("SignedOn")) = "" OrElse DTX_ROCNOST.Rows(i)("SignedOn") > DODAT Then
                        ' Both bounds are inclusive here, like the tests elsewhere, so a
                        ' cancellation dated exactly on ODDAT or DODAT reaches F12.
                        If DTX_ROCNOST.Rows(i)("CanceledX") >= ODDAT AndAlso DTX_ROCNOST.Rows(i)("CanceledX") <= DODAT Then
                            DTX_ROCNOST.Rows(i)("F12") = DTX_ROCNOST.Rows(i)("F02")
                        End If
                    Else
                        If NullToPrazno(DTX_ROCNOST.Rows(i)("SignedOn")) <> "" Then
                            If NullToPrazno(DTX_ROCNOST.Rows(i)("Canceled")) = "" OrElse DTX_ROCNOST.Rows(i)("Canceled") > DODAT Then
                                If NullToPrazno(DTX_ROCNOST.Rows(i)("Completed")) = "" OrElse DTX_ROCNOST.Rows(i)("Completed") > DODAT Then
                                    If NullToPrazno(DTX_ROCNOST.Rows(i)("Canceled")) = "" OrElse DTX_ROCNOST.Rows(i)("Canceled") > DODAT Then
                                        DTX_ROCNOST.Rows(i)("F11") = DTX_ROCNOST.Rows(i)("F02") - DTX_ROCNOST.Rows(i)("F06")
                                    End If
                                End If
                            End If
                        End If
                    End If

                    If VrijediPartnera = 1 OrElse StatusN = 1 OrElse CBDetaljiChecked = 1 Then
                        'Detaljno
                        Potpisan = ""
                        If NullToPrazno(DTX_ROCNOST.Rows(i)("SignedOn")) <> "" Then
                            Potpisan = Potpisan & " Potpisan:" & FormatDateTime(CDate(DTX_ROCNOST.Rows(i)("SignedOn")), 2) & " "
                        End If
                        If NullToPrazno(DTX_ROCNOST.Rows(i)("Completed")) <> "" Then
                            Potpisan = Potpisan & " Završen:" & FormatDateTime(CDate(DTX_ROCNOST.Rows(i)("Completed")), 2) & " "
                        End If
                        If NullToPrazno(DTX_ROCNOST.Rows(i)("Archive")) <> "" Then
                            Potpisan = Potpisan & " Arhiviran:" & FormatDateTime(CDate(DTX_ROCNOST.Rows(i)("Archive")), 2) & " "
                        End If
                        If NullToPrazno(DTX_ROCNOST.Rows(i)("Canceled")) <> "" Then
                            Potpisan = Potpisan & " Otkazan:" & FormatDateTime(CDate(DTX_ROCNOST.Rows(i)("Canceled")), 2) & " "
                        End If
                    End If

                    ' F05 is kept from going negative, for example when PL_FOND itself is
                    ' negative.
                    If DTX_ROCNOST.Rows(i)("F05") < 0D Then DTX_ROCNOST.Rows(i)("F05") = 0D

                    Me.Text = "Računam (2 od 2)..." & i + 1 & "/" & j + 1

                Next

                DTX_ROCNOST.AcceptChanges()

                ' F02 is overwritten only after every row's F04, F05 and F12 exist. F09 and F11
                ' above were computed from the original PL_FOND. The reported F02 is the sum of
                ' those three. For example, a signed contract with F04 = 5000 and nothing else
                ' shows F02 = 5000.
                For i = 0 To j
                    DTX_ROCNOST.Rows(i)("F02") = DTX_ROCNOST.Rows(i)("F04") + DTX_ROCNOST.Rows(i)("F05") + DTX_ROCNOST.Rows(i)("F12")
                Next

                DTX_ROCNOST.AcceptChanges()

            Catch ex As Exception
                MsgBox("TederID: " & iX & vbNewLine & ex.ToString)
                Exit Sub
            End Try

            Dim DTFINAL As DataTable = New DataTable

            ' Detail mode returns the per-contract rows as they are. Otherwise DataSetHelper
            ' groups by F01 and F01A, and each "SUM(Fxx) Fxx" entry sums a column under its own
            ' name. Columns not listed, such as the dates, are not carried over.
            If VrijediPartnera = 1 OrElse StatusN = 1 OrElse CBDetaljiChecked = 1 Then
                DTFINAL = DTX_ROCNOST.Copy
            Else
                Dim DSX As DataSetHelper = New DataSetHelper
                Potpisan = ""
                Potpisan = Potpisan & "F01,F01A,SUM(F02) F02,SUM(F03) F03,SUM(F04) F04,"
                Potpisan = Potpisan & "SUM(F05) F05,SUM(F06) F06,"
                Potpisan = Potpisan & "SUM(F07) F07,SUM(F08) F08,"
                Potpisan = Potpisan & "SUM(F09) F09,SUM(F10) F10,"
                Potpisan = Potpisan & "SUM(F11) F11,SUM(F12) F12"
                DTFINAL = DSX.SelectGroupByInto("Destination", DTX_ROCNOST, Potpisan, "", "F01,F01A")

                DTFINAL.AcceptChanges()
            End If

            ' The report path and the return path both use a copy, so DTFINAL can be disposed
            ' right after.
            If RetDT Is Nothing Then
                Try
                    Dim rptx As New rptx_Realizacija(DTFINAL.Copy, txtOdDat.Text, txtDoDat.Text, GroupBy, ProjektiNazivi, OrderByGroupBy, VrijediPartnera, StatusN, CBDetaljiChecked)
                    Dim printTool As ReportPrintTool = New ReportPrintTool(rptx, False)
                    printTool.ShowRibbonPreview()

                Catch ex As Exception
                    MsgBox("Print:" & ex.Message)
                End Try
            Else
                ' RetDT is ByRef, so the caller's variable now points at this copy rather than the
                ' empty table it passed in.
                RetDT = DTFINAL.Copy
            End If

            DTX_ROCNOST.Dispose()
            DTFINAL.Dispose()
            DTX.Dispose()
            DTX_ODOBRENO.Dispose()
            DTX_FAKT_KUM.Dispose()
            DTX_PLACENO_TEK.Dispose()
            ' The title is reset only on the normal path and in the outer Catch. The early exits
            ' above reset it themselves.
            Me.Text = "Realizacija"

        Catch ex As Exception
            Me.Text = "Realizacija"
            MsgBox(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Turns a status code into a label. Any code not listed comes back as its own digits, so 999
    ''' gives "999".
    ''' </summary>
    Private Function GetStatus(ByVal StatusCode As Integer) As String
        GetStatus = StatusCode.ToString
        Select Case StatusCode
            Case 162
                GetStatus = "Zaprimljen"
            Case 163
                GetStatus = "NO Datum"
            Case 164
                GetStatus = "Potpisan"
            Case 165
                GetStatus = "Arhiviran"
            Case 610
                GetStatus = "Otkazan"
            Case 750
                GetStatus = "Završen"
        End Select
    End Function

    ''' <summary>
    ''' Cumulative type-2 credit sum for one contract up to DoDat, the single-contract form of the
    ''' DTX_FAKT_KUM query. NullToNula turns the NULL sum of an empty match into 0.
    ''' </summary>
    Private Function GetFakturiranoKum(ByVal TenderID As Integer, ByVal DoDat As Date) As Double
        Dim SQLString As String
        Dim adoComm As SqlCommand
        Dim adoPar As SqlParameter

        SQLString = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
        SQLString = SQLString & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQLString = SQLString & " WHERE (dbo.tblGkMaster.UgovorID = " & TenderID & ") AND (dbo.tblKonta.KontoTypeID = 2) "
        SQLString = SQLString & " AND DATNALOG<=@DODAT "

        adoComm = New SqlCommand(SQLString, AppGetDB)
        adoComm.CommandType = CommandType.Text

        adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
        adoPar.Value = DoDat
        adoComm.Parameters.Add(adoPar)

        GetFakturiranoKum = NullToNula(adoComm.ExecuteScalar)

        adoComm.Dispose()
    End Function

    ''' <summary>
    ''' Type-2 credit sum for one contract between OdDat and DoDat inclusive. It returns 0 when
    ''' nothing matches.
    ''' </summary>
    Private Function GetFakturiranoTek(ByVal TenderID As Integer, ByVal OdDat As Date, ByVal DoDat As Date) As Double
        Dim SQLString As String
        Dim adoComm As SqlCommand
        Dim adoPar As SqlParameter

        SQLString = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
        SQLString = SQLString & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQLString = SQLString & " WHERE (dbo.tblGkMaster.UgovorID = " & TenderID & ") AND (dbo.tblKonta.KontoTypeID = 2) "
        SQLString = SQLString & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "

        adoComm = New SqlCommand(SQLString, AppGetDB)
        adoComm.CommandType = CommandType.Text

        adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
        adoPar.Value = OdDat
        adoComm.Parameters.Add(adoPar)

        adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
        adoPar.Value = DoDat
        adoComm.Parameters.Add(adoPar)

        GetFakturiranoTek = NullToNula(adoComm.ExecuteScalar)

        adoComm.Dispose()
    End Function

    ''' <summary>
    ''' Counts one contract's ledger rows in the period that are either non-zero type-2 credits or
    ''' type 3/4 rows with TRANS 5. Unlike Printaj's payment query, it does not accept TRANS 55 or
    ''' look at KNJIZENO. A result above 0 means the contract had activity.
    ''' </summary>
    Private Function DaLiImaFinansijkuAktivnostUPeriodu(ByVal TenderID As Integer, ByVal OdDat As Date, ByVal DoDat As Date) As Integer
        Dim SQLString As String
        Dim adoComm As SqlCommand
        Dim adoPar As SqlParameter

        SQLString = "SELECT COUNT(ID) AS ICOUNT "
        SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
        SQLString = SQLString & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQLString = SQLString & " WHERE "
        SQLString = SQLString & " (dbo.tblGkMaster.UgovorID = " & TenderID & " AND dbo.tblKonta.KontoTypeID = 2 "
        SQLString = SQLString & " AND POTRAZUJE<>0 AND DATNALOG BETWEEN @ODDAT AND @DODAT) "
        SQLString = SQLString & " OR "
        SQLString = SQLString & " (dbo.tblGkMaster.UgovorID = " & TenderID & " AND (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
        SQLString = SQLString & " AND dbo.tblGkMaster.TRANS=5 "
        SQLString = SQLString & " AND DATNALOG BETWEEN @ODDAT AND @DODAT) "

        adoComm = New SqlCommand(SQLString, AppGetDB)
        adoComm.CommandType = CommandType.Text

        adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
        adoPar.Value = OdDat
        adoComm.Parameters.Add(adoPar)

        adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
        adoPar.Value = DoDat
        adoComm.Parameters.Add(adoPar)

        DaLiImaFinansijkuAktivnostUPeriodu = CInt(NullToNula(adoComm.ExecuteScalar))

        adoComm.Dispose()
    End Function

    ''' <summary>
    ''' Credit sum on account types 3 or 4 with TRANS 5 for one contract in the period. It has no
    ''' KNJIZENO test and no TRANS 55, so it can differ from the DTX_PLACENO_TEK figures.
    ''' </summary>
    Private Function GetPlacenoTek(ByVal TenderID As Integer, ByVal OdDat As Date, ByVal DoDat As Date) As Double
        Dim SQLString As String
        Dim adoComm As SqlCommand
        Dim adoPar As SqlParameter

        SQLString = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        SQLString = SQLString & " FROM dbo.tblGkMaster INNER JOIN "
        SQLString = SQLString & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQLString = SQLString & " WHERE (dbo.tblGkMaster.UgovorID = " & TenderID & ") AND (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
        SQLString = SQLString & " AND (dbo.tblGkMaster.TRANS=5) "
        SQLString = SQLString & " AND DATNALOG BETWEEN @ODDAT AND @DODAT "

        adoComm = New SqlCommand(SQLString, AppGetDB)
        adoComm.CommandType = CommandType.Text

        adoPar = New SqlParameter("@ODDAT", SqlDbType.Date)
        adoPar.Value = OdDat
        adoComm.Parameters.Add(adoPar)

        adoPar = New SqlParameter("@DODAT", SqlDbType.Date)
        adoPar.Value = DoDat
        adoComm.Parameters.Add(adoPar)

        GetPlacenoTek = NullToNula(adoComm.ExecuteScalar)

        adoComm.Dispose()
    End Function

    Friend Function OcistiGuid(ByVal value As String) As String
        ' Removes every hyphen, so a GUID string such as its 8-4-4-4-12 form becomes 32
        ' characters.
        Return value.Replace("-", "")
    End Function
    
    ''' <summary>
    ''' Writes DT to an Excel file named Export.xls in the temp folder through an OLE DB connection.
    ''' It creates one sheet with a column per DataTable column and inserts each row with
    ''' parameters. The user then picks where to save a copy.
    ''' </summary>
    Private Sub ExportToExcel(ByVal DT As DataTable)
        Dim mFileForPrint As String
        Dim ACEProvider As String
        Dim ACEProvider12 As String
        Dim ACEProvider14 As String
        Dim CommandText As String
        Dim i As Integer
        Dim j As Integer
        Dim Param As OleDbParameter
        Dim ColumnName As String = ""
        Dim DataTypeString As String = ""
        Dim ColumnValue As String = ""
        Dim PetljaString As String = ""
        Dim adoComm As OleDbCommand

        mFileForPrint = System.IO.Path.GetTempPath & "\Export.xls"
        ACEProvider = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + mFileForPrint + ";Extended Properties=""Excel 8.0;"""
        ACEProvider12 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + mFileForPrint + ";Extended Properties='Excel 12.0 Xml;HDR=No;'"
        ACEProvider14 = "Provider=Microsoft.ACE.OLEDB.14.0;Data Source=" + mFileForPrint + ";Extended Properties=""Excel 12.0;HDR=YES;"""
        CommandText = ""

        Cursor.Current = Cursors.WaitCursor
        ' A failed delete stops the export with a message.
        If File.Exists(mFileForPrint) Then
            Try
                File.Delete(mFileForPrint)
            Catch ex As Exception
                MsgBox("ExportToExcel: " & ex.Message)
                Exit Sub
            End Try
        End If

        Dim ACEConnection As OleDbConnection
        ' Tries the Jet 4.0 provider first, then ACE 12.0, then ACE 14.0, each against the same
        ' file path. An error from the last attempt is not caught here and reaches the caller.
        Try
            ACEConnection = New OleDbConnection(ACEProvider)
            ACEConnection.Open()
        Catch ex As Exception
            Try
                ACEConnection = New OleDbConnection(ACEProvider12)
                ACEConnection.Open()
            Catch
                ACEConnection = New OleDbConnection(ACEProvider14)
                ACEConnection.Open()
            End Try
        End Try

        ' One bracketed column per DataTable column, typed by ExcelType, with the trailing comma
        ' cut by Substring. Two columns RBR and ID give CREATE TABLE ExportedData ( [RBR] Integer,
        ' [ID] Integer).
        CommandText = "CREATE TABLE ExportedData ( "
        For i = 0 To DT.Columns.Count - 1
            CommandText = CommandText + " [" + DT.Columns(i).ColumnName + "] " + ExcelType(DT.Columns(i).DataType.ToString) + ","
        Next
        CommandText = CommandText.Substring(0, CommandText.Length - 1)
        CommandText = CommandText + ")"
        adoComm = New OleDbCommand(CommandText, ACEConnection)
        ' A failed CREATE closes and disposes the connection, then rethrows to the caller.
        Try
            adoComm.ExecuteNonQuery()
        Catch
            adoComm.Dispose()
            ACEConnection.Close()
            ACEConnection.Dispose()
            Throw
        End Try
        adoComm.Dispose()

        CommandText = ""
        ' Builds one INSERT with a "?" placeholder per column. OLE DB binds "?" by position, so
        ' parameters must be added in column order; their names do not matter.
        CommandText = "INSERT INTO ExportedData ( "
        For i = 0 To DT.Columns.Count - 1
            CommandText = CommandText + " [" + DT.Columns(i).ColumnName + "],"
        Next
        CommandText = CommandText.Substring(0, CommandText.Length - 1)
        CommandText = CommandText + ") VALUES ("
        For i = 0 To DT.Columns.Count - 1
            CommandText = CommandText + "?,"
        Next
        CommandText = CommandText.Substring(0, CommandText.Length - 1)
        CommandText = CommandText + ")"

        For i = 0 To DT.Rows.Count - 1 ' vrijede sva polja
            ' A new command per row with a fresh parameter set built in column order.
            adoComm = New OleDbCommand(CommandText, ACEConnection)
            For j = 0 To DT.Columns.Count - 1
                ColumnName = DT.Columns(j).ColumnName
                DataTypeString = DT.Columns(j).DataType.ToString
                ColumnValue = NullToPrazno(DT.Rows(i)(j))

                ' OleType must agree with the ExcelType column type used in CREATE TABLE for the
                ' same .NET type.
                Param = New OleDbParameter("@" + DT.Columns(j).ColumnName, OleType(DT.Columns(j).DataType.ToString))

                Select Case DataTypeString
                    ' Numeric columns write 0 for null. Only full type names such as System.Int32
                    ' can match here, because DataType.ToString yields those.
                    Case "System.Decimal", "System.Double", "System.Single", "Double", "System.Int16", "System.Int32", "System.Int64", "System.Integer", "System.UInt16", "System.UInt32", "System.UInt64", "System.UInteger"
                        PetljaString = "0"
                        Param.Value = NullToNula(DT.Rows(i)(j))
                    Case "System.DateTime"
                        ' PetljaString records which branch handled the value, from 0 for numbers
                        ' to 3 for text, so the error message below can show it.
                        PetljaString = "1"
                        If NullToPrazno(DT.Rows(i)(j)) = "" Then
                            Param.Value = NullToPrazno(DT.Rows(i)(j))
                        Else
                            Param.Value = Nothing
                        End If
                    Case "System.Boolean"
                        PetljaString = "2"
                        Param.Value = NullToNula(DT.Rows(i)(j))
                    Case Else
                        PetljaString = "3"
                        Dim Stavka As String = NullToPrazno(DT.Rows(i)(j))
                        ' Text is cut to 255 characters, the VARCHAR(255) width ExcelType gives
                        ' string columns.
                        If Stavka.Length > 255 Then ' Za svaki slucaj
                            Stavka = Stavka.Substring(0, 255)
                        End If
                        Try
                            Param.Value = Stavka
                        Catch
                            Param.Value = ""
                        End Try
                        Param.Size = 500
                End Select

                adoComm.Parameters.Add(Param)
            Next
            Try
                adoComm.ExecuteNonQuery()
            Catch ex As Exception
                ' On the first failed row, the message shows the row index along with ColumnName,
                ' DataTypeString, PetljaString and ColumnValue. These fields hold the last column
                ' prepared for that row. The connection is then closed and the rest of the rows
                ' are skipped.
                MsgBox("ExportToExcel: i:" & i & "  Kolona:" & ColumnName & "   Tip:" & DataTypeString & "  Petlja:" & PetljaString & "   Vrijednost:" & ColumnValue & vbNewLine & ex.ToString)
                adoComm.Dispose()
                ACEConnection.Close()
                ACEConnection.Dispose()
                Exit Sub
            End Try
            adoComm.Dispose()
        Next
        ACEConnection.Close()
        ACEConnection.Dispose()

        Dim fileName As String = ""
        ' The dialog suggests Export.xls and asks before overwriting. Cancelling leaves only the
        ' temp file.
        sfd.DefaultExt = "XLS"
        sfd.Filter = "XLS Files (*.XLS)|*.XLS"
        sfd.Title = "Save Excel File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = System.IO.Path.GetFileName(mFileForPrint)

        Cursor.Current = Cursors.Default
        If sfd.ShowDialog = DialogResult.OK Then
            fileName = sfd.FileName
            ' FileCopy copies the finished temp workbook to the chosen path. The temp file itself
            ' stays in place until the next export deletes it.
            FileCopy(mFileForPrint, fileName)
        End If

    End Sub

    ''' <summary>
    ''' Maps a .NET type name to the column type used in the CREATE TABLE statement. 64-bit and
    ''' unsigned 32-bit or wider types go to Double. Any type not listed gets VARCHAR(100).
    ''' </summary>
    Private Function ExcelType(ByVal Tip As String) As String
        ExcelType = ""
        Select Case Tip
            Case "System.String"
                ExcelType = "VARCHAR(255)"
            Case "System.Decimal", "System.Double", "System.Single", "System.Int64", "System.UInt32", "System.UInt64"
                ExcelType = "Double"
            Case "System.DateTime"
                ExcelType = "Date"
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                ExcelType = "Integer"
            Case "System.Boolean"
                ExcelType = "YesNo"
            Case Else
                ExcelType = "VARCHAR(100)"
        End Select
    End Function
    ''' <summary>
    ''' Parameter types paired case by case with ExcelType. The fallback differs: unknown types get
    ''' LongVarChar here but VARCHAR(100) in the table definition.
    ''' </summary>
    Private Function OleType(ByVal Tip As String) As OleDbType
        OleType = OleDbType.VarChar
        Select Case Tip
            Case "System.String"
                OleType = OleDbType.VarChar
            Case "System.Decimal", "System.Double", "System.Single", "System.Int64", "System.UInt32", "System.UInt64"
                OleType = OleDbType.Double
            Case "System.DateTime"
                OleType = OleDbType.Date
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                OleType = OleDbType.Integer
            Case "System.Boolean"
                OleType = OleDbType.Boolean
            Case Else
                OleType = OleDbType.LongVarChar
        End Select
    End Function

End Class
