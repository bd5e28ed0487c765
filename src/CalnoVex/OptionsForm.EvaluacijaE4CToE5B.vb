' Builds report datasets from the evaluation tables in SQL Server and passes each one to
' OpenReport under a named report layout. EvaluacijaE4C, EvaluacijaE5A and Evaluacija2_E_EU_01a
' loop over the ids in MyArr and run parameterised queries for each id. They patch a few columns
' and open one report per resulting dataset. When a run can produce more than one report, they set
' gDirectPrint to 1 before the loop and reset it to 0 at the end. EvaluacijaE5B and
' EvaluacijaPartneri instead run a single query over the comma-separated id list in MyPrijenos,
' binding each id through AddEvIdParameters. All queries share the connection returned by
' AppGetDB.
Imports System.Data.SqlClient
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modDatabase
Imports CalnoVex.modKonstante
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces one EvaluacijaE4C report per id in MyArr. Each report combines the evaluation
    ''' header row with the maximum scores from sheet 1 (RBR=1) of tblEvaluacijaListovi. An empty
    ''' MyArr skips the loop, so the method only resets gDirectPrint to 0.
    ''' </summary>
    Private Sub EvaluacijaE4C()
        Dim MyQuery As String
        Dim MyCommand As SqlCommand
        Dim MyDataSet As DataSet
        Dim MyDataReader As SqlDataReader
        Dim MyCmdParameter As SqlParameter

        ' MaxI counts the selected ids. With two or more ids, gDirectPrint is 1 for every
        ' OpenReport call in the loop and is cleared only after the last one.
        Dim MaxI As Integer = MyArr.Length
        Dim i As Integer = 0


        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor()
        If MaxI > 1 Then
            gDirectPrint = 1
        End If

        For i = 0 To MaxI - 1
            ' Single-letter aliases (A to J) name the fields the report binds to. The literal 0.00
            ' columns EMAX to IMAX exist only so the DataTable has numeric columns that the
            ' sheet-1 maxima can overwrite below.
            MyQuery = "SELECT dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.Naziv AS D, dbo.tblProjects.ProjectLongNameLoc AS PROJECT, dbo.tblEvaluacija.TenderID, " & _
                " dbo.tblPartners.PartnerName AS C, dbo.tblEvaluacija.RedniBroj as A, dbo.tblEvaluacija.BrojProtokola AS B, dbo.tblGradovi.GradNaziv AS LOKACIJA, " & _
                " dbo.tblEvaluacija.ListBr AS A_LIST, dbo.tblEvaluacija.ZAJEDNICKISTAV AS NAPOMENA, dbo.tblEvaluacija.T1 AS E, dbo.tblEvaluacija.T2 AS F,dbo.tblEvaluacija.T3 AS G, dbo.tblEvaluacija.T4 AS H, " & _
                " dbo.tblEvaluacija.T5 AS I, dbo.tblEvaluacija.TT AS J, 0.00 AS EMAX, 0.00 AS FMAX, 0.00 AS GMAX, 0.00 AS HMAX, 0.00 AS IMAX, " & _
                " dbo.tblEvaluacija.REDNIBROJ,dbo.tblEvaluacija.VRIJEDNOST, dbo.tblEvaluacija.TRAZENO, dbo.tblEvaluacija.SUFINANSIRANJE, dbo.tblEvaluacija.PRIJEDLOG, dbo.tblEvaluacija.ProjectID " & _
            " FROM dbo.tblEvaluacija INNER JOIN " & _
                " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & _
                " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & _
                " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & _
             " WHERE (dbo.tblEvaluacija.EvID = @EvID) "

            MyCommand = New SqlCommand(MyQuery, AppGetDB())
            With MyCommand
                .CommandType = CommandType.Text
            End With
            MyCmdParameter = New SqlParameter("@EVID", SqlDbType.Int)
            MyCmdParameter.Value = MyArr(i)
            MyCommand.Parameters.Add(MyCmdParameter)
            Dim MyDataAdapter As SqlDataAdapter = New SqlDataAdapter(MyCommand)
            MyDataSet = New DataSet()
            ' Fill builds Tables(0) even when no row matches the id, so the Rows.Count check below
            ' is what guards against a missing evaluation.
            MyDataAdapter.Fill(MyDataSet)
            MyDataAdapter.Dispose()
            MyCommand.Dispose()


            MyQuery = "SELECT * FROM dbo.tblEvaluacijaListovi WHERE EVID=@EVID AND RBR=1 "
            MyCommand = New SqlCommand(MyQuery, AppGetDB())
            With MyCommand
                .CommandType = CommandType.Text
            End With
            MyCmdParameter = New SqlParameter("@EVID", SqlDbType.Int)
            MyCmdParameter.Value = MyArr(i)
            MyCommand.Parameters.Add(MyCmdParameter)
            ' The sheet-1 values are copied into the header row only. The loop condition stops at
            ' once if the header query returned no row. If several sheet rows match, the last one
            ' read wins. A NULL maximum is passed through NullToNula before it is stored.
            MyDataReader = MyCommand.ExecuteReader
            While MyDataReader.Read AndAlso MyDataSet.Tables(0).Rows.Count > 0
                MyDataSet.Tables(0).Rows(0)("EMAX") = NullToNula(MyDataReader("F1MAX"))
                MyDataSet.Tables(0).Rows(0)("FMAX") = NullToNula(MyDataReader("F2MAX"))
                MyDataSet.Tables(0).Rows(0)("GMAX") = NullToNula(MyDataReader("F3MAX"))
                MyDataSet.Tables(0).Rows(0)("HMAX") = NullToNula(MyDataReader("F4MAX"))
                MyDataSet.Tables(0).Rows(0)("IMAX") = NullToNula(MyDataReader("F5MAX"))
            End While
            ' The reader must be closed before the next iteration runs a command on the same
            ' connection, because a SqlConnection without MARS allows only one open reader.
            MyDataReader.Close()
            MyCommand.Dispose()
            ' OpenReport receives the filled dataset and eleven empty strings. The dataset is
            ' disposed right after, so each iteration starts with a fresh one.
            OpenReport("EvaluacijaE4C", MyDataSet, "", "", "", "", "", "", "", "", "", "", "")
            MyDataSet.Dispose()
        Next

        ' The message appears only in the batch case (more than one id). gDirectPrint is then
        ' cleared so later single reports are not affected.
        If gDirectPrint = 1 Then
            MsgBox("Poslano direktno na printer")
        End If
        gDirectPrint = 0
    End Sub

    ''' <summary>
    ''' Works like EvaluacijaE4C and uses the same sheet-1 maxima patch, but feeds the EvaluacijaE5A
    ''' report. Here A comes from RedniBroj and NAPOMENA from OPISPROJEKTA. SUFINANSIRANJE and the
    ''' extra DRUGIDONATORI column are turned from NULL into 0 in SQL.
    ''' </summary>
    Private Sub EvaluacijaE5A()
        Dim MyQuery As String
        Dim MyCommand As SqlCommand
        Dim MyCmdParameter As SqlParameter
        Dim MyDataSet As DataSet
        Dim MyDataReader As SqlDataReader

        Dim MaxI As Integer = MyArr.Length
        Dim i As Integer = 0


        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor()

        If MaxI > 1 Then
            gDirectPrint = 1
        End If

        For i = 0 To MaxI - 1

            MyQuery = "SELECT dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.Naziv AS D, dbo.tblProjects.ProjectLongNameLoc AS PROJECT, dbo.tblEvaluacija.TenderID, " & _
                " dbo.tblPartners.PartnerName AS C, dbo.tblEvaluacija.RedniBroj as RedniBr, dbo.tblEvaluacija.BrojProtokola AS B, dbo.tblGradovi.GradNaziv AS LOKACIJA, " & _
                " dbo.tblEvaluacija.RedniBroj AS A, dbo.tblEvaluacija.OPISPROJEKTA AS NAPOMENA, dbo.tblEvaluacija.T1 AS E, dbo.tblEvaluacija.T2 AS F,dbo.tblEvaluacija.T3 AS G, dbo.tblEvaluacija.T4 AS H, " & _
                " dbo.tblEvaluacija.T5 AS I, dbo.tblEvaluacija.TT AS J, 0.00 AS EMAX, 0.00 AS FMAX, 0.00 AS GMAX, 0.00 AS HMAX, 0.00 AS IMAX, " & _
                " dbo.tblEvaluacija.REDNIBROJ,dbo.tblEvaluacija.VRIJEDNOST, dbo.tblEvaluacija.TRAZENO, ISNULL(dbo.tblEvaluacija.SUFINANSIRANJE,0) AS SUFINANSIRANJE, ISNULL(dbo.tblEvaluacija.DRUGIDONATORI,0) AS DRUGIDONATORI, dbo.tblEvaluacija.PRIJEDLOG, dbo.tblEvaluacija.ProjectID " & _
            " FROM dbo.tblEvaluacija INNER JOIN " & _
                " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & _
                " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & _
                " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & _
             " WHERE (dbo.tblEvaluacija.EvID = @EvID) "

            MyCommand = New SqlCommand(MyQuery, AppGetDB())
            With MyCommand
                .CommandType = CommandType.Text
            End With
            MyCmdParameter = New SqlParameter("@EVID", SqlDbType.Int)
            MyCmdParameter.Value = MyArr(i)
            MyCommand.Parameters.Add(MyCmdParameter)
            Dim MyDataAdapter As SqlDataAdapter = New SqlDataAdapter(MyCommand)
            MyDataSet = New DataSet()
            MyDataAdapter.Fill(MyDataSet)
            MyDataAdapter.Dispose()

            MyCommand.Dispose()
            MyQuery = "SELECT * FROM dbo.tblEvaluacijaListovi WHERE EVID=@EVID AND RBR=1 "
            MyCommand = New SqlCommand(MyQuery, AppGetDB())
            With MyCommand
                .CommandType = CommandType.Text
            End With
            MyCmdParameter = New SqlParameter("@EVID", SqlDbType.Int)
            MyCmdParameter.Value = MyArr(i)
            MyCommand.Parameters.Add(MyCmdParameter)
            MyDataReader = MyCommand.ExecuteReader
            While MyDataReader.Read AndAlso MyDataSet.Tables(0).Rows.Count > 0
                MyDataSet.Tables(0).Rows(0)("EMAX") = NullToNula(MyDataReader("F1MAX"))
                MyDataSet.Tables(0).Rows(0)("FMAX") = NullToNula(MyDataReader("F2MAX"))
                MyDataSet.Tables(0).Rows(0)("GMAX") = NullToNula(MyDataReader("F3MAX"))
                MyDataSet.Tables(0).Rows(0)("HMAX") = NullToNula(MyDataReader("F4MAX"))
                MyDataSet.Tables(0).Rows(0)("IMAX") = NullToNula(MyDataReader("F5MAX"))
            End While
            MyDataReader.Close()
            MyCommand.Dispose()
            OpenReport("EvaluacijaE5A", MyDataSet, "", "", "", "", "", "", "", "", "", "", "")
            MyDataSet.Dispose()
        Next

        If gDirectPrint = 1 Then
            MsgBox("Poslano direktno na printer")
        End If
        gDirectPrint = 0
    End Sub

    ''' <summary>
    ''' Builds one summary (PregledObrazacP01a) over all ids in MyPrijenos, optionally limited to
    ''' the source chosen in cboIzvor. When SaPosto is True, the ListBr and PROTOKOL columns are
    ''' overwritten with percentage values before the report opens.
    ''' </summary>
    Private Sub EvaluacijaE5B(Optional ByVal SaPosto As Boolean = False)
        Dim MyQuery As String
        Dim MyCommand As SqlCommand
        Dim MyDataSet As DataSet
        Dim i As Integer = 0

        Dim MyProjectID As Integer = 0
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor()

        ' The project of the current record MyID is looked up first. A missing row or NULL
        ' ProjectID becomes 0 via NullToNula. In that case the cursor is restored and the method
        ' stops with "No Data" before any report query runs.
        MyQuery = "SELECT ProjectID FROM dbo.tblEvaluacija WHERE EVID=" & MyID.ToString
        MyCommand = New SqlCommand(MyQuery, AppGetDB())
        With MyCommand
            .CommandType = CommandType.Text
        End With
        MyProjectID = NullToNula(MyCommand.ExecuteScalar)
        MyCommand.Dispose()

        If MyProjectID = 0 Then
            Cursor.Current = Cursors.Default()
            MsgBox("No Data")
            Exit Sub
        End If

        ' The command is created before the query text is finished, because AddEvIdParameters adds
        ' its parameters to this command while producing the IN list.
        MyCommand = New SqlCommand()
        MyCommand.Connection = AppGetDB()

        MyQuery = "SELECT 0 AS RBR, dbo.tblEvaluacija.ListBr AS LL, dbo.tblEvaluacija.RedniBroj AS ListBr, dbo.tblEvaluacija.BrojProtokola AS PROTOKOL, dbo.tblGradovi.Regija AS Kanton, dbo.tblEvaluacija.Naziv, " & _
                " dbo.tblEvaluacija.VRIJEDNOST, dbo.tblEvaluacija.TRAZENO, dbo.tblEvaluacija.PRIJEDLOG, dbo.tblEvaluacija.SUFINANSIRANJE, dbo.tblEvaluacija.TT, " & _
                " dbo.tblPartners.PartnerName AS PARTNER, dbo.tblProjects.ProjectLongNameLoc AS PROJEKAT, dbo.tblEvaluacija.ProjectID, " & _
                " ISNULL(dbo.tblEvaluacija.PRE_13,'') AS RBR16, dbo.tblEvaluacija.DOD " & _
                " FROM dbo.tblEvaluacija INNER JOIN " & _
                " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID INNER JOIN " & _
                " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & _
                " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID"

        ' For example, MyPrijenos "12, 15" adds @EvID0=12 and @EvID1=15, giving "EvID IN
        ' (@EvID0,@EvID1)".
        MyQuery &= " WHERE dbo.tblEvaluacija.EvID IN (" & AddEvIdParameters(MyCommand, MyPrijenos) & ") "

        ' Index 0 of cboIzvor means no source filter. Any other selection appends its ID to the
        ' text, read late-bound from SelectedItem.ID.
        If DirectCast(cboIzvor, ComboBox).SelectedIndex <> 0 Then
            MyQuery &= " AND dbo.tblEvaluacija.IzvorID=" & cboIzvor.SelectedItem.ID & " "
        End If

        ' Rows are sorted by TT descending, so the RBR numbering assigned below follows that
        ' order: the highest TT gets 1.
        MyQuery &= " ORDER BY dbo.tblEvaluacija.TT DESC "

        MyCommand.CommandText = MyQuery
        With MyCommand
            .CommandType = CommandType.Text
        End With

        Dim MyDataAdapter As SqlDataAdapter = New SqlDataAdapter(MyCommand)
        MyDataSet = New DataSet()
        MyDataAdapter.Fill(MyDataSet)
        MyDataAdapter.Dispose()
        MyCommand.Dispose()

        ' RBR, selected as a literal 0, is replaced with the 1-based position in the sorted table.
        For i = 0 To MyDataSet.Tables(0).Rows.Count - 1

            MyDataSet.Tables(0).Rows(i)("RBR") = i + 1

            ' With SaPosto, ListBr becomes SUFINANSIRANJE/VRIJEDNOST*100 and PROTOKOL becomes
            ' PRIJEDLOG/VRIJEDNOST*100, each formatted to two decimals. For example, 2500/10000
            ' gives 25 percent. A VRIJEDNOST of 0 sets both to 0 instead of dividing.
            If SaPosto Then
                If MyDataSet.Tables(0).Rows(i)("VRIJEDNOST") <> 0 Then
                    MyDataSet.Tables(0).Rows(i)("LISTBR") = FormatNumber(NullToNula(MyDataSet.Tables(0).Rows(i)("SUFINANSIRANJE")) / MyDataSet.Tables(0).Rows(i)("VRIJEDNOST") * 100, 2)
                    MyDataSet.Tables(0).Rows(i)("PROTOKOL") = FormatNumber(MyDataSet.Tables(0).Rows(i)("PRIJEDLOG") / MyDataSet.Tables(0).Rows(i)("VRIJEDNOST") * 100, 2)
                Else
                    MyDataSet.Tables(0).Rows(i)("LISTBR") = 0
                    MyDataSet.Tables(0).Rows(i)("PROTOKOL") = 0
                End If

            End If
            ' The partner text gets a prefix built from getRBR16 of PRE_13 (empty when NULL) plus
            ' "/Da" when DOD is 0 and "/Ne" otherwise, as in "<getRBR16 result>/Da | <partner>".
            If MyDataSet.Tables(0).Rows(i)("DOD") = 0 Then
                MyDataSet.Tables(0).Rows(i)("PARTNER") = getRBR16(MyDataSet.Tables(0).Rows(i)("RBR16")) & "/Da | " & MyDataSet.Tables(0).Rows(i)("PARTNER")
            Else
                MyDataSet.Tables(0).Rows(i)("PARTNER") = getRBR16(MyDataSet.Tables(0).Rows(i)("RBR16")) & "/Ne | " & MyDataSet.Tables(0).Rows(i)("PARTNER")
            End If

        Next

        ' SaPosto is passed as its string form ("True" or "False"), along with the combo text and
        ' the project found from MyID.
        OpenReport("PregledObrazacP01a", MyDataSet, SaPosto.ToString, DirectCast(cboIzvor, ComboBox).Text, MyProjectID, "", "", "", "", "", "", "", "")
        MyDataSet.Dispose()

    End Sub

    ''' <summary>
    ''' Lists the partners of the evaluations in MyPrijenos, with address, phone/fax and contact, as
    ''' the EvaluacijaPartneri report.
    ''' </summary>
    Private Sub EvaluacijaPartneri()
        Dim MyQuery As String
        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim MyDataSet As New DataSet

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor()


        MyCommand = New SqlCommand()
        MyCommand.Connection = AppGetDB()

        ' F3 joins address and city, and F4 joins phone and fax, each with a space. ISNULL keeps a
        ' missing part from turning the whole value into NULL.
        MyQuery = "SELECT CAST(dbo.tblPartners.PartnerID as nvarchar) AS F1, dbo.tblPartners.PartnerName AS F2, ISNULL(dbo.tblPartners.PartnerAddress, N'') " & _
                " + N' ' + ISNULL(dbo.tblGradovi.GradNaziv, N'') AS F3, ISNULL(dbo.tblPartners.PartnerPhone, N'') + N' ' + ISNULL(dbo.tblPartners.PartnerFax, N'') " & _
                " AS F4, ISNULL(dbo.tblEvaluacija.KONTAKT, N'') AS F5 "
        ' The LEFT OUTER JOIN to tblGradovi keeps partners that have no matching city; their city
        ' part becomes an empty string.
        MyQuery &= " FROM dbo.tblEvaluacija INNER JOIN " & _
                " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & _
                " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
        MyQuery &= " WHERE dbo.tblEvaluacija.EvID IN (" & AddEvIdParameters(MyCommand, MyPrijenos) & ") "
        ' Grouping repeats the exact select expressions, so a partner appearing in several
        ' evaluations is listed once. A partner whose evaluations carry different KONTAKT values
        ' still produces one row per distinct contact.
        MyQuery &= " GROUP BY CAST(dbo.tblPartners.PartnerID as nvarchar), dbo.tblPartners.PartnerName, ISNULL(dbo.tblPartners.PartnerAddress, N'') + N' ' + ISNULL(dbo.tblGradovi.GradNaziv, N''), " & _
                " ISNULL(dbo.tblPartners.PartnerPhone, N'') + N' ' + ISNULL(dbo.tblPartners.PartnerFax, N''), ISNULL(dbo.tblEvaluacija.KONTAKT, N'') "
        MyCommand.CommandText = MyQuery
        With MyCommand
            .CommandType = CommandType.Text
        End With

        MyDataAdapter = New SqlDataAdapter(MyCommand)
        MyDataAdapter.Fill(MyDataSet)
        MyDataAdapter.Dispose()

        Cursor.Current = Cursors.WaitCursor

        OpenReport("EvaluacijaPartneri", MyDataSet, "", "", "", "", "", "", "", "", "", "", "")
        MyDataSet.Dispose()
    End Sub


    Private Function AddEvIdParameters(ByVal Cmd As SqlCommand, ByVal IdList As String) As String
        Dim Names As New System.Collections.Generic.List(Of String)
        Dim Parts() As String = If(IdList, "").Split(","c)
        For k As Integer = 0 To Parts.Length - 1
            Dim Token As String = Parts(k).Trim()
            If Token <> "" Then
                Dim Name As String = "@EvID" & Names.Count.ToString()
                Cmd.Parameters.Add(Name, SqlDbType.Int).Value = Integer.Parse(Token, System.Globalization.CultureInfo.InvariantCulture)
                Names.Add(Name)
            End If
        Next
        Return String.Join(",", Names.ToArray())
    End Function

    ''' <summary>
    ''' Maps the codes "0" to "3" to the labels N/A, DA, NE and "*". Any other input returns an
    ''' empty string.
    ''' </summary>
    Private Function LocalOpis(ByVal Ulaz As String) As String
        LocalOpis = ""
        Select Case Ulaz
            Case "0"
                LocalOpis = "N/A"
            Case "1"
                LocalOpis = "DA"
            Case "2"
                LocalOpis = "NE"
            Case "3"
                LocalOpis = "*"
        End Select
    End Function

    'Print Report Obrazac.E.4.U (pp E.EU.01) ... 28.09.2011.
    Private Sub Evaluacija2_E_EU_01a()

        ' Evaluacija2_E_EU_01a prints individual score sheets from tblEvaluacijaListovi2 for each
        ' id in MyArr. It prints either one sheet number chosen by the user or, for input 0,
        ' sheets 1 through 7.
        Dim MyQuery As String
        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim MyDataSet As DataSet
        ' eval is the number of sheet passes per id: 1 for a single chosen sheet, or 7 when all
        ' sheets are requested.
        Dim eval As Integer = 1
        Dim i As Integer = 0

        Dim MaxI As Integer = MyArr.Length
        Dim j As Integer = 0

        Dim MySelectedValue As String = ""

        ' Cancelling the InputBox returns an empty string and ends the method, as does non-numeric
        ' input. The default offered is sheet 1.
        MySelectedValue = InputBox("List Broj (1-5) ili 0-SVI listovi:", "Individualna stručna ocjena", 1)

        If MySelectedValue = "" OrElse Not IsNumeric(MySelectedValue) Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor()

        ' Choosing 0 always sets gDirectPrint, even for a single id, because up to seven reports
        ' may be produced.
        If CDbl(MySelectedValue) = 0 Then
            gDirectPrint = 1
            eval = 7
        Else
            If MaxI > 1 Then
                gDirectPrint = 1
            End If
        End If


        For j = 0 To MaxI - 1
            For i = 1 To eval
                MyQuery = "SELECT dbo.tblEvaluacijaListovi2.ID, dbo.tblEvaluacija2.RedniBroj AS EvID, dbo.tblEvaluacija2.TIP AS RBR, dbo.tblEvaluacijaListovi2.F1MAX, dbo.tblEvaluacijaListovi2.F1PRO, " & _
                    " dbo.tblEvaluacijaListovi2.F1BOD, dbo.tblEvaluacijaListovi2.F1A, dbo.tblEvaluacijaListovi2.F1B, dbo.tblEvaluacijaListovi2.F1C, " & _
                    " dbo.tblEvaluacijaListovi2.F2MAX, dbo.tblEvaluacijaListovi2.F2PRO, dbo.tblEvaluacijaListovi2.F2BOD, dbo.tblEvaluacijaListovi2.F2A, " & _
                    " dbo.tblEvaluacijaListovi2.F2B, dbo.tblEvaluacijaListovi2.F2C, dbo.tblEvaluacijaListovi2.F3MAX, dbo.tblEvaluacijaListovi2.F3PRO, " & _
                    " dbo.tblEvaluacijaListovi2.F3BOD, dbo.tblEvaluacijaListovi2.F3A, dbo.tblEvaluacijaListovi2.F4MAX, dbo.tblEvaluacijaListovi2.F4PRO, " & _
                    " dbo.tblEvaluacijaListovi2.F4BOD, dbo.tblEvaluacijaListovi2.F4A, dbo.tblEvaluacijaListovi2.F4B, dbo.tblEvaluacijaListovi2.F4C, " & _
                    " dbo.tblEvaluacijaListovi2.F5MAX, dbo.tblEvaluacijaListovi2.F5PRO, dbo.tblEvaluacijaListovi2.F5BOD, dbo.tblEvaluacijaListovi2.F5A, " & _
                    " dbo.tblEvaluacijaListovi2.FTOTAL, dbo.tblEvaluacijaListovi2.Evaluator, dbo.tblEvaluacijaListovi2.Datum, dbo.tblEvaluacijaListovi2.Napomena AS NAPOMENA, " & _
                    " dbo.tblEvaluacija2.RedniBroj, dbo.tblEvaluacija2.BrojProtokola AS PROJPROTOKOLA,'' AS ListBr, dbo.tblEvaluacija2.Naziv, " & _
                    " dbo.tblProjects.ProjectLongNameLoc AS PROJEKAT, dbo.tblPartners.PartnerName AS PARTNER, dbo.tblEvaluacija2.ProjectID "

                MyQuery &= " FROM dbo.tblEvaluacijaListovi2 INNER JOIN " & _
                    " dbo.tblEvaluacija2 ON dbo.tblEvaluacijaListovi2.EVID = dbo.tblEvaluacija2.EvID INNER JOIN " & _
                    " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & _
                    " dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID "

                ' With a specific sheet, RBR is matched through the @RBR parameter. With 0, the
                ' loop counter i is written into the text instead. @RBR is still added below,
                ' holding 0, but this query text does not reference it.
                If CDbl(MySelectedValue) <> 0 Then
                    MyQuery &= " WHERE (dbo.tblEvaluacija2.EvID = @EvID) AND (dbo.tblEvaluacijaListovi2.RBR = @RBR) "
                Else
                    MyQuery &= " WHERE (dbo.tblEvaluacija2.EvID = @EvID) AND (dbo.tblEvaluacijaListovi2.RBR = " & i & ") "
                End If

                MyCommand = New SqlCommand(MyQuery, AppGetDB())
                With MyCommand
                    .CommandType = CommandType.Text
                    .Parameters.Add("@EvID", SqlDbType.Int).Value = MyArr(j)
                    .Parameters.Add("@RBR", SqlDbType.Float).Value = CDbl(MySelectedValue)
                End With


                MyDataAdapter = New SqlDataAdapter(MyCommand)
                MyDataSet = New DataSet()
                MyDataAdapter.Fill(MyDataSet)
                MyDataAdapter.Dispose()
                MyCommand.Dispose()

                ' An empty or NULL remark is replaced with "-" in the first row only.
                If MyDataSet.Tables(0).Rows.Count > 0 Then
                    If NullToPrazno(MyDataSet.Tables(0).Rows(0)("NAPOMENA")) = "" Then MyDataSet.Tables(0).Rows(0)("NAPOMENA") = "-" 'dopuna 30.09.2011 ubačeno prazno polje uz napomenu.
                End If
                ' A sheet is printed only if it exists and names an Evaluator. Sheets with no
                ' evaluator are skipped without any message.
                If MyDataSet.Tables(0).Rows.Count > 0 AndAlso NullToPrazno(MyDataSet.Tables(0).Rows(0)("Evaluator")) <> "" Then
                    OpenReport("Evaluacija2_E_EU_01a", MyDataSet, "", "", "", "", "", "", "", "", "", "", "")
                End If

                MyDataSet.Dispose()
            Next
        Next

        If gDirectPrint = 1 Then
            MsgBox("Poslano direktno na printer")
        End If
        gDirectPrint = 0

    End Sub

End Class
