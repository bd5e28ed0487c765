''' <summary>
''' Builds a project report comparing budgeted amounts with ledger amounts up to a chosen date,
''' shown in two chosen currencies. On load it sets captions from resources, fills the currency and
''' project combo boxes and defaults the date to today. Printing fills the first table of a DataSet
''' with rows built from several queries. Group 1 lists financing sources with their share of the
''' total budget, and group 2 lists cost categories. Each category is then split once per source by
''' that share, and every row gets a remainder R = P − U before the DataSet goes to OpenReport.
''' </summary>
Public Class RSFormUpitna1

    ''' <summary>
    ''' Captions and combo contents are set before the date default, so the form is complete before
    ''' any print click. The default date is the short-date text that Printaj later parses with
    ''' Year() and passes as a date parameter.
    ''' </summary>
    Private Sub RSFormUpitna1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBOValute()
        PopulateCBOProject()

        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub

    Private Sub Resursi()
        ' With CancelButton set, pressing Escape triggers cmdExit_Click, which plays the exit
        ' sound and closes the form, as a click on the button does.
        Me.CancelButton = cmdExit

        Me.Text = LoadRes(755, -1)

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblProject.Text = LoadRes(53, -1) & ":"
        lblDatum.Text = LoadRes(203, -1) & ":"
        lblValuta1.Text = LoadRes(240, -1) & " 1:"
        lblValuta2.Text = LoadRes(240, -1) & " 2:"
    End Sub

    ''' <summary>
    ''' Both currency combos receive the same list with the same order, so index 0 means the company
    ''' currency in either one. Printaj relies on that index to decide whether amounts need
    ''' conversion.
    ''' </summary>
    Private Sub PopulateCBOValute()
        cboValuta1.Items.Clear()
        cboValuta2.Items.Clear()

        Dim i_1 As Short
        Dim DT As New DataTable
        DT = GetValute()
        Dim CX As New clsComboHolder

        ' The company-currency entry carries the fixed ID "XXX" and shows MojaFirma.Currency. When
        ' it is selected, budget amounts are used as stored, but the ledger queries still receive
        ' "XXX" as @Valuta1 or @Valuta2.
        CX.ID = "XXX"
        CX.Naziv = MojaFirma.Currency

        cboValuta1.Items.Add(CX)
        cboValuta2.Items.Add(CX)

        For i_1 = 0 To DT.Rows.Count - 1
            ' Each currency gets a fresh holder that is shared by both combos. ValutaID serves as
            ' both the key passed to GetKursFirst and the text shown.
            CX = New clsComboHolder
            CX.ID = DT.Rows(i_1)("ValutaID")
            CX.Naziv = DT.Rows(i_1)("ValutaID")
            cboValuta1.Items.Add(CX)
            cboValuta2.Items.Add(CX)
        Next

        DT.Dispose()

        If cboValuta1.Items.Count > 0 Then
            cboValuta1.SelectedIndex = 0
        End If

        If cboValuta2.Items.Count > 0 Then
            cboValuta2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Lists only the projects that the stored procedure ProjectsFilter returns for the current
    ''' gUserID. The first project is preselected, so Printaj can run without further input whenever
    ''' the list is non-empty.
    ''' </summary>
    Private Sub PopulateCBOProject()

        cboProject.Items.Clear()

        Dim Cmd As SqlClient.SqlCommand
        Dim CX As clsComboHolder
        Dim P As SqlClient.SqlParameter

        Cmd = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        Cmd.CommandType = CommandType.StoredProcedure

        P = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        P.Value = gUserID
        Cmd.Parameters.Add(P)

        Dim DR As SqlClient.SqlDataReader
        DR = Cmd.ExecuteReader
        ' Disposing the command does not end the open reader, so the loop below still reads all
        ' rows.
        Cmd.Dispose()

        Do While DR.Read
            CX = New clsComboHolder
            CX.ID = DR("ProjectID")
            CX.Naziv = NullToPrazno(DR("ProjectShortName"))
            cboProject.Items.Add(CX)
        Loop
        ' The reader is closed before the method returns because an open reader blocks other
        ' commands on the same connection unless multiple active result sets are enabled.
        DR.Close()

        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Printaj()

    End Sub

    ''' <summary>
    ''' Does nothing when no project text is present. Otherwise the order matters: group 1 shares
    ''' must exist before group 2 rows are split, and U values must be filled before the remainders
    ''' are computed.
    ''' </summary>
    Private Sub Printaj()
        Dim strSQL As String = ""
        Dim Cmd As SqlClient.SqlCommand
        Dim P As SqlClient.SqlParameter
        Dim i As Integer = 0
        Dim j As Integer = 0

        Dim DS As New DataSet
        Dim DR2 As DataRow

        Dim UkupnoP1 As Double = 0
        Dim Brojac As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        ' An empty date falls back to today. Any other text must convert to a date in the current
        ' culture, because Year() and the SmallDateTime parameters both convert it.
        If txtDatum.Text = "" Then
            txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        If cboProject.Text <> "" Then

            strSQL = "RSReport1"
            Cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            Cmd.CommandType = CommandType.StoredProcedure
            Dim DA1 As New SqlClient.SqlDataAdapter(Cmd)
            ' The stored procedure RSReport1 is used here to supply DS.Tables(0). Every NewRow
            ' below relies on that table having the columns GRUPA, POMOCNA, DETALJI, P1, P2, U1,
            ' U2, R1, R2 and DUMMY.
            DA1.Fill(DS)
            Cmd.Dispose()

            'PRVA GRUPA, struktura finansiranja

            strSQL = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, SUM(dbo.tblBudget.Q1 + dbo.tblBudget.Q2 + dbo.tblBudget.Q3 + dbo.tblBudget.Q4) AS IZNOS "
            strSQL = strSQL & "FROM dbo.tblBudget INNER JOIN "
            strSQL = strSQL & "dbo.tblIzvori ON dbo.tblBudget.Konto = dbo.tblIzvori.IzvorID "
            strSQL = strSQL & "WHERE dbo.tblBudget.ProjectID=@ProjectID AND dbo.tblBudget.Godina<=@Godina "
            strSQL = strSQL & "GROUP BY dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc "
            ' This group 1 query totals Q1 through Q4 per financing source for every budget year
            ' up to the report year. For example, a report date in year Y includes rows with
            ' Godina Y, Y−1 and earlier.
            Cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            Cmd.CommandType = CommandType.Text

            P = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            P.Value = cboProject.SelectedItem.ID
            Cmd.Parameters.Add(P)

            P = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
            P.Value = Year(txtDatum.Text)
            Cmd.Parameters.Add(P)


            Dim DT As New DataTable
            Dim DA3 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(Cmd)
            DA3.Fill(DT)
            Cmd.Dispose()

            For i = 0 To DT.Rows.Count - 1
                DR2 = DS.Tables(0).NewRow()
                DR2("GRUPA") = "1. STRUKTURA FINANSIRANJA"
                DR2("POMOCNA") = DT.Rows(i)("IzvorID")
                DR2("DETALJI") = DT.Rows(i)("IzvorNazivLoc")


                ' Index 0 is the company currency, so the stored amount is used directly. Any
                ' other entry converts the amount through GetKursFirst with that currency's ID. P1
                ' and P2 are decided independently.
                If cboValuta1.SelectedIndex = 0 Then
                    DR2("P1") = DT.Rows(i)("IZNOS")
                Else
                    DR2("P1") = GetKursFirst(cboValuta1.SelectedItem.ID, DT.Rows(i)("IZNOS"))
                End If
                If cboValuta2.SelectedIndex = 0 Then
                    DR2("P2") = DT.Rows(i)("IZNOS")
                Else
                    DR2("P2") = GetKursFirst(cboValuta2.SelectedItem.ID, DT.Rows(i)("IZNOS"))
                End If

                DR2("U1") = 0

                DR2("U2") = 0

                DR2("R1") = 0
                DR2("R2") = 0

                ' DUMMY temporarily holds 0 because the share cannot be known until all sources
                ' are totalled.
                DR2("DUMMY") = 0
                ' Shares are computed from the P1 totals only. The second currency does not affect
                ' the split.
                UkupnoP1 += DR2("P1")

                DS.Tables(0).Rows.Add(DR2)
            Next
            DT.Dispose()

            ' When the total is zero this block is skipped to avoid dividing by zero. Every DUMMY
            ' then stays 0, and all later split rows come out as zero. Example: P1 values of 600
            ' and 400 give a total of 1000, so the shares are 0.6 and 0.4, and the names gain "
            ' (60.00%)" and " (40.00%)".
            If UkupnoP1 <> 0 Then
                For i = 0 To DS.Tables(0).Rows.Count - 1
                    DS.Tables(0).Rows(i)("DUMMY") = DS.Tables(0).Rows(i)("P1") / UkupnoP1
                    DS.Tables(0).Rows(i)("DETALJI") = DS.Tables(0).Rows(i)("DETALJI") & " (" & FormatNumber(DS.Tables(0).Rows(i)("DUMMY") * 100, 2) & "%)"
                Next
            End If

            ' Ledger amounts per source are summed from POTRAZUJE. Each line is converted by
            ' VratiKurs_fn for each selected currency at its document date, DATDOK. Only lines
            ' with TRANS 5 or 55, account type 3 or 4, the selected project and a document date no
            ' later than the report date are included.
            strSQL = "SELECT     dbo.tblGkMaster.IzvorID, SUM(dbo.VratiKurs_fn(@Valuta1, dbo.tblGkMaster.DATDOK,dbo.tblGkMaster.POTRAZUJE)) AS IZNOS1, SUM(dbo.VratiKurs_fn(@Valuta2, dbo.tblGkMaster.DATDOK,dbo.tblGkMaster.POTRAZUJE)) AS IZNOS2 "
            strSQL = strSQL & "FROM         dbo.tblGkMaster INNER JOIN "
            strSQL = strSQL & "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            strSQL = strSQL & "WHERE     (dbo.tblGkMaster.TRANS = 5 OR "
            strSQL = strSQL & "                      dbo.tblGkMaster.TRANS = 55) AND (dbo.tblKonta.KontoTypeID = 3 OR "
            strSQL = strSQL & "                      dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.DATDOK <= " & "@Datum" & ") AND (dbo.tblGkMaster.ProjectID = " & "@ProjectID" & ") "
            strSQL = strSQL & "GROUP BY dbo.tblGkMaster.IzvorID "

            Cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            Cmd.CommandType = CommandType.Text

            P = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
            P.Value = txtDatum.Text
            Cmd.Parameters.Add(P)


            P = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            P.Value = cboProject.SelectedItem.ID
            Cmd.Parameters.Add(P)

            P = New SqlClient.SqlParameter("@Valuta1", SqlDbType.NVarChar, 4)
            P.Value = cboValuta1.SelectedItem.ID
            Cmd.Parameters.Add(P)

            P = New SqlClient.SqlParameter("@Valuta2", SqlDbType.NVarChar, 4)
            P.Value = cboValuta2.SelectedItem.ID
            Cmd.Parameters.Add(P)

            DT = New DataTable
            Dim DA As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(Cmd)
            DA.Fill(DT)
            Cmd.Dispose()

            ' Budget rows are matched to ledger totals by source ID. A source with no ledger lines
            ' keeps U1 and U2 at 0, and ledger sources without a budget row do not appear.
            For i = 0 To DS.Tables(0).Rows.Count - 1
                For j = 0 To DT.Rows.Count - 1
                    If DS.Tables(0).Rows(i)("POMOCNA") = DT.Rows(j)("IzvorID") Then

                        DS.Tables(0).Rows(i)("U1") = DT.Rows(j)("IZNOS1")
                        DS.Tables(0).Rows(i)("U2") = DT.Rows(j)("IZNOS2")

                    End If
                Next

            Next

            DT.Dispose()



            'DRUGA GRUPA, prjektne kategorije

            strSQL = " SELECT     dbo.tblBudgetKategorije.KategorijaID, dbo.tblTroskoviGrupe.TrosakGrupaLoc, " & vbCrLf
            strSQL = strSQL & "                      SUM(dbo.tblBudgetKategorije.Q1 + dbo.tblBudgetKategorije.Q2 + dbo.tblBudgetKategorije.Q3 + dbo.tblBudgetKategorije.Q4) AS IZNOS " & vbCrLf
            strSQL = strSQL & "FROM         dbo.tblBudgetKategorije INNER JOIN " & vbCrLf
            strSQL = strSQL & "                      dbo.tblTroskoviGrupe ON dbo.tblBudgetKategorije.KategorijaID = dbo.tblTroskoviGrupe.TrosakGrupaID " & vbCrLf
            strSQL = strSQL & "WHERE     (dbo.tblBudgetKategorije.ProjectID=@ProjectID) AND (dbo.tblBudgetKategorije.Godina <= @Godina) " & vbCrLf
            strSQL = strSQL & "GROUP BY dbo.tblBudgetKategorije.KategorijaID, dbo.tblTroskoviGrupe.TrosakGrupaLoc " & vbCrLf


            ' The group 2 query computes budget totals per cost category from tblBudgetKategorije,
            ' using the same project and cumulative-year rule as group 1.
            Cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            Cmd.CommandType = CommandType.Text

            P = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            P.Value = cboProject.SelectedItem.ID
            Cmd.Parameters.Add(P)

            P = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
            P.Value = Year(txtDatum.Text)
            Cmd.Parameters.Add(P)


            DT = New DataTable
            Dim DA2 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(Cmd)
            DA2.Fill(DT)
            Cmd.Dispose()

            For i = 0 To DT.Rows.Count - 1
                DR2 = DS.Tables(0).NewRow()
                DR2("GRUPA") = "2. PROJEKTNE KATEGORIJE UKUPNO"
                DR2("POMOCNA") = DT.Rows(i)("KategorijaID")
                DR2("DETALJI") = DT.Rows(i)("TrosakGrupaLoc")
                If cboValuta1.SelectedIndex = 0 Then
                    DR2("P1") = DT.Rows(i)("IZNOS")
                Else
                    DR2("P1") = GetKursFirst(cboValuta1.SelectedItem.ID, DT.Rows(i)("IZNOS"))
                End If
                If cboValuta2.SelectedIndex = 0 Then
                    DR2("P2") = DT.Rows(i)("IZNOS")
                Else
                    DR2("P2") = GetKursFirst(cboValuta2.SelectedItem.ID, DT.Rows(i)("IZNOS"))

                End If

                DR2("U1") = 0

                DR2("U2") = 0

                DR2("R1") = 0
                DR2("R2") = 0



                DS.Tables(0).Rows.Add(DR2)
            Next
            DT.Dispose()

            'TREBAMO IZRACUNATI KOLONU U1 i U2
            strSQL = "SELECT     dbo.tblTroskovi.TrosakGrupaID, SUM(dbo.VratiKurs_fn(@Valuta1, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS IZNOS1, " & vbCrLf
            strSQL = strSQL & "                      SUM(dbo.VratiKurs_fn(@Valuta2, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS IZNOS2 " & vbCrLf
            strSQL = strSQL & "FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
            strSQL = strSQL & "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
            strSQL = strSQL & "                      dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID " & vbCrLf
            strSQL = strSQL & "WHERE     (dbo.tblGkMaster.TRANS = 5 OR " & vbCrLf
            strSQL = strSQL & "                      dbo.tblGkMaster.TRANS = 55) AND (dbo.tblKonta.KontoTypeID = 3 OR " & vbCrLf
            strSQL = strSQL & "                      dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.DATDOK <= " & "@Datum" & ") AND (dbo.tblGkMaster.ProjectID = " & "@ProjectID" & ") " & vbCrLf
            strSQL = strSQL & "GROUP BY dbo.tblTroskovi.TrosakGrupaID " & vbCrLf

            ' Ledger totals per cost category use the same filters as the source query. Each
            ' ledger line reaches its category through tblTroskovi by TrosakID.
            Cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            Cmd.CommandType = CommandType.Text

            P = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
            P.Value = txtDatum.Text
            Cmd.Parameters.Add(P)


            P = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            P.Value = cboProject.SelectedItem.ID
            Cmd.Parameters.Add(P)

            P = New SqlClient.SqlParameter("@Valuta1", SqlDbType.NVarChar, 4)
            P.Value = cboValuta1.SelectedItem.ID
            Cmd.Parameters.Add(P)

            P = New SqlClient.SqlParameter("@Valuta2", SqlDbType.NVarChar, 4)
            P.Value = cboValuta2.SelectedItem.ID
            Cmd.Parameters.Add(P)

            DT = New DataTable
            Dim DA4 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(Cmd)
            DA4.Fill(DT)
            Cmd.Dispose()

            For i = 0 To DS.Tables(0).Rows.Count - 1
                For j = 0 To DT.Rows.Count - 1
                    ' The GRUPA test is required because group 1 rows also use POMOCNA, for source
                    ' IDs. Without it, a source whose ID equals a category ID would receive
                    ' category totals.
                    If DS.Tables(0).Rows(i)("POMOCNA") = DT.Rows(j)("TrosakGrupaID") And DS.Tables(0).Rows(i)("GRUPA") = "2. PROJEKTNE KATEGORIJE UKUPNO" Then

                        DS.Tables(0).Rows(i)("U1") = DT.Rows(j)("IZNOS1")
                        DS.Tables(0).Rows(i)("U2") = DT.Rows(j)("IZNOS2")

                    End If
                Next
            Next

            DT.Dispose()

            ' A For limit is evaluated once, so rows appended here are not revisited by the outer
            ' loop. The inner loop does see appended rows, but they fail the GRUPA test. Example:
            ' two sources at 0.6 and 0.4 with three categories add six rows. A category with P1
            ' 1000 becomes 600 under "2.1 Projektne kategorije (…)" and 400 under "2.2".
            For i = 0 To DS.Tables(0).Rows.Count - 1
                If DS.Tables(0).Rows(i)("GRUPA") = "1. STRUKTURA FINANSIRANJA" Then
                    Brojac += 1

                    For j = 0 To DS.Tables(0).Rows.Count - 1
                        If DS.Tables(0).Rows(j)("GRUPA") = "2. PROJEKTNE KATEGORIJE UKUPNO" Then

                            DR2 = DS.Tables(0).NewRow()
                            ' The group title reuses the source's DETALJI, which already ends with
                            ' its percentage.
                            DR2("GRUPA") = "2." & Brojac & " Projektne kategorije (" & DS.Tables(0).Rows(i)("DETALJI") & ")"
                            DR2("POMOCNA") = DS.Tables(0).Rows(j)("POMOCNA")
                            DR2("DETALJI") = DS.Tables(0).Rows(j)("DETALJI")
                            DR2("P1") = DS.Tables(0).Rows(j)("P1") * DS.Tables(0).Rows(i)("DUMMY")
                            DR2("P2") = DS.Tables(0).Rows(j)("P2") * DS.Tables(0).Rows(i)("DUMMY")
                            DR2("U1") = DS.Tables(0).Rows(j)("U1") * DS.Tables(0).Rows(i)("DUMMY")
                            DR2("U2") = DS.Tables(0).Rows(j)("U2") * DS.Tables(0).Rows(i)("DUMMY")
                            DR2("R1") = 0
                            DR2("R2") = 0
                            DS.Tables(0).Rows.Add(DR2)

                        End If
                    Next

                End If

            Next


            ' The remainder is computed last, so it covers every row, including the split rows.
            ' Because the split is a plain multiplication, each split remainder equals the share
            ' times the category remainder.
            For i = 0 To DS.Tables(0).Rows.Count - 1
                DS.Tables(0).Rows(i)("R1") = DS.Tables(0).Rows(i)("P1") - DS.Tables(0).Rows(i)("U1")
                DS.Tables(0).Rows(i)("R2") = DS.Tables(0).Rows(i)("P2") - DS.Tables(0).Rows(i)("U2")
            Next

            ' The report receives the filled DataSet together with the project text, date text,
            ' both currency texts and the project ID. The remaining string arguments are passed
            ' empty.
            OpenReport("RSReport1", DS, cboProject.Text, txtDatum.Text,
                                      cboValuta1.Text, cboValuta2.Text, cboProject.SelectedItem.ID,
                                             "", "", "", "", "", "")

            DS.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Returns the DUMMY share of the group 1 row whose POMOCNA equals Izvor. It returns 0 when no
    ''' such row exists or before shares are computed. The return type is unspecified, so the Double
    ''' comes back as Object.
    ''' </summary>
    Private Function NadjiPosto(ByVal Izvor As Integer, ByVal DS As DataSet)
        Dim i As Integer = 0
        Dim Uk As Double = 0

        For i = 0 To DS.Tables(0).Rows.Count - 1
            If DS.Tables(0).Rows(i)("GRUPA") = "1. STRUKTURA FINANSIRANJA" Then
                If DS.Tables(0).Rows(i)("POMOCNA") = Izvor Then
                    Uk = DS.Tables(0).Rows(i)("DUMMY")
                    Exit For
                End If
            End If
        Next
        Return Uk
    End Function
End Class
