''' <summary>
''' Prints one GKDnevniReport for each distinct VNID and NALOG pair in a chosen year of
''' dbo.tblGKMaster. On Load the year combo is filled with the distinct years of DATNALOG, and the
''' previous calendar year is preselected when it is present. The print button first collects the
''' pairs for the selected year. For each pair it then runs the GKDnevniReport stored procedure with
''' the user's language and hands the resulting DataSet to OpenReport. The global gDirectPrint is
''' set to 1 for the whole loop and reset to 0 after it, and the caption serves as a progress
''' counter until it is restored.
''' </summary>
Public Class GKPrintForm

    Private Sub GKPrintForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Resursi()
        PopulateCboGodine()
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit
        Me.Text = LoadRes(795, -1)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblGodina.Text = LoadRes(177, -1) & ":"
        lblTip.Text = LoadRes(796, -1)
    End Sub
    Private Sub PopulateCboGodine()
        Dim objCommand As SqlClient.SqlCommand
        Dim dtr As SqlClient.SqlDataReader
        Dim clc As clsComboHolder
        Dim i As Integer
        Dim IstoimeneGodine As Integer
        Cursor.Current = Cursors.WaitCursor
        objCommand = New SqlClient.SqlCommand("SELECT DISTINCT YEAR(DATNALOG) AS GOD FROM dbo.tblGKMaster ORDER BY YEAR(DATNALOG)", AppGetDB)
        objCommand.CommandType = CommandType.Text
        dtr = objCommand.ExecuteReader
        objCommand.Dispose()
        cboGodina.Items.Clear()
        ' Each distinct year becomes a clsComboHolder whose ID and Naziv both carry that year,
        ' added in ascending order.
        Do While dtr.Read
            clc = New clsComboHolder
            clc.ID = CStr(dtr("GOD"))
            clc.Naziv = NullToPrazno(dtr("GOD"))
            cboGodina.Items.Add(clc)
        Loop
        dtr.Close()

        i = 0
        ' Only the year before the current one is preselected. If the table has no rows for it, no
        ' index is set by this loop.
        IstoimeneGodine = Year(Now) - 1
        For i = 0 To cboGodina.Items.Count - 1
            If cboGodina.Items(i).ID = IstoimeneGodine Then
                cboGodina.SelectedIndex = i
                Exit For
            End If
        Next

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub
    Private Sub Printaj()
        Dim sSQL As String = ""
        Dim objCommand As SqlClient.SqlCommand
        Dim prmPar1 As SqlClient.SqlParameter
        Dim adp As SqlClient.SqlDataAdapter
        Dim i As Integer
        Dim ds As DataSet
        Dim dt As DataTable
        ' Nothing is printed without a year, and the combo text is what is later sent as the Int
        ' parameter @Godina.
        If cboGodina.Text = "" Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        ' DISTINCT yields one report per VNID/NALOG pair, however many master rows that pair
        ' spans.
        sSQL = "SELECT DISTINCT VNID, NALOG FROM dbo.tblGKMaster "
        sSQL += " WHERE YEAR(DATNALOG)=@Godina "
        sSQL += " ORDER BY VNID, NALOG "
        objCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        objCommand.CommandType = CommandType.Text
        prmPar1 = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        prmPar1.Value = cboGodina.Text
        objCommand.Parameters.Add(prmPar1)
        adp = New SqlClient.SqlDataAdapter(objCommand)
        dt = New DataTable
        adp.Fill(dt)
        objCommand.Dispose()
        adp.Dispose()

        gDirectPrint = 1
        For i = 0 To dt.Rows.Count - 1
            ' The counter is zero-based and measured against the last index, so with 10 pairs the
            ' caption runs from 0/9 to 9/9.
            Me.Text = i & "/" & dt.Rows.Count - 1 & " ..."

            sSQL = "GKDnevniReport"
            objCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
            objCommand.CommandType = CommandType.StoredProcedure

            ' Each pair gets a fresh command with the user's language plus the pair's VNID and
            ' NALOG taken straight from the row.
            prmPar1 = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
            prmPar1.Value = CurrentUser.Language
            objCommand.Parameters.Add(prmPar1)
            prmPar1 = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prmPar1.Value = dt.Rows(i).Item("VNID")
            objCommand.Parameters.Add(prmPar1)
            prmPar1 = New SqlClient.SqlParameter("@Nalog", SqlDbType.Int)
            prmPar1.Value = dt.Rows(i).Item("NALOG")
            objCommand.Parameters.Add(prmPar1)

            adp = New SqlClient.SqlDataAdapter(objCommand)
            ds = New DataSet
            adp.Fill(ds)
            adp.Dispose()

            ' The empty strings fill OpenReport's remaining positional arguments. The DataSet is
            ' disposed as soon as the call returns.
            OpenReport("GKDnevniReport", ds, "", "", "", "", "", "", "", "", "", "", "")
            ds.Dispose()
        Next

        ' Restores the title set in Resursi once the loop has finished.
        Me.Text = LoadRes(795, -1)
        dt.Dispose()
        gDirectPrint = 0
    End Sub

End Class
