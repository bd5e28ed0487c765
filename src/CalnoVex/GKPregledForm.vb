''' <summary>
''' Lists rows of dbo.tblGKMaster in the DG grid, optionally limited to a DATNALOG range typed into
''' two text boxes. The constructor sizes the form to the primary screen before it appears, Load
''' sets the caption and date labels, and each click of the search button rebuilds the query and
''' rebinds the grid.
''' </summary>
Public Class GKPregledForm

    Private Sub GKPregledForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Resursi()

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()

    End Sub
    Private Sub PostaviVelicinuForme()

        ' Leaves 40 pixels of width and 100 of height free; for example, a 1920×1040 working area
        ' gives an 1880×940 form, which CenterScreen then centres.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub
    Private Sub Resursi()
        Me.Text = "Glavna Knjiga"
        lbfOdDat.Text = LoadRes(223, -1) & ":"
        lbfDoDat.Text = LoadRes(224, -1) & ":"

    End Sub

    Private Sub PopulateDG()
        Dim sSQL As String = ""
        Dim objCommand As SqlClient.SqlCommand
        Dim prmPar1 As SqlClient.SqlParameter
        Dim adp As SqlClient.SqlDataAdapter
        Dim ds As DataTable
        Cursor.Current = Cursors.WaitCursor

        sSQL = "SELECT * FROM dbo.tblGKMaster "
        ' The always-true condition lets each optional date filter be appended with a plain AND,
        ' whether one, both or neither is present.
        sSQL += " WHERE 'A'='A' "
        If txfOdDat.Text <> "" Then sSQL += " AND DATNALOG>=@OdDat "
        If txfDoDat.Text <> "" Then sSQL += " AND DATNALOG<=@DoDat "
        ' Rows are ordered by VNID, then NALOG, then ID.
        sSQL += " ORDER BY VNID,NALOG, ID "
        objCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        objCommand.CommandType = CommandType.Text

        ' Parameters are added under the same non-empty tests that added their placeholders.
        ' Change the two together, or the command will name a parameter it does not carry.
        If txfOdDat.Text <> "" Then
            prmPar1 = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            prmPar1.Value = txfOdDat.Text
            objCommand.Parameters.Add(prmPar1)
        End If
        If txfDoDat.Text <> "" Then
            prmPar1 = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            prmPar1.Value = txfDoDat.Text
            objCommand.Parameters.Add(prmPar1)
        End If


        adp = New SqlClient.SqlDataAdapter(objCommand)
        ds = New DataTable
        adp.Fill(ds)
        adp.Dispose()
        objCommand.Dispose()
        DG.DataSource = ds
        ds.Dispose()

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub cmdTrazi_Click(sender As Object, e As EventArgs) Handles cmdTrazi.Click
        PopulateDG()
    End Sub
End Class
