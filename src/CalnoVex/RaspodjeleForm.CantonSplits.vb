' Builds DataTables of per-canton or per-municipality amounts for a distribution report. The first
' four methods each produce ten fixed rows, one per index from 1 to 10. They differ only in the
' account codes they pass to GetPromet: each row takes a "P" total, subtracts two "D" figures and
' splits what is left by fixed percentages. Kantoni2 instead lists the municipalities of the
' region chosen in cboKanton2, reads six exact account totals for each and takes 70% of every one.
' Each method fills its table, accepts the changes and returns it, using only the form's controls
' and the connection from AppGetDB.
Imports System.Data.SqlClient

Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no As clause, so the table is returned as Object and callers must cast it or use it
    ''' late-bound.
    ''' </summary>
    Private Function BATRasp(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)


        Dim TBL As New DataTable
        Dim RowRac As DataRow
        Dim I As Integer = 0
        Dim Petlj As Integer = 0


        ' GUMRasp, ULJARasp and VOZRasp build the same twelve-column layout, so code that reads
        ' one of these tables can read any of them.
        TBL.Columns.Add("F01", GetType(Integer))
        TBL.Columns.Add("F02", GetType(String))
        TBL.Columns.Add("F03", GetType(Decimal))
        TBL.Columns.Add("F04", GetType(Decimal))
        TBL.Columns.Add("F05", GetType(Decimal))
        TBL.Columns.Add("F06", GetType(Decimal))
        TBL.Columns.Add("F07", GetType(Decimal))
        TBL.Columns.Add("F08", GetType(Decimal))
        TBL.Columns.Add("F09", GetType(Decimal))
        TBL.Columns.Add("F10", GetType(Decimal))
        TBL.Columns.Add("F11", GetType(Decimal))
        TBL.Columns.Add("F12", GetType(Decimal))


        TBL.AcceptChanges()


        ' Always exactly ten rows; F01 holds the loop index and F02 the value GetKanton gives for
        ' it.
        For Petlj = 1 To 10

            RowRac = TBL.NewRow

            RowRac("F01") = Petlj
            RowRac("F02") = GetKanton(Petlj)
            ' The account key is a fixed prefix, segment 06 and the index padded to two digits:
            ' Petlj 3 gives "722553-06-03" and Petlj 10 gives "722553-06-10". F03 spans PREOD to
            ' DODAT, while both deductions below span PREOD to PREDO.
            RowRac("F03") = GetPromet("722553-06-" & Petlj.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)
            ' Index 7 reads the 614141 prefix instead of 614114, both here and for F05.
            If Petlj = 7 Then
                RowRac("F04") = GetPromet("614141-06-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F04") = GetPromet("614114-06-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            ' F05 starts from exactly the same amount as F04 and is rescaled on the next line.
            If Petlj = 7 Then
                RowRac("F05") = GetPromet("614141-06-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F05") = GetPromet("614114-06-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            ' Treats the amount read as a 70% share and derives the matching 30%. A base of 700
            ' gives 700 / 0.7 * 0.3 = 300 before FMDec. Arithmetic on row items works because they
            ' are Object and are evaluated late-bound.
            RowRac("F05") = FMDec(RowRac("F05") / 0.7D * 0.3D, 2)
            ' The remainder after both deductions. With F03 = 1000, F04 = 700 and F05 = 300, the
            ' result is 0.
            RowRac("F06") = RowRac("F03") - RowRac("F04") - RowRac("F05")

            ' Residues of up to 0.02 in either direction become exactly zero, so no cent-sized
            ' splits appear in F07 to F12.
            If Math.Abs(RowRac("F06")) <= 0.02D Then RowRac("F06") = 0D

            ' Splits F06 70/30. F06 = 100 gives 70 here and 30 in F08, before FMDec.
            RowRac("F07") = FMDec(RowRac("F06") * 0.7D, 2)
            RowRac("F08") = FMDec(RowRac("F06") * 0.3D, 2)
            ' F09 repeats the 30% part, and F10 to F12 split it 5/20/75: 30 gives 1.5, 6 and 22.5
            ' before FMDec. Each share goes through FMDec on its own, so nothing makes them add
            ' back to F09 exactly.
            RowRac("F09") = RowRac("F08")
            RowRac("F10") = FMDec(RowRac("F09") * 0.05D, 2)
            RowRac("F11") = FMDec(RowRac("F09") * 0.2D, 2)
            RowRac("F12") = FMDec(RowRac("F09") * 0.75D, 2)

            TBL.Rows.Add(RowRac)

        Next

        ' Leaves every row in the Unchanged state, so the caller receives the table with no
        ' pending additions.
        TBL.AcceptChanges()

        Return TBL

    End Function

    ''' <summary>
    ''' Same computation as BATRasp, but every account key uses segment 05 in place of 06.
    ''' </summary>
    Private Function GUMRasp(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)


        Dim TBL As New DataTable
        Dim RowRac As DataRow
        Dim I As Integer = 0
        Dim Petlj As Integer = 0


        TBL.Columns.Add("F01", GetType(Integer))
        TBL.Columns.Add("F02", GetType(String))
        TBL.Columns.Add("F03", GetType(Decimal))
        TBL.Columns.Add("F04", GetType(Decimal))
        TBL.Columns.Add("F05", GetType(Decimal))
        TBL.Columns.Add("F06", GetType(Decimal))
        TBL.Columns.Add("F07", GetType(Decimal))
        TBL.Columns.Add("F08", GetType(Decimal))
        TBL.Columns.Add("F09", GetType(Decimal))
        TBL.Columns.Add("F10", GetType(Decimal))
        TBL.Columns.Add("F11", GetType(Decimal))
        TBL.Columns.Add("F12", GetType(Decimal))


        TBL.AcceptChanges()


        For Petlj = 1 To 10

            RowRac = TBL.NewRow

            RowRac("F01") = Petlj
            RowRac("F02") = GetKanton(Petlj)
            ' With segment 05, Petlj 4 reads "722553-05-04"; the 70/30 and 5/20/75 splits below
            ' match BATRasp.
            RowRac("F03") = GetPromet("722553-05-" & Petlj.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)


            If Petlj = 7 Then
                RowRac("F04") = GetPromet("614141-05-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F04") = GetPromet("614114-05-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            If Petlj = 7 Then
                RowRac("F05") = GetPromet("614141-05-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F05") = GetPromet("614114-05-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            RowRac("F05") = FMDec(RowRac("F05") / 0.7D * 0.3D, 2)
            RowRac("F06") = RowRac("F03") - RowRac("F04") - RowRac("F05")

            If Math.Abs(RowRac("F06")) <= 0.02D Then RowRac("F06") = 0D

            RowRac("F07") = FMDec(RowRac("F06") * 0.7D, 2)
            RowRac("F08") = FMDec(RowRac("F06") * 0.3D, 2)
            RowRac("F09") = RowRac("F08")
            RowRac("F10") = FMDec(RowRac("F09") * 0.05D, 2)
            RowRac("F11") = FMDec(RowRac("F09") * 0.2D, 2)
            RowRac("F12") = FMDec(RowRac("F09") * 0.75D, 2)

            TBL.Rows.Add(RowRac)

        Next

        TBL.AcceptChanges()

        Return TBL

    End Function

    ''' <summary>
    ''' Same computation as BATRasp, but the F03 key uses prefix 722554 and all keys use segment 07.
    ''' </summary>
    Private Function ULJARasp(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)


        Dim TBL As New DataTable
        Dim RowRac As DataRow
        Dim I As Integer = 0
        Dim Petlj As Integer = 0


        TBL.Columns.Add("F01", GetType(Integer))
        TBL.Columns.Add("F02", GetType(String))
        TBL.Columns.Add("F03", GetType(Decimal))
        TBL.Columns.Add("F04", GetType(Decimal))
        TBL.Columns.Add("F05", GetType(Decimal))
        TBL.Columns.Add("F06", GetType(Decimal))
        TBL.Columns.Add("F07", GetType(Decimal))
        TBL.Columns.Add("F08", GetType(Decimal))
        TBL.Columns.Add("F09", GetType(Decimal))
        TBL.Columns.Add("F10", GetType(Decimal))
        TBL.Columns.Add("F11", GetType(Decimal))
        TBL.Columns.Add("F12", GetType(Decimal))


        TBL.AcceptChanges()


        For Petlj = 1 To 10

            RowRac = TBL.NewRow

            RowRac("F01") = Petlj
            RowRac("F02") = GetKanton(Petlj)
            ' Petlj 9 reads "722554-07-09"; the deductions keep the 614114/614141 prefixes with
            ' segment 07.
            RowRac("F03") = GetPromet("722554-07-" & Petlj.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)


            If Petlj = 7 Then
                RowRac("F04") = GetPromet("614141-07-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F04") = GetPromet("614114-07-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            If Petlj = 7 Then
                RowRac("F05") = GetPromet("614141-07-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F05") = GetPromet("614114-07-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            RowRac("F05") = FMDec(RowRac("F05") / 0.7D * 0.3D, 2)
            RowRac("F06") = RowRac("F03") - RowRac("F04") - RowRac("F05")

            ' The same 0.02 tolerance as the other three methods applies.
            If Math.Abs(RowRac("F06")) <= 0.02D Then RowRac("F06") = 0D

            RowRac("F07") = FMDec(RowRac("F06") * 0.7D, 2)
            RowRac("F08") = FMDec(RowRac("F06") * 0.3D, 2)
            RowRac("F09") = RowRac("F08")
            RowRac("F10") = FMDec(RowRac("F09") * 0.05D, 2)
            RowRac("F11") = FMDec(RowRac("F09") * 0.2D, 2)
            RowRac("F12") = FMDec(RowRac("F09") * 0.75D, 2)

            TBL.Rows.Add(RowRac)

        Next

        TBL.AcceptChanges()

        Return TBL

    End Function

    ''' <summary>
    ''' Same computation as BATRasp, but the F03 key uses prefix 722554 and all keys use segment 08.
    ''' </summary>
    Private Function VOZRasp(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)


        Dim TBL As New DataTable
        Dim RowRac As DataRow
        Dim I As Integer = 0
        Dim Petlj As Integer = 0


        TBL.Columns.Add("F01", GetType(Integer))
        TBL.Columns.Add("F02", GetType(String))
        TBL.Columns.Add("F03", GetType(Decimal))
        TBL.Columns.Add("F04", GetType(Decimal))
        TBL.Columns.Add("F05", GetType(Decimal))
        TBL.Columns.Add("F06", GetType(Decimal))
        TBL.Columns.Add("F07", GetType(Decimal))
        TBL.Columns.Add("F08", GetType(Decimal))
        TBL.Columns.Add("F09", GetType(Decimal))
        TBL.Columns.Add("F10", GetType(Decimal))
        TBL.Columns.Add("F11", GetType(Decimal))
        TBL.Columns.Add("F12", GetType(Decimal))


        TBL.AcceptChanges()


        For Petlj = 1 To 10

            RowRac = TBL.NewRow

            RowRac("F01") = Petlj
            RowRac("F02") = GetKanton(Petlj)
            ' Petlj 1 reads "722554-08-01"; index 7 again switches the deduction prefix to 614141.
            RowRac("F03") = GetPromet("722554-08-" & Petlj.ToString.PadLeft(2, "0"), "P", PREOD, DODAT)


            If Petlj = 7 Then
                RowRac("F04") = GetPromet("614141-08-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F04") = GetPromet("614114-08-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            If Petlj = 7 Then
                RowRac("F05") = GetPromet("614141-08-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            Else
                RowRac("F05") = GetPromet("614114-08-" & Petlj.ToString.PadLeft(2, "0"), "D", PREOD, PREDO)
            End If
            RowRac("F05") = FMDec(RowRac("F05") / 0.7D * 0.3D, 2)
            RowRac("F06") = RowRac("F03") - RowRac("F04") - RowRac("F05")

            If Math.Abs(RowRac("F06")) <= 0.02D Then RowRac("F06") = 0D

            RowRac("F07") = FMDec(RowRac("F06") * 0.7D, 2)
            RowRac("F08") = FMDec(RowRac("F06") * 0.3D, 2)
            RowRac("F09") = RowRac("F08")
            RowRac("F10") = FMDec(RowRac("F09") * 0.05D, 2)
            RowRac("F11") = FMDec(RowRac("F09") * 0.2D, 2)
            RowRac("F12") = FMDec(RowRac("F09") * 0.75D, 2)

            TBL.Rows.Add(RowRac)

        Next

        TBL.AcceptChanges()

        Return TBL

    End Function

    ''' <summary>
    ''' Row count depends on the database: one row per town of the selected region, with sixteen
    ''' amount columns plus SIF.
    ''' </summary>
    Private Function Kantoni2(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date, Regija As String)


        Dim TBL As New DataTable
        Dim RowRac As DataRow
        Dim I As Integer = 0
        Dim Petlj As Integer = 0


        TBL.Columns.Add("F01", GetType(Integer))
        TBL.Columns.Add("F02", GetType(String))
        ' SIF holds the municipality code that the second pass appends to each account key.
        TBL.Columns.Add("SIF", GetType(String))
        TBL.Columns.Add("F03", GetType(Decimal))
        TBL.Columns.Add("F04", GetType(Decimal))
        TBL.Columns.Add("F05", GetType(Decimal))
        TBL.Columns.Add("F06", GetType(Decimal))
        TBL.Columns.Add("F07", GetType(Decimal))
        TBL.Columns.Add("F08", GetType(Decimal))
        TBL.Columns.Add("F09", GetType(Decimal))
        TBL.Columns.Add("F10", GetType(Decimal))
        TBL.Columns.Add("F11", GetType(Decimal))
        TBL.Columns.Add("F12", GetType(Decimal))

        TBL.Columns.Add("F13", GetType(Decimal))
        TBL.Columns.Add("F14", GetType(Decimal))
        TBL.Columns.Add("F15", GetType(Decimal))
        TBL.Columns.Add("F16", GetType(Decimal))

        TBL.AcceptChanges()

        ' cboKanton2 must have a selected item exposing ID before this runs. Its ID goes into
        ' account keys, while its visible text filters tblGradovi by Regija.
        Dim KantonID As String = CStr(cboKanton2.SelectedItem.ID)
        Dim Tekst As String = cboKanton2.Text


        Dim CMD As SqlCommand
        Dim StrSQL As String
        Dim DA As SqlDataAdapter
        Dim DT As New DataTable

        StrSQL = ""
        ' Only towns with a non-empty PLACE_SIFOPCINE are returned. With no ORDER BY, the row
        ' order, and so F01, follows whatever order the server returns.
        StrSQL = "SELECT GRADNAZIV, PLACE_SIFOPCINE FROM tblGradovi WHERE Regija=@Regija "
        StrSQL = StrSQL & " AND ISNULL(PLACE_SIFOPCINE,'')<>'' "


        CMD = New SqlClient.SqlCommand(StrSQL, AppGetDB())
        CMD.CommandType = CommandType.Text
        CMD.Parameters.AddWithValue("@Regija", Tekst)

        DA = New SqlClient.SqlDataAdapter(CMD)
        ' If the connection is closed, Fill opens it and closes it again afterwards.
        DA.Fill(DT)
        DA.Dispose()
        CMD.Dispose()



        ' The first pass only creates the rows. An empty query result yields an empty table, and
        ' the second loop then does nothing.
        For I = 0 To DT.Rows.Count - 1

            RowRac = TBL.NewRow

            RowRac("F01") = I + 1
            ' F02 joins the town name and its code with " - " for display.
            RowRac("F02") = DT.Rows(I)("GRADNAZIV") & " - " & DT.Rows(I)("PLACE_SIFOPCINE")
            RowRac("SIF") = DT.Rows(I)("PLACE_SIFOPCINE")

            ' Zero placeholders keep every amount column a Decimal rather than DBNull until the
            ' second pass overwrites them.
            RowRac("F03") = 0D
            RowRac("F04") = 0D
            RowRac("F05") = 0D
            RowRac("F06") = 0D
            RowRac("F07") = 0D
            RowRac("F08") = 0D
            RowRac("F09") = 0D
            RowRac("F10") = 0D
            RowRac("F11") = 0D
            RowRac("F12") = 0D

            RowRac("F13") = 0D
            RowRac("F14") = 0D
            RowRac("F15") = 0D
            RowRac("F16") = 0D


            TBL.Rows.Add(RowRac)

        Next

        DT.Dispose()

        ' The second pass reads amounts through GetPrometTacno over ODDAT to DODAT for every
        ' column, unlike the ten-row methods.
        For I = 0 To TBL.Rows.Count - 1

            ' KantonID is inserted unpadded. An ID of 4 and SIF "077" give "722553-05-4-077". F03
            ' to F06 reuse the prefix and segment pairs of GUMRasp, BATRasp, ULJARasp and VOZRasp
            ' in that order.
            TBL.Rows(I)("F03") = GetPrometTacno("722553-05-" & KantonID & "-" & TBL.Rows(I)("SIF"), "P", ODDAT, DODAT)

            TBL.Rows(I)("F04") = GetPrometTacno("722553-06-" & KantonID & "-" & TBL.Rows(I)("SIF"), "P", ODDAT, DODAT)

            TBL.Rows(I)("F05") = GetPrometTacno("722554-07-" & KantonID & "-" & TBL.Rows(I)("SIF"), "P", ODDAT, DODAT)

            TBL.Rows(I)("F06") = GetPrometTacno("722554-08-" & KantonID & "-" & TBL.Rows(I)("SIF"), "P", ODDAT, DODAT)

            TBL.Rows(I)("F07") = GetPrometTacno("722557-02-" & KantonID & "-" & TBL.Rows(I)("SIF"), "P", ODDAT, DODAT)

            TBL.Rows(I)("F08") = GetPrometTacno("722557-03-" & KantonID & "-" & TBL.Rows(I)("SIF"), "P", ODDAT, DODAT)


            ' F09 is the plain sum of the six amounts read above.
            TBL.Rows(I)("F09") = TBL.Rows(I)("F03") + TBL.Rows(I)("F04") + TBL.Rows(I)("F05") + TBL.Rows(I)("F06") + TBL.Rows(I)("F07") + TBL.Rows(I)("F08")

            ' Each of F10 to F15 is 70% of one amount: F03 = 250 gives 175 before FMDec.
            TBL.Rows(I)("F10") = FMDec(TBL.Rows(I)("F03") * 0.7D, 2)
            TBL.Rows(I)("F11") = FMDec(TBL.Rows(I)("F04") * 0.7D, 2)
            TBL.Rows(I)("F12") = FMDec(TBL.Rows(I)("F05") * 0.7D, 2)
            TBL.Rows(I)("F13") = FMDec(TBL.Rows(I)("F06") * 0.7D, 2)
            TBL.Rows(I)("F14") = FMDec(TBL.Rows(I)("F07") * 0.7D, 2)
            TBL.Rows(I)("F15") = FMDec(TBL.Rows(I)("F08") * 0.7D, 2)
            ' F16 adds the six shares after each went through FMDec, rather than taking 70% of
            ' F09.
            TBL.Rows(I)("F16") = TBL.Rows(I)("F10") + TBL.Rows(I)("F11") + TBL.Rows(I)("F12") + TBL.Rows(I)("F13") + TBL.Rows(I)("F14") + TBL.Rows(I)("F15")

        Next


        ' Rows were edited after being added, and this leaves them all Unchanged before return.
        TBL.AcceptChanges()

        Return TBL

    End Function

End Class
