' Builds the data for the "Annual2" report for one project and one source. Four SQL queries run in
' a fixed order (opening balance, income by source, expenditure by category, closing balance), and
' each one appends its rows to the single table RDTable. Later loops find rows by their PODGRUPA
' text, so those strings must match the SQL literals exactly. Helper calls and in-memory sums fill
' the F2–F6 and UCESCE columns. The finished table is wrapped in a DataSet and handed to
' OpenReport.
Imports System.Data.SqlClient
Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

    Private Sub Report2_Source_DALDERIA()
        Dim strSQL As String = ""
        Dim SQLComm As SqlCommand
        Dim pParam As SqlParameter
        Dim RDSource As New DataSet
        Dim RDTable As New DataTable
        Dim i As Integer = 0
        ' Captured as display text and passed to OpenReport as a caption; the queries use
        ' cboIzvor.SelectedItem.ID instead.
        Dim Izvor As String = cboIzvor.Text

        Cursor.Current = Cursors.WaitCursor

        Dim ValutaID As String

        ' The first currency entry maps to the literal "XXX" rather than an item ID; that value
        ' goes as @ValutaID to dbo.VratiKursStvarno_fn, which divides every balance amount.
        If cboValuta.SelectedIndex = 0 Then
            ValutaID = "XXX"
        Else
            ValutaID = cboValuta.SelectedItem.ID
        End If

        ' DatumOd is 1 January of the year typed in txtDoDat, so any date in year Y gives the
        ' start of Y; CDate throws if the text cannot be parsed as a date.
        Dim DatumOd As Date = CDate(Year(CDate(txtDoDat.Text)).ToString + "-01-01")
        Dim DatumDo As Date = CDate(txtDoDat.Text)

        'OPENING BALANCE
        strSQL = "SELECT tblGkMaster.IzvorID AS ID, "
        strSQL = strSQL + " '1. FINANCING' AS GRUPA, '1.1. Opening Balance' AS PODGRUPA, "
        strSQL = strSQL + " tblKonta.Konto + N'-' + tblKonta.KontoEng AS DETALJ, "
        strSQL = strSQL + " '' AS F1, "
        ' F2 and F3 carry the same converted sum, using the rate at @OdDat.
        strSQL = strSQL + " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @OdDat)) AS F2, "
        strSQL = strSQL + " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @OdDat)) AS F3,  " & vbCrLf
        strSQL = strSQL + " 0.00 AS F4, 0.00 AS F5, 0.00 AS F6, 0.00 AS UCESCE " & vbCrLf
        strSQL = strSQL + " FROM tblGkMaster INNER JOIN " & vbCrLf
        strSQL = strSQL + " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & vbCrLf
        strSQL = strSQL + " WHERE tblGkMaster.ProjectID=@ProjectID "
        strSQL = strSQL + " AND (tblKonta.KontoTypeID IN (3, 4)) "
        ' Strictly before @OdDat, so postings dated 1 January fall outside the opening balance.
        strSQL = strSQL + " AND (tblGkMaster.DATNALOG < @OdDat) " & vbCrLf
        strSQL = strSQL + " AND IzvorID =@IzvorID "
        strSQL = strSQL + " GROUP BY tblGkMaster.IzvorID, tblKonta.Konto + N'-' + tblKonta.KontoEng " & vbCrLf

        SQLComm = New SqlCommand(strSQL, AppGetDB)

        SQLComm.CommandType = CommandType.Text

        pParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        pParam.Value = DatumOd
        SQLComm.Parameters.Add(pParam)
        SQLComm.Parameters.AddWithValue("@ValutaID", ValutaID)
        SQLComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        SQLComm.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)

        Dim objDataAdapter As New SqlDataAdapter(SQLComm)

        ' The first Fill creates the table schema from this query, with column ID rather than
        ' IzvorID. Later fills add any new columns such as IzvorID and TrosakGrupaID, and leave
        ' cells that a query does not return as DBNull.
        objDataAdapter.Fill(RDTable)
        SQLComm.Dispose()

        'INCOME BY SOURCE
        strSQL = "Select IzvorID, '1. FINANCING' AS GRUPA, '1.2. Income By Source' AS PODGRUPA, IzvorNazivEng as DETALJ, N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6, 0.00 AS UCESCE FROM dbo.tblIzvori WHERE ProjectID=@ProjectID "
        strSQL = strSQL + " AND IzvorID =@IzvorID "

        SQLComm = New SqlCommand(strSQL, AppGetDB)
        SQLComm.CommandType = CommandType.Text
        SQLComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        SQLComm.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)
        objDataAdapter = New SqlDataAdapter(SQLComm)
        objDataAdapter.Fill(RDTable)
        SQLComm.Dispose()


        ' Income rows are picked by PODGRUPA; they are the only rows with IzvorID set by the
        ' query, which the Get_Izvori calls need.
        For i = 0 To RDTable.Rows.Count - 1
            If RDTable.Rows(i)("PODGRUPA") = "1.2. Income By Source" Then
                RDTable.Rows(i)("F2") = Get_Izvori(2, RDTable.Rows(i)("IzvorID"), False)
                RDTable.Rows(i)("F3") = Get_Izvori(3, RDTable.Rows(i)("IzvorID"), False)
                RDTable.Rows(i)("F4") = Get_Izvori(4, RDTable.Rows(i)("IzvorID"), False)

                RDTable.Rows(i)("F5") = Get_IzvoriBudget(RDTable.Rows(i)("IzvorID"))
                ' F6 is the budget in F5 minus the F3 figure, for example 500 - 320 = 180.
                RDTable.Rows(i)("F6") = RDTable.Rows(i)("F5") - RDTable.Rows(i)("F3")
            End If
        Next


        'PROJECT EXPENDITURE BY CATEGORY
        strSQL = "SELECT TrosakGrupaID, '2. PROJECT EXPENDITURE' AS GRUPA, '2.1. By Category' AS PODGRUPA, TrosakGrupaEng as DETALJ, N'' AS F1, " & _
                "0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 " & _
                "FROM dbo.tblTroskoviGrupe WHERE ProjectID=@ProjectID OR ProjectID=-1 "
        SQLComm = New SqlCommand(strSQL, AppGetDB)
        SQLComm.CommandType = CommandType.Text
        SQLComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        objDataAdapter = New SqlDataAdapter(SQLComm)
        objDataAdapter.Fill(RDTable)
        SQLComm.Dispose()

        For i = 0 To RDTable.Rows.Count - 1
            If RDTable.Rows(i)("PODGRUPA") = "2.1. By Category" Then
                ' The same category ID and source are sent with column selectors 2, 3 and 4; F5
                ' here is only provisional, since it is reassigned below.
                RDTable.Rows(i)("F2") = Get_Kategorije(2, RDTable.Rows(i)("TrosakGrupaID"), cboIzvor.SelectedItem.ID, "")
                RDTable.Rows(i)("F3") = Get_Kategorije(3, RDTable.Rows(i)("TrosakGrupaID"), cboIzvor.SelectedItem.ID, "")
                RDTable.Rows(i)("F4") = Get_Kategorije(4, RDTable.Rows(i)("TrosakGrupaID"), cboIzvor.SelectedItem.ID, "")
                RDTable.Rows(i)("F5") = Get_KategorijeBudget(RDTable.Rows(i)("TrosakGrupaID"), "")
                RDTable.Rows(i)("F6") = RDTable.Rows(i)("F5") - RDTable.Rows(i)("F3")
            End If
        Next


        'CLOSING BALANCE
        strSQL = "SELECT 0 AS IzvorID, " & _
                " '3. FINANCING' AS GRUPA, '3.1. Closing Balance' AS PODGRUPA, " & _
                " tblKonta.Konto + N'-' + tblKonta.KontoEng AS DETALJ, " & _
                " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @DoDat)) AS F2, " & _
                " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE)/dbo.VratiKursStvarno_fn(@ValutaID, @DoDat)) AS F3,  " & vbCrLf & _
                " 0.00 AS F4, 0.00 AS F5, 0.00 AS F6 " & vbCrLf & _
               " FROM tblGkMaster INNER JOIN " & vbCrLf & _
               " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & vbCrLf & _
               " WHERE tblGkMaster.ProjectID=@ProjectID " & _
               " AND (tblKonta.KontoTypeID IN (3, 4)) " & _
               " AND (tblGkMaster.DATNALOG <= @DoDat) " & vbCrLf & _
               " AND IzvorID =@IzvorID " & _
               " GROUP BY  tblKonta.Konto + N'-' + tblKonta.KontoEng " & vbCrLf

        SQLComm = New SqlCommand(strSQL, AppGetDB)
        SQLComm.CommandType = CommandType.Text
        ' Unlike the opening query, this one includes postings on @DoDat itself (<=), converts at
        ' the @DoDat rate and groups by account only. IzvorID is a constant 0 even though rows are
        ' still filtered by @IzvorID. F1 and UCESCE are left DBNull.
        pParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        pParam.Value = DatumDo
        SQLComm.Parameters.Add(pParam)
        SQLComm.Parameters.AddWithValue("@ValutaID", ValutaID)
        SQLComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        SQLComm.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)
        objDataAdapter = New SqlDataAdapter(SQLComm)
        objDataAdapter.Fill(RDTable)
        SQLComm.Dispose()

        Dim F3 As Double = 0.0
        Dim F5 As Double = 0.0

        ' Totals F3 and F5 over all category rows; row order does not matter for the sums.
        For i = RDTable.Rows.Count - 1 To 0 Step -1
            If RDTable.Rows(i)("PODGRUPA") = "2.1. By Category" Then
                F3 = F3 + RDTable.Rows(i)("F3")
                F5 = F5 + RDTable.Rows(i)("F5")
            End If
        Next


        ' UCESCE is each category's share of total F3. For example, F3 values of 30 and 70 give
        ' 0.3 and 0.7. A zero total sets every share to 0 instead of dividing by zero.
        For i = RDTable.Rows.Count - 1 To 0 Step -1
            If RDTable.Rows(i)("PODGRUPA") = "2.1. By Category" Then
                If F3 = 0 Then
                    RDTable.Rows(i)("UCESCE") = 0
                Else
                    RDTable.Rows(i)("UCESCE") = RDTable.Rows(i)("F3") / F3
                End If
            End If
        Next

        ' Replaces each category's own budget with the summed budget spread by spending share.
        ' Budgets summing to 200 with shares 0.3 and 0.7 become 60 and 140. This must run after
        ' the shares are set.
        For i = RDTable.Rows.Count - 1 To 0 Step -1
            If RDTable.Rows(i)("PODGRUPA") = "2.1. By Category" Then
                RDTable.Rows(i)("F5") = F5 * RDTable.Rows(i)("UCESCE")
            End If
        Next

        ' Recomputes F6 because the value written in the earlier category loop used the F5 that
        ' was just overwritten.
        For i = RDTable.Rows.Count - 1 To 0 Step -1
            If RDTable.Rows(i)("PODGRUPA") = "2.1. By Category" Then
                RDTable.Rows(i)("F6") = RDTable.Rows(i)("F5") - RDTable.Rows(i)("F3")
            End If
        Next

        ' The report receives a single table holding all four groups of rows, told apart by GRUPA
        ' and PODGRUPA.
        RDSource.Tables.Add(RDTable)

        OpenReport("Annual2", RDSource, txtDoDat.Text, Izvor, cboProject.SelectedItem.Naziv2, _
                   cboValuta.Text, "", "", "", "", "", "", "")
        ' Disposed once OpenReport returns, so it no longer holds the table.
        RDSource.Dispose()

    End Sub

End Class
