' Builds two annual financial reports for the selected project and passes each to OpenReport as a
' DataSet holding one table. Report1_Total_DALDERIA runs several SQL queries that append rows to
' one DataTable: opening balance, income by source, expenditure by category and by component, and
' closing balance. It then fills each section's F2–F4 columns through helper calls, F5 with a
' budget figure, and F6 as F5 minus F3. Report2_Source defines its table by hand for the source
' picked in cboIzvor. It adds three financing rows, then expenditure rows by category whose
' budgets are spread again by each category's share of F3. Both read txtDoDat, cboProject and
' cboValuta.
Imports System.Data.SqlClient

Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every section is filled into the same dt. When a later query returns columns dt lacks
    ''' (IzvorID, F1, TrosakGrupaID, AktivnostID, UCESCE), the adapter adds them and earlier rows
    ''' hold DBNull there. Each fill-up loop therefore selects its own rows by the PODGRUPA text.
    ''' </summary>
    Private Sub Report1_Total_DALDERIA()
        Dim sqlT As String = ""
        Dim sqlC As SqlCommand
        Dim sqlDa As SqlDataAdapter
        Dim sqlP As SqlParameter
        Dim dst As New DataSet
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim i As Integer

        Dim sFiltered As String = "All Sources"
        Dim sIzvori As String = ""

        Dim dOD As Date
        Dim dDO As Date

        ' The period runs from 1 January of the year of txtDoDat to txtDoDat itself; for
        ' 2023-06-30 that is 2023-01-01 to 2023-06-30. CDate throws if the text is not a valid
        ' date.
        Dim yr1 As Integer = Year(CDate(txtDoDat.Text))
        dOD = CDate(yr1.ToString & "-" & "01-01")
        dDO = CDate(txtDoDat.Text)

        Dim sValutaID As String
        ' The first combo entry maps to the literal ID "XXX"; any other entry passes its ID. The
        ' value goes to VratiKursStvarno_fn as @ValutaID in both balance queries.
        If cboValuta.SelectedIndex = 0 Then
            sValutaID = "XXX"
        Else
            sValutaID = cboValuta.SelectedItem.ID
        End If

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'selektovani izvori
        If chk1.Checked Then
            ' With chk1 checked, this collects the distinct source IDs that have type-5
            ' transactions with nonzero POTRAZUJE on account types 3 or 4 within the period. It
            ' filters by DATDOK, while the balance queries below use DATNALOG.
            sqlT = "Select DISTINCT dbo.tblGkMaster.IzvorID "
            sqlT = sqlT & " FROM dbo.tblGkMaster INNER JOIN "
            sqlT = sqlT & " dbo.tblKonta On dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            sqlT = sqlT & " WHERE (dbo.tblKonta.KontoTypeID = 3 Or "
            sqlT = sqlT & " dbo.tblKonta.KontoTypeID = 4) And (dbo.tblGkMaster.TRANS = 5) And (dbo.tblGkMaster.POTRAZUJE <> 0) And (dbo.tblGkMaster.DATDOK BETWEEN  "
            sqlT = sqlT & " @OdDat And @DoDat) "
            sqlC = New SqlCommand(sqlT, AppGetDB)
            sqlC.CommandType = CommandType.Text

            sqlP = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            sqlP.Value = dOD
            sqlC.Parameters.Add(sqlP)
            sqlP = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            sqlP.Value = dDO
            sqlC.Parameters.Add(sqlP)
            Dim da As New SqlDataAdapter(sqlC)
            da.Fill(dt1)
            da.Dispose()
            sqlC.Dispose()

            ' Builds a comma list such as "4,7,9". It is placed directly into the IN clause below
            ' and passed to Get_Kategorije and Get_Komponente. With chk1 unchecked, sIzvori stays
            ' an empty string.
            For i = 0 To dt1.Rows.Count - 1
                If sIzvori = "" Then
                    sIzvori = dt1.Rows(i).Item("IzvorID")
                Else
                    sIzvori = sIzvori & "," & dt1.Rows(i).Item("IzvorID")
                End If
            Next

            ' No matching source in the period ends the report early; the cursor is reset first
            ' because the method leaves before the report opens.
            If sIzvori = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox("No Data")
                Exit Sub
            End If

        End If

        '-------------------------------------------------------------------------------------------------------------
        '------------------------------   1. FINANCING
        '-------------------------------------------------------------------------------------------------------------
        '---------------- 1.1, 
        sqlT = "SELECT 0 AS IzvorID, "
        ' Opening balance: the net DUGUJE minus POTRAZUJE per account is divided by the rate at
        ' @OdDat, giving one row per account. F2 and F3 carry the same value, and IzvorID 0 keeps
        ' these rows apart from source rows.
        sqlT = sqlT & " '1. FINANCING' AS GRUPA, '1.1. Opening Balance' AS PODGRUPA, "
        sqlT = sqlT & " tblKonta.Konto + N'-' + tblKonta.KontoEng AS DETALJ, "
        sqlT = sqlT & " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @OdDat)) AS F2, "
        sqlT = sqlT & " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @OdDat)) AS F3,  " & ControlChars.NewLine
        sqlT = sqlT & " 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 " & ControlChars.NewLine
        sqlT = sqlT & " FROM tblGkMaster INNER JOIN " & ControlChars.NewLine
        sqlT = sqlT & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & ControlChars.NewLine
        sqlT = sqlT & " WHERE tblGkMaster.ProjectID=@ProjectID "
        sqlT = sqlT & " AND (tblKonta.KontoTypeID IN (3, 4)) "

        ' The strict "<" leaves entries dated on the start day to the period. The closing balance
        ' uses "<=" on the end day, so together the two bounds cover every entry up to the end
        ' date.
        sqlT = sqlT & " AND (tblGkMaster.DATNALOG < @OdDat) " & ControlChars.NewLine
        sqlT = sqlT & " GROUP BY  tblKonta.Konto + N'-' + tblKonta.KontoEng " & ControlChars.NewLine

        sqlC = New SqlCommand(sqlT, AppGetDB)
        sqlC.CommandType = CommandType.Text
        ' Only the parameters this query references are added; @DoDat is not used here.
        sqlP = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        sqlP.Value = dOD
        sqlC.Parameters.Add(sqlP)
        sqlC.Parameters.AddWithValue("@ValutaID", sValutaID)
        sqlC.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlDa = New SqlDataAdapter(sqlC)
        ' This first fill creates dt's schema from the opening-balance columns.
        sqlDa.Fill(dt)
        sqlC.Dispose()


        '---------------- 1.2, ‘Income by Source'  
        sqlT = "Select IzvorID, '1. FINANCING' AS GRUPA, '1.2. Income By Source' AS PODGRUPA, IzvorNazivEng as DETALJ, N'' AS F1, "
        sqlT = sqlT & "0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6, 0.00 AS UCESCE "
        sqlT = sqlT & "FROM dbo.tblIzvori "
        sqlT = sqlT & "WHERE ProjectID=@ProjectID "
        If chk1.Checked Then
            sqlT = sqlT & " AND IzvorID IN (" & sIzvori & ") "
        End If

        sqlC = New SqlCommand(sqlT, AppGetDB)
        sqlC.CommandType = CommandType.Text
        sqlC.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlDa = New SqlDataAdapter(sqlC)
        sqlDa.Fill(dt)
        sqlC.Dispose()

        ' The loop scans all rows but changes only the income rows just added. F2–F4 come from
        ' Get_Izvori with column numbers 2–4 and flag False, and F5 from Get_IzvoriBudget. F6 is
        ' the budget left: F5 1000 and F3 750 give 250.
        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item("PODGRUPA") = "1.2. Income By Source" Then
                dt.Rows(i).Item("F2") = Get_Izvori(2, dt.Rows(i).Item("IzvorID"), False)
                dt.Rows(i).Item("F3") = Get_Izvori(3, dt.Rows(i).Item("IzvorID"), False)
                dt.Rows(i).Item("F4") = Get_Izvori(4, dt.Rows(i).Item("IzvorID"), False)
                dt.Rows(i).Item("F5") = Get_IzvoriBudget(dt.Rows(i).Item("IzvorID"))
                dt.Rows(i).Item("F6") = dt.Rows(i).Item("F5") - dt.Rows(i).Item("F3")
            End If
        Next


        '-------------------------------------------------------------------------------------------------------------
        '------------------------------   2.  PROJECT EXPENDITURE 
        '-------------------------------------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------------
        '---------------- 2.1, By Category
        sqlT = "SELECT TrosakGrupaID, '2. PROJECT EXPENDITURE' AS GRUPA, '2.1. By Category' AS PODGRUPA, TrosakGrupaEng as DETALJ, N'' AS F1, "
        sqlT = sqlT & "0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 "
        sqlT = sqlT & "FROM dbo.tblTroskoviGrupe "
        ' Categories stored with ProjectID -1 are included for every project in addition to the
        ' project's own.
        sqlT = sqlT & "WHERE ProjectID=@ProjectID OR ProjectID=-1 "

        sqlC = New SqlCommand(sqlT, AppGetDB)
        sqlC.CommandType = CommandType.Text
        sqlC.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlDa = New SqlDataAdapter(sqlC)
        sqlDa.Fill(dt)
        sqlC.Dispose()

        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item("PODGRUPA") = "2.1. By Category" Then
                ' -1 is passed where Report2_Source passes a single source ID, and the optional
                ' source list follows it. The budget comes from Get_KategorijeBudget with an empty
                ' second argument, so it does not depend on chk1.
                dt.Rows(i).Item("F2") = Get_Kategorije(2, dt.Rows(i).Item("TrosakGrupaID"), -1, sIzvori)
                dt.Rows(i).Item("F3") = Get_Kategorije(3, dt.Rows(i).Item("TrosakGrupaID"), -1, sIzvori)
                dt.Rows(i).Item("F4") = Get_Kategorije(4, dt.Rows(i).Item("TrosakGrupaID"), -1, sIzvori)
                dt.Rows(i).Item("F5") = Get_KategorijeBudget(dt.Rows(i).Item("TrosakGrupaID"), "")
                dt.Rows(i).Item("F6") = dt.Rows(i).Item("F5") - dt.Rows(i).Item("F3")
            End If
        Next

        '---------------- 2.2, By Component
        sqlT = "SELECT AktivnostID, '2. PROJECT EXPENDITURE' AS GRUPA, '2.2. By Component' AS PODGRUPA, AktivnostNazivEng as DETALJ, N'' AS F1, "
        sqlT = sqlT & "0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 "
        sqlT = sqlT & "FROM dbo.tblAktivnosti "
        sqlT = sqlT & "WHERE ProjectID=@ProjectID  "

        sqlC = New SqlCommand(sqlT, AppGetDB)
        sqlC.CommandType = CommandType.Text
        sqlC.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlDa = New SqlDataAdapter(sqlC)
        sqlDa.Fill(dt)
        sqlC.Dispose()

        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item("PODGRUPA") = "2.2. By Component" Then
                ' Component rows are keyed by AktivnostID. They are filtered by the same source
                ' list, and their budget comes from Get_KomponenteBudget per component.
                dt.Rows(i).Item("F2") = Get_Komponente(2, dt.Rows(i).Item("AktivnostID"), sIzvori)
                dt.Rows(i).Item("F3") = Get_Komponente(3, dt.Rows(i).Item("AktivnostID"), sIzvori)
                dt.Rows(i).Item("F4") = Get_Komponente(4, dt.Rows(i).Item("AktivnostID"), sIzvori)
                dt.Rows(i).Item("F5") = Get_KomponenteBudget(dt.Rows(i).Item("AktivnostID"))
                dt.Rows(i).Item("F6") = dt.Rows(i).Item("F5") - dt.Rows(i).Item("F3")
            End If
        Next


        '-------------------------------------------------------------------------------------------------------------
        '------------------------------   3. FINANCING (CC 11 Cash-in-Bank)
        '-------------------------------------------------------------------------------------------------------------
        '---------------- 3.1, 
        sqlT = "SELECT 0 AS IzvorID, "
        sqlT = sqlT & " '3. FINANCING' AS GRUPA, '3.1. Closing Balance' AS PODGRUPA, "
        sqlT = sqlT & " tblKonta.Konto + N'-' + tblKonta.KontoEng AS DETALJ, "
        ' Closing balance: entries up to and including @DoDat are converted at the rate of the end
        ' date. Like the opening balance, these rows are not restricted by sIzvori.
        sqlT = sqlT & " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @DoDat)) AS F2, "
        sqlT = sqlT & " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @DoDat)) AS F3,  " & ControlChars.NewLine
        sqlT = sqlT & " 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 " & ControlChars.NewLine
        sqlT = sqlT & " FROM tblGkMaster INNER JOIN " & ControlChars.NewLine
        sqlT = sqlT & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & ControlChars.NewLine
        sqlT = sqlT & " WHERE tblGkMaster.ProjectID=@ProjectID "
        sqlT = sqlT & " AND (tblKonta.KontoTypeID IN (3, 4)) "
        sqlT = sqlT & " AND (tblGkMaster.DATNALOG <= @DoDat) " & ControlChars.NewLine
        sqlT = sqlT & " GROUP BY  tblKonta.Konto + N'-' + tblKonta.KontoEng " & ControlChars.NewLine

        sqlC = New SqlCommand(sqlT, AppGetDB)
        sqlC.CommandType = CommandType.Text
        sqlP = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlP.Value = dDO
        sqlC.Parameters.Add(sqlP)
        sqlC.Parameters.AddWithValue("@ValutaID", sValutaID)
        sqlC.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlDa = New SqlDataAdapter(sqlC)
        sqlDa.Fill(dt)
        sqlC.Dispose()

        ' The single accumulated table becomes the report's data. OpenReport also receives the
        ' end-date text, the "All Sources" label, the project's Naziv2 and the currency text.
        dst.Tables.Add(dt)

        OpenReport("Annual1", dst, txtDoDat.Text, sFiltered, cboProject.SelectedItem.Naziv2, cboValuta.Text, "", "", "", "", "", "", "")

        ' Disposing happens after OpenReport returns, so the report must have consumed the data by
        ' then.
        dst.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the per-source report for cboIzvor's selection. Amount columns are declared as Double
    ''' up front so the arithmetic on F2–F6 works on numbers. The later category fill adds
    ''' TrosakGrupaID as a new column.
    ''' </summary>
    Private Sub Report2_Source()
        Dim sqlT As String = ""
        Dim sqlC As SqlCommand
        Dim sqlDa As SqlDataAdapter
        Dim dst As New DataSet
        Dim dt As New DataTable
        Dim i As Integer
        Dim sFiltered As String = cboIzvor.Text

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        dt.Columns.Add("ID", Type.GetType("System.Int32"))
        dt.Columns.Add("GRUPA", Type.GetType("System.String"))
        dt.Columns.Add("PODGRUPA", Type.GetType("System.String"))
        dt.Columns.Add("DETALJ", Type.GetType("System.String"))
        dt.Columns.Add("F1", Type.GetType("System.String"))
        dt.Columns.Add("F2", Type.GetType("System.Double"))
        dt.Columns.Add("F3", Type.GetType("System.Double"))
        dt.Columns.Add("F4", Type.GetType("System.Double"))
        dt.Columns.Add("F5", Type.GetType("System.Double"))
        dt.Columns.Add("F6", Type.GetType("System.Double"))
        dt.Columns.Add("UCESCE", Type.GetType("System.Double"))

        ' The three financing rows must be added in this order (deposit, direct payments,
        ' replenishments), because the adjustment below addresses them by index 0, 1 and 2. The
        ' first row uses Get_Izvori with flag True; the third uses flag False.
        Dim DR As DataRow = dt.NewRow
        DR.Item("ID") = cboIzvor.SelectedItem.ID
        DR.Item("GRUPA") = "FINANCING"
        DR.Item("PODGRUPA") = cboIzvor.Text
        DR.Item("DETALJ") = "Initital Deposit"
        DR.Item("F1") = ""
        DR.Item("F2") = Get_Izvori(2, cboIzvor.SelectedItem.ID, True)
        DR.Item("F3") = Get_Izvori(3, cboIzvor.SelectedItem.ID, True)
        DR.Item("F4") = Get_Izvori(4, cboIzvor.SelectedItem.ID, True)
        ' The deposit and direct-payment rows carry no budget, so their F6 is simply minus F3.
        DR.Item("F5") = 0
        DR.Item("F6") = DR.Item("F5") - DR.Item("F3")
        dt.Rows.Add(DR)

        DR = dt.NewRow
        DR.Item("ID") = cboIzvor.SelectedItem.ID
        DR.Item("GRUPA") = "FINANCING"
        DR.Item("PODGRUPA") = cboIzvor.Text
        DR.Item("DETALJ") = "Direct Paymants"
        DR.Item("F1") = ""
        DR.Item("F2") = Get_Kategorije_DC(2, cboIzvor.SelectedItem.ID)
        DR.Item("F3") = Get_Kategorije_DC(3, cboIzvor.SelectedItem.ID)
        DR.Item("F4") = Get_Kategorije_DC(4, cboIzvor.SelectedItem.ID)
        DR.Item("F5") = 0
        DR.Item("F6") = DR.Item("F5") - DR.Item("F3")
        dt.Rows.Add(DR)

        DR = dt.NewRow
        DR.Item("ID") = cboIzvor.SelectedItem.ID
        DR.Item("GRUPA") = "FINANCING"
        DR.Item("PODGRUPA") = cboIzvor.Text
        DR.Item("DETALJ") = "SOE replenishments"
        DR.Item("F1") = ""
        DR.Item("F2") = Get_Izvori(2, cboIzvor.SelectedItem.ID, False)
        DR.Item("F3") = Get_Izvori(3, cboIzvor.SelectedItem.ID, False)
        DR.Item("F4") = Get_Izvori(4, cboIzvor.SelectedItem.ID, False)
        DR.Item("F5") = Get_IzvoriBudget(cboIzvor.SelectedItem.ID)
        DR.Item("F6") = DR.Item("F5") - DR.Item("F3")
        dt.Rows.Add(DR)

        ' Row 2 becomes itself minus rows 1 and 0. With F3 values of 1000, 200 and 300, the new F3
        ' is 500. Because rows 0 and 1 have F5 = 0, F6 still equals F5 minus the new F3: (F5 −
        ' 1000) − (−200) − (−300) = F5 − 500.
        dt.Rows(2).Item("F2") = (((dt.Rows(2).Item("F2") - dt.Rows(1).Item("F2")) - dt.Rows(0).Item("F2")))
        dt.Rows(2).Item("F3") = (((dt.Rows(2).Item("F3") - dt.Rows(1).Item("F3")) - dt.Rows(0).Item("F3")))
        dt.Rows(2).Item("F4") = (((dt.Rows(2).Item("F4") - dt.Rows(1).Item("F4")) - dt.Rows(0).Item("F4")))
        dt.Rows(2).Item("F5") = (((dt.Rows(2).Item("F5") - dt.Rows(1).Item("F5")) - dt.Rows(0).Item("F5")))
        dt.Rows(2).Item("F6") = (((dt.Rows(2).Item("F6") - dt.Rows(1).Item("F6")) - dt.Rows(0).Item("F6")))


        '-------------------------------------------------------------------------------------------------------------
        '------------------------------   2.  PROJECT EXPENDITURE 
        '-------------------------------------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------------
        '---------------- 2.1, By Category ranije 2.3. 10.
        sqlT = "SELECT TrosakGrupaID, 'PROJECT EXPENDITURE' AS GRUPA, 'By Category' AS PODGRUPA, TrosakGrupaEng as DETALJ, N'' AS F1, "
        sqlT = sqlT & "0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 "
        sqlT = sqlT & "FROM dbo.tblTroskoviGrupe "
        sqlT = sqlT & "WHERE ProjectID=@ProjectID OR ProjectID=-1 " 'ranije 13

        sqlC = New SqlCommand(sqlT, AppGetDB)
        sqlC.CommandType = CommandType.Text
        sqlC.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlDa = New SqlDataAdapter(sqlC)
        sqlDa.Fill(dt)
        sqlC.Dispose()

        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item("PODGRUPA") = "By Category" Then
                dt.Rows(i).Item("F2") = Get_Kategorije(2, dt.Rows(i).Item("TrosakGrupaID"), cboIzvor.SelectedItem.ID, "")
                dt.Rows(i).Item("F3") = Get_Kategorije(3, dt.Rows(i).Item("TrosakGrupaID"), cboIzvor.SelectedItem.ID, "")
                dt.Rows(i).Item("F4") = Get_Kategorije(4, dt.Rows(i).Item("TrosakGrupaID"), cboIzvor.SelectedItem.ID, "")
                ' The budget is the category's budget for this one source, read through
                ' Get_KategorijeIzvorBudget. It is replaced by the redistribution further down.
                dt.Rows(i).Item("F5") = Get_KategorijeIzvorBudget(dt.Rows(i).Item("TrosakGrupaID"), cboIzvor.SelectedItem.ID)
                dt.Rows(i).Item("F6") = (dt.Rows(i).Item("F5") - dt.Rows(i).Item("F3"))
            End If
        Next

        ' ------- 10.1 UCESCE PO POSLEDNJOJ REPORTU------------
        Dim UkupnoAG As Double = 0
        Dim UkupnoBudget As Double = 0

        ' Totals only the category rows: actual F3 and the per-source budgets F5. The backward
        ' direction has no effect on the sums.
        For i = dt.Rows.Count - 1 To 0 Step -1
            If dt.Rows(i).Item("PODGRUPA") = "By Category" Then
                UkupnoAG = UkupnoAG + dt.Rows(i).Item("F3")
                UkupnoBudget = UkupnoBudget + dt.Rows(i).Item("F5")

            End If
        Next

        ' UCESCE is each category's share of total F3; for example 300 out of 1200 gives 0.25. A
        ' zero total sets every share to 0 and so avoids division by zero.
        For i = dt.Rows.Count - 1 To 0 Step -1
            If dt.Rows(i).Item("PODGRUPA") = "By Category" Then
                If UkupnoAG = 0 Then
                    dt.Rows(i).Item("UCESCE") = 0
                Else
                    dt.Rows(i).Item("UCESCE") = dt.Rows(i).Item("F3") / UkupnoAG
                End If
            End If
        Next

        ' Each budget is replaced by the total budget times the category's share, so budgets
        ' follow spending proportions. A total budget of 4000 at 0.25 gives 1000. When UkupnoAG is
        ' 0, every category budget becomes 0.
        For i = dt.Rows.Count - 1 To 0 Step -1
            If dt.Rows(i).Item("PODGRUPA") = "By Category" Then
                dt.Rows(i).Item("F5") = (UkupnoBudget * dt.Rows(i).Item("UCESCE"))
            End If
        Next


        ' F6 must be recomputed after the redistribution, because the F6 set in the first category
        ' loop used the old budget.
        For i = dt.Rows.Count - 1 To 0 Step -1
            If dt.Rows(i).Item("PODGRUPA") = "By Category" Then
                dt.Rows(i).Item("F6") = (dt.Rows(i).Item("F5") - dt.Rows(i).Item("F3"))
            End If
        Next


        dst.Tables.Add(dt)

        ' The report is opened as "Annual2", labelled with the source name from cboIzvor, and the
        ' DataSet is disposed once it returns.
        OpenReport("Annual2", dst, txtDoDat.Text, sFiltered, cboProject.SelectedItem.Naziv2, cboValuta.Text, "", "", "", "", "", "", "")

        dst.Dispose()

    End Sub


End Class
