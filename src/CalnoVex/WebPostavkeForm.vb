' Edits two web settings stored in dbo.tblSingles: an organization ID and a send type, which is
' shown as two radio buttons. On load, the form sets its captions, applies the user's rights, and
' then reads the current values. Save writes both values back with a single UPDATE and closes the
' form.
Imports System.Data.SqlClient

Public Class WebPostavkeForm

    Private MyReadOnly As Boolean = False

    Private Sub WebPostavkeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        LoadFields()
    End Sub

    Private Sub Resursi()
        Me.Text = "Web - " + LoadRes(636, -1)

        Me.CancelButton = cmdExit

        cmdSave.Text = LoadRes(55, 0)
        cmdExit.Text = LoadRes(22, 0)

        rb1.Text = "Internet"
        rb2.Text = "ZIP"

        lblOrganizationID.Text = "OrganizationID:"
    End Sub

    Private Sub UserRights()

        ' A WEB right of 1 hides Save, so the user can view the settings but cannot write them.
        If CurrentUser.WEB = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If

    End Sub

    Private Sub LoadFields()

        Dim sqlSt As String
        Dim mycommand As SqlCommand
        Dim myReader As SqlDataReader

        sqlSt = "SELECT WEB_OrganizationID, WEB_SendType " & _
                     "FROM dbo.tblSingles"

        mycommand = New SqlClient.SqlCommand(sqlSt, AppGetDB)
        mycommand.CommandType = CommandType.Text

        myReader = mycommand.ExecuteReader()
        Try

        ' The query has no WHERE clause, so if several rows are returned, the last one read
        ' decides what the controls show.
        While myReader.Read() = True

            txtOrganizationID.Text = NullToNula(myReader("WEB_OrganizationID"))
            ' A send type of 0 selects Internet (rb1), and any other value selects ZIP (rb2),
            ' which matches the 0 or 1 that Snimi writes.
            If myReader("WEB_SendType") = 0 Then
                rb1.Checked = True
            Else
                rb2.Checked = True
            End If


        End While
        Finally
        ' The reader is closed even if reading throws, so the shared connection is not left with
        ' an open reader.
        myReader.Close()
        mycommand.Dispose()
        End Try
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub Snimi()
        ' An empty ID is saved as 0 instead of as an empty string.
        If txtOrganizationID.Text = "" Then txtOrganizationID.Text = 0

        Dim sqlSt As String
        Dim mycommand As SqlCommand
        Dim mySendType As Integer

        If rb1.Checked Then
            mySendType = 0
        Else
            mySendType = 1
        End If

        ' The UPDATE has no WHERE clause, so every row in tblSingles receives these values.
        sqlSt = "UPDATE dbo.tblSingles SET WEB_OrganizationID=@OrganizationID, "
        sqlSt = sqlSt & "WEB_SendType=" & mySendType

        mycommand = New SqlClient.SqlCommand(sqlSt, AppGetDB) With {
            .CommandType = CommandType.Text
        }
        mycommand.Parameters.AddWithValue("@OrganizationID", txtOrganizationID.Text)
        mycommand.ExecuteNonQuery()
        mycommand.Dispose()
        Me.Close()
    End Sub
End Class
