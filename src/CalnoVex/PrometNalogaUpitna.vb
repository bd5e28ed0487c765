' A form for picking a date range and one or more order types, which then builds a per-account
' debit and credit summary and passes it to a report. On load it fills the date-preset combo,
' fills in default dates, sets the captions and lists order types from tblVrsteNaloga. Print
' checks that at least one type is ticked, runs one grouped, parameterized query over tblGkMaster
' joined to tblKonta, and sends the resulting table to OpenReport along with the dates and a
' quoted list of the chosen types.
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Public Class PrometNalogaUpitna
    Private Sub PrometNalogaUpitna_Load(sender As Object, e As EventArgs) Handles Me.Load

        PopulateCBODatum()
        Defaults()
        Resursi()
        PopulateLVVN()

    End Sub

    Private Sub Resursi()

        CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblOdDat.Text = LoadRes(223, -1) & (":")
        lblDoDat.Text = LoadRes(224, -1) & (":")

    End Sub

    ''' <summary>
    ''' Only fills empty boxes, so user-entered dates survive; Print calls it again so a cleared box
    ''' falls back to a default instead of failing in CDate.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            ' Builds January 1 of gGodina as text, then reformats it into the short date format
            ' used by the other date boxes.
            txtOdDat.Text = "1/1/" & CStr(gGodina)
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If

        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    Private Sub PopulateLVVN()
        Dim itmx As ListViewItem
        Dim cmdx As SqlCommand
        Dim rs As SqlDataReader

        Cursor.Current = Cursors.WaitCursor

        ' The reader stays usable after the command is disposed; each row becomes an unchecked
        ' item with VNID as text and VNLOC as a subitem, with NullToPrazno applied to VNLOC.
        cmdx = New SqlCommand("SELECT * FROM dbo.tblVrsteNaloga ORDER BY VNID", AppGetDB)
        cmdx.CommandType = CommandType.Text
        rs = cmdx.ExecuteReader
        cmdx.Dispose()
        LVVN.Items.Clear()

        Do While rs.Read
            itmx = New ListViewItem
            itmx.Text = CStr(rs("VNID"))
            itmx.Checked = False
            itmx.SubItems.Add(NullToPrazno(rs("VNLOC")))

            LVVN.Items.Add(itmx)
        Loop
        rs.Close()
        ' Only selects the first row and does not tick it, so Print still requires an explicit
        ' check.
        If LVVN.Items.Count > 0 Then LVVN.Items.Item(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBODatum()

        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)

    End Sub

    Private Sub cboDatum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDatum.SelectedIndexChanged
        Try

            Dim selIndex As Integer = cboDatum.SelectedIndex
            ' Column 0 of the chosen preset is the start date and column 1 is the end date; any
            ' exception, such as from an index of -1, is swallowed and the previous dates are
            ' kept.
            txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(selIndex, 0), DateFormat.ShortDate)
            txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(selIndex, 1), DateFormat.ShortDate)
            cmdPrint.Focus()

        Catch x As Exception

        End Try
    End Sub


    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub


    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    Private Sub Print()
        Dim vn As String, ii As Integer
        Dim poruka As String
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim t1 As DataTable
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim vnPar As String = ""
        vn = ""
        poruka = ""

        If LVVN.CheckedItems.Count = 0 Then
            poruka = poruka & LoadRes(283, -1) & vbCrLf

        End If

        If poruka <> "" Then
            MsgBox(poruka)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor

        Defaults()

        ' Builds two lists in reverse tick order; ticked items "1" and "3" give vn = "'3','1'" for
        ' the report caption and vnPar = "@vn1,@vn0" for the SQL IN clause.
        For ii = 0 To LVVN.CheckedItems.Count - 1
            If vn = "" Then
                vn = "'" & LVVN.CheckedItems(ii).Text & "'"
                vnPar = "@vn" & CStr(ii)
            Else
                vn = "'" & LVVN.CheckedItems(ii).Text & "'," & vn
                vnPar = "@vn" & CStr(ii) & "," & vnPar
            End If
        Next

        Dim s As String = ""
        s = "SELECT LEFT(dbo.tblKonta.Konto, 1) AS A, '' AS A2, dbo.tblGkMaster.KONTO AS B, dbo.tblKonta.KontoLoc AS C, "
        s = s & " SUM(CASE WHEN DATNALOG<@OdDat THEN dbo.tblGkMaster.DUGUJE ELSE 0.00 END) AS D,  " & vbCrLf
        s = s & " SUM(CASE WHEN DATNALOG<@OdDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0.00 END) AS E, "
        s = s & " SUM(CASE WHEN DATNALOG<@OdDat THEN dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE ELSE 0.00 END) AS F, "
        s = s & " SUM(CASE WHEN DATNALOG BETWEEN @OdDat AND @DoDat THEN dbo.tblGkMaster.DUGUJE ELSE 0.00 END) AS G,  " & vbCrLf
        s = s & " SUM(CASE WHEN DATNALOG BETWEEN @OdDat AND @DoDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0.00 END) AS H, "
        s = s & " SUM(CASE WHEN DATNALOG BETWEEN @OdDat AND @DoDat THEN dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE ELSE 0.00 END) AS I, "
        s = s & " SUM(dbo.tblGkMaster.DUGUJE) AS J,  " & vbCrLf
        s = s & " SUM(dbo.tblGkMaster.POTRAZUJE) AS K, "
        s = s & " SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS L " & vbCrLf
        s = s & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        s = s & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        s = s & " WHERE (dbo.tblGkMaster.DATNALOG <= @DoDat) AND (dbo.tblGkMaster.VNID IN (" & vnPar & ")) " & vbCrLf
        s = s & " GROUP BY LEFT(dbo.tblKonta.Konto, 1), dbo.tblGkMaster.KONTO, dbo.tblKonta.KontoLoc " & vbCrLf

        cmd = New SqlCommand(s, AppGetDB)
        cmd.CommandType = CommandType.Text

        par = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' CDate throws if the box text is not a valid date; the value is sent as SmallDateTime.
        par.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)

        ' Parameter names use the same indexes as vnPar, so every placeholder in the IN list gets
        ' a value.
        For ii = 0 To LVVN.CheckedItems.Count - 1
            cmd.Parameters.AddWithValue("@vn" & CStr(ii), LVVN.CheckedItems(ii).Text)
        Next

        da = New SqlDataAdapter(cmd)
        t1 = New DataTable
        da.Fill(t1)

        cmd.Dispose()
        da.Dispose()

        ds = New DataSet
        ds.Tables.Add(t1)

        ' The table is passed as the report's data; the raw date texts and vn fill the first text
        ' arguments, and the remaining ones are blank.
        Call OpenReport("PrometNaloga", ds, txtOdDat.Text, txtDoDat.Text, vn, "", "", "", "", "", "", "", "")
        ds.Dispose()

        Cursor.Current = Cursors.Default

    End Sub
End Class
