' Drives a form that lists report XML files from one folder, marks which of them are already
' imported, and passes the checked, not yet imported ones to an Import_ function chosen by the
' first three characters of the file name. On load the project combo is filled from the
' ProjectsFilter procedure and the folder stored in tblSingles is read back; on close a non-empty
' folder is written there again. PrikaziDatoteke rebuilds the listing whenever the folder or the
' type filter changes, reading each file's reporter name and period through GetObveznik and its
' import status from tblTenderiKupci. After an import run, orphan rows are purged from
' tblTenderiKupciEE, the listing is rebuilt so the statuses refresh, and the collected messages
' are shown through MyNotePad. The shared isLoading flag keeps the option and select-all handlers
' idle while the form is being filled.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form

    'Importovanje novih podataka iz Obmetroa

    Private Sub ObmetroImport2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SetDefaults()
    End Sub
    Private Sub ObmetroImport2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag stays set across both calls, so radio or checkbox changes made while the
        ' controls are filled do not trigger a second listing or a mass check.
        isLoading = True
        Call PopulateCBOProject()
        Call GetDefaults()
        isLoading = False
    End Sub
    Private Sub PopulateCBOProject()
        Dim drP As SqlDataReader
        Dim cmP As SqlCommand
        Dim pParam As SqlParameter

        Dim CBOHolder As clsComboHolder

        'ispuni combo za projekte
        cboProject.Items.Clear()
        ' The current user's ID limits which projects the procedure returns; each row becomes one
        ' combo entry carrying the ID and both names.
        cmP = New SqlCommand("ProjectsFilter", AppGetDB)
        cmP.CommandType = CommandType.StoredProcedure
        pParam = New SqlParameter("@UserID", SqlDbType.Int)
        pParam.Value = gUserID
        cmP.Parameters.Add(pParam)
        drP = cmP.ExecuteReader
        cmP.Dispose()
        While drP.Read
            CBOHolder = New clsComboHolder
            CBOHolder.ID = drP("ProjectID")
            CBOHolder.Naziv = NullToPrazno(drP("ProjectShortName"))
            CBOHolder.Naziv2 = NullToPrazno(drP("ProjectLongNameLoc"))
            cboProject.Items.Add(CBOHolder)
        End While
        drP.Close()
        ' With no projects returned the combo is left with nothing selected.
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0

    End Sub
    Private Sub GetDefaults()
        Dim Sql As String
        Dim Rez As String = ""

        txtPath.Text = ""

        Sql = "SELECT ObmetroPath FROm tblSingles"
        Dim cm As SqlCommand = New SqlCommand(Sql, AppGetDB)
        cm.CommandType = CommandType.Text
        ' ExecuteScalar reads only the first column of the first row, so tblSingles is treated as
        ' a single-row settings table.
        Rez = NullToPrazno(cm.ExecuteScalar).Trim
        cm.Dispose()

        ' An empty stored path leaves the listing empty until a folder is browsed.
        If Rez <> "" Then
            txtPath.Text = Rez
            Call PrikaziDatoteke()
        End If

    End Sub
    Private Sub SetDefaults()
        Dim Sql As String

        If txtPath.Text <> "" Then
            ' The UPDATE has no WHERE clause, so every row of tblSingles gets the path; if the
            ' table has no rows nothing is saved.
            Sql = "UPDATE tblSingles SET ObmetroPath=@ObmetroPath "
            Dim cm = New SqlCommand(Sql, AppGetDB)
            cm.CommandType = CommandType.Text
            cm.Parameters.AddWithValue("@ObmetroPath", txtPath.Text)
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If

    End Sub
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' The sorter only exists after a listing has been built, and an empty listing has nothing
        ' to sort.
        If lvwColumnSorter Is Nothing OrElse LV.Items.Count = 0 Then Exit Sub

        'Determine if clicked column is already the column that is being sorted.
        lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag  'Preuzmi tip kolonske promenljive

        ' Clicking the same column toggles the order; a new column always starts ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            'Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            'Set the column number that is to be sorted. Default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        'Perform the sort with these new sort options.
        LV.Sort()
        If LV.Items.Count > 0 Then LV.Items(0).EnsureVisible()

    End Sub
    Private Sub chkSelektiraj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelektiraj.CheckedChanged
        Dim i As Integer
        ' Checks or unchecks every listed row to match the checkbox.
        If isLoading Then Exit Sub

        For i = 0 To LV.Items.Count - 1
            LV.Items(i).Checked = chkSelektiraj.Checked
        Next i
    End Sub
    Private Sub rbOVI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPAC.CheckedChanged, rbSVI.CheckedChanged, rbELE.CheckedChanged, rbTYR.CheckedChanged, rbVEH.CheckedChanged, rbOIL.CheckedChanged, rbBAT.CheckedChanged
        ' One handler serves all seven type options; switching options fires it for the option
        ' being cleared and the one being set, so the listing is rebuilt twice.
        If isLoading Then Exit Sub
        Call PrikaziDatoteke()
    End Sub
    Private Sub PrikaziDatoteke()
        Dim ListaDatoteka() As System.IO.FileSystemInfo
        Dim aDatoteka As System.IO.FileSystemInfo
        Dim Info As FileInfo
        Dim lv1 As ListViewItem
        Dim i As Integer
        Dim Sql As String = ""
        Dim Kolicina As Integer = 0
        Dim Greska As String = ""
        Dim TipDatoteke As String = ""
        Dim Naziv As String = ""
        Dim Period As String = ""

        Try
            ' SVI means no filter; any other option keeps only files whose name starts with those
            ' three letters.
            If rbSVI.Checked = True Then
                TipDatoteke = "SVI"
            ElseIf rbPAC.Checked = True Then
                TipDatoteke = "PAC"
            ElseIf rbELE.Checked = True Then
                TipDatoteke = "ELE"
            ElseIf rbBAT.Checked = True Then
                TipDatoteke = "BAT"
            ElseIf rbOIL.Checked = True Then
                TipDatoteke = "OIL"
            ElseIf rbVEH.Checked = True Then
                TipDatoteke = "VEH"
            ElseIf rbTYR.Checked = True Then
                TipDatoteke = "TYR"
            End If

            ' The sorter is removed before rows are added so each Add does not re-sort, and a
            ' fresh sorter is attached at the end, which drops any earlier sort column and order.
            LV.ListViewItemSorter = Nothing
            LV.Items.Clear()
            ' An empty or missing folder throws here and is reported by the catch below, leaving
            ' the listing cleared.
            Dim di As New IO.DirectoryInfo(txtPath.Text)
            ListaDatoteka = di.GetFileSystemInfos
            For Each aDatoteka In ListaDatoteka
                ' Only .xml files of any letter case are listed, and a file named Thumbs is
                ' skipped whatever its extension.
                If Path.GetFileNameWithoutExtension(aDatoteka.Name) <> "Thumbs" AndAlso Path.GetExtension(aDatoteka.Name).ToUpper() = ".XML" Then
                    Greska = aDatoteka.Name.Substring(0, 3)
                    If TipDatoteke = "SVI" OrElse TipDatoteke = Greska Then
                        Info = New FileInfo(aDatoteka.FullName)
                        lv1 = New ListViewItem
                        lv1.Text = Info.Name
                        Naziv = ""
                        Period = ""
                        GetObveznik(aDatoteka.FullName, Naziv, Period)
                        lv1.SubItems.Add(Naziv)
                        lv1.SubItems.Add(Period)
                        lv1.SubItems.Add(Info.LastWriteTime)
                        ' Size is bytes divided by 1024 rounded by CInt, which rounds halves to
                        ' even: 1536 bytes gives 2 KB, 2560 bytes also gives 2 KB, and 512 bytes
                        ' shows 0 KB.
                        lv1.SubItems.Add(CInt(Info.Length / 1024).ToString() & " KB")
                        lv1.SubItems.Add("-")       'Da li datoteka vec postoji u sistemu
                        ' The full path kept in Tag is what the import step later passes to the
                        ' Import_ functions.
                        lv1.Tag = Info.FullName
                        lv1.Checked = False
                        LV.Items.Add(lv1)
                    End If
                End If
            Next aDatoteka
            If LV.Items.Count > 0 Then
                For i = 0 To LV.Items.Count - 1
                    Sql = "SELECT COUNT(TenderID) AS iCOUNT FROM tblTenderiKupci WHERE OBMETRO=@Obmetro "
                    Dim cm = New SqlCommand(Sql, AppGetDB)
                    cm.CommandType = CommandType.Text
                    ' A report counts as imported when its file name without extension is stored
                    ' in tblTenderiKupci.OBMETRO. This runs one query per listed file.
                    cm.Parameters.AddWithValue("@Obmetro", Path.GetFileNameWithoutExtension(LV.Items(i).Text))
                    Kolicina = NullToNula(cm.ExecuteScalar)
                    cm.Dispose()
                    ' Sub-item 5 is the status column: after the name, reporter, period, date and
                    ' size columns; "+" marks a file already imported.
                    If Kolicina > 0 Then LV.Items(i).SubItems(5).Text = "+"
                Next i
            End If
            lvwColumnSorter = New ListViewColumnSorter
            LV.ListViewItemSorter = lvwColumnSorter
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills Naziv from reporter/full-name and Period from period-from and period-to, both direct
    ''' children of the root; a file that fails to load yields two empty strings.
    ''' </summary>
    Private Sub GetObveznik(ByVal FullXMLDatoteka As String, ByRef Naziv As String, ByRef Period As String)
        Dim strNode As String = ""
        Dim Datum As Date
        Dim XMLDokument As New XmlDocument

        Try
            ' Loading is guarded here. A period date that does not parse is shown as its raw
            ' text.
            XMLDokument.Load(FullXMLDatoteka)
        Catch ex As Exception
            Naziv = ""
            Period = ""
            Exit Sub
        End Try

        ' Only the root's children and their children are visited; an empty period-from or
        ' period-to element has no child nodes, so its loop body never runs and it adds nothing.
        For Each NodeList As XmlNode In XMLDokument.DocumentElement.ChildNodes
            For Each Node As XmlNode In NodeList
                If NodeList.Name = "reporter" Then
                    If Node.Name = "full-name" Then Naziv = Node.InnerText
                ElseIf NodeList.Name = "period-from" Then
                    ' Dates parse with the current culture and are reformatted to the system short
                    ' date, e.g. both bounds valid gives "from - to"; a period-to without
                    ' period-from gives " - to".
                    If Date.TryParse(NodeList.InnerText, Datum) Then
                        strNode = FormatDateTime(Datum, DateFormat.ShortDate)
                    Else
                        strNode = NodeList.InnerText
                    End If
                ElseIf NodeList.Name = "period-to" Then
                    If Date.TryParse(NodeList.InnerText, Datum) Then
                        strNode = strNode & " - " & FormatDateTime(Datum, DateFormat.ShortDate)
                    Else
                        strNode = strNode & " - " & NodeList.InnerText
                    End If
                End If
            Next Node
        Next NodeList
        ' When neither period element is present, Period becomes an empty string.
        Period = strNode

    End Sub
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If txtPath.Text <> "" Then
            ' Starting the dialog at the saved path lets the user adjust the current folder
            ' instead of browsing from the top.
            FBD.RootFolder = System.Environment.SpecialFolder.MyComputer
            FBD.SelectedPath = txtPath.Text
        End If
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = FBD.SelectedPath
            Call PrikaziDatoteke()
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Dim i As Integer = 0
        Dim TipDatoteke As String = ""
        Dim txtRez As String = ""

        ' Nothing runs unless at least one row is checked.
        If LV.Items.Count = 0 OrElse LV.CheckedItems.Count = 0 Then
            MsgBox("Niste selektirali datoteke za Import")
            Exit Sub
        End If

        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Checked = True Then
                ' Rows already marked "+" are not imported again; they add an error line to the
                ' report instead.
                If LV.Items(i).SubItems(5).Text = "-" Then
                    'Proveri koja je vrsta podataka u pitanju
                    TipDatoteke = LV.Items(i).Text.Substring(0, 3)
                    ' The first three characters of the file name pick the importer; each returned
                    ' message becomes one line of the report, and an unknown prefix gives its own
                    ' error line.
                    Select Case TipDatoteke
                        Case "PAC" : txtRez = txtRez & Import_PAC_AA(LV.Items(i).Tag) & vbNewLine
                        Case "ELE" : txtRez = txtRez & Import_ELE_EE(LV.Items(i).Tag) & vbNewLine
                        Case "BAT" : txtRez = txtRez & Import_BAT(LV.Items(i).Tag) & vbNewLine
                        Case "OIL" : txtRez = txtRez & Import_OIL(LV.Items(i).Tag) & vbNewLine
                        Case "VEH" : txtRez = txtRez & Import_VEH(LV.Items(i).Tag) & vbNewLine
                        Case "TYR" : txtRez = txtRez & Import_TYR(LV.Items(i).Tag) & vbNewLine
                        Case Else : txtRez = txtRez & "GREŠKA: Nepoznata vrsta dototeke: " & LV.Items(i).Text & vbNewLine
                    End Select
                Else
                    txtRez = txtRez & "GREŠKA: Selektirali ste datoteku za import koja vec postoji u sistemu: " & LV.Items(i).Text & vbNewLine
                End If
            End If
        Next i
        ' Orphan cleanup runs after all imports, then the listing is rebuilt so the status column
        ' reflects the rows just added.
        Call BrisanjeDuhovaEE()
        Call PrikaziDatoteke()
        Call MyNotePad(txtRez)
    End Sub
    ''' <summary>
    ''' Moves a file into a zavrseno subfolder beside it, creating the folder when needed.
    ''' </summary>
    Private Sub KopirajDatoteku(ByVal FullName As String)
        Dim kopdir As String
        Dim kopFajl As String
        Dim Dir As String
        Dim File As String
        Dim Dest As String

        Dir = Path.GetDirectoryName(FullName)
        File = Path.GetFileName(FullName)

        kopdir = Dir & "\zavrseno"
        If Not Directory.Exists(kopdir) Then Directory.CreateDirectory(kopdir)

        Dest = FullName
        kopFajl = Dir & "\zavrseno\" & File
        ' An older copy with the same name is removed first; a failed delete is ignored, so the
        ' move below may then throw.
        If System.IO.File.Exists(kopFajl) Then
            Try
                System.IO.File.Delete(kopFajl)
            Catch
            End Try
        End If
        ' When the source file is already gone nothing is moved.
        If System.IO.File.Exists(Dest) Then
            System.IO.File.Move(Dest, kopFajl) ' Move the file
        End If

    End Sub
    Private Sub BrisanjeDuhovaEE()
        Dim SQL As String = ""

        'Obrisi duhove iz EE koji nema TK
        SQL = "DELETE FROM tblTenderiKupciEE WHERE NOT(tblTenderiKupciEE.TenderID IN (SELECT TenderID FROM tblTenderiKupci)) "
        ' Removes EE rows whose TenderID has no parent in tblTenderiKupci; by SQL NOT IN rules, a
        ' single NULL TenderID in tblTenderiKupci makes the condition match no rows, so nothing is
        ' deleted.
        Dim cm = New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.ExecuteNonQuery()
        cm.Dispose()
    End Sub

End Class
