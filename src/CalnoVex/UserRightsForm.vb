' Lists every user row from dbo.tblUsers in LB and, for the user selected there, that user's
' project rows and access levels in LV. Load sets captions, applies the view-only rule and then
' fills LB before LV, because LV's query takes its user ID from LB's selected row. Changing the LB
' selection reloads LV. The modify button cycles the selected project row's level through 0, 1 and
' 2, writes it to dbo.tblUsersProjects, logs it, reloads LV and reselects the same row.
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modDatabase

Public Class UserRightsForm

    ''' <summary>
    ''' Set once at load by UserRights. When True, cmdModify_Click returns without writing, which is
    ''' a second guard besides hiding the button.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    Private Sub UserRightsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLB()
        PopulateLV()
    End Sub

#Region "Key Shit"
    ''' <summary>
    ''' F1 opens this form's help topic. Other keys are ignored here.
    ''' </summary>
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(271, Me)
        End If
    End Sub
#End Region

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub Resursi()
        ' The title joins two localized strings with a slash.
        Me.Text = JeziciStuff.LoadRes(23, -1) & "/" & JeziciStuff.LoadRes(26, -1)

        ' Lets Escape trigger cmdExit, which plays the exit sound and closes the form.
        Me.CancelButton = Me.cmdExit
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Me.cmdModify.Text = JeziciStuff.LoadRes(42, 0) & " >"

        Me.ColumnHeader1.Text = "ID"

        Me.ColumnHeader2.Text = JeziciStuff.LoadRes(50, -1)
        Me.ColumnHeader3.Text = JeziciStuff.LoadRes(51, -1)

        Me.ColumnHeader4.Text = "ID"

        Me.ColumnHeader5.Text = JeziciStuff.LoadRes(61, -1)
        Me.ColumnHeader6.Text = JeziciStuff.LoadRes(62, -1)
        ' ColumnHeader7 shows the readable level label. ColumnHeader8 holds the raw number that
        ' cmdModify_Click reads back.
        Me.ColumnHeader7.Text = "Access Level"

        Me.ColumnHeader8.Text = "AccessLevel"

    End Sub

    Private Sub UserRights()
        ' When the current user's SY is 1, the form becomes view-only.
        If UserStuff.CurrentUser.SY = 1 Then
            MyReadOnly = True
            Me.cmdModify.Visible = False
            Exit Sub
        End If

    End Sub

    Private Sub PopulateLB()
        LB.Items.Clear()
        Dim SQLString As String = "SELECT * FROM dbo.tblUsers"
        Dim SQLCom As New SqlClient.SqlCommand(SQLString, AppGetDB())
        SQLCom.CommandType = CommandType.Text
        Dim SQLReader As SqlClient.SqlDataReader

        ' The command is disposed once the reader is open. Rows are then read through the reader
        ' until it is closed.
        SQLReader = SQLCom.ExecuteReader()
        SQLCom.Dispose()

        Do While SQLReader.Read
            Dim NoviListItem As New ListViewItem

            NoviListItem.Text = SQLReader("UserID")
            NoviListItem.SubItems.Add(NullToPrazno(SQLReader("UserName")))
            NoviListItem.SubItems.Add(NullToPrazno(SQLReader("LogIn")))
            LB.Items.Add(NoviListItem)
        Loop

        SQLReader.Close()

        ' Preselecting the first user gives PopulateLV a row to load projects for. With no users,
        ' LV stays empty.
        If LB.Items.Count > 0 Then
            LB.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub PopulateLV()
        Dim MyAccessLevel As Double

        ' With nothing selected in LB, LV is only cleared and no query runs.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If
        LV.Items.Clear()
        Dim SQLString As String = "UsersProjectsLV"
        Dim SQLCom As New SqlClient.SqlCommand(SQLString, AppGetDB())
        SQLCom.CommandType = CommandType.StoredProcedure
        Dim param As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        ' The user ID comes from the Text of the selected LB row, which PopulateLB filled from
        ' UserID.
        param.Value = LB.SelectedItems.Item(0).Text
        SQLCom.Parameters.Add(param)

        Dim SQLReader As SqlClient.SqlDataReader
        SQLReader = SQLCom.ExecuteReader()
        SQLCom.Dispose()
        Do While SQLReader.Read
            Dim NoviListItem As New ListViewItem
            NoviListItem.Text = SQLReader("ID")
            NoviListItem.SubItems.Add(NullToPrazno(SQLReader("ProjectShortName")))
            ' The long-name column follows the current user's language: the English name when it
            ' is "English", the local one otherwise.
            If UserStuff.CurrentUser.Language = "English" Then
                NoviListItem.SubItems.Add(NullToPrazno(SQLReader("ProjectLongNameEng")))
            Else
                NoviListItem.SubItems.Add(NullToPrazno(SQLReader("ProjectLongNameLoc")))
            End If

            MyAccessLevel = NullToNula(SQLReader("AccessLevel"))
            ' The number maps to a label: 0 is "No Rights", 1 "Read Only" and 2 "Read/Write". Any
            ' other value, such as 3, shows as its number. A null level counts as 0 through
            ' NullToNula.
            Select Case MyAccessLevel
                Case 0
                    NoviListItem.SubItems.Add("No Rights")
                Case 1
                    NoviListItem.SubItems.Add("Read Only")
                Case 2
                    NoviListItem.SubItems.Add("Read/Write")
                Case Else
                    NoviListItem.SubItems.Add(CStr(MyAccessLevel))
            End Select

            ' The raw level is stored at SubItems(4), which cmdModify_Click reads to choose the
            ' next level.
            NoviListItem.SubItems.Add(NullToNula(SQLReader("AccessLevel")))
            LV.Items.Add(NoviListItem)
        Loop
        SQLReader.Close()

        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If

    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Dim IzabraniILID As Integer
        Dim IzabraniUserID As Integer
        Dim NewLevel As Integer

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If MyReadOnly = True Then
            Exit Sub
        End If

        ' A user whose name equals this fixed administrator name cannot have rights changed.
        If LB.SelectedItems.Item(0).SubItems(1).Text = "FMS.Sys Administrator" Then
            Exit Sub
        End If

        IzabraniILID = LV.SelectedItems.Item(0).Text
        ' Holds the current access level read from SubItems(4).
        IzabraniUserID = LV.SelectedItems.Item(0).SubItems(4).Text
        ' Levels cycle 0 to 1 to 2 and back to 0, and any unknown value resets to 0. For example,
        ' a Read Only row (1) becomes Read/Write (2).
        Select Case IzabraniUserID
            Case 0
                NewLevel = 1
            Case 1
                NewLevel = 2
            Case 2
                NewLevel = 0
            Case Else
                NewLevel = 0
        End Select

        ' Updates a single row by its ID, which is LV's first column.
        Dim SQLString As String = "UPDATE dbo.tblUsersProjects SET AccessLevel=@AccessLevel WHERE ID=@ID"
        Dim SQLCom As New SqlClient.SqlCommand(SQLString, AppGetDB())
        SQLCom.CommandType = CommandType.Text
        Dim param As New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        param.Value = IzabraniILID
        SQLCom.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@AccessLevel", SqlDbType.Int)
        param.Value = NewLevel
        SQLCom.Parameters.Add(param)

        SQLCom.ExecuteNonQuery()
        SQLCom.Dispose()

        ' The log line records the row ID and the new level, for example "Circle User
        ' Rights:15-2".
        Log("Circle User Rights:" & LV.SelectedItems.Item(0).Text & "-" & NewLevel)

        ' PopulateLV clears LV and selects the first row. This loop finds the edited row by ID and
        ' reselects, focuses and scrolls to it, so repeated clicks keep cycling the same row.
        PopulateLV()
        Dim i As Integer
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = IzabraniILID Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")


    End Sub


End Class
