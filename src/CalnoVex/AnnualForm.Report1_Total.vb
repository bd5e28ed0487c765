' Fills the annual-report form's selectors and builds the dataset for the "Annual1" report. When
' the project changes, the source combos and the account list are reloaded from tblIzvori and
' tblKonta for that project. The radio buttons enable only the inputs each report reads, and Print
' sends control to one report routine; the project text "READP" selects the _DALDERIA variants of
' the first two. Report1_Total puts source, category and component rows into one DataTable and
' fills amount columns F2 to F6 through helper lookups. When chk1 is set, it restricts the sources
' and rescales the budgets before handing the dataset to OpenReport.
Imports System.data.sqlclient

Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first entry is the company currency, shown in angle brackets. Each ValutaID returned by
    ''' GetValute follows it, using the code as both ID and text.
    ''' </summary>
    Private Sub PopulateCBOValuta()

        cboValuta.Items.Clear()

        Dim i As Short
        Dim dtValuta As New DataTable
        dtValuta = modPomocneFunkcije.GetValute

        Dim myValuta As New clsComboHolder
        myValuta.ID = MojaFirma.Currency
        myValuta.Naziv = "<" & MojaFirma.Currency & ">"

        Call cboValuta.Items.Add(myValuta)

        For i = 0 To dtValuta.Rows.Count - 1
            myValuta = New clsComboHolder
            myValuta.ID = dtValuta.Rows(i)("ValutaID")
            myValuta.Naziv = dtValuta.Rows(i)("ValutaID")
            Call cboValuta.Items.Add(myValuta)
        Next

        dtValuta.Dispose()

        ' Index 2 is the second currency returned by GetValute, not the bracketed company entry at
        ' index 0.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 2

    End Sub
    ''' <summary>
    ''' Needs cboProject to have a selected item whose ID is the project key. cboIzvor2 gets an ID 0
    ''' "&lt;ALL Sources&gt;" entry first and cboIzvor does not, so the same source sits one index
    ''' higher in cboIzvor2.
    ''' </summary>
    Private Sub PopulateCBOIzvor()
        cboIzvor.Items.Clear()
        cboIzvor2.Items.Clear()

        Dim myIzvor As clsComboHolder

        Dim sSQL As String = ""

        sSQL = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@ProjectID"

        Dim SqlCommand1 As New SqlCommand(sSQL, AppGetDB)
        SqlCommand1.CommandType = CommandType.Text
        SqlCommand1.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        Dim sqldr As SqlDataReader
        sqldr = SqlCommand1.ExecuteReader()
        ' Disposing the command leaves the already-open reader usable until it is closed below.
        SqlCommand1.Dispose()
        myIzvor = New clsComboHolder
        myIzvor.ID = 0
        myIzvor.Naziv2 = ""

        If CurrentUser.Language = "Engish" Then
            myIzvor.Naziv = "<ALL Sources>"
        Else
            myIzvor.Naziv = "<ALL Sources>"
        End If
        cboIzvor2.Items.Add(myIzvor)
        While sqldr.Read
            myIzvor = New clsComboHolder
            myIzvor.ID = sqldr.Item("IzvorID")
            ' Naziv2 carries the row's ProjectID rather than a name.
            myIzvor.Naziv2 = sqldr.Item("ProjectID")
            If CurrentUser.Language = "Engish" Then
                myIzvor.Naziv = NullToPrazno(sqldr.Item("IzvorNazivEng"))
            Else
                myIzvor.Naziv = NullToPrazno(sqldr.Item("IzvorNazivEng"))
            End If
            cboIzvor.Items.Add(myIzvor)
            ' The same holder instance is added to both combos.
            cboIzvor2.Items.Add(myIzvor)
        End While

        sqldr.Close()
        If cboIzvor.Items.Count > 0 Then cboIzvor.SelectedIndex = 0
        ' Index 0 always exists in cboIzvor2 because of the "<ALL Sources>" entry.
        cboIzvor2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists accounts with KontoTypeID above 2 that belong to the selected project or to the shared
    ''' ProjectID 0, ordered by code. The item text and first subitem are both the code, followed by
    ''' the name in the user's language and then the name in the other language.
    ''' </summary>
    Private Sub PopulateLVKonta()
        Cursor.Current = Cursors.WaitCursor


        Dim sSQL As String
        sSQL = "SELECT * FROM dbo.tblKonta WHERE KontoTypeID>2 AND (ProjectID=@ProjectID OR ProjectID=0) ORDER BY KONTO"
        Dim SqlCommand1 As New SqlCommand(sSQL, AppGetDB)
        SqlCommand1.CommandType = CommandType.Text
        SqlCommand1.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        Dim sqldr As SqlDataReader
        sqldr = SqlCommand1.ExecuteReader()
        SqlCommand1.Dispose()

        Dim itmX As ListViewItem
        LVKonta.Items.Clear()
        While sqldr.Read
            itmX = New ListViewItem
            itmX.Text = sqldr.Item("KONTO")
            itmX.SubItems.Add(NullToPrazno(sqldr.Item("KONTO")))
            If CurrentUser.Language = "English" Then
                itmX.SubItems.Add(NullToPrazno(sqldr.Item("KontoEng")))
            Else
                itmX.SubItems.Add(NullToPrazno(sqldr.Item("KontoLoc")))
            End If
            If CurrentUser.Language = "English" Then
                itmX.SubItems.Add(NullToPrazno(sqldr.Item("KontoLoc")))
            Else
                itmX.SubItems.Add(NullToPrazno(sqldr.Item("KontoEng")))
            End If

            itmX.Checked = False
            LVKonta.Items.Add(itmX)
        End While

        sqldr.Close()
        ' The first row is selected only when the query returned at least one account.
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items.Item(0).Selected = True
        End If
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call modPomocneFunkcije.Sviraj("IZLAZ")
        Me.Close()
    End Sub


    ''' <summary>
    ''' Exactly one report routine runs, chosen by the checked radio button; if none is checked,
    ''' nothing happens.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If rb1.Checked Then
            If Me.cboProject.Text = "READP" Then
                Call Report1_Total_DALDERIA()
            Else
                Call Report1_Total()
            End If
        ElseIf rb2.Checked Then
            If Me.cboProject.Text = "READP" Then
                Call Report2_Source_DALDERIA()
            Else
                Call Report2_Source()
            End If
        ElseIf rb3.Checked Then
            Call Report3_BalanceSheet()
        ElseIf rb4.Checked Then
            Call Report4_AccountStatement()
        End If

    End Sub


    ''' <summary>
    ''' Handles all four buttons, so it also fires for the button being unchecked. The result
    ''' depends only on which button ends up checked: rb1 needs no extra input, rb2 uses cboIzvor,
    ''' rb3 uses cboIzvor2 with its all-sources entry, and rb4 uses the account list.
    ''' </summary>
    Private Sub rbOVI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged, rb1.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged
        If rb1.Checked Then
            cboIzvor.Enabled = False
            cboIzvor2.Enabled = False
            LVKonta.Enabled = False
        ElseIf rb2.Checked Then
            cboIzvor.Enabled = True
            cboIzvor2.Enabled = False
            LVKonta.Enabled = False
        ElseIf rb3.Checked Then
            cboIzvor.Enabled = False
            cboIzvor2.Enabled = True
            LVKonta.Enabled = False
        ElseIf rb4.Checked Then
            cboIzvor.Enabled = False
            cboIzvor2.Enabled = False
            LVKonta.Enabled = True
            LVKonta.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Both lists are filtered by the selected project's ID, so they must be rebuilt after every
    ''' project change.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        Call PopulateCBOIzvor()
        Call PopulateLVKonta()

    End Sub

    ''' <summary>
    ''' The report table holds three kinds of rows, told apart by PODGRUPA: "By Source", "By
    ''' Category" and "By Component". Each gets F2 to F4 from a lookup with selector 2, 3 or 4, F5
    ''' from a budget lookup, and F6 = F5 - F3.
    ''' </summary>
    Private Sub Report1_Total()


        Dim sSQL As String = ""
        Dim cmb1 As SqlCommand
        Dim par1 As SqlParameter

        Dim MyDset As New DataSet
        Dim MyTable As New DataTable
        Dim dtSIFRE As New DataTable

        Dim i As Integer


        Dim red As String = ""

        Dim sviIzvori As String = ""

        ' The period start is the text "01-01-" plus the year of the end date, converted to Date.
        ' Because day and month are both 01, the culture's day/month order does not change the
        ' result.
        Dim dOD As Date = "01-01-" & Year(CDate(txtDoDat.Text))
        Dim dDO As Date = CDate(txtDoDat.Text)

        Cursor.Current = Cursors.WaitCursor

        ' With chk1 set, only sources are kept that have nonzero POTRAZUJE postings with TRANS = 5
        ' on accounts of type 3 or 4, dated from the period start to the end date.
        If chk1.Checked = True Then

            sSQL = "Select DISTINCT dbo.tblGkMaster.IzvorID "
            sSQL += " FROM dbo.tblGkMaster INNER JOIN "
            sSQL += " dbo.tblKonta On dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            sSQL += " WHERE (dbo.tblKonta.KontoTypeID = 3 Or "
            sSQL += " dbo.tblKonta.KontoTypeID = 4) And (dbo.tblGkMaster.TRANS = 5) And (dbo.tblGkMaster.POTRAZUJE <> 0) "
            sSQL += " And (dbo.tblGkMaster.DATDOK BETWEEN @OdDat And @DoDat) "

            cmb1 = New SqlCommand(sSQL, AppGetDB())
            cmb1.CommandType = CommandType.Text
            par1 = New SqlParameter("@OdDat", SqlDbType.SmallDateTime) : par1.Value = dOD : cmb1.Parameters.Add(par1)
            par1 = New SqlParameter("@DoDat", SqlDbType.SmallDateTime) : par1.Value = dDO : cmb1.Parameters.Add(par1)
            Dim sdaTEMP1 As New SqlDataAdapter(cmb1) : sdaTEMP1.Fill(dtSIFRE) : sdaTEMP1.Dispose() : cmb1.Dispose()

            ' Builds a comma list of source IDs, for example rows 4, 7 and 9 give "4,7,9". The
            ' list is pasted into the IN clause below and passed to the category and component
            ' lookups; it stays empty when chk1 is unchecked.
            For i = 0 To dtSIFRE.Rows.Count - 1
                If sviIzvori = "" Then
                    sviIzvori = dtSIFRE.Rows(i)("IzvorID")
                Else
                    sviIzvori += "," & dtSIFRE.Rows(i)("IzvorID")
                End If
            Next

            ' If no source qualifies, the routine stops before any report table is built.
            If sviIzvori = "" Then
                Cursor.Current = Cursors.Default
                MsgBox("No Data")
                Exit Sub
            End If

        End If


        ' Only the source query has a UCESCE column. The later Fill calls append their rows to the
        ' same table and add their own TrosakGrupaID and AktivnostID columns, so each row has
        ' nulls in the ID columns of the other kinds.
        sSQL = "Select IzvorID, 'FINANCING' AS GRUPA, 'By Source' AS PODGRUPA, IzvorNazivEng as DETALJ, N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6, 0.00 AS UCESCE " &
                "FROM dbo.tblIzvori " &
                "WHERE ProjectID=@ProjectID "
        If chk1.Checked = True Then
            sSQL += " AND IzvorID IN (" & sviIzvori & ") "
        End If


        cmb1 = New SqlCommand(sSQL, AppGetDB())
        cmb1.CommandType = CommandType.Text
        cmb1.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        Dim sdaPodaci As New SqlDataAdapter(cmb1)
        sdaPodaci.Fill(MyTable)
        cmb1.Dispose()

        For i = 0 To MyTable.Rows.Count - 1
            MyTable.Rows(i).Item("F2") = Get_Izvori(2, MyTable.Rows(i).Item("IzvorID"), False)
            MyTable.Rows(i).Item("F3") = Get_Izvori(3, MyTable.Rows(i).Item("IzvorID"), False)
            MyTable.Rows(i).Item("F4") = Get_Izvori(4, MyTable.Rows(i).Item("IzvorID"), False)
            MyTable.Rows(i).Item("F5") = Get_IzvoriBudget(MyTable.Rows(i).Item("IzvorID"))
            ' Example: F5 of 1000 and F3 of 400 give F6 of 600.
            MyTable.Rows(i).Item("F6") = MyTable.Rows(i).Item("F5") - MyTable.Rows(i).Item("F3")
        Next


        'Kategorije

        sSQL = "SELECT TrosakGrupaID, 'PROJECT EXPENDITURE' AS GRUPA, 'By Category' AS PODGRUPA, TrosakGrupaEng as DETALJ, N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 " &
               "FROM dbo.tblTroskoviGrupe " &
               "WHERE ProjectID=@ProjectID" &
               " OR ProjectID=-1 "

        cmb1 = New SqlCommand(sSQL, AppGetDB())
        cmb1.CommandType = CommandType.Text
        cmb1.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        Dim sdaPodaci1 As New SqlDataAdapter(cmb1)
        sdaPodaci1.Fill(MyTable)
        cmb1.Dispose()

        ' The loop walks every row, including the source rows added earlier, so the PODGRUPA test
        ' restricts the writes to the category rows.
        For i = 0 To MyTable.Rows.Count - 1
            If MyTable.Rows(i).Item("PODGRUPA") = "By Category" Then
                MyTable.Rows(i).Item("F2") = Get_Kategorije(2, MyTable.Rows(i).Item("TrosakGrupaID"), -1, sviIzvori)
                MyTable.Rows(i).Item("F3") = Get_Kategorije(3, MyTable.Rows(i).Item("TrosakGrupaID"), -1, sviIzvori)
                MyTable.Rows(i).Item("F4") = Get_Kategorije(4, MyTable.Rows(i).Item("TrosakGrupaID"), -1, sviIzvori)
                MyTable.Rows(i).Item("F5") = Get_KategorijeBudget(MyTable.Rows(i).Item("TrosakGrupaID"), "")
                MyTable.Rows(i).Item("F6") = MyTable.Rows(i).Item("F5") - MyTable.Rows(i).Item("F3")
            End If
        Next


        'Components

        sSQL = "SELECT AktivnostID, 'PROJECT EXPENDITURE' AS GRUPA, 'By Component' AS PODGRUPA, AktivnostNazivEng as DETALJ, N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 " &
               "FROM dbo.tblAktivnosti " &
               "WHERE ProjectID=@ProjectID  "

        cmb1 = New SqlCommand(sSQL, AppGetDB())
        cmb1.CommandType = CommandType.Text
        cmb1.Parameters.AddWithValue("@ProjectID", Me.cboProject.SelectedItem.ID)
        Dim sdaPodaci2 As New SqlDataAdapter(cmb1)
        sdaPodaci2.Fill(MyTable)
        cmb1.Dispose()

        For i = 0 To MyTable.Rows.Count - 1
            If MyTable.Rows(i).Item("PODGRUPA") = "By Component" Then
                MyTable.Rows(i).Item("F2") = Get_Komponente(2, MyTable.Rows(i).Item("AktivnostID"), sviIzvori)
                MyTable.Rows(i).Item("F3") = Get_Komponente(3, MyTable.Rows(i).Item("AktivnostID"), sviIzvori)
                MyTable.Rows(i).Item("F4") = Get_Komponente(4, MyTable.Rows(i).Item("AktivnostID"), sviIzvori)
                MyTable.Rows(i).Item("F5") = Get_KomponenteBudget(MyTable.Rows(i).Item("AktivnostID"))
                MyTable.Rows(i).Item("F6") = MyTable.Rows(i).Item("F5") - MyTable.Rows(i).Item("F3")
            End If
        Next

        ' totalIzv is summed once and used for both the category pass and the component pass.
        Dim totalCat As Double = 0.0
        Dim totalIzv As Double = 0.0

        ' Each category's budget becomes its share of the category budget total, multiplied by the
        ' total source budget. Example: category budgets of 300 and 100 with a source total of 200
        ' give shares 0.75 and 0.25 and new F5 values of 150 and 50. F6 is then recomputed against
        ' the unchanged F3.
        If chk1.Checked = True Then

            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Source" Then
                    totalIzv += MyTable.Rows(i).Item("F5")
                End If
            Next

            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Category" Then
                    totalCat += MyTable.Rows(i).Item("F5")
                End If
            Next

            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Category" Then
                    ' A zero total gives every row a share of 0, which avoids dividing by zero and
                    ' makes the rescaled F5 equal to 0.
                    If totalCat = 0.0 Then
                        MyTable.Rows(i).Item("UCESCE") = 0
                    Else
                        MyTable.Rows(i).Item("UCESCE") = MyTable.Rows(i).Item("F5") / totalCat
                    End If
                End If
            Next

            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Category" Then
                    MyTable.Rows(i).Item("F5") = MyTable.Rows(i).Item("UCESCE") * totalIzv
                End If
            Next
            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Category" Then
                    MyTable.Rows(i).Item("F6") = MyTable.Rows(i).Item("F5") - MyTable.Rows(i).Item("F3")
                End If
            Next

            'komp
            totalCat = 0
            ' The component pass repeats the category steps, with totalCat reset to sum component
            ' budgets.
            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Component" Then
                    totalCat += MyTable.Rows(i).Item("F5")
                End If
            Next

            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Component" Then
                    If totalCat = 0.0 Then
                        MyTable.Rows(i).Item("UCESCE") = 0
                    Else
                        MyTable.Rows(i).Item("UCESCE") = MyTable.Rows(i).Item("F5") / totalCat
                    End If
                End If
            Next

            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Component" Then
                    MyTable.Rows(i).Item("F5") = MyTable.Rows(i).Item("UCESCE") * totalIzv
                End If
            Next
            For i = MyTable.Rows.Count - 1 To 0 Step -1
                If MyTable.Rows(i).Item("PODGRUPA") = "By Component" Then
                    MyTable.Rows(i).Item("F6") = MyTable.Rows(i).Item("F5") - MyTable.Rows(i).Item("F3")
                End If
            Next

        End If


        'red

        If chk1.Checked = True Then
            ' With chk1 set, the report label lists the names of the qualifying sources, in query
            ' order and joined by ", ". Sources not present in cboIzvor are left out.
            For i = 0 To dtSIFRE.Rows.Count - 1
                For j As Integer = 0 To Me.cboIzvor.Items.Count - 1
                    If dtSIFRE.Rows(i).Item("IzvorID") = Me.cboIzvor.Items(j).ID Then
                        If red = "" Then
                            red = Me.cboIzvor.Items(j).Naziv
                        Else
                            red += ", " & Me.cboIzvor.Items(j).Naziv
                        End If
                    End If
                Next
            Next
            dtSIFRE.Dispose()
        Else
            ' Without chk1, every cboIzvor name is joined with a comma and no space.
            For i = 0 To Me.cboIzvor.Items.Count - 1
                If red = "" Then
                    red = Me.cboIzvor.Items(i).Naziv
                Else
                    red += "," & Me.cboIzvor.Items(i).Naziv
                End If
            Next
        End If

        ' The filled table becomes the only table in the dataset passed to the report.
        MyDset.Tables.Add(MyTable)

        ' The report receives the end date as typed, the source label, the project's Naziv2, and
        ' the currency text shown in cboValuta.
        OpenReport("Annual1", MyDset, Me.txtDoDat.Text, red, cboProject.SelectedItem.Naziv2, cboValuta.Text, "", "", "", "", "", "", "")

        MyDset.Dispose()


    End Sub




End Class
