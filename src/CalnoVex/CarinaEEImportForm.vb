' Reads customs import rows from an Excel workbook or a semicolon-separated CSV file into the list
' view, saves them to tblCarinaEEPodaci for the year picked in the year combo, and prints reports
' for that year. The driver combo's selected index picks both the file dialog filter and how the
' file is read: indexes 0 to 2 open an OLE DB connection with a matching connection string, and
' index 3 parses the CSV by hand. The list view is the only hand-off between reading and saving,
' so Import only has work to do after Browse has filled it. Import deletes and re-inserts the
' year's rows in one transaction and clears the list on success.
Imports DevExpress.XtraReports.UI
Public Class CarinaEEImportForm

    ''' <summary>
    ''' Caption restored by Import after it writes progress counts into the form title.
    ''' </summary>
    Dim myTitle As String = "Carina EE Import ..."

    Private Sub CarinaEEImportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCBOJet()
        PopulateCBOGodine()
    End Sub

    ''' <summary>
    ''' Browse branches on SelectedIndex, not on ID, so the order items are added in must match the
    ''' cases there; the default index 2 selects ACE14.
    ''' </summary>
    Private Sub PopulateCBOJet()
        cboJet.Items.Clear()
        Dim objItem As New clsComboHolder

        objItem.ID = 0
        objItem.Naziv = "JET"
        cboJet.Items.Add(objItem)
        objItem = Nothing

        objItem = New clsComboHolder
        objItem.ID = 1
        objItem.Naziv = "ACE12"
        cboJet.Items.Add(objItem)

        objItem = New clsComboHolder
        objItem.ID = 2
        objItem.Naziv = "ACE14"
        cboJet.Items.Add(objItem)

        objItem = New clsComboHolder
        objItem.ID = 3
        objItem.Naziv = "CSV"
        cboJet.Items.Add(objItem)

        cboJet.SelectedIndex = 2
    End Sub

    Private Sub PopulateCBOGodine()
        cboGodina.Items.Clear()

        Dim objItem As clsComboHolder
        ' Twenty-one years are added in order, so a year's index is the year minus 2010; for
        ' example, 2024 is index 14.
        For I = 2010 To 2030
            objItem = New clsComboHolder
            objItem.ID = I
            objItem.Naziv = I
            cboGodina.Items.Add(objItem)
            objItem = Nothing
        Next

        ' A year past 2030 gives an index of 21 or more, setting it throws, and the catch falls
        ' back to 2010 at index 0.
        Try
            cboGodina.SelectedIndex = Year(Now) - 2010
        Catch
            cboGodina.SelectedIndex = 0
        End Try
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Browse()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub


    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Import()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj(0)
    End Sub

    Private Sub cmdPrintZbirno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrintZbirno.Click
        Printaj(1)
    End Sub

    Private Sub Browse()
        Select Case cboJet.SelectedIndex
            Case 0, 1, 2
                ofd.DefaultExt = "xls"
                ofd.Filter = "Excel Files (*.xls;*.xlsx)|*.xls;*.xlsx"
                ofd.Title = "Open Excel file"
            Case 3
                ofd.DefaultExt = "csv"
                ofd.Filter = "CSV Files (*.csv)|*.csv"
                ofd.Title = "Open CSV file"
        End Select

        ofd.AddExtension = True
        ' Clearing FileName stops the dialog from offering the last chosen path.
        ofd.FileName = ""


        Cursor.Current = Cursors.Default
        ' On cancel the path box is emptied but the list view keeps whatever was loaded before.
        If ofd.ShowDialog <> DialogResult.OK Then
            txtFileName.Text = ""
            Exit Sub
        End If

        txtFileName.Text = ofd.FileName
        Cursor.Current = Cursors.WaitCursor

        ' All three strings are built but only the one matching the selected driver is used; the
        ' chosen path is pasted in as the data source.
        Dim strConnStringJET As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + txtFileName.Text + ";Extended Properties=""Excel 8.0;"""
        Dim strConnStringACE12 As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + txtFileName.Text + ";Extended Properties='Excel 12.0 Xml;HDR=Yes;'"
        Dim strConnStringACE14 As String = "Provider=Microsoft.ACE.OLEDB.14.0;Data Source=" + txtFileName.Text + ";Extended Properties=""Excel 12.0;HDR=YES;"""

        Dim bConnectionAktiv As Boolean = False
        Dim conn As Data.OleDb.OleDbConnection

        Try
            Select Case cboJet.SelectedIndex
                Case 0
                    conn = New Data.OleDb.OleDbConnection(strConnStringJET)
                    conn.Open()
                    bConnectionAktiv = True
                Case 1
                    conn = New Data.OleDb.OleDbConnection(strConnStringACE12)
                    conn.Open()
                    bConnectionAktiv = True
                Case 2
                    conn = New Data.OleDb.OleDbConnection(strConnStringACE14)
                    conn.Open()
                    bConnectionAktiv = True
                ' The CSV branch never creates conn and returns here, so the code below only runs
                ' for the OLE DB drivers.
                Case 3
                    Import_CSV(txtFileName.Text)
                    Exit Sub
            End Select

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Conn" + ex.Message)
            Exit Sub
        End Try

        ' The flag stays False only when no case matched, such as when nothing is selected and
        ' SelectedIndex is -1.
        If bConnectionAktiv = False Then
            Cursor.Current = Cursors.Default
            MsgBox("Greška Excel (False)")
            Exit Sub
        End If

        Try
        If conn.State = ConnectionState.Open Then
            Dim dtTbl As New Data.DataTable

            ' The restriction array keeps only entries of type TABLE, which is how the provider
            ' lists worksheets.
            dtTbl = conn.GetOleDbSchemaTable(Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

            For Each row As DataRow In dtTbl.Rows
                Dim SheetName As String = row("TABLE_NAME").ToString()
                Dim comm As New Data.OleDb.OleDbCommand("SELECT * FROM [" + SheetName + "]", conn)
                comm.CommandType = CommandType.Text

                Dim dt As New DataTable(SheetName)
                Dim da As New Data.OleDb.OleDbDataAdapter(comm)
                Dim lvItem As ListViewItem

                da.Fill(dt)
                da.Dispose()

                Me.LV.BeginUpdate()
                Me.LV.Items.Clear()
                ' Columns 0 to 4 are copied as text, so a sheet with fewer than five columns
                ' throws and lands in the catch below.
                For i = 0 To dt.Rows.Count - 1
                    lvItem = New ListViewItem
                    lvItem.Text = dt.Rows(i).Item(0).ToString()
                    lvItem.SubItems.Add(dt.Rows(i).Item(1).ToString())
                    lvItem.SubItems.Add(dt.Rows(i).Item(2).ToString())
                    lvItem.SubItems.Add(dt.Rows(i).Item(3).ToString())
                    lvItem.SubItems.Add(dt.Rows(i).Item(4).ToString())
                    Me.LV.Items.Add(lvItem)
                Next
                If Me.LV.Items.Count > 0 Then Me.LV.Items(0).Selected = True
                Me.LV.EndUpdate()
                dt.Dispose()
                ' The jump leaves the loop after the first table, so only the first sheet the
                ' schema returns is loaded.
                GoTo Izlaz
            Next
Izlaz:
            conn.Close()
        End If
        Catch ex As Exception
            MsgBox("Excel: " + ex.Message)
        Finally
            ' Runs on success and on failure, so the connection is released either way.
            conn.Dispose()
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads a CSV file into the list view: the header row and rows with an empty first field are
    ''' skipped, and so is any row whose fifth field is not numeric.
    ''' </summary>
    Private Sub Import_CSV(ByVal FileName As String)
        Dim DT As New DataTable("DT")
        Dim DTR As DataRow
        Dim St As String() = Nothing
        Dim Jib As String = ""
        Dim Vrijednost As String = ""

        Dim lvItem As ListViewItem

        DT.Columns.Add("JIB", GetType(System.String))
        DT.Columns.Add("Uvoznik", GetType(System.String))
        DT.Columns.Add("Mjesto", GetType(System.String))
        DT.Columns.Add("Tarifa", GetType(System.String))
        DT.Columns.Add("Kolicina", GetType(System.Decimal))


        Try
            Using SR As New System.IO.StreamReader(FileName)

            Do While (SR.EndOfStream <> True)
                ' A line with fewer than five fields throws at St(4); the catch then aborts the
                ' whole load and the list view keeps its old contents.
                St = SR.ReadLine().Split(";")
                Jib = modPomocneFunkcije.NullToPrazno(St(0).ToString).Trim

                If Jib <> "" And Jib <> "JIB" Then
                    ' Spaces and dots are removed before the number check, so "1.234 " becomes
                    ' "1234"; whether a remaining comma passes IsNumeric depends on the current
                    ' culture.
                    Vrijednost = modPomocneFunkcije.NullToPrazno(St(4).ToString).Trim.Replace(" ", "").Replace(".", "")
                    If IsNumeric(Vrijednost) Then
                        DTR = DT.NewRow()
                        ' Spaces are removed anywhere in each text field, including inside names,
                        ' so "Novi Grad" is stored as "NoviGrad".
                        DTR("JIB") = modPomocneFunkcije.NullToPrazno(St(0).ToString).Trim.Replace(" ", "")
                        DTR("Uvoznik") = modPomocneFunkcije.NullToPrazno(St(1).ToString).Trim.Replace(" ", "")
                        DTR("Mjesto") = modPomocneFunkcije.NullToPrazno(St(2).ToString).Trim.Replace(" ", "")
                        DTR("Tarifa") = modPomocneFunkcije.NullToPrazno(St(3).ToString).Trim.Replace(" ", "")
                        ' The string is converted to Decimal by the DataTable when it is assigned
                        ' to the Decimal column.
                        DTR("Kolicina") = Vrijednost
                        DT.Rows.Add(DTR)
                    End If
                End If
            Loop
            End Using

            DT.AcceptChanges()

            Me.LV.BeginUpdate()
            Me.LV.Items.Clear()
            For i = 0 To DT.Rows.Count - 1
                lvItem = New ListViewItem
                ' Each value, including the Decimal quantity, is turned into its text form for the
                ' list view.
                lvItem.Text = DT.Rows(i).Item(0)
                lvItem.SubItems.Add(DT.Rows(i).Item(1))
                lvItem.SubItems.Add(DT.Rows(i).Item(2))
                lvItem.SubItems.Add(DT.Rows(i).Item(3))
                lvItem.SubItems.Add(DT.Rows(i).Item(4))
                Me.LV.Items.Add(lvItem)
            Next
            If Me.LV.Items.Count > 0 Then Me.LV.Items(0).Selected = True
            Me.LV.EndUpdate()
            DT.Dispose()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("CSV: " + ex.ToString)
        End Try

        Cursor.Current = Cursors.Default
    End Sub



    ''' <summary>
    ''' Saves the list view rows for the selected year and returns at once when the list is empty.
    ''' </summary>
    Private Sub Import()
        If Me.LV.Items.Count <= 0 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim b As Integer = 0

        Dim strSQL As String = ""

        Dim myParam As SqlClient.SqlParameter

        Dim iZadnjaStavka As Integer = Me.LV.Items.Count - 1

        Dim cn As SqlClient.SqlConnection = AppGetDB
        Dim trans As SqlClient.SqlTransaction = cn.BeginTransaction()
        Try

        ' A re-import replaces every row of the chosen year. This delete runs in one transaction
        ' with the inserts, so a failing insert rolls back the delete and every insert.
        strSQL = "DELETE FROM tblCarinaEEPodaci "
        strSQL += " WHERE Godina=@Godina "

        Dim cmdDelete As New SqlClient.SqlCommand(strSQL, cn)
        cmdDelete.CommandType = CommandType.Text
        cmdDelete.Transaction = trans

        myParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        ' The combo text is given as the value and turned into an Int only when the command
        ' executes.
        myParam.Value = cboGodina.Text
        cmdDelete.Parameters.Add(myParam)

        cmdDelete.ExecuteNonQuery()

        cmdDelete.Dispose()

        ' Each list row gets its own command and parameters, all enlisted in the same transaction.
        For b = 0 To iZadnjaStavka
            strSQL = "INSERT INTO dbo.tblCarinaEEPodaci " & vbCrLf
            strSQL += " (JIB, Uvoznik, Mjesto, Tarifa, Kolicina, Godina, Mjesec, Datum) " & vbCrLf
            strSQL += " VALUES (@JIB, @Uvoznik, @Mjesto, @Tarifa, @Kolicina, @Godina, @Mjesec, @Datum) " & vbCrLf

            Dim cmd As New SqlClient.SqlCommand(strSQL, cn)
            cmd.CommandType = CommandType.Text
            cmd.Transaction = trans

            myParam = New SqlClient.SqlParameter("@JIB", SqlDbType.NVarChar, 20)
            myParam.Value = Me.LV.Items(b).Text.Trim
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Uvoznik", SqlDbType.NVarChar, 200)
            myParam.Value = Me.LV.Items(b).SubItems(1).Text
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Mjesto", SqlDbType.NVarChar, 100)
            myParam.Value = Me.LV.Items(b).SubItems(2).Text
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Tarifa", SqlDbType.NVarChar, 20)
            myParam.Value = Me.LV.Items(b).SubItems(3).Text.Trim
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Kolicina", SqlDbType.Decimal)
            ' The quantity is passed as text and converted to decimal at execute time; text that
            ' does not convert throws and rolls back the whole import.
            myParam.Value = Me.LV.Items(b).SubItems(4).Text.Trim
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
            myParam.Value = cboGodina.Text
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Mjesec", SqlDbType.Int)
            ' The month is always stored as 0, so rows hold a whole-year figure, stamped with the
            ' current time.
            myParam.Value = 0
            cmd.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
            myParam.Value = Now()
            cmd.Parameters.Add(myParam)

            cmd.ExecuteNonQuery()

            cmd.Dispose()

            ' The caption updates every tenth row; with 25 rows, last index 24, it shows 0/24,
            ' 10/24 and 20/24.
            If b Mod 10 = 0 Then Me.Text = "Proceisiram " + CType(b, String) + "/" + CType(iZadnjaStavka, String)

        Next
        trans.Commit()
        Catch ex As Exception
            ' The rollback undoes the delete too, and the list view is kept so the import can be
            ' retried.
            trans.Rollback()
            Me.Text = myTitle
            Cursor.Current = Cursors.Default
            MsgBox("Import: " + ex.Message)
            Exit Sub
        End Try

        Me.Text = myTitle

        ' Clearing the list after a commit stops the same rows from being imported twice by a
        ' second click.
        txtFileName.Text = ""
        Me.LV.Items.Clear()

        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Vrsta is 0 from the Print button and 1 from the summary button, and it is passed with the
    ''' combo year to the report, which opens in a ribbon preview window.
    ''' </summary>
    Private Sub Printaj(ByVal Vrsta As Integer)
        Dim m As XtraReport
        m = New rptx_CarinaEE(CInt(cboGodina.Text), Vrsta)
        Dim tool As ReportPrintTool = New ReportPrintTool(m, False)
        tool.ShowRibbonPreview()
    End Sub

End Class
