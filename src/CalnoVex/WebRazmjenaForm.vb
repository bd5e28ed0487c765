Imports System.Data.SqlClient
Imports System.Data.Sql
Public Class WebRazmjenaForm
    ''' <summary>
    ''' Set to True only by UserRights, and only when CurrentUser.WEB is 1; nothing else in this
    ''' form reads it.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Destination connection string for the Internet upload. It starts from application settings,
    ''' and Snimi may replace it for one specific company short name before opening any destination
    ''' connection.
    ''' </summary>
    Dim DestConnString As String = My.Settings.WebRazmjenaDestConnString
    ''' <summary>
    ''' Row count of the master data divided by 100, set in Snimi just before the master bulk copy
    ''' and read by OnSqlRowsCopied to turn copied rows into a percentage. It stays 0 when the
    ''' master table has 50 rows or fewer.
    ''' </summary>
    Dim iRecords As Integer = 0
    ''' <summary>
    ''' Upload mode read from tblSingles by SendType: 0 chooses the live database upload (Snimi) and
    ''' any other value chooses the zip export (SnimiXML). Resursi and cmdSave_Click both branch on
    ''' it.
    ''' </summary>
    Dim iSendType As Integer = 0
    ''' <summary>
    ''' Count of projects flagged WEB=1, taken once at load; cmdSave_Click refuses to upload when it
    ''' is below 1, and it is not refreshed while the form stays open.
    ''' </summary>
    Dim iProjects As Integer = 0
    ''' <summary>
    ''' The order matters: SendType must run before Resursi, because Resursi picks the caption and
    ''' label text from iSendType. UserRights runs last so it can hide cmdSave after the other setup
    ''' is done.
    ''' </summary>
    Private Sub WebRazmjenaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SendType()
        ProjectCount()
        Resursi()
        UserRights()
    End Sub
    ''' <summary>
    ''' Fills the caption and button texts from LoadRes resource ids, then appends " Internet" or "
    ''' Zip" to the caption according to the mode already loaded into iSendType.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Web - " & LoadRes(699, -1)
        Me.CancelButton = cmdExit
        ' The ">" suffix is appended to whatever text LoadRes returns for the save button.
        cmdSave.Text = LoadRes(704, 0) & ">"
        cmdExit.Text = LoadRes(22, 0)

        cbGKRazmjena.Text = LoadRes(709, -1)

        ' Only mode 0 counts as Internet; every other value of iSendType, negative ones included,
        ' gets the Zip texts.
        If iSendType = 0 Then
            lblProgres.Text = LoadRes(705, -1)
            Me.Text = Me.Text & " Internet"
        Else
            lblProgres.Text = LoadRes(706, -1)

            Me.Text = Me.Text & " Zip"
        End If
    End Sub
    ''' <summary>
    ''' When the current user's WEB value is exactly 1, the save button is hidden, so neither upload
    ''' path can be started from this form. Any other value leaves cmdSave visible.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.WEB = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the upload mode from tblSingles into iSendType and shows the cbGKRazmjena check box
    ''' only for mode 0. That check box is read only by Snimi, so it has no use in zip mode.
    ''' </summary>
    Private Sub SendType()
        Dim SqlCom As SqlCommand
        Dim sSQL As String

        sSQL = "SELECT WEB_SendType FROM dbo.tblSingles"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.Text
        ' ExecuteScalar takes the first column of the first row. If tblSingles has no rows it
        ' returns Nothing, and CInt(Nothing) is 0, so an empty table selects the Internet mode.
        iSendType = CInt(SqlCom.ExecuteScalar)
        SqlCom.Dispose()

        If iSendType = 0 Then
            cbGKRazmjena.Visible = True
        Else
            cbGKRazmjena.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' COUNT always returns exactly one row, so iProjects is 0 rather than missing when no project
    ''' is flagged.
    ''' </summary>
    Private Sub ProjectCount()
        Dim SqlCom As SqlCommand
        Dim sSQL As String

        sSQL = "SELECT COUNT(ProjectID) FROM dbo.tblProjects WHERE WEB=1"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.Text
        iProjects = CInt(SqlCom.ExecuteScalar)
        SqlCom.Dispose()
    End Sub

    ''' <summary>
    ''' Sviraj is called with "IZLAZ" before closing, the same call both upload paths make on
    ''' success.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Chooses the upload path. With no flagged projects it only warns and sends nothing; otherwise
    ''' mode 0 runs the direct database upload and any other mode runs the zip export.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If iProjects < 1 Then
            MsgBox("No projects to send", MsgBoxStyle.Exclamation)
        Else
            If iSendType = 0 Then
                Snimi()
            Else
                SnimiXML()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uploads to the remote database in a fixed order. It reads the organisation id locally and
    ''' checks the account remotely. It optionally replaces the master data, then replaces news,
    ''' projects, links, users, reports and Oglasi rows, then updates the note fields and the
    ''' LastUpdate stamp. Each table is handled in its own transaction that deletes the
    ''' organisation's rows and bulk-copies fresh rows. A failure stops the method, but tables
    ''' already committed stay replaced.
    ''' </summary>
    Private Sub Snimi()
        Dim sSQL As String
        Dim SqlCom As SqlCommand
        Dim SqlDA As SqlDataAdapter
        Dim DT As New DataTable
        Dim dbReader As SqlDataReader
        Dim iOrganizationID As Integer = 0

        Dim DestConnection As SqlConnection
        Dim DestCom As SqlCommand
        Dim DestParam As SqlParameter
        Dim DestTran As SqlTransaction = Nothing

        Dim bulkCopy As SqlBulkCopy
        Dim iAccount As Integer = -1

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Cursor.Current = Cursors.WaitCursor
        ' Both buttons are disabled while the upload runs, so a second click cannot start an
        ' overlapping upload; every early exit below turns them back on.
        cmdExit.Enabled = False
        cmdSave.Enabled = False

        lblProgres.Text = "Initializing..."
        lblProgres.Refresh()

        ' The loop keeps the value from the last row read. If tblSingles is empty, iOrganizationID
        ' stays 0, and the account check below then runs with id 0.
        sSQL = "SELECT WEB_OrganizationID FROM dbo.tblSingles"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.Text

        dbReader = SqlCom.ExecuteReader

        Do While dbReader.Read()
            iOrganizationID = NullToNula(dbReader.Item("WEB_OrganizationID"))
        Loop

        dbReader.Close()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Checking Account..."
        lblProgres.Refresh()
        ' For one particular company short name the settings value is replaced by a fixed
        ' connection string. Every later destination connection in this method uses the replaced
        ' value.
        If SinglesStuff.MojaFirma.ShortName = "DRAVELIA" Then
            DestConnString = "server=sqlhost.example;database=eCALNOVEX;uid=sa;pwd=<password>;Connection timeout=60;"
        End If

        ' This first connection serves only to test reachability and read the account. Any failure
        ' to open is reported as a missing Internet connection, whatever the real cause.
        DestConnection = New SqlConnection(DestConnString)
        Try
            DestConnection.Open()
        Catch ex As Exception
            lblProgres.Text = "Error: No Internet"
            lblProgres.Refresh()

            Cursor.Current = Cursors.Default
            DestConnection.Dispose()

            cmdExit.Enabled = True
            cmdSave.Enabled = True

            pb.Visible = False

            MsgBox("Internet Connection not found", vbInformation, "NO INTERNET")
            Exit Sub
        End Try

        '-------------------------------------------------------------------------------------------
        sSQL = "SELECT * FROM dbo.tblOrganizations WHERE OrganizationID=@OrganizationID"

        ' The account lookup on the remote side is parameterised, so the organisation id never
        ' becomes part of the SQL text.
        DestCom = New SqlCommand(sSQL, DestConnection)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)

        dbReader = DestCom.ExecuteReader

        ' iAccount starts at -1 and keeps it only when no row matches the organisation id. With
        ' several matching rows, the Active value of the last one read wins.
        Do While dbReader.Read()
            iAccount = NullToNula(dbReader.Item("Active"))
        Loop

        dbReader.Close()
        DestCom.Dispose()

        ' The test connection is closed before the account decision, so the Exit Sub branches
        ' below have no destination connection left to release.
        DestConnection.Close()
        DestConnection.Dispose()

        ' Only Active = 1 lets the upload continue. -1 means no matching row, 0 means inactive,
        ' and any other value is treated as an account error. Each refusal restores the cursor and
        ' buttons, hides pb and exits.
        Select Case iAccount
            Case -1
                lblProgres.Text = "Error: No Account"
                lblProgres.Refresh()

                Cursor.Current = Cursors.Default

                cmdExit.Enabled = True
                cmdSave.Enabled = True

                pb.Visible = False

                MsgBox("Organization not found. You organization is not registred for web exchage. Check your OrganizationID in Web, Settings", vbInformation, "NO ACCOUNT")
                Exit Sub
            Case 0
                lblProgres.Text = "Error: Organization not Active"
                lblProgres.Refresh()

                Cursor.Current = Cursors.Default

                cmdExit.Enabled = True
                cmdSave.Enabled = True

                pb.Visible = False

                MsgBox("Your organization is no longer active. To reactive this service contact lorneTra", vbInformation, "UNACTIVE")
                Exit Sub
            ' Account active: execution falls through to the upload steps.
            Case 1
                'ok
            Case Else
                lblProgres.Text = "Error: Account System Error"
                lblProgres.Refresh()

                Cursor.Current = Cursors.Default

                cmdExit.Enabled = True
                cmdSave.Enabled = True

                pb.Visible = False

                MsgBox("Account System Error", vbInformation, "SYSTEM ERROR")
                Exit Sub
        End Select
        '-------------------------------------------------------------------------------------------

        If cbGKRazmjena.Checked = True Then
            ' The master data is replaced only when the user ticked cbGKRazmjena, and that box is
            ' visible only in mode 0. Unticked, the remote tblMaster rows for this organisation
            ' are left untouched.
            lblProgres.Text = "Preparing Data..."
            lblProgres.Refresh()
            '--------------------------------------------------------------------------------------
            '----------------------- P O D A T A K E   Z A   W E B    G K    ----------------------
            '--------------------------------------------------------------------------------------
            sSQL = "Web_Source"

            ' Web_Source runs on the local database with a 240-second command timeout. The other
            ' stored procedures below keep the default timeout.
            SqlCom = New SqlCommand(sSQL, AppGetDB())
            SqlCom.CommandType = CommandType.StoredProcedure
            SqlCom.CommandTimeout = 240
            SqlDA = New SqlDataAdapter(SqlCom)

            SqlDA.Fill(DT)

            SqlDA.Dispose()
            SqlCom.Dispose()

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'DESTINACIONO WEBGK
            lblProgres.Text = "Cleaning Destination..."
            lblProgres.Refresh()
            '''''''''''''''''''''''''
            DestConnection = New SqlConnection(DestConnString)
            ' The delete and the following bulk copy share DestTran. If the copy fails, the
            ' transaction is never committed, and disposing the connection discards the delete
            ' together with any rows already written.
            Try
                DestConnection.Open()
                DestTran = DestConnection.BeginTransaction()

                'obrisi sve za taj Organization
                sSQL = "DELETE FROM dbo.tblMaster WHERE OrganizationID=@OrganizationID"

                DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
                DestCom.CommandType = CommandType.Text
                DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
                DestCom.ExecuteNonQuery()

                DestCom.Dispose()
            Catch ex As Exception
                ' The delete failed, so the transaction is never committed; disposing the
                ' connection releases it without changing the destination.
                DestConnection.Dispose()
                lblProgres.Text = "Cleaning Destination Error"
                lblProgres.Refresh()

                cmdExit.Enabled = True
                cmdSave.Enabled = True
                Cursor.Current = Cursors.Default
                DT.Dispose()

                pb.Visible = False

                MsgBox(ex.ToString, vbInformation, "ERROR")
                Exit Sub
            End Try
            '''''''''''''''''''''''''

            lblProgres.Text = "Coping Data..."
            lblProgres.Refresh()
            Me.Refresh()

            ' Worked example: 2500 source rows give 2500 / 100 = 25, so OnSqlRowsCopied later
            ' shows 1250 copied rows as 50. Assigning the Double quotient to an Integer rounds,
            ' and a half rounds to even, so 150 rows give 2 and 50 rows give 0.
            iRecords = DT.Rows.Count
            iRecords = iRecords / 100
            pb.Value = 0
            pb.Visible = True
            pb.Update()
            pb.Refresh()
            ' Passing DestTran makes the bulk insert part of the same transaction as the preceding
            ' DELETE, so the table is either fully replaced or left as it was.
            bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
            ' Only this master copy gets the progress handler; the later table copies update just
            ' the label text.
            AddHandler bulkCopy.SqlRowsCopied, AddressOf OnSqlRowsCopied
            ' The handler fires after every 50 rows, so pb moves in steps of 50 rows; a table with
            ' fewer than 50 rows raises no event at all.
            bulkCopy.NotifyAfter = 50

            ' No column mappings are added, so SqlBulkCopy matches columns by position. The column
            ' order returned by Web_Source must match the column order of the remote tblMaster.
            bulkCopy.DestinationTableName = "tblMaster"
            ' The bulk copy may run for up to 960 seconds, which is separate from the 240-second
            ' timeout used when reading the source.
            bulkCopy.BulkCopyTimeout = 960

            Try
                ' SQL Server errors and all other errors are caught separately only so their
                ' messages have different captions. Both paths close the bulk copy, drop the
                ' uncommitted transaction with the connection, and exit.
                bulkCopy.WriteToServer(DT)
            Catch SqlErr As SqlException
                lblProgres.Text = "Copy SQL Error"
                lblProgres.Refresh()

                cmdExit.Enabled = True
                cmdSave.Enabled = True
                bulkCopy.Close()
                DestConnection.Dispose()
                Cursor.Current = Cursors.Default
                DT.Dispose()

                pb.Visible = False

                MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
                Exit Sub
            Catch ex As Exception
                lblProgres.Text = "Copy Error"
                lblProgres.Refresh()

                cmdExit.Enabled = True
                cmdSave.Enabled = True
                bulkCopy.Close()
                DestConnection.Dispose()
                Cursor.Current = Cursors.Default
                DT.Dispose()

                pb.Visible = False

                MsgBox(ex.ToString, vbInformation, "BULK ERROR")
                Exit Sub
            End Try


            bulkCopy.Close()
            ' The commit is reached only after WriteToServer returns without error; from this
            ' point the master replacement for the organisation is permanent, even if a later
            ' table fails.
            DestTran.Commit()
            DestConnection.Close()
            DestConnection.Dispose()
            DT.Dispose()

            pb.Visible = False
        End If

        ''''''''''''''''''''''''''''''''''''''
        'VIJESTI
        DT = New DataTable
        ' DT was disposed after the master copy, or never filled if the box was unticked, so a
        ' fresh table is made for each data set.
        lblProgres.Text = "Preparing News Data..."
        lblProgres.Refresh()

        sSQL = "Web_News"

        ' Web_News runs with the default command timeout, unlike Web_Source above.
        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Cleaning News Dastination..."
        lblProgres.Refresh()
        '''''''''''''''''''''''''
        DestConnection = New SqlConnection(DestConnString)
        ' Unlike the master section, opening this connection and the delete are not wrapped in
        ' Try, so an error here leaves this method without restoring the buttons or the cursor.
        DestConnection.Open()
        DestTran = DestConnection.BeginTransaction()
        'obrisi sve za taj Organization
        sSQL = "DELETE FROM dbo.tblNews WHERE OrganizationID=@OrganizationID"

        ' Same pattern as tblMaster: delete this organisation's rows and insert the new ones
        ' inside one transaction, so readers of tblNews see either the old or the new set.
        DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        '''''''''''''''''''''''''

        lblProgres.Text = "Coping News Data..."
        lblProgres.Refresh()

        ' No SqlRowsCopied handler is attached here, so pb is not moved during this copy, and
        ' NotifyAfter = 10 has no visible effect.
        bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
        bulkCopy.NotifyAfter = 10

        bulkCopy.DestinationTableName = "tblNews"

        Try
            ' The destination table name is given without a schema, and columns again map by
            ' position, so Web_News must return them in tblNews column order.
            bulkCopy.WriteToServer(DT)
        Catch SqlErr As SqlException
            lblProgres.Text = "Copy SQL Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            pb.Visible = False

            MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
            Exit Sub
        Catch ex As Exception
            lblProgres.Text = "Copy Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            pb.Visible = False

            MsgBox(ex.ToString, vbInformation, "BULK ERROR")
            Exit Sub
        End Try

        bulkCopy.Close()
        ' News is committed independently of every other table. If a later section fails, the new
        ' news rows stay and the later tables keep their old rows.
        DestTran.Commit()
        DestConnection.Close()
        DestConnection.Dispose()
        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'PROJEKTIK BUREAU

        DT = New DataTable
        ' Same replace pattern for projects. Web_Projects is read from the local database, and the
        ' output must line up by position with the remote tblProjects columns.
        lblProgres.Text = "Preparing Projects Data..."
        lblProgres.Refresh()

        sSQL = "Web_Projects"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Cleaning Project Destination..."
        lblProgres.Refresh()
        '-------------------------------------------------------------------------------------------
        DestConnection = New SqlConnection(DestConnString)
        ' A new connection and transaction are opened for every table, so each table's replacement
        ' commits or fails on its own.
        DestConnection.Open()
        DestTran = DestConnection.BeginTransaction()
        'obrisi sve za taj Organization
        sSQL = "DELETE FROM dbo.tblProjects WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        '-------------------------------------------------------------------------------------------

        lblProgres.Text = "Coping Projects Data..."
        lblProgres.Refresh()

        ' The bulk copy joins DestTran so that the DELETE above and this insert commit together.
        bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
        bulkCopy.NotifyAfter = 10

        bulkCopy.DestinationTableName = "tblProjects"
        Try
            bulkCopy.WriteToServer(DT)
        Catch SqlErr As SqlException
            lblProgres.Text = "Copy SQL Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        Catch ex As Exception
            lblProgres.Text = "Copy Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(ex.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        End Try


        bulkCopy.Close()
        DestTran.Commit()
        DestConnection.Close()
        DestConnection.Dispose()
        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'WEB LINKS
        DT = New DataTable
        ' Links follow the same sequence: read Web_Links, delete the organisation's rows in
        ' tblLinks, bulk insert, commit.
        lblProgres.Text = "Preparing Links Data..."
        lblProgres.Refresh()

        sSQL = "Web_Links"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Cleaning Links Dastination..."
        lblProgres.Refresh()
        '''''''''''''''''''''''''
        DestConnection = New SqlConnection(DestConnString)
        ' Errors while opening or deleting here are not caught inside this method.
        DestConnection.Open()
        DestTran = DestConnection.BeginTransaction()
        'obrisi sve za taj Organization
        sSQL = "DELETE FROM dbo.tblLinks WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        '''''''''''''''''''''''''

        lblProgres.Text = "Coping Links Data..."
        lblProgres.Refresh()

        bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
        bulkCopy.NotifyAfter = 10

        bulkCopy.DestinationTableName = "tblLinks"
        Try
            bulkCopy.WriteToServer(DT)
        Catch SqlErr As SqlException
            lblProgres.Text = "Copy SQL Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        Catch ex As Exception
            lblProgres.Text = "Copy Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(ex.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        End Try

        bulkCopy.Close()
        DestTran.Commit()
        DestConnection.Close()
        DestConnection.Dispose()
        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'USERI
        DT = New DataTable
        ' Users follow the same sequence, going into the remote tblUsers.
        lblProgres.Text = "Preparing Users Data..."
        lblProgres.Refresh()

        sSQL = "Web_Users"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Cleaning Users Destination..."
        lblProgres.Refresh()
        '''''''''''''''''''''''''
        DestConnection = New SqlConnection(DestConnString)
        ' Every section deletes by OrganizationID only, so rows that other organisations have in
        ' the same remote table are never touched.
        DestConnection.Open()
        DestTran = DestConnection.BeginTransaction()
        'obrisi sve za taj Organization
        sSQL = "DELETE FROM dbo.tblUsers WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        '''''''''''''''''''''''''

        lblProgres.Text = "Coping Users Data..."
        lblProgres.Refresh()

        bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
        bulkCopy.NotifyAfter = 10

        bulkCopy.DestinationTableName = "tblUsers"
        Try
            bulkCopy.WriteToServer(DT)
        Catch SqlErr As SqlException
            lblProgres.Text = "Copy SQL Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        Catch ex As Exception
            lblProgres.Text = "Copy Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(ex.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        End Try

        bulkCopy.Close()
        DestTran.Commit()
        DestConnection.Close()
        DestConnection.Dispose()
        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'REPORTI
        DT = New DataTable
        ' Reports go to the remote tblReportsWeb. Its error labels name the table explicitly,
        ' unlike the other sections.
        lblProgres.Text = "Preparing Reports Data..."
        lblProgres.Refresh()

        sSQL = "Web_Reports"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Cleaning Reports Destination..."
        lblProgres.Refresh()
        '''''''''''''''''''''''''
        DestConnection = New SqlConnection(DestConnString)
        ' Another independent transaction: a failure here leaves news, projects, links and users
        ' already replaced.
        DestConnection.Open()
        DestTran = DestConnection.BeginTransaction()
        'obrisi sve za taj Organization
        sSQL = "DELETE FROM dbo.tblReportsWeb WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        '''''''''''''''''''''''''

        lblProgres.Text = "Coping Reports Data..."
        lblProgres.Refresh()

        bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
        bulkCopy.NotifyAfter = 10

        bulkCopy.DestinationTableName = "tblReportsWeb"
        Try
            bulkCopy.WriteToServer(DT)
        Catch SqlErr As SqlException
            lblProgres.Text = "Copy SQL Error - tblReportsWeb"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        Catch ex As Exception
            lblProgres.Text = "Copy Error - tblReportsWeb"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            MsgBox(ex.ToString, vbInformation, "BULK ERROR")
            pb.Visible = False
            Exit Sub
        End Try

        bulkCopy.Close()
        DestTran.Commit()
        DestConnection.Close()
        DestConnection.Dispose()
        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''
        'OGLASI
        DT = New DataTable
        ' The Oglasi data set is the last table replaced with a bulk copy; what follows are
        ' single-row updates.
        lblProgres.Text = "Preparing Adds Data..."
        lblProgres.Refresh()

        sSQL = "Web_Oglasi"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'DESTINACIONO WEBGK
        lblProgres.Text = "Cleaning Adds Dastination..."
        lblProgres.Refresh()
        '''''''''''''''''''''''''
        DestConnection = New SqlConnection(DestConnString)
        ' Same delete-then-insert replacement for tblOglasi, in its own transaction.
        DestConnection.Open()
        DestTran = DestConnection.BeginTransaction()
        'obrisi sve za taj Organization
        sSQL = "DELETE FROM dbo.tblOglasi WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection, DestTran)
        DestCom.CommandType = CommandType.Text
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)
        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        '''''''''''''''''''''''''

        lblProgres.Text = "Coping Adds Data..."
        lblProgres.Refresh()

        bulkCopy = New SqlBulkCopy(DestConnection, SqlBulkCopyOptions.Default, DestTran)
        bulkCopy.NotifyAfter = 10

        bulkCopy.DestinationTableName = "tblOglasi"
        Try
            ' As elsewhere, a failure closes the copy and disposes the connection before the
            ' commit, so the delete of old tblOglasi rows is discarded too.
            bulkCopy.WriteToServer(DT)
        Catch SqlErr As SqlException
            lblProgres.Text = "Copy SQL Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            pb.Visible = False

            MsgBox(SqlErr.ToString, vbInformation, "BULK ERROR")
            Exit Sub
        Catch ex As Exception
            lblProgres.Text = "Copy Error"
            lblProgres.Refresh()

            cmdExit.Enabled = True
            cmdSave.Enabled = True
            bulkCopy.Close()
            DestConnection.Dispose()
            Cursor.Current = Cursors.Default
            DT.Dispose()

            pb.Visible = False

            MsgBox(ex.ToString, vbInformation, "BULK ERROR")
            Exit Sub
        End Try

        bulkCopy.Close()
        DestTran.Commit()
        DestConnection.Close()
        DestConnection.Dispose()
        DT.Dispose()
        '------------------------------------------------------------------------------------------------
        '-------------------- N O T E --- E N G - L O K ---- H T M L - R T F ---------------------------
        '------------------------------------------------------------------------------------------------


        ''''''''''''''''''''''''''''''''''''''''
        lblProgres.Text = "Preparing Note Data..."
        ' The note texts and image file name come from the local tblSingles row and are written
        ' into this organisation's row in the remote tblOrganizations.
        lblProgres.Refresh()

        Dim sNoteEng As String = ""
        Dim sNoteLoc As String = ""
        Dim sNoteEngHTML As String = ""
        Dim sNoteLocHTML As String = ""
        Dim sNoteEngRTF As String = ""
        Dim sNoteLocRTF As String = ""
        Dim sImageFile As String = ""

        ' Only WEB_ImageFile is null-guarded in SQL; the other note columns may come back null and
        ' are handled by NullToPrazno when read.
        sSQL = "SELECT WEB_NoteEng, WEB_NoteLoc, WEB_NoteEngHTML, WEB_NoteLocHTML, " & _
                                        " WEB_NoteEngRTF, WEB_NoteLocRTF, ISNULL(WEB_ImageFile,N'') AS WEB_ImageFile FROM dbo.tblSingles"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.Text

        dbReader = SqlCom.ExecuteReader

        ' If tblSingles has several rows, the values of the last row read overwrite the earlier
        ' ones. If it has none, every note field keeps its empty-string start value.
        Do While dbReader.Read()
            sNoteEng = NullToPrazno(dbReader.Item("WEB_NoteEng"))
            sNoteLoc = NullToPrazno(dbReader.Item("WEB_NoteLoc"))
            sNoteEngHTML = NullToPrazno(dbReader.Item("WEB_NoteEngHTML"))
            sNoteLocHTML = NullToPrazno(dbReader.Item("WEB_NoteLocHTML"))

            sNoteEngRTF = NullToPrazno(dbReader.Item("WEB_NoteEngRTF"))
            sNoteLocRTF = NullToPrazno(dbReader.Item("WEB_NoteLocRTF"))

            sImageFile = NullToPrazno(dbReader.Item("WEB_ImageFile"))
        Loop

        dbReader.Close()
        '---------------------------------------------------------------------------------------------
        DestConnection = New SqlConnection(DestConnString)
        DestConnection.Open()
        ' This update runs without a transaction, and an error here propagates out of the method.
        ' All table replacements above are already committed by this point.
        sSQL = "UPDATE dbo.tblOrganizations SET NoteEng=@NoteEng,NoteLoc=@NoteLoc, " & _
                                        "NoteEngHTML=@NoteEngHTML,NoteLocHTML=@NoteLocHTML, " & _
                                        "NoteEngRTF=@NoteEngRTF,NoteLocRTF=@NoteLocRTF, " & _
                                        "ImageFile=@ImageFile WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection)
        DestCom.CommandType = CommandType.Text

        ' The note parameters are typed NText, so long texts are not cut to a fixed parameter
        ' length. Only ImageFile is limited to 128 characters.
        DestParam = New SqlParameter("@NoteEng", SqlDbType.NText)
        DestParam.Value = sNoteEng
        DestCom.Parameters.Add(DestParam)

        DestParam = New SqlParameter("@NoteLoc", SqlDbType.NText)
        DestParam.Value = sNoteLoc
        DestCom.Parameters.Add(DestParam)

        DestParam = New SqlParameter("@NoteEngHTML", SqlDbType.NText)
        DestParam.Value = sNoteEngHTML
        DestCom.Parameters.Add(DestParam)

        DestParam = New SqlParameter("@NoteLocHTML", SqlDbType.NText)
        DestParam.Value = sNoteLocHTML
        DestCom.Parameters.Add(DestParam)

        DestParam = New SqlParameter("@NoteEngRTF", SqlDbType.NText)
        DestParam.Value = sNoteEngRTF
        DestCom.Parameters.Add(DestParam)

        DestParam = New SqlParameter("@NoteLocRTF", SqlDbType.NText)
        DestParam.Value = sNoteLocRTF
        DestCom.Parameters.Add(DestParam)

        DestParam = New SqlParameter("@ImageFile", SqlDbType.NVarChar, 128)
        DestParam.Value = sImageFile
        DestCom.Parameters.Add(DestParam)

        ' An id with no remote row makes this UPDATE affect zero rows without raising an error,
        ' but the account check above already required a matching row.
        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)

        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        DestConnection.Close()
        DestConnection.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        lblProgres.Text = "Update Date..."
        lblProgres.Refresh()

        ' A separate connection sets the organisation's LastUpdate only after every earlier step
        ' has succeeded, so the stamp marks a complete upload.
        DestConnection = New SqlConnection(DestConnString)
        DestConnection.Open()
        sSQL = "UPDATE dbo.tblOrganizations SET LastUpdate=@Datum WHERE OrganizationID=@OrganizationID"

        DestCom = New SqlCommand(sSQL, DestConnection)
        DestCom.CommandType = CommandType.Text

        ' SmallDateTime stores time only to the minute, so the seconds of Now are not kept in
        ' LastUpdate.
        DestParam = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        DestParam.Value = Now
        DestCom.Parameters.Add(DestParam)

        DestCom.Parameters.AddWithValue("@OrganizationID", iOrganizationID)

        DestCom.ExecuteNonQuery()

        DestCom.Dispose()
        DestConnection.Close()
        DestConnection.Dispose()
        '-------------------------------------------------------------------------------------------

        Cursor.Current = Cursors.Default
        ' The cursor and buttons are restored before closing, and the closing message box is shown
        ' after Me.Close has been called.
        cmdExit.Enabled = True
        cmdSave.Enabled = True
        lblProgres.Text = "Done. All data succesfuly copied."
        lblProgres.Refresh()
        Sviraj("IZLAZ")
        Me.Close()
        MsgBox("DONE. All records succesfully uploaded", MsgBoxStyle.Information, "FMS.Sys")
    End Sub
    ''' <summary>
    ''' Handler for the master bulk copy's SqlRowsCopied event. It converts copied rows into a
    ''' percentage using iRecords (rows / 100), caps it at pb.Maximum, and shows it on lblProgres
    ''' and pb.
    ''' </summary>
    Private Sub OnSqlRowsCopied(ByVal sender As Object, ByVal args As SqlRowsCopiedEventArgs)
        Dim iPerc As Integer = 0

        ' When iRecords is 0 (a master table of 50 rows or fewer), the division is skipped and the
        ' percentage stays 0.
        If iRecords > 0 Then
            ' RowsCopied is a Long, so the quotient is a Double that is rounded to the Integer.
            ' With 2050 rows, iRecords is 20 (20.5 rounds to even), and the event at 2050 rows
            ' computes 102.5, which rounds to 102.
            iPerc = args.RowsCopied / iRecords
        End If
        ' The cap keeps pb.Value inside its range when rounding iRecords down pushes the quotient
        ' past the maximum, as in the 2050-row case.
        If iPerc > pb.Maximum Then iPerc = pb.Maximum

        lblProgres.Text = "Coping Data.." & iPerc & "%"
        lblProgres.Refresh()
        pb.Value = iPerc
        pb.Update()
        pb.Refresh()
    End Sub

    ''' <summary>
    ''' Builds a zip export instead of uploading. It fills each data set from the same local sources
    ''' as Snimi and writes each one as an XML file with schema into the temp folder. It then packs
    ''' the eight files into one zip named after the organisation and date, and copies the zip to a
    ''' path the user picks in sfd. No remote connection is made and cbGKRazmjena is ignored, so the
    ''' master data is always included.
    ''' </summary>
    Private Sub SnimiXML()
        Dim sSQL As String
        Dim SqlCom As SqlCommand
        Dim SqlDA As SqlDataAdapter
        Dim DT As New DataTable
        Dim dbReader As SqlDataReader
        Dim iOrganizationID As Integer = 0
        Dim sShortName As String = ""

        Dim sFileNameMaster As String = ""
        Dim sFileNameNews As String = ""
        Dim sFileNameProjects As String = ""
        Dim sFileNameLinks As String = ""
        Dim sFileNameNote As String = ""
        Dim sFileNameUsers As String = ""
        Dim sFileNameOglasi As String = ""
        Dim sFileNameReports As String = ""
        Dim sFileNameZip As String = ""
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Cursor.Current = Cursors.WaitCursor
        cmdExit.Enabled = False
        cmdSave.Enabled = False

        lblProgres.Text = "Initializing..."
        lblProgres.Refresh()

        ' ShortName is null-guarded in SQL because it becomes part of the zip file name. With
        ' several rows, the last row's values win; with none, the id stays 0 and the name stays
        ' empty.
        sSQL = "SELECT WEB_OrganizationID, ISNULL(ShortName,N'') AS SName FROM dbo.tblSingles"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.Text

        dbReader = SqlCom.ExecuteReader

        ' The organisation id is used here only in the zip file name; the exported rows come from
        ' the stored procedures as they are.
        Do While dbReader.Read()
            iOrganizationID = NullToNula(dbReader.Item("WEB_OrganizationID"))
            sShortName = NullToPrazno(dbReader.Item("SName"))
        Loop

        dbReader.Close()
        SqlCom.Dispose()

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '----------------------- P O D A T A K E   Z A   W E B    G K    ----------------------
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        lblProgres.Text = "Preparing Data..."
        lblProgres.Refresh()
        sSQL = "Web_Source"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        ' Same 240-second timeout as the Internet path for the master source.
        SqlCom.CommandTimeout = 240
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Data..."
        lblProgres.Refresh()

        ' GetTempPath ends with a directory separator, so the file name is simply appended. The
        ' same fixed names are reused on every export, so an earlier export's files are
        ' overwritten.
        sFileNameMaster = System.IO.Path.GetTempPath() & "tblMaster.xml"
        ' A failed delete is ignored; WriteXml then tries to write the same path itself.
        Try
            If System.IO.File.Exists(sFileNameMaster) = True Then
                System.IO.File.Delete(sFileNameMaster)
            End If
        Catch ex As Exception
        End Try

        ' WriteXml needs a non-empty TableName, and the name becomes the element name for every
        ' row in the file.
        DT.TableName = "tblMaster"
        ' WriteSchema puts the table schema in front of the data, so whoever reads the file can
        ' rebuild the column types as well as the values.
        DT.WriteXml(sFileNameMaster, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'VIJESTI
        DT = New DataTable
        lblProgres.Text = "Preparing News Data..."
        lblProgres.Refresh()

        sSQL = "Web_News"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping News Data..."
        lblProgres.Refresh()

        sFileNameNews = System.IO.Path.GetTempPath() & "tblNews.xml"
        Try
            If System.IO.File.Exists(sFileNameNews) = True Then
                System.IO.File.Delete(sFileNameNews)
            End If
        Catch ex As Exception
        End Try

        ' Each data set is written under the same name as its remote table in Snimi, so the file
        ' names match the tables the rows belong to.
        DT.TableName = "tblNews"
        DT.WriteXml(sFileNameNews, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'PROJEKTI
        DT = New DataTable
        lblProgres.Text = "Preparing Projects Data..."
        lblProgres.Refresh()

        sSQL = "Web_Projects"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Projects Data..."
        lblProgres.Refresh()

        sFileNameProjects = System.IO.Path.GetTempPath() & "tblProjects.xml"
        Try
            If System.IO.File.Exists(sFileNameProjects) = True Then
                System.IO.File.Delete(sFileNameProjects)
            End If
        Catch ex As Exception
        End Try

        ' Projects follow the same fill, delete-old-file and write sequence.
        DT.TableName = "tblProjects"
        DT.WriteXml(sFileNameProjects, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'LINKOVI
        DT = New DataTable
        lblProgres.Text = "Preparing Links Data..."
        lblProgres.Refresh()

        sSQL = "Web_Links"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Links Data..."
        lblProgres.Refresh()

        sFileNameLinks = System.IO.Path.GetTempPath() & "tblLinks.xml"
        Try
            If System.IO.File.Exists(sFileNameLinks) = True Then
                System.IO.File.Delete(sFileNameLinks)
            End If
        Catch ex As Exception
        End Try

        ' Links are written the same way under the name tblLinks.
        DT.TableName = "tblLinks"
        DT.WriteXml(sFileNameLinks, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()
        ' ''''''''''''''''''''''''''''''''''''
        'USERI
        DT = New DataTable
        lblProgres.Text = "Preparing Users Data..."
        lblProgres.Refresh()

        sSQL = "Web_Users"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Users Data..."
        lblProgres.Refresh()

        sFileNameUsers = System.IO.Path.GetTempPath() & "tblUsers.xml"
        Try
            If System.IO.File.Exists(sFileNameUsers) = True Then
                System.IO.File.Delete(sFileNameUsers)
            End If
        Catch ex As Exception
        End Try

        ' Users are written the same way under the name tblUsers.
        DT.TableName = "tblUsers"
        DT.WriteXml(sFileNameUsers, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'REPORTI
        DT = New DataTable
        lblProgres.Text = "Preparing Reports Data..."
        lblProgres.Refresh()

        sSQL = "Web_Reports"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Reports Data..."
        lblProgres.Refresh()

        sFileNameReports = System.IO.Path.GetTempPath() & "tblReportsWeb.xml"
        Try
            If System.IO.File.Exists(sFileNameReports) = True Then
                System.IO.File.Delete(sFileNameReports)
            End If
        Catch ex As Exception
        End Try

        ' Reports keep the remote name tblReportsWeb in both the element name and the file name.
        DT.TableName = "tblReportsWeb"
        DT.WriteXml(sFileNameReports, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'OGLASI
        DT = New DataTable
        lblProgres.Text = "Preparing Adds Data..."
        lblProgres.Refresh()

        sSQL = "Web_Oglasi"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Adds Data..."
        lblProgres.Refresh()

        sFileNameOglasi = System.IO.Path.GetTempPath() & "tblOglasi.xml"
        Try
            If System.IO.File.Exists(sFileNameOglasi) = True Then
                System.IO.File.Delete(sFileNameOglasi)
            End If
        Catch ex As Exception
        End Try

        ' Oglasi data is the last stored-procedure export.
        DT.TableName = "tblOglasi"
        DT.WriteXml(sFileNameOglasi, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''
        'NOTE

        DT = New DataTable
        lblProgres.Text = "Preparing Note Data..."
        lblProgres.Refresh()

        ' The aliases rename the local WEB_ columns to the remote tblOrganizations column names
        ' used by the UPDATE in Snimi, so the exported note row carries the target names. Every
        ' row of tblSingles is exported, not just the last one.
        sSQL = "SELECT WEB_NoteEng AS NoteEng, " & _
                                "WEB_NoteLoc AS NoteLoc, " & _
                                "WEB_NoteEngHTML AS NoteEngHTML, " & _
                                "WEB_NoteLocHTML AS NoteLocHTML, " & _
                                "WEB_NoteEngRTF AS NoteEngRTF, " & _
                                "WEB_NoteLocRTF AS NoteLocRTF, " & _
                                "ISNULL(WEB_ImageFile,N'') AS ImageFile " & _
                                "FROM dbo.tblSingles"

        SqlCom = New SqlCommand(sSQL, AppGetDB())
        SqlCom.CommandType = CommandType.Text
        SqlDA = New SqlDataAdapter(SqlCom)

        SqlDA.Fill(DT)

        SqlDA.Dispose()
        SqlCom.Dispose()

        lblProgres.Text = "Coping Note Data..."
        lblProgres.Refresh()

        sFileNameNote = System.IO.Path.GetTempPath() & "tblNote.xml"
        Try
            If System.IO.File.Exists(sFileNameNote) = True Then
                System.IO.File.Delete(sFileNameNote)
            End If
        Catch ex As Exception
        End Try

        ' tblNote has no remote table counterpart in Snimi; it holds the single settings row with
        ' the note texts and image file name.
        DT.TableName = "tblNote"
        DT.WriteXml(sFileNameNote, Data.XmlWriteMode.WriteSchema)

        DT.Dispose()

        ''''''''''''''''''''''''''''''''''''''''
        'ZIP
        lblProgres.Text = "Zipping..."
        lblProgres.Refresh()

        sFileNameZip = ""
        ' The name joins the organisation id, the short name and NazivFileDatum, for example
        ' FMS_Web_Export_12_NAME_Y_M_D.zip. Two exports on the same day therefore share a name,
        ' and the older zip is deleted first.
        sFileNameZip = System.IO.Path.GetTempPath() & "FMS_Web_Export_" & iOrganizationID & "_" & sShortName & "_" & NazivFileDatum() & ".zip"
        Try
            If System.IO.File.Exists(sFileNameZip) = True Then
                System.IO.File.Delete(sFileNameZip)
            End If
        Catch ex As Exception
        End Try


        Dim strmZipOutputStream As ICSharpCode.SharpZipLib.Zip.ZipOutputStream
        ' File.Create creates or truncates the zip file, and the ZipOutputStream writes entries
        ' into it until Finish and Close.
        strmZipOutputStream = New ICSharpCode.SharpZipLib.Zip.ZipOutputStream(System.IO.File.Create(sFileNameZip))

        'Compression Level: 0-9
        'Higher the level, more compression but slower compression
        strmZipOutputStream.SetLevel(9)

        'Zip tblMaster
        Dim strFile As String = sFileNameMaster
        ' Each XML file is read whole into memory before it is added, so a very large master
        ' export needs a buffer of the full file size.
        Dim strmFile As System.IO.FileStream = System.IO.File.OpenRead(strFile)
        ' A VB array bound of Length - 1 gives exactly Length bytes; an empty file gives bound -1
        ' and an empty array.
        Dim abyBuffer(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer, 0, abyBuffer.Length)
        ' Cisti_Naziv strips the temp folder, so the entry is stored as a bare file name such as
        ' tblMaster.xml with no folder inside the zip.
        Dim objZipEntry As ICSharpCode.SharpZipLib.Zip.ZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        ' The size recorded for the entry equals the buffer length written into the entry just
        ' below.
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        ' PutNextEntry ends the previous entry and starts this one, so the writes after it belong
        ' to the new entry.
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer, 0, abyBuffer.Length)

        'Zip tblNews
        strFile = sFileNameNews
        strmFile = System.IO.File.OpenRead(strFile)
        ' A new buffer variable is declared for each file because VB allows each array name to be
        ' declared only once in a method.
        Dim abyBuffer1(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer1, 0, abyBuffer1.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer1, 0, abyBuffer1.Length)

        'Zip tblProjects
        strFile = sFileNameProjects
        strmFile = System.IO.File.OpenRead(strFile)
        Dim abyBuffer2(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer2, 0, abyBuffer2.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer2, 0, abyBuffer2.Length)

        'Zip tblNote
        strFile = sFileNameNote
        strmFile = System.IO.File.OpenRead(strFile)
        Dim abyBuffer3(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer3, 0, abyBuffer3.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer3, 0, abyBuffer3.Length)

        'Zip tblLinks
        strFile = sFileNameLinks
        strmFile = System.IO.File.OpenRead(strFile)
        Dim abyBuffer4(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer4, 0, abyBuffer4.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer4, 0, abyBuffer4.Length)

        'Zip User
        strFile = sFileNameUsers
        strmFile = System.IO.File.OpenRead(strFile)
        Dim abyBuffer5(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer5, 0, abyBuffer5.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer5, 0, abyBuffer5.Length)

        'Zip Reports
        strFile = sFileNameReports
        strmFile = System.IO.File.OpenRead(strFile)
        Dim abyBuffer6(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer6, 0, abyBuffer6.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer6, 0, abyBuffer6.Length)

        'Zip tblOglasi
        strFile = sFileNameOglasi
        strmFile = System.IO.File.OpenRead(strFile)
        Dim abyBuffer7(strmFile.Length - 1) As Byte
        strmFile.Read(abyBuffer7, 0, abyBuffer7.Length)
        objZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(Cisti_Naziv(strFile))
        objZipEntry.DateTime = DateTime.Now
        objZipEntry.Size = strmFile.Length
        strmFile.Close()
        strmZipOutputStream.PutNextEntry(objZipEntry)
        strmZipOutputStream.Write(abyBuffer7, 0, abyBuffer7.Length)


        ' Finish writes the zip's central directory; without it the archive could not be opened.
        ' Close then releases the underlying file.
        strmZipOutputStream.Finish()
        ' Entry order in the archive is master, news, projects, note, links, users, reports and
        ' Oglasi, which differs from the order the files were written.
        strmZipOutputStream.Close()

        lblProgres.Text = "Save Zip File..."
        lblProgres.Refresh()

        ' The buttons are turned back on before the save dialog opens, because the user may
        ' cancel.
        Cursor.Current = Cursors.Default
        cmdExit.Enabled = True
        cmdSave.Enabled = True
        '-------------------------------------------------------
        Dim sIme As String = sFileNameZip

        ' The dialog only picks a target path; the zip already exists in the temp folder and is
        ' copied there afterwards.
        sfd.DefaultExt = "zip"
        sfd.Filter = "Zip Files (*.zip)|*.zip"
        sfd.Title = "Save zip file"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True

        ' Only the file name part is offered as the default, so the dialog opens with the
        ' generated name but lets the user choose the folder.
        sfd.FileName = System.IO.Path.GetFileName(sIme)
        Cursor.Current = Cursors.Default

        ' Any result other than OK counts as a cancel. The form closes and the zip stays in the
        ' temp folder.
        If sfd.ShowDialog() = DialogResult.OK Then
            sIme = sfd.FileName
            ' The temp zip is copied, not moved, so it remains in the temp folder after a
            ' successful save.
            FileCopy(sFileNameZip, sIme)
        Else
            Me.Close()
            MsgBox("Save Canceled.", MsgBoxStyle.Exclamation, "FMS.Sys")
            Exit Sub
        End If

        lblProgres.Text = "Done. All data succesfuly copied to ZIP."
        lblProgres.Refresh()

        Sviraj("IZLAZ")
        Me.Close()
        MsgBox("DONE. All records succesfully copied to ZIP.", MsgBoxStyle.Information, "FMS.Sys")
    End Sub
    ''' <summary>
    ''' Builds the date part of the zip name as year, month and day joined by underscores. Month and
    ''' day are not zero-padded, so a single-digit month or day contributes one digit.
    ''' </summary>
    Private Function NazivFileDatum() As String
        Dim sGodina As String = Now.Year
        Dim sMjesec As String = Now.Month
        Dim sDan As String = Now.Day

        ' Each part is a separate Now call converted to a string through the String-typed locals.
        NazivFileDatum = sGodina & "_" & sMjesec & "_" & sDan
    End Function

    ''' <summary>
    ''' Returns the part of a path after its last backslash, or the whole input when there is none.
    ''' For example, a temp path ending in \tblNews.xml gives tblNews.xml.
    ''' </summary>
    Private Function Cisti_Naziv(ByVal Ulaz As String) As String
        Dim Izlaz As String = ""
        Dim Pozicija As Integer = 0

        ' Only the backslash is searched for, so a path that uses forward slashes comes back
        ' unchanged.
        Pozicija = Ulaz.LastIndexOf("\")

        If Pozicija <> -1 Then
            ' The length Length - Pozicija - 1 takes everything after the backslash. A path ending
            ' in a backslash gives an empty string.
            Izlaz = Ulaz.Substring((Pozicija + 1), (Ulaz.Length - Pozicija - 1))
        Else
            Izlaz = Ulaz
        End If

        Cisti_Naziv = Izlaz
    End Function
End Class
