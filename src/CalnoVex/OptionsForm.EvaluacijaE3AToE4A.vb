' Builds evaluation reports from SQL Server data and hands each filled DataSet to OpenReport.
' EvaluacijaE3A and EvaluacijaE4A walk the evaluation IDs in the shared MyArr array and issue one
' query per ID (per sheet as well in E4A), while EvaluacijaE3B puts every ID listed in the
' comma-separated MyPrijenos into a single query and a single report. Coded answer columns are
' rewritten in place through LocalOpis, and blank text fields get a dash before the report is
' opened. E3A and E4A raise the shared gDirectPrint flag to 1 for a batch and set it back to 0 at
' the end, showing "Poslano direktno na printer" when it was raised.
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens one EvaluacijaE3A report per ID in MyArr. Each report is fed by a query over the
    ''' evaluation joined to its project, partner and city. Because the joins are INNER, an ID whose
    ''' project, partner or city row is missing returns no rows, and its report gets an empty table.
    ''' </summary>
    Private Sub EvaluacijaE3A()

        Dim MySQL As String
        Dim MyCommand As SqlCommand
        Dim MyParam As SqlParameter

        Dim MyDataAdapter As SqlDataAdapter
        Dim MyData As DataSet


        Dim MyDataCNT As Integer
        Dim MyCounter As Integer = 0
        ' MyArrCnt sets both the loop bound and the batch test. An empty MyArr gives 0, so no
        ' query runs and no report opens.
        Dim MyArrCnt As Integer = MyArr.Length

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Only two or more IDs raise gDirectPrint, and it stays set for every report in the loop.
        ' A single ID keeps it at 0, and no message is shown at the end.
        If MyArrCnt > 1 Then
            gDirectPrint = 1
        End If

        For MyCounter = 0 To MyArrCnt - 1


            ' The coded PRE columns are cast to nvarchar, so their DataTable columns are
            ' string-typed and can take the text LocalOpis writes back below. Uncast columns keep
            ' their database type. PRE_14 is fetched as PRE14.
            MySQL = "SELECT dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.Naziv, dbo.tblProjects.ProjectLongNameLoc AS PROJECT, dbo.tblEvaluacija.TenderID,  "
            MySQL += " dbo.tblPartners.PartnerName AS PARTNER, dbo.tblEvaluacija.RedniBroj, dbo.tblEvaluacija.BrojProtokola, dbo.tblGradovi.GradNaziv AS LOKACIJA,  "
            MySQL += " dbo.tblEvaluacija.ListBr, "
            MySQL += " CAST(dbo.tblEvaluacija.PRE_01 AS nvarchar) AS PRE01, CAST(dbo.tblEvaluacija.PRE_02 AS nvarchar) AS PRE02,  "
            MySQL += " CAST(dbo.tblEvaluacija.PRE_03 AS nvarchar) AS PRE03, CAST(dbo.tblEvaluacija.PRE_04 AS nvarchar) AS PRE04,  "
            MySQL += " CAST(dbo.tblEvaluacija.PRE_05A AS nvarchar) AS PRE05A, dbo.tblEvaluacija.PRE_05B AS PRE05B, CAST(dbo.tblEvaluacija.PRE_06A AS nvarchar)  "
            MySQL += " AS PRE06A, CAST(dbo.tblEvaluacija.PRE_06B AS nvarchar) AS PRE06B, CAST(dbo.tblEvaluacija.PRE_07A AS nvarchar) AS PRE07A,  "
            MySQL += " CAST(dbo.tblEvaluacija.PRE_07B AS nvarchar) AS PRE07B, CAST(dbo.tblEvaluacija.PRE_08 AS nvarchar) AS PRE08,  "
            MySQL += " CAST(dbo.tblEvaluacija.PRE_09 AS nvarchar) AS PRE09, CAST(dbo.tblEvaluacija.PRE_10A AS nvarchar) AS PRE10A,  "
            MySQL += " dbo.tblEvaluacija.PRE_10B AS PRE10B, CAST(dbo.tblEvaluacija.PRE_11 AS nvarchar) AS PRE11, CAST(dbo.tblEvaluacija.PRE_12 AS nvarchar)  "
            MySQL += " AS PRE12, CAST(dbo.tblEvaluacija.PRE_13 AS nvarchar) AS PRE13, CAST(dbo.tblEvaluacija.PRE_14 AS nvarchar) AS PRE14,  "
            MySQL += " dbo.tblEvaluacija.PRE_C1 AS PREC1, dbo.tblEvaluacija.PRE_C2 AS PREC2, dbo.tblEvaluacija.PRE_C3 AS PREC3,  "
            MySQL += " dbo.tblEvaluacija.PRE_C4 AS PREC4, dbo.tblEvaluacija.PRE_C5 AS PREC5, dbo.tblEvaluacija.PRE_C6 AS PREC6, dbo.tblEvaluacija.PRE_C7 AS PREC7, dbo.tblEvaluacija.VRIJEDNOST, dbo.tblEvaluacija.TRAZENO,  "
            MySQL += " dbo.tblEvaluacija.PRIJEDLOG, dbo.tblEvaluacija.PRE_12A AS PRE12A, CAST(dbo.tblEvaluacija.PRE_12B AS nvarchar) AS PRE12B, dbo.tblEvaluacija.ProjectID, "
            MySQL += " dbo.tblEvaluacija.PRE07N, dbo.tblEvaluacija.PRE08N, dbo.tblEvaluacija.PRE09N, dbo.tblEvaluacija.PRE10N, dbo.tblEvaluacija.PRE11N, dbo.tblEvaluacija.PRE12N, "
            MySQL += " dbo.tblEvaluacija.PRE14A AS PRE14A, dbo.tblEvaluacija.PRE14T AS PRE14T, dbo.tblEvaluacija.PRE14M AS PRE14M "
            MySQL += " FROM dbo.tblEvaluacija INNER JOIN "
            MySQL += " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
            MySQL += " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
            MySQL += " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID "
            MySQL += " WHERE (dbo.tblEvaluacija.EvID = @EvID) "

            MyCommand = New SqlCommand(MySQL, AppGetDB())
            MyCommand.CommandType = CommandType.Text
            MyParam = New SqlParameter("@EVID", SqlDbType.Int)
            ' Each pass binds the current MyArr element, so the query returns the data for that
            ' one evaluation.
            MyParam.Value = MyArr(MyCounter)
            MyCommand.Parameters.Add(MyParam)
            MyDataAdapter = New SqlDataAdapter(MyCommand)
            MyData = New DataSet
            MyDataAdapter.Fill(MyData)
            ' The adapter and command can be disposed here because the filled DataSet no longer
            ' depends on them.
            MyDataAdapter.Dispose()
            MyCommand.Dispose()


            ' Every returned row is rewritten in place before the DataSet goes to the report.
            For MyDataCNT = 0 To MyData.Tables(0).Rows.Count - 1


                ' Each coded value is replaced by LocalOpis of itself. PRE05B and PRE10B are never
                ' passed through and reach the report as stored.
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE01") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE01"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE02") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE02"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE03") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE03"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE04") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE04"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE05A") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE05A"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE06A") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE06A"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE06B") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE06B"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE07A") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE07A"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE07B") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE07B"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE08") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE08"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE09") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE09"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE10A") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE10A"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE11") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE11"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE12") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE12"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE13") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE13"))
                MyData.Tables(0).Rows(MyDataCNT).Item("PRE12B") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE12B"))
                ' PRE14A and PRE14M are read without a cast, so writing LocalOpis text back can
                ' fail on their column type. Any exception puts a dash in both. This happens even
                ' when PRE14A was already converted and only PRE14M failed.
                Try
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE14A") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE14A"))
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE14M") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("PRE14M"))
                Catch
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE14A") = "-"
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE14M") = "-"
                End Try

                ' Blank free-text fields (empty after NullToPrazno) get " -" with a leading space.
                ' This differs from the plain "-" used in the Catch above.
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC1")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC1") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC2")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC2") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC3")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC3") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC4")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC4") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC5")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC5") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC6")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC6") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PREC7")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PREC7") = " -"
                End If
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PRE12A")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE12A") = " -"
                End If

                ' PRE14 is never passed through LocalOpis; it is only defaulted to " -" when
                ' blank.
                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PRE14")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE14") = " -"
                End If

                If NullToPrazno(MyData.Tables(0).Rows(MyDataCNT).Item("PRE14T")) = "" Then
                    MyData.Tables(0).Rows(MyDataCNT).Item("PRE14T") = " -"
                End If


            Next

            ' The report is opened inside the loop, once per ID, and its DataSet is disposed as
            ' soon as OpenReport returns.
            OpenReport("EvaluacijaE3A", MyData, "")

            MyData.Dispose()
        Next

        ' The message depends on the ID count, not on how many reports actually opened.
        If MyArrCnt > 1 Then
            MsgBox("Poslano direktno na printer")
        End If


        ' The reset runs whatever the ID count, so later single reports start with the flag at 0.
        ' An exception earlier in the loop skips this line and leaves the flag at 1.
        gDirectPrint = 0

    End Sub

    ''' <summary>
    ''' Opens one combined EvaluacijaE3B report for all IDs in MyPrijenos. The project shown comes
    ''' from the single evaluation MyID.
    ''' </summary>
    Private Sub EvaluacijaE3B()

        Dim MySQL As String
        Dim MyCommand As SqlCommand

        Dim MyDataAdapter As SqlDataAdapter
        Dim MyData As New DataSet

        Dim MyDataCNT As Integer
        Dim MyprojectID As Integer = 0

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The project ID is looked up from MyID alone, not from the IDs in MyPrijenos. It is
        ' passed to OpenReport alongside the combined data.
        MySQL = "SELECT ProjectID FROM dbo.tblEvaluacija WHERE EVID=" & MyID
        MyCommand = New SqlCommand(MySQL, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        MyprojectID = NullToNula(MyCommand.ExecuteScalar)
        MyCommand.Dispose()

        ' When the lookup yields 0, the method restores the cursor and stops before the main query
        ' runs.
        If MyprojectID = 0 Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("No Data")
            Exit Sub
        End If


        MySQL = "SELECT dbo.tblEvaluacija.EvID, dbo.tblProjects.ProjectLongNameLoc AS PROJEKAT, dbo.tblEvaluacija.RedniBroj,  "
        MySQL += " dbo.tblEvaluacija.BrojProtokola AS PROTOKOL, dbo.tblPartners.PartnerName AS PARTNER, CAST(dbo.tblEvaluacija.PRE_01 AS nvarchar) AS F1,  "
        MySQL += " CAST(dbo.tblEvaluacija.PRE_02 AS nvarchar) AS F2, CAST(dbo.tblEvaluacija.PRE_03 AS nvarchar) AS F3, CAST(dbo.tblEvaluacija.PRE_04 AS nvarchar)  "
        MySQL += " AS F4, CAST(dbo.tblEvaluacija.PRE_05A AS nvarchar) AS F5, CAST(dbo.tblEvaluacija.PRE_06A AS nvarchar) AS F6,  "
        MySQL += " CAST(dbo.tblEvaluacija.PRE_06B AS nvarchar) AS F6B, CAST(dbo.tblEvaluacija.PRE_07A AS nvarchar) AS F7,  "
        MySQL += " CAST(dbo.tblEvaluacija.PRE_07B AS nvarchar) AS F7B, CAST(dbo.tblEvaluacija.PRE_08 AS nvarchar) AS F8,  "
        MySQL += " CAST(dbo.tblEvaluacija.PRE_09 AS nvarchar) AS F9, CAST(dbo.tblEvaluacija.PRE_10A AS nvarchar) AS F10,  "
        MySQL += " CAST(dbo.tblEvaluacija.PRE_11 AS nvarchar) AS F11, CAST(dbo.tblEvaluacija.PRE_12 AS nvarchar) AS F12,  "
        MySQL += " CAST(dbo.tblEvaluacija.PRE_13 AS nvarchar) AS F13 "
        MySQL += " FROM dbo.tblEvaluacija INNER JOIN "
        MySQL += " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
        MySQL += " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID "

        ' Each comma-separated entry gets its own numbered parameter. For example, MyPrijenos "12,
        ' 15,20" produces "IN (@EvID0,@EvID1,@EvID2)" with the values 12, 15 and 20, because Trim
        ' removes the space.
        Dim MyIDs() As String = Split(MyPrijenos, ",")
        Dim MyIDCnt As Integer
        MySQL += " WHERE dbo.tblEvaluacija.EvID IN ("
        For MyIDCnt = 0 To MyIDs.Length - 1
            If MyIDCnt > 0 Then MySQL += ","
            MySQL += "@EvID" & MyIDCnt
        Next
        MySQL += ") "

        ' SelectedIndex 0 adds no IzvorID condition. Any other selection filters by the ID of the
        ' selected item.
        If cboIzvor.SelectedIndex <> 0 Then
            MySQL = MySQL & " AND dbo.tblEvaluacija.IzvorID=@IzvorID "
        End If

        ' Rows come out in EvID order, not in the order the IDs appear in MyPrijenos.
        MySQL += " ORDER BY dbo.tblEvaluacija.EvID "

        MyCommand = New SqlCommand(MySQL, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        For MyIDCnt = 0 To MyIDs.Length - 1
            ' The same counter builds the names here and in the SQL text above, so the two lists
            ' stay aligned. Each trimmed string is sent as an Int parameter.
            MyCommand.Parameters.Add("@EvID" & MyIDCnt, SqlDbType.Int).Value = Trim(MyIDs(MyIDCnt))
        Next
        If cboIzvor.SelectedIndex <> 0 Then
            ' The same SelectedIndex test guards the SQL condition and this parameter, so they are
            ' added together or not at all.
            MyCommand.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)
        End If
        MyDataAdapter = New SqlDataAdapter(MyCommand)
        MyDataAdapter.Fill(MyData)
        MyDataAdapter.Dispose()
        MyCommand.Dispose()


        For MyDataCNT = 0 To MyData.Tables(0).Rows.Count - 1

            MyData.Tables(0).Rows(MyDataCNT).Item("F1") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F1"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F2") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F2"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F3") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F3"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F4") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F4"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F5") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F5"))
            ' F6 and F7 each join their A and B parts with a space. The F6B and F7B columns
            ' themselves are left as fetched.
            MyData.Tables(0).Rows(MyDataCNT).Item("F6") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F6")) & " " & LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F6B"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F7") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F7")) & " " & LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F7B"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F8") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F8"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F9") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F9"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F10") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F10"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F11") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F11"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F12") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F12"))
            MyData.Tables(0).Rows(MyDataCNT).Item("F13") = LocalOpis(MyData.Tables(0).Rows(MyDataCNT).Item("F13"))

        Next

        ' Unlike E3A, this call passes the project ID and the combo text as extra arguments.
        ' gDirectPrint is not touched in this method.
        OpenReport("EvaluacijaE3B", MyData, MyprojectID, cboIzvor.Text)
        MyData.Dispose()
    End Sub

    ''' <summary>
    ''' Opens EvaluacijaE4A reports from tblEvaluacijaListovi rows, matched by RBR, for each ID in
    ''' MyArr. The user picks one sheet number, or 0 for sheets 1 to 7.
    ''' </summary>
    Private Sub EvaluacijaE4A()

        Dim MySQL As String
        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim MyData As DataSet

        ' MyListaEnd sets how many times the inner loop runs: 1 for a single chosen sheet, or 7
        ' when 0 is entered.
        Dim MyListaEnd As Integer = 1
        Dim MyListaBegin As Integer = 0
        Dim MyArrCnt As Integer = MyArr.Length
        Dim MyArrCounter As Integer = 0
        Dim MyInput As String = ""

        ' Cancel returns an empty string and nothing happens. A non-numeric entry is likewise
        ' ignored.
        MyInput = InputBox("List Broj (1-7) ili 0-SVI listovi:", "Individualna stručna ocjena", 1)

        If MyInput <> "" AndAlso IsNumeric(MyInput) Then
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' For example, input "0" with one ID runs the inner loop 7 times with RBR 1 to 7 and
            ' raises gDirectPrint. Input "3" with two IDs runs it once per ID, both times with RBR
            ' 3, and raises the flag because of the two IDs. Input "3" with one ID leaves the flag
            ' at 0.
            If CDbl(MyInput) = 0 Then
                gDirectPrint = 1
                MyListaEnd = 7
            Else
                If MyArrCnt > 1 Then
                    gDirectPrint = 1
                End If
            End If
            For MyArrCounter = 0 To MyArrCnt - 1

                For MyListaBegin = 1 To MyListaEnd

                    MySQL = "SELECT dbo.tblEvaluacijaListovi.ID, dbo.tblEvaluacija.EvID, dbo.tblEvaluacijaListovi.RBR, dbo.tblEvaluacijaListovi.F1MAX, dbo.tblEvaluacijaListovi.F1PRO,  "
                    MySQL += " dbo.tblEvaluacijaListovi.F1BOD, dbo.tblEvaluacijaListovi.F1A, dbo.tblEvaluacijaListovi.F1B, dbo.tblEvaluacijaListovi.F1C,  "
                    MySQL += " dbo.tblEvaluacijaListovi.F2MAX, dbo.tblEvaluacijaListovi.F2PRO, dbo.tblEvaluacijaListovi.F2BOD, dbo.tblEvaluacijaListovi.F2A,  "
                    MySQL += " dbo.tblEvaluacijaListovi.F2B, dbo.tblEvaluacijaListovi.F2C, dbo.tblEvaluacijaListovi.F3MAX, dbo.tblEvaluacijaListovi.F3PRO,  "
                    MySQL += " dbo.tblEvaluacijaListovi.F3BOD, dbo.tblEvaluacijaListovi.F3A, dbo.tblEvaluacijaListovi.F4MAX, dbo.tblEvaluacijaListovi.F4PRO,  "
                    MySQL += " dbo.tblEvaluacijaListovi.F4BOD, dbo.tblEvaluacijaListovi.F4A, dbo.tblEvaluacijaListovi.F4B, dbo.tblEvaluacijaListovi.F4C,  "
                    MySQL += " dbo.tblEvaluacijaListovi.F5MAX, dbo.tblEvaluacijaListovi.F5PRO, dbo.tblEvaluacijaListovi.F5BOD, dbo.tblEvaluacijaListovi.F5A,  "
                    MySQL += " dbo.tblEvaluacijaListovi.FTOTAL, dbo.tblEvaluacijaListovi.Evaluator, dbo.tblEvaluacijaListovi.Datum, dbo.tblEvaluacijaListovi.Napomena AS NAPOMENA,  "
                    MySQL += " dbo.tblEvaluacija.RedniBroj, dbo.tblEvaluacija.BrojProtokola AS PROJPROTOKOLA, dbo.tblEvaluacija.ListBr, dbo.tblEvaluacija.Naziv,  "
                    MySQL += " dbo.tblProjects.ProjectLongNameLoc AS PROJEKAT, dbo.tblPartners.PartnerName AS PARTNER, dbo.tblEvaluacija.ProjectID "
                    MySQL += " FROM dbo.tblEvaluacijaListovi INNER JOIN "
                    MySQL += " dbo.tblEvaluacija ON dbo.tblEvaluacijaListovi.EVID = dbo.tblEvaluacija.EvID INNER JOIN "
                    MySQL += " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
                    MySQL += " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID "
                    MySQL += " WHERE (dbo.tblEvaluacija.EvID = @EvID) AND (dbo.tblEvaluacijaListovi.RBR = @RBR) "


                    MyCommand = New SqlCommand(MySQL, AppGetDB())
                    MyCommand.CommandType = CommandType.Text
                    MyCommand.Parameters.Add("@EvID", SqlDbType.Int).Value = MyArr(MyArrCounter)
                    ' When a sheet number was entered, MyListaBegin is ignored and the entered
                    ' value is sent as a Float. Values outside 1 to 7, or fractional ones such as
                    ' 2.5, pass IsNumeric and are sent unchanged.
                    If CDbl(MyInput) <> 0 Then
                        MyCommand.Parameters.Add("@RBR", SqlDbType.Float).Value = CDbl(MyInput)
                    Else
                        MyCommand.Parameters.Add("@RBR", SqlDbType.Int).Value = MyListaBegin
                    End If
                    MyDataAdapter = New SqlDataAdapter(MyCommand)
                    MyData = New DataSet
                    MyDataAdapter.Fill(MyData)
                    MyDataAdapter.Dispose()
                    MyCommand.Dispose()

                    ' Only the first returned row is checked. When no sheet row exists, no report
                    ' is opened for that pass.
                    If MyData.Tables(0).Rows.Count > 0 Then
                        If NullToPrazno(MyData.Tables(0).Rows(0).Item("NAPOMENA")) = "" Then
                            MyData.Tables(0).Rows(0).Item("NAPOMENA") = "-"
                        End If
                        ' A sheet without an evaluator name is skipped. So with input 0, only
                        ' sheets that have an evaluator are reported.
                        If NullToPrazno(MyData.Tables(0).Rows(0).Item("Evaluator")) <> "" Then
                            OpenReport("EvaluacijaE4A", MyData, "")
                        End If
                    End If

                    MyData.Dispose()
                Next
            Next

            ' The message follows the flag rather than the report count, so it shows even when no
            ' sheet produced a report.
            If gDirectPrint = 1 Then
                MsgBox("Poslano direktno na printer")
            End If

            ' The reset sits inside the If. On Cancel or non-numeric input, the flag is never
            ' touched.
            gDirectPrint = 0

        End If


    End Sub

End Class
