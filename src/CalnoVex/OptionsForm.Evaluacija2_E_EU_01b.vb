Imports CalnoVex.modPomocneFunkcije
Imports System.Data.SqlClient
Imports CalnoVex.modDatabase
Imports DevExpress.Utils
Imports DevExpress.Data
Imports CalnoVex.modReports

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one evaluation sheet per id in MyArr that the master query finds, and passes it to
    ''' OpenReport. The sheet is a master row from tblEvaluacija2 with empty slots for seven
    ''' evaluators, filled from tblEvaluacijaListovi2 by RBR. Each id gets its own DataSet, so
    ''' sheets share no data.
    ''' </summary>
    Private Sub Evaluacija2_E_EU_01b()
        ' sSQL is rebuilt from scratch for each query. cmdSQL, prmPar1 and daSQL are reassigned
        ' twice per id, first for the master row and then for that id's detail rows.
        Dim sSQL As String
        Dim cmdSQL As SqlCommand
        Dim prmPar1 As SqlParameter
        Dim daSQL As SqlDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        ' i walks the detail rows of one id and j walks MyArr. Each For loop sets its own start
        ' value, so nothing relies on these initial zeros.
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' n is read once, before the loop, so the number of passes is fixed at the length MyArr
        ' had on entry.
        Dim n As Integer

        ' An empty MyArr opens no sheet, but the steps after the loop still run.
        n = MyArr.Length
        Cursor.Current = Cursors.WaitCursor
        ' With more than one id the flag is forced to 1 before any sheet is opened. With zero or
        ' one id it is left as the caller set it.
        If n > 1 Then
            gDirectPrint = 1
        End If
        Cursor.Current = Cursors.WaitCursor
        ' Ids are handled in MyArr order, with one query pair and at most one OpenReport call
        ' each. For example, with three ids where the second has no master row, the loop makes
        ' three passes and opens two sheets.
        For j = 0 To n - 1
            ' The zero and empty literals give the master row a fixed set of decimal and nvarchar
            ' columns for all seven evaluator slots. A slot with no detail row keeps 0.00 and an
            ' empty name, and the dash step below turns that name into "-".
            sSQL = "SELECT      dbo.tblEvaluacija2.RedniBroj as EvID, dbo.tblEvaluacija2.TIP AS RedniBroj, dbo.tblEvaluacija2.BrojProtokola AS PROJPROTOKOLA, '' AS ListBr,  "
            ' The report sees the alias names, not the table column names. Here EvID holds
            ' tblEvaluacija2.RedniBroj and RedniBroj holds TIP, while the WHERE filters on the
            ' table's own EvID column, not on this alias.
            sSQL = sSQL & "                        dbo.tblPartners.PartnerName AS PARTNER, dbo.tblProjects.ProjectLongNameLoc AS PROJECT, dbo.tblEvaluacija2.Naziv, dbo.tblEvaluacija2.ProjectID, "
            ' Nothing in this method writes T1 to T5 or TT, so these six columns reach the report
            ' as 0.00 on every sheet.
            sSQL = sSQL & "	         0.00 AS T1, 0.00 AS T2, 0.00 AS T3, 0.00 AS T4, 0.00 AS T5, 0.00 AS TT,"
            ' N'' makes each EVALUATOR column a string column in the filled DataTable. That lets
            ' it later hold either a name copied from a detail row or the dash. Fill sets no
            ' length limit on the column, so a name longer than the empty literal still fits.
            sSQL = sSQL & "            N'' AS EVALUATOR1, N'' AS EVALUATOR2,N'' AS EVALUATOR3,N'' AS EVALUATOR4,N'' AS EVALUATOR5,N'' AS EVALUATOR6,N'' AS EVALUATOR7,"
            ' Each appended piece starts or ends with whitespace, which keeps tokens apart once
            ' the pieces are concatenated. The lone-space lines add nothing else to the query.
            sSQL = sSQL & " "
            ' Slot 1's columns begin here, and every slot repeats the same 27 names with its own
            ' digit, ending with FTOTAL. F1, F2 and F4 have six each (MAX, PRO, BOD, A, B, C), F3
            ' and F5 have four, and FTOTAL adds one: 6+6+4+6+4+1 = 27.
            sSQL = sSQL & "	        0.00 AS F1MAX1,  "
            ' The decimal literal arrives as a SQL numeric type, but the DataTable column built
            ' from it is plain Decimal with no precision of its own. A copied score such as 87.5
            ' is therefore stored unchanged.
            sSQL = sSQL & "                        0.00 AS F1PRO1, 0.00 AS F1BOD1, 0.00 AS F1A1, 0.00 AS F1B1, 0.00 AS F1C1, 0.00 AS F2MAX1, 0.00 AS F2PRO1, 0.00 AS F2BOD1, 0.00 AS F2A1,  "
            sSQL = sSQL & "                        0.00 AS F2B1, 0.00 AS F2C1, 0.00 AS F3MAX1, 0.00 AS F3PRO1, 0.00 AS F3BOD1, 0.00 AS F3A1, 0.00 AS F4MAX1, 0.00 AS F4PRO1, 0.00 AS F4BOD1,  "
            sSQL = sSQL & "                        0.00 AS F4A1, 0.00 AS F4B1, 0.00 AS F4C1, 0.00 AS F5MAX1, 0.00 AS F5PRO1, 0.00 AS F5BOD1, 0.00 AS F5A1, 0.00 AS FTOTAL1, "
            sSQL = sSQL & " "
            ' Slot 2 has the same layout as slot 1 with the suffix 2. The matching Case below must
            ' write to exactly these names.
            sSQL = sSQL & "	        0.00 AS F1MAX2,  "
            sSQL = sSQL & "                        0.00 AS F1PRO2, 0.00 AS F1BOD2, 0.00 AS F1A2, 0.00 AS F1B2, 0.00 AS F1C2, 0.00 AS F2MAX2, 0.00 AS F2PRO2, 0.00 AS F2BOD2, 0.00 AS F2A2,  "
            sSQL = sSQL & "                        0.00 AS F2B2, 0.00 AS F2C2, 0.00 AS F3MAX2, 0.00 AS F3PRO2, 0.00 AS F3BOD2, 0.00 AS F3A2, 0.00 AS F4MAX2, 0.00 AS F4PRO2, 0.00 AS F4BOD2,  "
            sSQL = sSQL & "                        0.00 AS F4A2, 0.00 AS F4B2, 0.00 AS F4C2, 0.00 AS F5MAX2, 0.00 AS F5PRO2, 0.00 AS F5BOD2, 0.00 AS F5A2, 0.00 AS FTOTAL2, "
            sSQL = sSQL & " "
            sSQL = sSQL & "	        0.00 AS F1MAX3,  "
            sSQL = sSQL & "                        0.00 AS F1PRO3, 0.00 AS F1BOD3, 0.00 AS F1A3, 0.00 AS F1B3, 0.00 AS F1C3, 0.00 AS F2MAX3, 0.00 AS F2PRO3, 0.00 AS F2BOD3, 0.00 AS F2A3,  "
            sSQL = sSQL & "                        0.00 AS F2B3, 0.00 AS F2C3, 0.00 AS F3MAX3, 0.00 AS F3PRO3, 0.00 AS F3BOD3, 0.00 AS F3A3, 0.00 AS F4MAX3, 0.00 AS F4PRO3, 0.00 AS F4BOD3,  "
            sSQL = sSQL & "                        0.00 AS F4A3, 0.00 AS F4B3, 0.00 AS F4C3, 0.00 AS F5MAX3, 0.00 AS F5PRO3, 0.00 AS F5BOD3, 0.00 AS F5A3, 0.00 AS FTOTAL3, "
            sSQL = sSQL & " "
            sSQL = sSQL & "	        0.00 AS F1MAX4,  "
            sSQL = sSQL & "                        0.00 AS F1PRO4, 0.00 AS F1BOD4, 0.00 AS F1A4, 0.00 AS F1B4, 0.00 AS F1C4, 0.00 AS F2MAX4, 0.00 AS F2PRO4, 0.00 AS F2BOD4, 0.00 AS F2A4,  "
            sSQL = sSQL & "                        0.00 AS F2B4, 0.00 AS F2C4, 0.00 AS F3MAX4, 0.00 AS F3PRO4, 0.00 AS F3BOD4, 0.00 AS F3A4, 0.00 AS F4MAX4, 0.00 AS F4PRO4, 0.00 AS F4BOD4,  "
            sSQL = sSQL & "                        0.00 AS F4A4, 0.00 AS F4B4, 0.00 AS F4C4, 0.00 AS F5MAX4, 0.00 AS F5PRO4, 0.00 AS F5BOD4, 0.00 AS F5A4, 0.00 AS FTOTAL4, "
            sSQL = sSQL & " "
            sSQL = sSQL & " "
            sSQL = sSQL & "	        0.00 AS F1MAX5,  "
            sSQL = sSQL & "                        0.00 AS F1PRO5, 0.00 AS F1BOD5, 0.00 AS F1A5, 0.00 AS F1B5, 0.00 AS F1C5, 0.00 AS F2MAX5, 0.00 AS F2PRO5, 0.00 AS F2BOD5, 0.00 AS F2A5,  "
            sSQL = sSQL & "                        0.00 AS F2B5, 0.00 AS F2C5, 0.00 AS F3MAX5, 0.00 AS F3PRO5, 0.00 AS F3BOD5, 0.00 AS F3A5, 0.00 AS F4MAX5, 0.00 AS F4PRO5, 0.00 AS F4BOD5,  "
            sSQL = sSQL & "                        0.00 AS F4A5, 0.00 AS F4B5, 0.00 AS F4C5, 0.00 AS F5MAX5, 0.00 AS F5PRO5, 0.00 AS F5BOD5, 0.00 AS F5A5, 0.00 AS FTOTAL5, "
            sSQL = sSQL & " "
            sSQL = sSQL & " "
            sSQL = sSQL & "	        0.00 AS F1MAX6,  "
            sSQL = sSQL & "                        0.00 AS F1PRO6, 0.00 AS F1BOD6, 0.00 AS F1A6, 0.00 AS F1B6, 0.00 AS F1C6, 0.00 AS F2MAX6, 0.00 AS F2PRO6, 0.00 AS F2BOD6, 0.00 AS F2A6,  "
            sSQL = sSQL & "                        0.00 AS F2B6, 0.00 AS F2C6, 0.00 AS F3MAX6, 0.00 AS F3PRO6, 0.00 AS F3BOD6, 0.00 AS F3A6, 0.00 AS F4MAX6, 0.00 AS F4PRO6, 0.00 AS F4BOD6,  "
            sSQL = sSQL & "                        0.00 AS F4A6, 0.00 AS F4B6, 0.00 AS F4C6, 0.00 AS F5MAX6, 0.00 AS F5PRO6, 0.00 AS F5BOD6, 0.00 AS F5A6, 0.00 AS FTOTAL6, "
            sSQL = sSQL & " "
            sSQL = sSQL & " "
            sSQL = sSQL & "	        0.00 AS F1MAX7,  "
            sSQL = sSQL & "                        0.00 AS F1PRO7, 0.00 AS F1BOD7, 0.00 AS F1A7, 0.00 AS F1B7, 0.00 AS F1C7, 0.00 AS F2MAX7, 0.00 AS F2PRO7, 0.00 AS F2BOD7, 0.00 AS F2A7,  "
            sSQL = sSQL & "                        0.00 AS F2B7, 0.00 AS F2C7, 0.00 AS F3MAX7, 0.00 AS F3PRO7, 0.00 AS F3BOD7, 0.00 AS F3A7, 0.00 AS F4MAX7, 0.00 AS F4PRO7, 0.00 AS F4BOD7,  "
            ' FTOTAL7 is the last select item, so it has no trailing comma. Any column added after
            ' it needs a comma placed before it.
            sSQL = sSQL & "                        0.00 AS F4A7, 0.00 AS F4B7, 0.00 AS F4C7, 0.00 AS F5MAX7, 0.00 AS F5PRO7, 0.00 AS F5BOD7, 0.00 AS F5A7, 0.00 AS FTOTAL7 "
            sSQL = sSQL & " "
            sSQL = sSQL & " "
            sSQL = sSQL & "FROM          dbo.tblEvaluacija2 INNER JOIN "
            sSQL = sSQL & "                        dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
            sSQL = sSQL & "                        dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
            ' The join on tblGradovi adds no column. It still drops any evaluation whose
            ' LokacijaID has no matching row, and the same holds for a missing project or partner.
            sSQL = sSQL & "                        dbo.tblGradovi ON dbo.tblEvaluacija2.LokacijaID = dbo.tblGradovi.GradID "
            ' The id is bound as @EVID rather than spliced into the text, so the SQL text is
            ' identical on every pass.
            sSQL = sSQL & "WHERE      (dbo.tblEvaluacija2.EvID = @EVID) "


            ' Fill opens the shared AppGetDB connection if it is closed and closes it again
            ' afterwards. If the connection is already open, Fill leaves it open.
            cmdSQL = New SqlCommand(sSQL, AppGetDB)
            cmdSQL.CommandType = CommandType.Text
            prmPar1 = New SqlParameter("@EVID", SqlDbType.Int)
            ' The parameter is typed Int, so each MyArr entry must convert to an integer.
            prmPar1.Value = MyArr(j)
            cmdSQL.Parameters.Add(prmPar1)
            ' čitanje mastera
            daSQL = New SqlDataAdapter(cmdSQL)
            ds = New DataSet
            ' Every step below writes to Rows(0) of table 0. An id that the WHERE or the inner
            ' joins remove gets no sheet, and the next id follows.
            daSQL.Fill(ds)
            ' Once Fill has returned, ds holds its own copy of the rows. The adapter and command
            ' can therefore be disposed before the rows are used.
            daSQL.Dispose()
            cmdSQL.Dispose()
            ' Continue For skips the detail query, the slot copy, the dash step and OpenReport,
            ' for this id only.
            If ds.Tables(0).Rows.Count = 0 Then Continue For

            ' SELECT * returns whatever columns the table has. The copy below reads RBR, EVALUATOR
            ' and the F columns by name, and a missing one throws.
            sSQL = "SELECT * FROM dbo.tblEvaluacijaListovi2 WHERE EVID=@EVID ORDER BY RBR "

            ' This second command runs on the same AppGetDB connection. The master Fill has
            ' already finished, so no reader from the first query is still open on it.
            cmdSQL = New SqlCommand(sSQL, AppGetDB)
            cmdSQL.CommandType = CommandType.Text
            ' A fresh SqlParameter is needed here. The one added to the first command still
            ' belongs to that command's parameter collection, and SqlClient will not put one
            ' parameter into two collections.
            prmPar1 = New SqlParameter("@EVID", SqlDbType.Int)
            ' The value is the same MyArr(j) used by the master query, so the detail rows belong
            ' to the sheet being built.
            prmPar1.Value = MyArr(j)
            cmdSQL.Parameters.Add(prmPar1)

            ' citamo detelje
            daSQL = New SqlDataAdapter(cmdSQL)
            ' Fill appends to a table that already has rows. A new DataTable per id keeps an
            ' earlier id's detail rows out of this id's slots.
            dt = New DataTable
            daSQL.Fill(dt)
            daSQL.Dispose()
            cmdSQL.Dispose()
            ' With no detail rows this loop does nothing, and every slot keeps its zeros and later
            ' gets a dash.
            For i = 0 To dt.Rows.Count - 1
                ' RBR picks the slot, so the suffix 3 on every target column goes with RBR 3. A
                ' value outside 1 to 7 matches no Case and its row is skipped. If two rows share
                ' an RBR, the one read later overwrites the earlier, and ORDER BY RBR does not fix
                ' which of the two that is.
                Select Case dt.Rows(i).Item("RBR")
                    Case 1
                        ' Every target column must exist in the master SELECT, or Item throws. F3
                        ' and F5 have only an A column there, so copying F3B would also need F3B1
                        ' to F3B7 placeholders in the query above.
                        ds.Tables(0).Rows(0).Item("F1MAX1") = dt.Rows(i).Item("F1MAX")
                        ds.Tables(0).Rows(0).Item("F1PRO1") = dt.Rows(i).Item("F1PRO")
                        ds.Tables(0).Rows(0).Item("F1BOD1") = dt.Rows(i).Item("F1BOD")
                        ds.Tables(0).Rows(0).Item("F1A1") = dt.Rows(i).Item("F1A")
                        ds.Tables(0).Rows(0).Item("F1B1") = dt.Rows(i).Item("F1B")
                        ds.Tables(0).Rows(0).Item("F1C1") = dt.Rows(i).Item("F1C")
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX1") = dt.Rows(i).Item("F2MAX")
                        ds.Tables(0).Rows(0).Item("F2PRO1") = dt.Rows(i).Item("F2PRO")
                        ds.Tables(0).Rows(0).Item("F2BOD1") = dt.Rows(i).Item("F2BOD")
                        ds.Tables(0).Rows(0).Item("F2A1") = dt.Rows(i).Item("F2A")
                        ds.Tables(0).Rows(0).Item("F2B1") = dt.Rows(i).Item("F2B")
                        ds.Tables(0).Rows(0).Item("F2C1") = dt.Rows(i).Item("F2C")
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX1") = dt.Rows(i).Item("F3MAX")
                        ds.Tables(0).Rows(0).Item("F3PRO1") = dt.Rows(i).Item("F3PRO")
                        ds.Tables(0).Rows(0).Item("F3BOD1") = dt.Rows(i).Item("F3BOD")
                        ds.Tables(0).Rows(0).Item("F3A1") = dt.Rows(i).Item("F3A")
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX1") = dt.Rows(i).Item("F4MAX")
                        ds.Tables(0).Rows(0).Item("F4PRO1") = dt.Rows(i).Item("F4PRO")
                        ds.Tables(0).Rows(0).Item("F4BOD1") = dt.Rows(i).Item("F4BOD")
                        ds.Tables(0).Rows(0).Item("F4A1") = dt.Rows(i).Item("F4A")
                        ds.Tables(0).Rows(0).Item("F4B1") = dt.Rows(i).Item("F4B")
                        ds.Tables(0).Rows(0).Item("F4C1") = dt.Rows(i).Item("F4C")
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX1") = dt.Rows(i).Item("F5MAX")
                        ds.Tables(0).Rows(0).Item("F5PRO1") = dt.Rows(i).Item("F5PRO")
                        ds.Tables(0).Rows(0).Item("F5BOD1") = dt.Rows(i).Item("F5BOD")
                        ds.Tables(0).Rows(0).Item("F5A1") = dt.Rows(i).Item("F5A")
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL1") = dt.Rows(i).Item("FTOTAL")
                        ' The name is copied as it comes, including a null. The dash step after
                        ' the loop handles the empty case.
                        ds.Tables(0).Rows(0).Item("EVALUATOR1") = dt.Rows(i).Item("EVALUATOR")

                    ' Slot 2 repeats slot 1 with the suffix 2. Like slot 1, it stores each detail
                    ' value as read, so a null score stays DBNull in the master row, which the
                    ' filled decimal columns accept.
                    Case 2
                        ' F1
                        ds.Tables(0).Rows(0).Item("F1MAX2") = dt.Rows(i).Item("F1MAX")
                        ds.Tables(0).Rows(0).Item("F1PRO2") = dt.Rows(i).Item("F1PRO")
                        ds.Tables(0).Rows(0).Item("F1BOD2") = dt.Rows(i).Item("F1BOD")
                        ds.Tables(0).Rows(0).Item("F1A2") = dt.Rows(i).Item("F1A")
                        ds.Tables(0).Rows(0).Item("F1B2") = dt.Rows(i).Item("F1B")
                        ds.Tables(0).Rows(0).Item("F1C2") = dt.Rows(i).Item("F1C")
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX2") = dt.Rows(i).Item("F2MAX")
                        ds.Tables(0).Rows(0).Item("F2PRO2") = dt.Rows(i).Item("F2PRO")
                        ds.Tables(0).Rows(0).Item("F2BOD2") = dt.Rows(i).Item("F2BOD")
                        ds.Tables(0).Rows(0).Item("F2A2") = dt.Rows(i).Item("F2A")
                        ds.Tables(0).Rows(0).Item("F2B2") = dt.Rows(i).Item("F2B")
                        ds.Tables(0).Rows(0).Item("F2C2") = dt.Rows(i).Item("F2C")
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX2") = dt.Rows(i).Item("F3MAX")
                        ds.Tables(0).Rows(0).Item("F3PRO2") = dt.Rows(i).Item("F3PRO")
                        ds.Tables(0).Rows(0).Item("F3BOD2") = dt.Rows(i).Item("F3BOD")
                        ds.Tables(0).Rows(0).Item("F3A2") = dt.Rows(i).Item("F3A")
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX2") = dt.Rows(i).Item("F4MAX")
                        ds.Tables(0).Rows(0).Item("F4PRO2") = dt.Rows(i).Item("F4PRO")
                        ds.Tables(0).Rows(0).Item("F4BOD2") = dt.Rows(i).Item("F4BOD")
                        ds.Tables(0).Rows(0).Item("F4A2") = dt.Rows(i).Item("F4A")
                        ds.Tables(0).Rows(0).Item("F4B2") = dt.Rows(i).Item("F4B")
                        ds.Tables(0).Rows(0).Item("F4C2") = dt.Rows(i).Item("F4C")
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX2") = dt.Rows(i).Item("F5MAX")
                        ds.Tables(0).Rows(0).Item("F5PRO2") = dt.Rows(i).Item("F5PRO")
                        ds.Tables(0).Rows(0).Item("F5BOD2") = dt.Rows(i).Item("F5BOD")
                        ds.Tables(0).Rows(0).Item("F5A2") = dt.Rows(i).Item("F5A")
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL2") = dt.Rows(i).Item("FTOTAL")
                        ds.Tables(0).Rows(0).Item("EVALUATOR2") = dt.Rows(i).Item("EVALUATOR")

                    ' From slot 3 on, every score passes through NullToNula before it is stored,
                    ' whereas slots 1 and 2 store the raw value. The evaluator name is still
                    ' copied as read.
                    Case 3
                        ' F1
                        ds.Tables(0).Rows(0).Item("F1MAX3") = NullToNula(dt.Rows(i).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO3") = NullToNula(dt.Rows(i).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD3") = NullToNula(dt.Rows(i).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A3") = NullToNula(dt.Rows(i).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B3") = NullToNula(dt.Rows(i).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C3") = NullToNula(dt.Rows(i).Item("F1C"))
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX3") = NullToNula(dt.Rows(i).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO3") = NullToNula(dt.Rows(i).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD3") = NullToNula(dt.Rows(i).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A3") = NullToNula(dt.Rows(i).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B3") = NullToNula(dt.Rows(i).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C3") = NullToNula(dt.Rows(i).Item("F2C"))
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX3") = NullToNula(dt.Rows(i).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO3") = NullToNula(dt.Rows(i).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD3") = NullToNula(dt.Rows(i).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A3") = NullToNula(dt.Rows(i).Item("F3A"))
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX3") = NullToNula(dt.Rows(i).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO3") = NullToNula(dt.Rows(i).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD3") = NullToNula(dt.Rows(i).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A3") = NullToNula(dt.Rows(i).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B3") = NullToNula(dt.Rows(i).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C3") = NullToNula(dt.Rows(i).Item("F4C"))
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX3") = NullToNula(dt.Rows(i).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO3") = NullToNula(dt.Rows(i).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD3") = NullToNula(dt.Rows(i).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A3") = NullToNula(dt.Rows(i).Item("F5A"))
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL3") = NullToNula(dt.Rows(i).Item("FTOTAL"))
                        ' FTOTAL3, set just above, comes from the detail row's own FTOTAL. No slot
                        ' here sums its F columns to check or rebuild the total, so a stored total
                        ' that disagrees with its parts is printed as stored.
                        ds.Tables(0).Rows(0).Item("EVALUATOR3") = dt.Rows(i).Item("EVALUATOR")

                    ' Slot 4 uses the same NullToNula copy as slot 3, with the suffix 4.
                    Case 4
                        ' F1
                        ds.Tables(0).Rows(0).Item("F1MAX4") = NullToNula(dt.Rows(i).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO4") = NullToNula(dt.Rows(i).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD4") = NullToNula(dt.Rows(i).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A4") = NullToNula(dt.Rows(i).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B4") = NullToNula(dt.Rows(i).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C4") = NullToNula(dt.Rows(i).Item("F1C"))
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX4") = NullToNula(dt.Rows(i).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO4") = NullToNula(dt.Rows(i).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD4") = NullToNula(dt.Rows(i).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A4") = NullToNula(dt.Rows(i).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B4") = NullToNula(dt.Rows(i).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C4") = NullToNula(dt.Rows(i).Item("F2C"))
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX4") = NullToNula(dt.Rows(i).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO4") = NullToNula(dt.Rows(i).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD4") = NullToNula(dt.Rows(i).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A4") = NullToNula(dt.Rows(i).Item("F3A"))
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX4") = NullToNula(dt.Rows(i).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO4") = NullToNula(dt.Rows(i).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD4") = NullToNula(dt.Rows(i).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A4") = NullToNula(dt.Rows(i).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B4") = NullToNula(dt.Rows(i).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C4") = NullToNula(dt.Rows(i).Item("F4C"))
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX4") = NullToNula(dt.Rows(i).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO4") = NullToNula(dt.Rows(i).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD4") = NullToNula(dt.Rows(i).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A4") = NullToNula(dt.Rows(i).Item("F5A"))
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL4") = NullToNula(dt.Rows(i).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR4") = dt.Rows(i).Item("EVALUATOR")

                    Case 5
                        ' F1
                        ds.Tables(0).Rows(0).Item("F1MAX5") = NullToNula(dt.Rows(i).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO5") = NullToNula(dt.Rows(i).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD5") = NullToNula(dt.Rows(i).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A5") = NullToNula(dt.Rows(i).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B5") = NullToNula(dt.Rows(i).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C5") = NullToNula(dt.Rows(i).Item("F1C"))
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX5") = NullToNula(dt.Rows(i).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO5") = NullToNula(dt.Rows(i).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD5") = NullToNula(dt.Rows(i).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A5") = NullToNula(dt.Rows(i).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B5") = NullToNula(dt.Rows(i).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C5") = NullToNula(dt.Rows(i).Item("F2C"))
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX5") = NullToNula(dt.Rows(i).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO5") = NullToNula(dt.Rows(i).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD5") = NullToNula(dt.Rows(i).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A5") = NullToNula(dt.Rows(i).Item("F3A"))
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX5") = NullToNula(dt.Rows(i).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO5") = NullToNula(dt.Rows(i).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD5") = NullToNula(dt.Rows(i).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A5") = NullToNula(dt.Rows(i).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B5") = NullToNula(dt.Rows(i).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C5") = NullToNula(dt.Rows(i).Item("F4C"))
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX5") = NullToNula(dt.Rows(i).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO5") = NullToNula(dt.Rows(i).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD5") = NullToNula(dt.Rows(i).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A5") = NullToNula(dt.Rows(i).Item("F5A"))
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL5") = NullToNula(dt.Rows(i).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR5") = dt.Rows(i).Item("EVALUATOR")

                    Case 6
                        ' F1
                        ds.Tables(0).Rows(0).Item("F1MAX6") = NullToNula(dt.Rows(i).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO6") = NullToNula(dt.Rows(i).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD6") = NullToNula(dt.Rows(i).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A6") = NullToNula(dt.Rows(i).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B6") = NullToNula(dt.Rows(i).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C6") = NullToNula(dt.Rows(i).Item("F1C"))
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX6") = NullToNula(dt.Rows(i).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO6") = NullToNula(dt.Rows(i).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD6") = NullToNula(dt.Rows(i).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A6") = NullToNula(dt.Rows(i).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B6") = NullToNula(dt.Rows(i).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C6") = NullToNula(dt.Rows(i).Item("F2C"))
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX6") = NullToNula(dt.Rows(i).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO6") = NullToNula(dt.Rows(i).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD6") = NullToNula(dt.Rows(i).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A6") = NullToNula(dt.Rows(i).Item("F3A"))
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX6") = NullToNula(dt.Rows(i).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO6") = NullToNula(dt.Rows(i).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD6") = NullToNula(dt.Rows(i).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A6") = NullToNula(dt.Rows(i).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B6") = NullToNula(dt.Rows(i).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C6") = NullToNula(dt.Rows(i).Item("F4C"))
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX6") = NullToNula(dt.Rows(i).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO6") = NullToNula(dt.Rows(i).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD6") = NullToNula(dt.Rows(i).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A6") = NullToNula(dt.Rows(i).Item("F5A"))
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL6") = NullToNula(dt.Rows(i).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR6") = dt.Rows(i).Item("EVALUATOR")

                    ' Slot 7 is the highest the master SELECT provides. An eighth evaluator would
                    ' need its own 27 placeholder columns, an EVALUATOR8 literal, a Case 8 and its
                    ' own dash check.
                    Case 7
                        ' F1
                        ds.Tables(0).Rows(0).Item("F1MAX7") = NullToNula(dt.Rows(i).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO7") = NullToNula(dt.Rows(i).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD7") = NullToNula(dt.Rows(i).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A7") = NullToNula(dt.Rows(i).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B7") = NullToNula(dt.Rows(i).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C7") = NullToNula(dt.Rows(i).Item("F1C"))
                        'F2
                        ds.Tables(0).Rows(0).Item("F2MAX7") = NullToNula(dt.Rows(i).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO7") = NullToNula(dt.Rows(i).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD7") = NullToNula(dt.Rows(i).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A7") = NullToNula(dt.Rows(i).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B7") = NullToNula(dt.Rows(i).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C7") = NullToNula(dt.Rows(i).Item("F2C"))
                        'F3
                        ds.Tables(0).Rows(0).Item("F3MAX7") = NullToNula(dt.Rows(i).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO7") = NullToNula(dt.Rows(i).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD7") = NullToNula(dt.Rows(i).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A7") = NullToNula(dt.Rows(i).Item("F3A"))
                        'F4
                        ds.Tables(0).Rows(0).Item("F4MAX7") = NullToNula(dt.Rows(i).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO7") = NullToNula(dt.Rows(i).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD7") = NullToNula(dt.Rows(i).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A7") = NullToNula(dt.Rows(i).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B7") = NullToNula(dt.Rows(i).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C7") = NullToNula(dt.Rows(i).Item("F4C"))
                        'F5
                        ds.Tables(0).Rows(0).Item("F5MAX7") = NullToNula(dt.Rows(i).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO7") = NullToNula(dt.Rows(i).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD7") = NullToNula(dt.Rows(i).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A7") = NullToNula(dt.Rows(i).Item("F5A"))
                        'FTOTAL
                        ds.Tables(0).Rows(0).Item("FTOTAL7") = NullToNula(dt.Rows(i).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR7") = dt.Rows(i).Item("EVALUATOR")
                End Select
            Next i
            ' These checks run after the loop so they cover two cases: an evaluator with no detail
            ' row, whose name is still the empty literal, and a detail row whose EVALUATOR is
            ' empty or comes back empty from NullToPrazno. Example: detail rows with RBR 1, 2 and
            ' 4 leave EVALUATOR3, 5, 6 and 7 as "-", with all their scores at 0.00.
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR1")) = "" Then
                ' The dash is written only into the master row. The detail table keeps its
                ' original null or empty EVALUATOR.
                ds.Tables(0).Rows(0).Item("EVALUATOR1") = "-"
            End If
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR2")) = "" Then
                ds.Tables(0).Rows(0).Item("EVALUATOR2") = "-"
            End If
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR3")) = "" Then
                ds.Tables(0).Rows(0).Item("EVALUATOR3") = "-"
            End If
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR4")) = "" Then
                ds.Tables(0).Rows(0).Item("EVALUATOR4") = "-"
            End If
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR5")) = "" Then
                ds.Tables(0).Rows(0).Item("EVALUATOR5") = "-"
            End If
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR6")) = "" Then
                ds.Tables(0).Rows(0).Item("EVALUATOR6") = "-"
            End If
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR7")) = "" Then
                ds.Tables(0).Rows(0).Item("EVALUATOR7") = "-"
            End If
            ' OpenReport is called once per id with a master row, after all seven slots of that row
            ' have been filled or dashed.
            OpenReport("Evaluacija2_E_EU_01b", ds, "", "", "", "", "", "", "", "", "", "", "")
            ' ds and dt are disposed only after OpenReport returns, so the report call is handed a
            ' live DataSet. Both are created anew on the next pass.
            ds.Dispose()
            dt.Dispose()
        Next j

        ' The message depends on the flag's value, not on n. A single sheet with a flag of 1
        ' already set by the caller also gets it.
        If gDirectPrint = 1 Then
            ' The message box appears once per run, after the last sheet, not once per id.
            MsgBox("Poslano direktno na printer")
        End If
        ' gDirectPrint lives outside this method, so it is set back to 0 here and a later report
        ' run does not inherit this batch's setting.
        gDirectPrint = 0
    End Sub


End Class
