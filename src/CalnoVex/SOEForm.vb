' Collects a date range, projects, funding sources, a currency and an account-type choice, then
' runs the FMR_SOE stored procedure and opens its report. On load, defaults come from the database
' while MyLoading keeps the project check handler from firing. Checking a project cascades to
' every source whose third column holds the same ProjectID. Printaj turns the checked items into
' comma-separated lists, maps the combo choices to parameter values, and fills a DataSet. When
' rbSin is checked it rewrites two columns, then hands the data to modReports.OpenReport. Every
' query runs on the connection from AppGetDB.
Imports System.Data.SqlClient

Public Class SOEForm
    ''' <summary>
    ''' True only while the form loads. Populating the lists sets Checked = True on each item, which
    ''' raises ItemChecked; the handler must skip those events, above all before PopulateLVIzvori
    ''' has filled the sources.
    ''' </summary>
    Dim MyLoading As Boolean = False

    Private Sub SOEForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyLoading = True
        Resursi()

        DefaultDates()

        ' Projects are filled before sources, and both start fully checked, so the two lists agree
        ' without running the cascade.
        PopulateLVProjekti()
        PopulateLVIzvori()

        PopulateCBOValuta()
        PopulateCBODirektni()

        MyLoading = False

    End Sub
    Private Sub Resursi()
        Me.Text = "SOE (New)"

        'buttons 
        Me.CancelButton = Me.cmdExit
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)

        Me.lblOdDat.Text = LoadRes(223, -1) + ":"
        Me.lblDoDat.Text = LoadRes(224, -1) + ":"
        Me.lblValuta.Text = LoadRes(240, -1) + ":"
        Me.lblDirektni.Text = LoadRes(619, -1) + ":"

        Me.rbAna.Text = LoadRes(662, -1)
        Me.rbSin.Text = LoadRes(587, -1)

        Me.ColumnHeader1.Text = " "
        Me.ColumnHeader2.Text = LoadRes(53, -1)

        Me.ColumnHeader7.Text = " "
        Me.ColumnHeader8.Text = LoadRes(93, -1)

        Me.ColumnHeader19.Text = "ProjectID"

    End Sub
    Private Sub DefaultDates()
        'Od Dat is First Doc Date
        Dim MinDat As Date = CDate("1/1/2000")
        Dim cmdText As String = ""

        cmdText = "SELECT MIN(DATDOK) AS MYDATE FROM dbo.tblGKMaster"

        Dim command As SqlCommand = New SqlCommand(cmdText, AppGetDB())
        command.CommandType = CommandType.Text
        Dim rdr As SqlDataReader = command.ExecuteReader()
        command.Dispose()

        Do While rdr.Read()
            If Not IsDBNull(rdr("MYDATE")) Then
                MinDat = rdr("MYDATE")
            End If
        Loop
        rdr.Close()
        ' The short-date text is later passed as a SmallDateTime parameter, so it must stay
        ' parseable in the current culture.
        Me.txtOdDat.Text = FormatDateTime(MinDat, DateFormat.ShortDate)

        'Do Dat is Last Doc Date
        MinDat = Now()
        cmdText = "SELECT MAX(DATDOK) AS MYDATE FROM dbo.tblGKMaster"

        Dim command1 As SqlCommand = New SqlCommand(cmdText, AppGetDB())
        command1.CommandType = CommandType.Text
        rdr = command1.ExecuteReader()
        command1.Dispose()

        Do While rdr.Read()
            If Not IsDBNull(rdr("MYDATE")) Then
                MinDat = rdr("MYDATE")
            End If
        Loop
        rdr.Close()
        Me.txtDoDat.Text = FormatDateTime(MinDat, DateFormat.ShortDate)
    End Sub
    Private Sub PopulateLVProjekti()
        Dim command As SqlCommand = New SqlCommand("ProjectsFilter", AppGetDB())
        command.CommandType = CommandType.StoredProcedure
        Dim parUserID As SqlParameter = New SqlParameter("@UserID", SqlDbType.Int)
        parUserID.Value = gUserID
        command.Parameters.Add(parUserID)
        Dim rdr As SqlDataReader = command.ExecuteReader()
        command.Dispose()

        LVProjekti.Items.Clear()

        Do While rdr.Read()
            Dim itmx As ListViewItem = New ListViewItem()
            itmx.Text = rdr("ProjectID")
            itmx.SubItems.Add(NullToPrazno(rdr("ProjectShortName")))

            itmx.Checked = True
            LVProjekti.Items.Add(itmx)
        Loop
        rdr.Close()

        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items(0).Selected = True
        End If
    End Sub
    Private Sub PopulateLVIzvori()
        Dim cmdText As String = "SELECT dbo.tblIzvori.* "
        cmdText &= "FROM dbo.tblIzvori INNER JOIN "
        ' The join with ProjectsFilter_fn limits sources to the same projects this user sees in
        ' LVProjekti.
        cmdText += "dbo.ProjectsFilter_fn(@UserID) " & "ProjectsFilter_fn ON dbo.tblIzvori.ProjectID = ProjectsFilter_fn.ProjectID "
        cmdText &= "ORDER BY dbo.tblIzvori.IzvorID "

        Dim command As SqlCommand = New SqlCommand(cmdText, AppGetDB())
        command.CommandType = CommandType.Text
        Dim parUserID As SqlParameter = New SqlParameter("@UserID", SqlDbType.Int)
        parUserID.Value = gUserID
        command.Parameters.Add(parUserID)
        Dim rdr As SqlDataReader = command.ExecuteReader()
        command.Dispose()

        LVIzvori.Items.Clear()

        Do While rdr.Read()
            Dim itmx As ListViewItem = New ListViewItem()
            itmx.Text = rdr("IzvorID")

            ' The display name column depends on the user's language; the ID and ProjectID columns
            ' do not.
            If CurrentUser.Language = "English" Then
                itmx.SubItems.Add(NullToPrazno(rdr("IzvorNazivEng")))
            Else
                itmx.SubItems.Add(NullToPrazno(rdr("IzvorNazivLoc")))
            End If

            ' SubItems(2) must stay ProjectID, because LVProjekti_ItemChecked compares it with the
            ' project text by that index.
            itmx.SubItems.Add(rdr("ProjectID"))

            itmx.Checked = True
            LVIzvori.Items.Add(itmx)
        Loop
        rdr.Close()

        If LVIzvori.Items.Count > 0 Then
            LVIzvori.Items(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' The first entry is the company's own currency shown in angle brackets. Printaj treats index
    ''' 0 specially rather than reading its ID.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        cboValuta.Items.Clear()

        Dim i As Int16
        Dim valute As New DataTable

        valute = GetValute()

        Dim cbx As New clsComboHolder
        cbx.ID = MojaFirma.Currency
        cbx.Naziv = "<" & MojaFirma.Currency & ">"

        cboValuta.Items.Add(cbx)

        ' Each currency from GetValute uses ValutaID as both ID and label. The list is not checked
        ' against the home currency, so that code can appear twice.
        For i = 0 To valute.Rows.Count - 1
            Dim cb As New clsComboHolder
            cb.ID = valute.Rows(i).Item("ValutaID")
            cb.Naziv = valute.Rows(i).Item("ValutaID")
            cboValuta.Items.Add(cb)
        Next
        valute.Dispose()

        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Only the position of these three entries matters. Printaj maps SelectedIndex 0, 1 and 2 to
    ''' the account types "3", "4" and "3,4" and does not read the ID.
    ''' </summary>
    Private Sub PopulateCBODirektni()
        cboDirektni.Items.Clear()

        Dim cbx As clsComboHolder = New clsComboHolder()
        cbx.ID = 0
        cbx.Naziv = LoadRes(616, -1)
        cboDirektni.Items.Add(cbx)

        cbx = New clsComboHolder()
        cbx.ID = 1
        cbx.Naziv = LoadRes(617, -1)
        cboDirektni.Items.Add(cbx)

        cbx = New clsComboHolder()
        cbx.ID = 2
        cbx.Naziv = LoadRes(618, -1)
        cboDirektni.Items.Add(cbx)

        If cboDirektni.Items.Count > 0 Then
            cboDirektni.SelectedIndex = 0
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()

    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

    ''' <summary>
    ''' Ignores which item changed and resyncs every source to its project's check state, which
    ''' overwrites manual source choices. For example, with project 1 checked and 2 unchecked, all
    ''' sources of 1 become checked and all of 2 unchecked. Sources whose ProjectID matches no
    ''' project are left alone.
    ''' </summary>
    Private Sub LVProjekti_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LVProjekti.ItemChecked
        If MyLoading = True Then Exit Sub
        Dim I As Int32
        Dim II As Int32

        For I = 0 To LVProjekti.Items.Count - 1
            For II = 0 To LVIzvori.Items.Count - 1
                If LVProjekti.Items(I).Text = LVIzvori.Items(II).SubItems(2).Text Then
                    If LVProjekti.Items(I).Checked = True Then
                        LVIzvori.Items(II).Checked = True
                    Else
                        LVIzvori.Items(II).Checked = False
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Inverts every project check. Each flip raises ItemChecked, so the sources follow their
    ''' projects.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim i As Int32
        For i = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(i).Checked = Not LVProjekti.Items(i).Checked
        Next

    End Sub

    ''' <summary>
    ''' Inverts the sources only; nothing cascades back to the projects.
    ''' </summary>
    Private Sub LVIzvori_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVIzvori.ColumnClick
        Dim i As Int32
        For i = 0 To LVIzvori.Items.Count - 1
            LVIzvori.Items(i).Checked = Not LVIzvori.Items(i).Checked
        Next

    End Sub
    Private Sub Printaj()
        Dim projid As String = ""
        Dim projekti As String = ""
        Dim izvori As String = ""
        Dim tipovikonta As String = ""
        Dim i As Int32
        Dim cmdText As String
        Dim ds As New DataSet
        Dim param As SqlParameter
        Dim lValuta As String = ""

        ' Quietly does nothing without at least one checked project and one checked source. This
        ' also ensures each list below has a trailing comma to trim.
        If LVProjekti.CheckedItems.Count = 0 Then
            Exit Sub
        End If
        If LVIzvori.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        For i = 0 To LVProjekti.CheckedItems.Count - 1
            projid = projid & LVProjekti.CheckedItems(i).Text & ","
        Next
        ' Drops the last comma, so IDs 3 and 7 give "3,7," and then "3,7".
        projid = projid.Substring(0, projid.Length - 1)

        ' The project names are joined only for the report heading and are not sent to the
        ' procedure.
        For i = 0 To LVProjekti.CheckedItems.Count - 1
            projekti = projekti & LVProjekti.CheckedItems(i).SubItems(1).Text & ","
        Next
        projekti = projekti.Substring(0, projekti.Length - 1)

        For i = 0 To LVIzvori.CheckedItems.Count - 1
            izvori = izvori & LVIzvori.CheckedItems(i).Text & ","
        Next
        izvori = izvori.Substring(0, izvori.Length - 1)

        Select Case cboDirektni.SelectedIndex
            Case 0
                tipovikonta = "3"
            Case 1
                tipovikonta = "4"
            Case 2
                tipovikonta = "3,4"
        End Select

        ' The home-currency entry at index 0 is sent as "XXX" instead of its code. Any other
        ' choice sends the holder's ID, read through late binding.
        If cboValuta.SelectedIndex = 0 Then
            lValuta = "XXX"
        Else
            lValuta = cboValuta.SelectedItem.ID
        End If

        cmdText = "FMR_SOE"

        Dim command As SqlCommand = New SqlCommand(cmdText, AppGetDB())
        command.CommandType = CommandType.StoredProcedure

        param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The date text is converted to SmallDateTime only when the command runs, so unparseable
        ' text fails inside Fill.
        param.Value = txtOdDat.Text
        command.Parameters.Add(param)

        param = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = txtDoDat.Text
        command.Parameters.Add(param)

        param = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        param.Value = lValuta
        command.Parameters.Add(param)

        ' Each list parameter holds at most 4000 characters, which bounds how many IDs can be
        ' sent.
        param = New SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        param.Value = projid
        command.Parameters.Add(param)

        param = New SqlParameter("@NIZIZVORA", SqlDbType.NVarChar, 4000)
        param.Value = izvori
        command.Parameters.Add(param)

        param = New SqlParameter("@NIZTIPOVAKONTA", SqlDbType.NVarChar, 4000)
        param.Value = tipovikonta
        command.Parameters.Add(param)

        Dim adp As New SqlDataAdapter(command)
        ' The procedure's first result set lands in Tables(0), which the loop below and the report
        ' both read.
        adp.Fill(ds)
        adp.Dispose()

        ' The original UGOVORENO moves into BANKSHARE, and UGOVORENO becomes BANKSHARE divided by
        ' POTRAZUJE as a percentage. For example, 500 with POTRAZUJE 25 gives 500 / 0.25 = 2000.
        ' When POTRAZUJE is NULL or zero, the division is skipped and UGOVORENO stays equal to
        ' BANKSHARE.
        If rbSin.Checked = True Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ds.Tables(0).Rows(i)("BANKSHARE") = ds.Tables(0).Rows(i)("UGOVORENO")
                If Not IsDBNull(ds.Tables(0).Rows(i)("POTRAZUJE")) AndAlso ds.Tables(0).Rows(i)("POTRAZUJE") <> 0 Then
                    ds.Tables(0).Rows(i)("UGOVORENO") = ds.Tables(0).Rows(i)("BANKSHARE") / (ds.Tables(0).Rows(i)("POTRAZUJE") / 100)
                End If
            Next
        End If

        ' The report gets the date texts, the joined project names and the currency combo's
        ' display text, so the home currency appears with its angle brackets.
        modReports.OpenReport("FMR_SOE", ds, txtOdDat.Text, txtDoDat.Text, projekti, cboValuta.Text, "", "", "", "", "", "", "")

        ds.Dispose()
    End Sub

End Class
