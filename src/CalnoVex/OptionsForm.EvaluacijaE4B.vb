' Turns the score sheets stored for each evaluation ID in MyArr into one wide row per evaluation,
' then hands that row to the report opener. For every ID, a header query fetches the evaluation,
' project and partner fields and also declares seven blank slots of placeholder columns. A second
' query then reads that ID's sheets, and each sheet's RBR value picks the slot its scores are
' copied into. Slots left without a sheet keep their placeholders, and their evaluator name
' becomes a dash before the report opens. MyArr, the AppGetDB connection and the gDirectPrint flag
' are shared with the rest of the form; the flag is raised for batches of more than one ID and
' lowered in the Finally block whether the loop completes or throws.
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one flat row per selected evaluation from MyArr that the query below finds. The row
    ''' holds the evaluation header with its project and partner, plus up to seven evaluators'
    ''' sheets side by side in suffixed columns 1 to 7. Each row is passed to the EvaluacijaE4B
    ''' report, and the method ends by telling the user if output went straight to the printer.
    ''' </summary>
    Private Sub EvaluacijaE4B()

        ' Each query gets its own command, parameter and adapter. They are disposed right after
        ' their Fill, so no command object lives past the query it ran; only ds and dt last until
        ' the report has been opened.
        Dim sSQL As String
        Dim cmd As SqlCommand
        Dim myParam As SqlParameter
        Dim ds As DataSet
        Dim dt As DataTable

        Dim j As Integer = 0
        Dim i As Integer = 0

        ' The batch size is read once from MyArr, and both the direct-print decision and the loop
        ' bound use that single value.
        Dim recordCount = MyArr.Length

        Cursor.Current = Cursors.WaitCursor

        ' Example: MyArr holding two IDs gives recordCount 2, so the flag is 1 before the first
        ' report opens and stays 1 for both. With one ID the flag is left as it was found, so the
        ' closing message depends on that earlier value. With no IDs the loop never runs.
        If recordCount > 1 Then
            gDirectPrint = 1
        End If

        Cursor.Current = Cursors.WaitCursor

        ' One query pair and one report per evaluation ID that the first query finds. An empty
        ' MyArr runs no iterations, shows no message and still clears the flag.
        Try
        For i = 0 To recordCount - 1

            ' The header columns give the evaluation fields, the protocol number under the alias
            ' PROJPROTOKOLA, the partner name as PARTNER, the local long project name as PROJECT,
            ' and T1 to T5 with TT. These aliases are the names the report receives, because the
            ' dataset reaches OpenReport changed only by the slot fills below.
            sSQL = "SELECT      dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.RedniBroj, dbo.tblEvaluacija.BrojProtokola AS PROJPROTOKOLA, dbo.tblEvaluacija.ListBr,  "
            sSQL += "                        dbo.tblPartners.PartnerName AS PARTNER, dbo.tblProjects.ProjectLongNameLoc AS PROJECT, dbo.tblEvaluacija.Naziv, dbo.tblEvaluacija.ProjectID, "
            sSQL += "	         dbo.tblEvaluacija.T1, dbo.tblEvaluacija.T2, dbo.tblEvaluacija.T3, dbo.tblEvaluacija.T4, dbo.tblEvaluacija.T5, dbo.tblEvaluacija.TT,"
            ' The N'' and 0.00 constants carry no stored data. They exist so the filled table
            ' already holds every suffixed column, which lets the mapping loop assign by name. N''
            ' yields a Unicode string column holding an empty string, and 0.00 yields a decimal
            ' column holding zero, so an unused slot shows an empty name and zero scores instead
            ' of null.
            sSQL += "            N'' AS EVALUATOR1, N'' AS EVALUATOR2,N'' AS EVALUATOR3,N'' AS EVALUATOR4,N'' AS EVALUATOR5,N'' AS EVALUATOR6,N'' AS EVALUATOR7,"
            sSQL += " "
            ' Every slot has the same 27 columns in this order. F1, F2 and F4 each carry MAX, PRO,
            ' BOD, A, B and C. F3 and F5 carry only MAX, PRO, BOD and A. FTOTAL comes last.
            ' Suffixes 1 to 7 repeat the pattern, giving 189 numeric columns, so a new score field
            ' must be added to all seven groups here and to every Case below.
            sSQL += "	        0.00 AS F1MAX1,  "
            sSQL += "                        0.00 AS F1PRO1, 0.00 AS F1BOD1, 0.00 AS F1A1, 0.00 AS F1B1, 0.00 AS F1C1, 0.00 AS F2MAX1, 0.00 AS F2PRO1, 0.00 AS F2BOD1, 0.00 AS F2A1,  "
            sSQL += "                        0.00 AS F2B1, 0.00 AS F2C1, 0.00 AS F3MAX1, 0.00 AS F3PRO1, 0.00 AS F3BOD1, 0.00 AS F3A1, 0.00 AS F4MAX1, 0.00 AS F4PRO1, 0.00 AS F4BOD1,  "
            sSQL += "                        0.00 AS F4A1, 0.00 AS F4B1, 0.00 AS F4C1, 0.00 AS F5MAX1, 0.00 AS F5PRO1, 0.00 AS F5BOD1, 0.00 AS F5A1, 0.00 AS FTOTAL1, "
            sSQL += " "
            sSQL += "	        0.00 AS F1MAX2,  "
            sSQL += "                        0.00 AS F1PRO2, 0.00 AS F1BOD2, 0.00 AS F1A2, 0.00 AS F1B2, 0.00 AS F1C2, 0.00 AS F2MAX2, 0.00 AS F2PRO2, 0.00 AS F2BOD2, 0.00 AS F2A2,  "
            sSQL += "                        0.00 AS F2B2, 0.00 AS F2C2, 0.00 AS F3MAX2, 0.00 AS F3PRO2, 0.00 AS F3BOD2, 0.00 AS F3A2, 0.00 AS F4MAX2, 0.00 AS F4PRO2, 0.00 AS F4BOD2,  "
            sSQL += "                        0.00 AS F4A2, 0.00 AS F4B2, 0.00 AS F4C2, 0.00 AS F5MAX2, 0.00 AS F5PRO2, 0.00 AS F5BOD2, 0.00 AS F5A2, 0.00 AS FTOTAL2, "
            sSQL += " "
            sSQL += "	        0.00 AS F1MAX3,  "
            sSQL += "                        0.00 AS F1PRO3, 0.00 AS F1BOD3, 0.00 AS F1A3, 0.00 AS F1B3, 0.00 AS F1C3, 0.00 AS F2MAX3, 0.00 AS F2PRO3, 0.00 AS F2BOD3, 0.00 AS F2A3,  "
            sSQL += "                        0.00 AS F2B3, 0.00 AS F2C3, 0.00 AS F3MAX3, 0.00 AS F3PRO3, 0.00 AS F3BOD3, 0.00 AS F3A3, 0.00 AS F4MAX3, 0.00 AS F4PRO3, 0.00 AS F4BOD3,  "
            sSQL += "                        0.00 AS F4A3, 0.00 AS F4B3, 0.00 AS F4C3, 0.00 AS F5MAX3, 0.00 AS F5PRO3, 0.00 AS F5BOD3, 0.00 AS F5A3, 0.00 AS FTOTAL3, "
            sSQL += " "
            sSQL += "	        0.00 AS F1MAX4,  "
            sSQL += "                        0.00 AS F1PRO4, 0.00 AS F1BOD4, 0.00 AS F1A4, 0.00 AS F1B4, 0.00 AS F1C4, 0.00 AS F2MAX4, 0.00 AS F2PRO4, 0.00 AS F2BOD4, 0.00 AS F2A4,  "
            sSQL += "                        0.00 AS F2B4, 0.00 AS F2C4, 0.00 AS F3MAX4, 0.00 AS F3PRO4, 0.00 AS F3BOD4, 0.00 AS F3A4, 0.00 AS F4MAX4, 0.00 AS F4PRO4, 0.00 AS F4BOD4,  "
            sSQL += "                        0.00 AS F4A4, 0.00 AS F4B4, 0.00 AS F4C4, 0.00 AS F5MAX4, 0.00 AS F5PRO4, 0.00 AS F5BOD4, 0.00 AS F5A4, 0.00 AS FTOTAL4, "
            sSQL += " "
            sSQL += " "
            sSQL += "	        0.00 AS F1MAX5,  "
            sSQL += "                        0.00 AS F1PRO5, 0.00 AS F1BOD5, 0.00 AS F1A5, 0.00 AS F1B5, 0.00 AS F1C5, 0.00 AS F2MAX5, 0.00 AS F2PRO5, 0.00 AS F2BOD5, 0.00 AS F2A5,  "
            sSQL += "                        0.00 AS F2B5, 0.00 AS F2C5, 0.00 AS F3MAX5, 0.00 AS F3PRO5, 0.00 AS F3BOD5, 0.00 AS F3A5, 0.00 AS F4MAX5, 0.00 AS F4PRO5, 0.00 AS F4BOD5,  "
            sSQL += "                        0.00 AS F4A5, 0.00 AS F4B5, 0.00 AS F4C5, 0.00 AS F5MAX5, 0.00 AS F5PRO5, 0.00 AS F5BOD5, 0.00 AS F5A5, 0.00 AS FTOTAL5, "
            sSQL += " "
            sSQL += " "
            sSQL += "	        0.00 AS F1MAX6,  "
            sSQL += "                        0.00 AS F1PRO6, 0.00 AS F1BOD6, 0.00 AS F1A6, 0.00 AS F1B6, 0.00 AS F1C6, 0.00 AS F2MAX6, 0.00 AS F2PRO6, 0.00 AS F2BOD6, 0.00 AS F2A6,  "
            sSQL += "                        0.00 AS F2B6, 0.00 AS F2C6, 0.00 AS F3MAX6, 0.00 AS F3PRO6, 0.00 AS F3BOD6, 0.00 AS F3A6, 0.00 AS F4MAX6, 0.00 AS F4PRO6, 0.00 AS F4BOD6,  "
            sSQL += "                        0.00 AS F4A6, 0.00 AS F4B6, 0.00 AS F4C6, 0.00 AS F5MAX6, 0.00 AS F5PRO6, 0.00 AS F5BOD6, 0.00 AS F5A6, 0.00 AS FTOTAL6, "
            sSQL += " "
            sSQL += " "
            sSQL += "	        0.00 AS F1MAX7,  "
            sSQL += "                        0.00 AS F1PRO7, 0.00 AS F1BOD7, 0.00 AS F1A7, 0.00 AS F1B7, 0.00 AS F1C7, 0.00 AS F2MAX7, 0.00 AS F2PRO7, 0.00 AS F2BOD7, 0.00 AS F2A7,  "
            sSQL += "                        0.00 AS F2B7, 0.00 AS F2C7, 0.00 AS F3MAX7, 0.00 AS F3PRO7, 0.00 AS F3BOD7, 0.00 AS F3A7, 0.00 AS F4MAX7, 0.00 AS F4PRO7, 0.00 AS F4BOD7,  "
            ' The last column of slot 7 ends without a comma because the FROM clause comes next; a
            ' column added after it needs a comma placed before it.
            sSQL += "                        0.00 AS F4A7, 0.00 AS F4B7, 0.00 AS F4C7, 0.00 AS F5MAX7, 0.00 AS F5PRO7, 0.00 AS F5BOD7, 0.00 AS F5A7, 0.00 AS FTOTAL7 "
            sSQL += " "
            sSQL += " "
            ' The joins to projects and partners are INNER, while the one to tblGradovi is LEFT
            ' because no city column is selected. If the evaluation has no matching project or
            ' partner row, or the EvID does not exist, the table comes back empty and the evaluation
            ' gets no report.
            sSQL += "FROM          dbo.tblEvaluacija INNER JOIN "
            sSQL += "                        dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
            sSQL += "                        dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN "
            sSQL += "                        dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID "
            ' The evaluation ID is bound through the typed @EVID parameter, not pasted into the
            ' SQL text, so the statement text is the same on every pass.
            sSQL += "WHERE      (dbo.tblEvaluacija.EvID = @EVID) "

            cmd = New SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            myParam = New SqlClient.SqlParameter("@EVID", SqlDbType.Int)
            ' MyArr(i) must be convertible to an integer. The value is converted when the command
            ' executes inside Fill, so a bad entry surfaces there as an exception that leaves the
            ' method through the Finally block.
            myParam.Value = MyArr(i)
            cmd.Parameters.Add(myParam)

            ' SqlDataAdapter.Fill opens AppGetDB if it is closed and returns it to its earlier
            ' state afterwards, so neither query needs an explicit Open or Close.
            Dim da As New SqlDataAdapter(cmd)
            ds = New DataSet()
            ' Fill places the result in the dataset's first table, which ds.Tables(0) refers to
            ' below. The whole dataset, not just that table, is what later goes to the report.
            da.Fill(ds)
            da.Dispose()
            cmd.Dispose()
            ' An ID with no header row skips the sheet query and the report entirely. The batch
            ' moves on to the next ID without telling the user, so fewer reports can come out than
            ' IDs went in.
            If ds.Tables(0).Rows.Count = 0 Then Continue For

            ' Sheets are read for the same ID, ordered by RBR. The order changes the result only
            ' when two sheets share an RBR: the matching Case overwrites the slot, so the sheet
            ' read last wins.
            sSQL = "SELECT * FROM dbo.tblEvaluacijaListovi WHERE EVID=@EVID ORDER BY RBR "
            cmd = New SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            ' A new parameter object is built because a SqlParameter that already belongs to the
            ' first command's collection cannot be added to a second collection.
            myParam = New SqlClient.SqlParameter("@EVID", SqlDbType.Int)
            myParam.Value = MyArr(i)
            cmd.Parameters.Add(myParam)
            Dim da2 As New SqlDataAdapter(cmd)
            dt = New DataTable()
            ' A bare DataTable is enough here because its rows are only read and never passed on;
            ' it is disposed together with ds at the end of the pass.
            da2.Fill(dt)
            da2.Dispose()
            cmd.Dispose()

            ' When an evaluation has no sheets this loop does not run, and the report gets the
            ' header with all seven slots still blank.
            For j = 0 To dt.Rows.Count - 1
                ' RBR chooses the slot, so a sheet with RBR 3 fills the columns ending in 3.
                ' Values outside 1 to 7 match no Case, and that sheet is left out without notice.
                ' Example: sheets numbered 1, 2 and 4 fill slots 1, 2 and 4, while slots 3, 5, 6
                ' and 7 keep zero scores and get a dash for the evaluator name further down.
                Select Case dt.Rows(j).Item("RBR")
                    Case 1
                        ' Each assignment converts the sheet value to the type of the placeholder
                        ' column. The sheet table must therefore have columns with exactly these
                        ' unsuffixed names and values convertible to decimal. A missing column or
                        ' an unconvertible value throws; the Finally block then clears the flag
                        ' and the exception leaves the method.
                        ds.Tables(0).Rows(0).Item("F1MAX1") = dt.Rows(j).Item("F1MAX")
                        ds.Tables(0).Rows(0).Item("F1PRO1") = dt.Rows(j).Item("F1PRO")
                        ds.Tables(0).Rows(0).Item("F1BOD1") = dt.Rows(j).Item("F1BOD")
                        ds.Tables(0).Rows(0).Item("F1A1") = dt.Rows(j).Item("F1A")
                        ds.Tables(0).Rows(0).Item("F1B1") = dt.Rows(j).Item("F1B")
                        ds.Tables(0).Rows(0).Item("F1C1") = dt.Rows(j).Item("F1C")
                        ds.Tables(0).Rows(0).Item("F2MAX1") = dt.Rows(j).Item("F2MAX")
                        ds.Tables(0).Rows(0).Item("F2PRO1") = dt.Rows(j).Item("F2PRO")
                        ds.Tables(0).Rows(0).Item("F2BOD1") = dt.Rows(j).Item("F2BOD")
                        ds.Tables(0).Rows(0).Item("F2A1") = dt.Rows(j).Item("F2A")
                        ds.Tables(0).Rows(0).Item("F2B1") = dt.Rows(j).Item("F2B")
                        ds.Tables(0).Rows(0).Item("F2C1") = dt.Rows(j).Item("F2C")

                        ' Only four F3 fields are copied, matching the four F3 placeholders in the
                        ' header query. A B or C field for this section would have to be added in
                        ' both places.
                        ds.Tables(0).Rows(0).Item("F3MAX1") = dt.Rows(j).Item("F3MAX")
                        ds.Tables(0).Rows(0).Item("F3PRO1") = dt.Rows(j).Item("F3PRO")
                        ds.Tables(0).Rows(0).Item("F3BOD1") = dt.Rows(j).Item("F3BOD")
                        ds.Tables(0).Rows(0).Item("F3A1") = dt.Rows(j).Item("F3A")

                        ds.Tables(0).Rows(0).Item("F4MAX1") = dt.Rows(j).Item("F4MAX")
                        ds.Tables(0).Rows(0).Item("F4PRO1") = dt.Rows(j).Item("F4PRO")
                        ds.Tables(0).Rows(0).Item("F4BOD1") = dt.Rows(j).Item("F4BOD")
                        ds.Tables(0).Rows(0).Item("F4A1") = dt.Rows(j).Item("F4A")
                        ds.Tables(0).Rows(0).Item("F4B1") = dt.Rows(j).Item("F4B")
                        ds.Tables(0).Rows(0).Item("F4C1") = dt.Rows(j).Item("F4C")

                        ds.Tables(0).Rows(0).Item("F5MAX1") = dt.Rows(j).Item("F5MAX")
                        ds.Tables(0).Rows(0).Item("F5PRO1") = dt.Rows(j).Item("F5PRO")
                        ds.Tables(0).Rows(0).Item("F5BOD1") = dt.Rows(j).Item("F5BOD")
                        ds.Tables(0).Rows(0).Item("F5A1") = dt.Rows(j).Item("F5A")

                        ' FTOTAL is copied from the sheet as stored. It is not computed here from
                        ' the section values, so a total that disagrees with its sections reaches
                        ' the report unchanged.
                        ds.Tables(0).Rows(0).Item("FTOTAL1") = dt.Rows(j).Item("FTOTAL")
                        ' The evaluator name is copied without conversion in every slot. An empty
                        ' name is replaced by a dash after all sheets have been mapped.
                        ds.Tables(0).Rows(0).Item("EVALUATOR1") = dt.Rows(j).Item("EVALUATOR")

                    Case 2
                        ' Slot 2 mirrors slot 1. Both copy sheet values directly, so a database
                        ' null in either slot replaces the placeholder zero with null in the
                        ' report row.
                        ds.Tables(0).Rows(0).Item("F1MAX2") = dt.Rows(j).Item("F1MAX")
                        ds.Tables(0).Rows(0).Item("F1PRO2") = dt.Rows(j).Item("F1PRO")
                        ds.Tables(0).Rows(0).Item("F1BOD2") = dt.Rows(j).Item("F1BOD")
                        ds.Tables(0).Rows(0).Item("F1A2") = dt.Rows(j).Item("F1A")
                        ds.Tables(0).Rows(0).Item("F1B2") = dt.Rows(j).Item("F1B")
                        ds.Tables(0).Rows(0).Item("F1C2") = dt.Rows(j).Item("F1C")
                        ds.Tables(0).Rows(0).Item("F2MAX2") = dt.Rows(j).Item("F2MAX")
                        ds.Tables(0).Rows(0).Item("F2PRO2") = dt.Rows(j).Item("F2PRO")
                        ds.Tables(0).Rows(0).Item("F2BOD2") = dt.Rows(j).Item("F2BOD")
                        ds.Tables(0).Rows(0).Item("F2A2") = dt.Rows(j).Item("F2A")
                        ds.Tables(0).Rows(0).Item("F2B2") = dt.Rows(j).Item("F2B")
                        ds.Tables(0).Rows(0).Item("F2C2") = dt.Rows(j).Item("F2C")

                        ds.Tables(0).Rows(0).Item("F3MAX2") = dt.Rows(j).Item("F3MAX")
                        ds.Tables(0).Rows(0).Item("F3PRO2") = dt.Rows(j).Item("F3PRO")
                        ds.Tables(0).Rows(0).Item("F3BOD2") = dt.Rows(j).Item("F3BOD")
                        ds.Tables(0).Rows(0).Item("F3A2") = dt.Rows(j).Item("F3A")

                        ds.Tables(0).Rows(0).Item("F4MAX2") = dt.Rows(j).Item("F4MAX")
                        ds.Tables(0).Rows(0).Item("F4PRO2") = dt.Rows(j).Item("F4PRO")
                        ds.Tables(0).Rows(0).Item("F4BOD2") = dt.Rows(j).Item("F4BOD")
                        ds.Tables(0).Rows(0).Item("F4A2") = dt.Rows(j).Item("F4A")
                        ds.Tables(0).Rows(0).Item("F4B2") = dt.Rows(j).Item("F4B")
                        ds.Tables(0).Rows(0).Item("F4C2") = dt.Rows(j).Item("F4C")

                        ds.Tables(0).Rows(0).Item("F5MAX2") = dt.Rows(j).Item("F5MAX")
                        ds.Tables(0).Rows(0).Item("F5PRO2") = dt.Rows(j).Item("F5PRO")
                        ds.Tables(0).Rows(0).Item("F5BOD2") = dt.Rows(j).Item("F5BOD")
                        ds.Tables(0).Rows(0).Item("F5A2") = dt.Rows(j).Item("F5A")

                        ds.Tables(0).Rows(0).Item("FTOTAL2") = dt.Rows(j).Item("FTOTAL")
                        ds.Tables(0).Rows(0).Item("EVALUATOR2") = dt.Rows(j).Item("EVALUATOR")

                    Case 3
                        ' From slot 3 onward every score passes through NullToNula before
                        ' assignment, unlike slots 1 and 2. The evaluator name is still copied
                        ' directly, as in the first two slots.
                        ds.Tables(0).Rows(0).Item("F1MAX3") = NullToNula(dt.Rows(j).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO3") = NullToNula(dt.Rows(j).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD3") = NullToNula(dt.Rows(j).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A3") = NullToNula(dt.Rows(j).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B3") = NullToNula(dt.Rows(j).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C3") = NullToNula(dt.Rows(j).Item("F1C"))
                        ds.Tables(0).Rows(0).Item("F2MAX3") = NullToNula(dt.Rows(j).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO3") = NullToNula(dt.Rows(j).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD3") = NullToNula(dt.Rows(j).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A3") = NullToNula(dt.Rows(j).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B3") = NullToNula(dt.Rows(j).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C3") = NullToNula(dt.Rows(j).Item("F2C"))

                        ds.Tables(0).Rows(0).Item("F3MAX3") = NullToNula(dt.Rows(j).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO3") = NullToNula(dt.Rows(j).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD3") = NullToNula(dt.Rows(j).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A3") = NullToNula(dt.Rows(j).Item("F3A"))

                        ds.Tables(0).Rows(0).Item("F4MAX3") = NullToNula(dt.Rows(j).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO3") = NullToNula(dt.Rows(j).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD3") = NullToNula(dt.Rows(j).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A3") = NullToNula(dt.Rows(j).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B3") = NullToNula(dt.Rows(j).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C3") = NullToNula(dt.Rows(j).Item("F4C"))

                        ds.Tables(0).Rows(0).Item("F5MAX3") = NullToNula(dt.Rows(j).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO3") = NullToNula(dt.Rows(j).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD3") = NullToNula(dt.Rows(j).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A3") = NullToNula(dt.Rows(j).Item("F5A"))

                        ds.Tables(0).Rows(0).Item("FTOTAL3") = NullToNula(dt.Rows(j).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR3") = dt.Rows(j).Item("EVALUATOR")

                    Case 4
                        ds.Tables(0).Rows(0).Item("F1MAX4") = NullToNula(dt.Rows(j).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO4") = NullToNula(dt.Rows(j).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD4") = NullToNula(dt.Rows(j).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A4") = NullToNula(dt.Rows(j).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B4") = NullToNula(dt.Rows(j).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C4") = NullToNula(dt.Rows(j).Item("F1C"))
                        ds.Tables(0).Rows(0).Item("F2MAX4") = NullToNula(dt.Rows(j).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO4") = NullToNula(dt.Rows(j).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD4") = NullToNula(dt.Rows(j).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A4") = NullToNula(dt.Rows(j).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B4") = NullToNula(dt.Rows(j).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C4") = NullToNula(dt.Rows(j).Item("F2C"))

                        ds.Tables(0).Rows(0).Item("F3MAX4") = NullToNula(dt.Rows(j).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO4") = NullToNula(dt.Rows(j).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD4") = NullToNula(dt.Rows(j).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A4") = NullToNula(dt.Rows(j).Item("F3A"))

                        ds.Tables(0).Rows(0).Item("F4MAX4") = NullToNula(dt.Rows(j).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO4") = NullToNula(dt.Rows(j).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD4") = NullToNula(dt.Rows(j).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A4") = NullToNula(dt.Rows(j).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B4") = NullToNula(dt.Rows(j).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C4") = NullToNula(dt.Rows(j).Item("F4C"))

                        ds.Tables(0).Rows(0).Item("F5MAX4") = NullToNula(dt.Rows(j).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO4") = NullToNula(dt.Rows(j).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD4") = NullToNula(dt.Rows(j).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A4") = NullToNula(dt.Rows(j).Item("F5A"))

                        ds.Tables(0).Rows(0).Item("FTOTAL4") = NullToNula(dt.Rows(j).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR4") = dt.Rows(j).Item("EVALUATOR")


                    Case 5
                        ds.Tables(0).Rows(0).Item("F1MAX5") = NullToNula(dt.Rows(j).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO5") = NullToNula(dt.Rows(j).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD5") = NullToNula(dt.Rows(j).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A5") = NullToNula(dt.Rows(j).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B5") = NullToNula(dt.Rows(j).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C5") = NullToNula(dt.Rows(j).Item("F1C"))
                        ds.Tables(0).Rows(0).Item("F2MAX5") = NullToNula(dt.Rows(j).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO5") = NullToNula(dt.Rows(j).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD5") = NullToNula(dt.Rows(j).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A5") = NullToNula(dt.Rows(j).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B5") = NullToNula(dt.Rows(j).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C5") = NullToNula(dt.Rows(j).Item("F2C"))

                        ds.Tables(0).Rows(0).Item("F3MAX5") = NullToNula(dt.Rows(j).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO5") = NullToNula(dt.Rows(j).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD5") = NullToNula(dt.Rows(j).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A5") = NullToNula(dt.Rows(j).Item("F3A"))

                        ds.Tables(0).Rows(0).Item("F4MAX5") = NullToNula(dt.Rows(j).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO5") = NullToNula(dt.Rows(j).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD5") = NullToNula(dt.Rows(j).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A5") = NullToNula(dt.Rows(j).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B5") = NullToNula(dt.Rows(j).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C5") = NullToNula(dt.Rows(j).Item("F4C"))

                        ds.Tables(0).Rows(0).Item("F5MAX5") = NullToNula(dt.Rows(j).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO5") = NullToNula(dt.Rows(j).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD5") = NullToNula(dt.Rows(j).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A5") = NullToNula(dt.Rows(j).Item("F5A"))

                        ds.Tables(0).Rows(0).Item("FTOTAL5") = NullToNula(dt.Rows(j).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR5") = dt.Rows(j).Item("EVALUATOR")


                    Case 6
                        ds.Tables(0).Rows(0).Item("F1MAX6") = NullToNula(dt.Rows(j).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO6") = NullToNula(dt.Rows(j).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD6") = NullToNula(dt.Rows(j).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A6") = NullToNula(dt.Rows(j).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B6") = NullToNula(dt.Rows(j).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C6") = NullToNula(dt.Rows(j).Item("F1C"))
                        ds.Tables(0).Rows(0).Item("F2MAX6") = NullToNula(dt.Rows(j).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO6") = NullToNula(dt.Rows(j).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD6") = NullToNula(dt.Rows(j).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A6") = NullToNula(dt.Rows(j).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B6") = NullToNula(dt.Rows(j).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C6") = NullToNula(dt.Rows(j).Item("F2C"))

                        ds.Tables(0).Rows(0).Item("F3MAX6") = NullToNula(dt.Rows(j).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO6") = NullToNula(dt.Rows(j).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD6") = NullToNula(dt.Rows(j).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A6") = NullToNula(dt.Rows(j).Item("F3A"))

                        ds.Tables(0).Rows(0).Item("F4MAX6") = NullToNula(dt.Rows(j).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO6") = NullToNula(dt.Rows(j).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD6") = NullToNula(dt.Rows(j).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A6") = NullToNula(dt.Rows(j).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B6") = NullToNula(dt.Rows(j).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C6") = NullToNula(dt.Rows(j).Item("F4C"))

                        ds.Tables(0).Rows(0).Item("F5MAX6") = NullToNula(dt.Rows(j).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO6") = NullToNula(dt.Rows(j).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD6") = NullToNula(dt.Rows(j).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A6") = NullToNula(dt.Rows(j).Item("F5A"))

                        ds.Tables(0).Rows(0).Item("FTOTAL6") = NullToNula(dt.Rows(j).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR6") = dt.Rows(j).Item("EVALUATOR")

                    ' Seven is the highest slot. An eighth sheet number would need a new column
                    ' group in the header query and a new Case here, or it falls through
                    ' unmatched.
                    Case 7
                        ds.Tables(0).Rows(0).Item("F1MAX7") = NullToNula(dt.Rows(j).Item("F1MAX"))
                        ds.Tables(0).Rows(0).Item("F1PRO7") = NullToNula(dt.Rows(j).Item("F1PRO"))
                        ds.Tables(0).Rows(0).Item("F1BOD7") = NullToNula(dt.Rows(j).Item("F1BOD"))
                        ds.Tables(0).Rows(0).Item("F1A7") = NullToNula(dt.Rows(j).Item("F1A"))
                        ds.Tables(0).Rows(0).Item("F1B7") = NullToNula(dt.Rows(j).Item("F1B"))
                        ds.Tables(0).Rows(0).Item("F1C7") = NullToNula(dt.Rows(j).Item("F1C"))
                        ds.Tables(0).Rows(0).Item("F2MAX7") = NullToNula(dt.Rows(j).Item("F2MAX"))
                        ds.Tables(0).Rows(0).Item("F2PRO7") = NullToNula(dt.Rows(j).Item("F2PRO"))
                        ds.Tables(0).Rows(0).Item("F2BOD7") = NullToNula(dt.Rows(j).Item("F2BOD"))
                        ds.Tables(0).Rows(0).Item("F2A7") = NullToNula(dt.Rows(j).Item("F2A"))
                        ds.Tables(0).Rows(0).Item("F2B7") = NullToNula(dt.Rows(j).Item("F2B"))
                        ds.Tables(0).Rows(0).Item("F2C7") = NullToNula(dt.Rows(j).Item("F2C"))

                        ds.Tables(0).Rows(0).Item("F3MAX7") = NullToNula(dt.Rows(j).Item("F3MAX"))
                        ds.Tables(0).Rows(0).Item("F3PRO7") = NullToNula(dt.Rows(j).Item("F3PRO"))
                        ds.Tables(0).Rows(0).Item("F3BOD7") = NullToNula(dt.Rows(j).Item("F3BOD"))
                        ds.Tables(0).Rows(0).Item("F3A7") = NullToNula(dt.Rows(j).Item("F3A"))

                        ds.Tables(0).Rows(0).Item("F4MAX7") = NullToNula(dt.Rows(j).Item("F4MAX"))
                        ds.Tables(0).Rows(0).Item("F4PRO7") = NullToNula(dt.Rows(j).Item("F4PRO"))
                        ds.Tables(0).Rows(0).Item("F4BOD7") = NullToNula(dt.Rows(j).Item("F4BOD"))
                        ds.Tables(0).Rows(0).Item("F4A7") = NullToNula(dt.Rows(j).Item("F4A"))
                        ds.Tables(0).Rows(0).Item("F4B7") = NullToNula(dt.Rows(j).Item("F4B"))
                        ds.Tables(0).Rows(0).Item("F4C7") = NullToNula(dt.Rows(j).Item("F4C"))

                        ds.Tables(0).Rows(0).Item("F5MAX7") = NullToNula(dt.Rows(j).Item("F5MAX"))
                        ds.Tables(0).Rows(0).Item("F5PRO7") = NullToNula(dt.Rows(j).Item("F5PRO"))
                        ds.Tables(0).Rows(0).Item("F5BOD7") = NullToNula(dt.Rows(j).Item("F5BOD"))
                        ds.Tables(0).Rows(0).Item("F5A7") = NullToNula(dt.Rows(j).Item("F5A"))

                        ds.Tables(0).Rows(0).Item("FTOTAL7") = NullToNula(dt.Rows(j).Item("FTOTAL"))
                        ds.Tables(0).Rows(0).Item("EVALUATOR7") = dt.Rows(j).Item("EVALUATOR")
                End Select

            Next j
            ' The dash pass runs only after every sheet has been mapped, so it sees the final
            ' names. Any slot whose name NullToPrazno turns into an empty string gets a dash; this
            ' includes each slot no sheet reached, since its placeholder from N'' is an empty
            ' string.
            If NullToPrazno(ds.Tables(0).Rows(0).Item("EVALUATOR1")) = "" Then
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

            ' The filled dataset is opened under the report name EvaluacijaE4B with every other
            ' argument empty. One report opens per evaluation that passed the header check, in the
            ' order of MyArr.
            OpenReport("EvaluacijaE4B", ds, "", "", "", "", "", "", "", "", "", "", "")

            ' Both tables are disposed once OpenReport returns, and the next pass creates fresh
            ' ones, so nothing from one evaluation carries into the next.
            ds.Dispose()
            dt.Dispose()

        Next

        ' The message appears once after the whole batch, not once per report, and only when the
        ' loop completes. An exception inside the loop skips it, though the Finally block still
        ' clears the flag.
        If gDirectPrint = 1 Then
            MsgBox("Poslano direktno na printer")
        End If

        Finally
        ' The flag is cleared so later single reports do not inherit batch mode, also when an
        ' exception inside the loop ends the batch early.
        gDirectPrint = 0
        End Try

    End Sub

End Class
