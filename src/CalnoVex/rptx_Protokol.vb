''' <summary>
''' Prints register entries chosen by a comma-separated ID string. The string is split, each part is
''' trimmed and bound as its own numbered parameter, and the rows are read in Godina, then RBR,
''' order. The rows are copied into the report dataset.
''' </summary>
Public Class rptx_Protokol

    ''' <summary>
    ''' Prints the register entries whose IDs are in IDs, a comma-separated list, in register order.
    ''' </summary>
    Public Sub New(ByVal IDs As String)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_PROTOKOL")
        ' Splitting an empty string still yields one empty entry, so at least one parameter is
        ' always bound.
        Dim ids2() As String = Split(IDs, ",")
        Dim paramNames As New List(Of String)

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        For i As Integer = 0 To ids2.Length - 1
            paramNames.Add("@ID" & i)
        Next

        strSQL = "SELECT * FROM dbo.tblProtokol " & vbCrLf
        strSQL &= " WHERE ID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf
        ' Sorting by year first keeps the RBR sequence of each year together.
        strSQL &= " ORDER BY Godina, RBR "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        For i As Integer = 0 To ids2.Length - 1
            ' Trimming lets "3, 5" bind 3 and 5 without the space.
            cmd.Parameters.AddWithValue(paramNames(i), Trim(ids2(i)))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
