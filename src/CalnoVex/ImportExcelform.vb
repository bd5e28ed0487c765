' Reads the first worksheet of a chosen .xls file through the Jet OLE DB provider and either
' previews it in the grid DG or imports it into the SQL Server database as journal rows. The user
' picks the file with cmdBrowse, which fills txtPath. The preview link and cmdSave both read
' txtPath and do nothing while it is empty. The import calls the stored procedure GKMasterNew once
' per sheet row inside a single transaction on AppGetDB. When it succeeds, this form closes and
' GKDnevniForm is reopened under MainForm.
Imports System.Globalization.CultureInfo

Public Class ImportExcelForm
    ''' <summary>
    ''' Set only by UserRights.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    ''' <summary>
    ''' Rights are applied before the captions are set, so cmdSave is already hidden when the form
    ''' first appears for restricted users.
    ''' </summary>
    Private Sub ImportExcelForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        UserRights()

        Resursi()
    End Sub
    Private Sub UserRights()

        ' When CurrentUser.TL equals 1, the form becomes view-only: cmdSave is hidden, so Snimi
        ' cannot be reached, but browsing and preview still work.
        If CurrentUser.TL = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If

    End Sub
    Private Sub Resursi()

        Me.Text = "Import Excel"
        ' Pressing Esc raises cmdExit_Click, so Esc goes through the same Sviraj("IZLAZ") and
        ' Close path as the button.
        Me.CancelButton = cmdExit

        cmdExit.Text = LoadRes(22, 0)
        cmdSave.Text = "Import"

        cmdBrowse.Text = LoadRes(550, 0) + "..."
        lblBrowse.Text = LoadRes(551, -1) + ":"

        lblTip.Text = LoadRes(569, -1)

        lblPrikazi.Text = "Prikaži"

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Browse()

    End Sub
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click


        Snimi()

    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub Browse()


        ' The filter allows only .xls files, which matches the Jet 4.0 "Excel 8.0" provider used
        ' to read them.
        OpenDLG.DefaultExt = "xls"
        OpenDLG.Filter = "Excel files (*.xls)|*.xls"
        OpenDLG.Multiselect = False
        OpenDLG.InitialDirectory = ("C:\FMS\Import\")
        OpenDLG.Title = "Import Excel"

        ' If the dialog is cancelled, txtPath keeps its previous value.
        If OpenDLG.ShowDialog() = DialogResult.OK Then
            txtPath.Text = OpenDLG.FileName

        End If
    End Sub

    ''' <summary>
    ''' Builds one GKMasterNew call per sheet row, runs them all in one transaction, and on success
    ''' hands over to GKDnevniForm.
    ''' </summary>
    Private Sub Snimi()
        If txtPath.Text <> "" Then
            Dim connstr As String = ""

            ' HDR=YES makes the first sheet row supply the column names, so _dt.Rows(0) is the
            ' first data row under the header.
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + txtPath.Text + ";Extended Properties=" + """Excel 8.0;HDR=YES;""" + ""
            Dim _dt As DataTable
            Dim _oleDBComm As System.Data.OleDb.OleDbCommand
            Dim cnExcel As System.Data.OleDb.OleDbConnection
            Dim sSQL As String = ""
            Dim StrPoruka As String = ""
            Dim flgErr As Boolean = False
            Dim i As Int32


            cnExcel = New System.Data.OleDb.OleDbConnection(connstr)

            cnExcel.Open()
            _dt = New DataTable

            ' The worksheet must be named Sheet1. Columns are then read by position, not by header
            ' text.
            sSQL = "SELECT * FROM [Sheet1$]"
            _oleDBComm = New System.Data.OleDb.OleDbCommand(sSQL, cnExcel)

            _oleDBComm.CommandType = CommandType.Text

            Dim oleDBAdapter As New System.Data.OleDb.OleDbDataAdapter(_oleDBComm)
            oleDBAdapter.Fill(_dt)

            _oleDBComm.Dispose()
            oleDBAdapter.Dispose()
            ' The whole sheet is already in _dt, so the Excel connection is released before any
            ' database work starts.
            cnExcel.Dispose()


            sSQL = "GKMasterNew"


            Dim MyTran As SqlClient.SqlTransaction
            Dim myCMD As SqlClient.SqlCommand
            Dim myPar As SqlClient.SqlParameter

            ' All rows share this transaction, so one failing row means nothing is imported.
            MyTran = AppGetDB.BeginTransaction
            Try
                ' With an empty sheet the loop body never runs, and an empty transaction is
                ' committed.
                For i = 0 To _dt.Rows.Count - 1
                    ' A fresh command is built for every row, because each row needs its own
                    ' parameter values.
                    myCMD = New SqlClient.SqlCommand(sSQL, AppGetDB, MyTran)
                    myCMD.CommandType = CommandType.StoredProcedure


                    myPar = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                    myPar.Direction = ParameterDirection.Output
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                    ' Sheet columns by index: 0 VNID, 1 NALOG, 2 DATNALOG, 3 KONTO, 4 ObrJedID, 5
                    ' PartnerID, 6 DOK, 7 DATDOK, 8 DUGUJE, 9 POTRAZUJE, 10 OPISLOC, 11 TRANS, 12
                    ' IzvorID, 13 TrosakID, 14 AktivnostID.
                    myPar.Value = _dt.Rows(i)(0)
                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
                    myPar.Value = _dt.Rows(i)(1)
                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
                    ' CDate throws on an empty or non-date cell. That exception rolls back the
                    ' whole import.
                    myPar.Value = CDate(_dt.Rows(i)(2))
                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
                    myPar.Value = NullToPrazno(_dt.Rows(i)(3))
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
                    ' ProjectID is always 1. The other fixed parameters are also not read from the
                    ' sheet.
                    myPar.Value = 1
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
                    ' For the optional numeric columns, a cell for which NullToPrazno returns ""
                    ' is sent as 0. Any other value is passed through as read.
                    If NullToPrazno(_dt.Rows(i)(5)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = _dt.Rows(i)(5)
                    End If

                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
                    myPar.Value = _dt.Rows(i)(6)
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
                    myPar.Value = CDate(_dt.Rows(i)(7))
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
                    If NullToPrazno(_dt.Rows(i)(8)) = "" Then
                        myPar.Value = 0
                    Else
                        ' Amounts are rounded to two decimals, so a cell holding 10.456 is sent as
                        ' 10.46.
                        myPar.Value = FormatNumber(CDbl(_dt.Rows(i)(8)), 2)
                    End If
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
                    If NullToPrazno(_dt.Rows(i)(9)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = FormatNumber(CDbl(_dt.Rows(i)(9)), 2)
                    End If
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
                    myPar.Value = 0
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
                    myPar.Value = 0
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
                    myPar.Value = _dt.Rows(i)(10)
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
                    myPar.Value = ""
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
                    If NullToPrazno(_dt.Rows(i)(11)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = _dt.Rows(i)(11)
                    End If
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
                    If NullToPrazno(_dt.Rows(i)(12)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = _dt.Rows(i)(12)
                    End If
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)

                    myPar.Value = 0

                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)

                    ' Every imported row gets this same English description. The local description
                    ' comes from column 10.
                    myPar.Value = "Transfer from Excel"

                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
                    If NullToPrazno(_dt.Rows(i)(13)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = _dt.Rows(i)(13)
                    End If
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
                    If NullToPrazno(_dt.Rows(i)(14)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = _dt.Rows(i)(14)
                    End If
                    myCMD.Parameters.Add(myPar)

                    myPar = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
                    myPar.Value = 0
                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
                    myPar.Value = 0
                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
                    ' ObrJedID is taken from column 4, which sits between KONTO and PartnerID in
                    ' the sheet.
                    If NullToPrazno(_dt.Rows(i)(4)) = "" Then
                        myPar.Value = 0
                    Else
                        myPar.Value = _dt.Rows(i)(4)
                    End If
                    myCMD.Parameters.Add(myPar)


                    myPar = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
                    myPar.Value = 0
                    myCMD.Parameters.Add(myPar)


                    ' The row's first 15 cells are joined with "|" for the error message. This is
                    ' only rebuilt after all parameters are set, so a conversion error earlier in
                    ' row i still shows the previous row's text (empty for row 0). A sheet with
                    ' fewer than 15 columns fails here for every row.
                    StrPoruka = ""
                    For j = 0 To 14
                        StrPoruka = StrPoruka & _dt.Rows(i)(j) & "|"
                    Next

                    myCMD.ExecuteNonQuery()
                    myCMD.Dispose()
                Next

                ' The commit is reached only after every row has executed without an exception.
                MyTran.Commit()
            Catch ex As Exception
                ' The message shows the zero-based data-row index i, the joined cell text and the
                ' full exception, so for i = 3 the fourth row under the header failed.
                MsgBox("Record: " & i & "   " & StrPoruka & ex.ToString)
                flgErr = True
                MyTran.Rollback()
            Finally
                MyTran.Dispose()
            End Try


            _dt.Dispose()
            ' After a rollback the form stays open with txtPath intact, so the user can correct
            ' the sheet and retry.
            If flgErr = False Then
                Sviraj("IZLAZ")
                Me.Close()

                Try
                    ' Closing the default GKDnevniForm instance, and ignoring any error, means the
                    ' Show below works on a newly created instance.
                    GKDnevniForm.Close()
                Catch ex As Exception

                End Try


                ' It is reopened as an MDI child of MainForm and brought forward over the other
                ' children.
                GKDnevniForm.MdiParent = MainForm
                GKDnevniForm.Show()
                GKDnevniForm.BringToFront()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads the sheet the same way Snimi does, but only shows it, with the first row used as
    ''' column headers, so the column order can be checked before importing.
    ''' </summary>
    Private Sub lblPrikazi_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPrikazi.LinkClicked
        If txtPath.Text <> "" Then
            Dim connstr As String = ""

            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + txtPath.Text + ";Extended Properties=" + """Excel 8.0;HDR=YES;""" + ""
            Dim _dt As DataTable
            Dim _oleDBComm As System.Data.OleDb.OleDbCommand
            Dim cnExcel As System.Data.OleDb.OleDbConnection
            Dim sSQL As String = ""


            cnExcel = New System.Data.OleDb.OleDbConnection(connstr)

            cnExcel.Open()
            _dt = New DataTable

            sSQL = "SELECT * FROM [Sheet1$]"
            _oleDBComm = New System.Data.OleDb.OleDbCommand(sSQL, cnExcel)

            _oleDBComm.CommandType = CommandType.Text

            Dim oleDBAdapter As New System.Data.OleDb.OleDbDataAdapter(_oleDBComm)
            oleDBAdapter.Fill(_dt)

            _oleDBComm.Dispose()
            oleDBAdapter.Dispose()
            cnExcel.Dispose()

            ' The grid shows the table exactly as read, with no conversion or defaulting of empty
            ' cells.
            DG.DataSource = _dt

            _dt.Dispose()
        End If
    End Sub

End Class
