' Lets the user choose projects and a date range, then prints a monthly time-tracking report for
' them. On load the form sets its captions and a default range from 1 January of the current year
' to today. It then lists the projects that ProjectsFilter returns for the current user, all
' checked. Print sends the checked project IDs and the dates to a stored procedure and adds a
' ledger cost total. It then spreads each row's hours in two passes and hands the dataset to
' OpenReport. The first pass treats any change of ProjectID between consecutive rows as a new
' project, so each project's rows are expected to come together.
Imports System.Data.SqlClient

Public Class EvidencijaPrintForm
    Private MyPosiljalac As String = ""


    Private Sub EvidencijaPrintForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateLVProjekti()

    End Sub

    ''' <summary>
    ''' Captions come from LoadRes by resource number. The default dates set here are also what
    ''' Print falls back to when a date box has been emptied.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(373, -1)

        Me.CancelButton = Me.cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53, -1)

        cbObrnuto.Text = LoadRes(587, -1)
        cbSin.Text = LoadRes(542, -1)

        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"


        txtOdDat.Text = FormatDateTime(CDate("1/1/" & CStr(Year(Now))), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub

    ''' <summary>
    ''' Each project becomes a checked item whose Text is the ProjectID, which Print later joins
    ''' into the project list. The short name goes in the second column.
    ''' </summary>
    Private Sub PopulateLVProjekti()

        Dim tmpCmd As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        tmpCmd.CommandType = CommandType.StoredProcedure

        Dim tmpParam As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        tmpParam.Value = gUserID
        tmpCmd.Parameters.Add(tmpParam)

        Dim dataRdr As SqlClient.SqlDataReader

        dataRdr = tmpCmd.ExecuteReader
        tmpCmd.Dispose()

        LVProjekti.Items.Clear()
        Do While dataRdr.Read
            Dim tmpListItem As New ListViewItem

            tmpListItem.Text = dataRdr.Item("ProjectID")
            tmpListItem.SubItems.Add(NullToPrazno(dataRdr.Item("ProjectShortName")))
            tmpListItem.Checked = True
            LVProjekti.Items.Add(tmpListItem)
        Loop

        dataRdr.Close()


        'ako ima predefiniran projekat, uzmi ga
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items(0).Selected = True
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    ''' <summary>
    ''' A click on any column header inverts the check of every item. With all items checked, as
    ''' after loading, one click clears them all and a second restores them.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim Brojac As Integer

        For Brojac = 0 To Me.LVProjekti.Items.Count - 1 Step 1
            Me.LVProjekti.Items(Brojac).Checked = Not Me.LVProjekti.Items(Brojac).Checked
        Next

    End Sub


    Private Sub Print()

        ' Empty date boxes get the same defaults as on load before they are used as parameters and
        ' passed to the report.
        If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(CDate("1/1/" & CStr(Year(Now))), DateFormat.ShortDate)
        If txtDoDat.Text = "" Then txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)

        ' With no checked project there is nothing to report. This return also keeps the
        ' trailing-comma trim below from running on an empty string.
        If (Me.LVProjekti.CheckedItems.Count = 0) Then Exit Sub

        Dim MyCMD As SqlClient.SqlCommand
        Dim MyCMDText As String
        Dim BRParam As SqlClient.SqlParameter
        Dim MyAdapter As SqlClient.SqlDataAdapter

        Dim mMine As String = ""
        Dim prolazi As Integer
        Dim prolazj As Integer

        Dim start As Integer = 0
        Dim Stop1 As Integer = 0

        Dim OBRNUTO As Integer = 0
        Dim SIN As Integer = 0

        Dim MyK1 As String = ""
        Dim MyK2 As String = ""

        Dim REZ As Double = 0
        Dim ADMIN As Double = 0

        Dim MyPoTroskovaSatiTotal As Double = 0
        Dim SatiTotal As Double = 0

        Dim SatiPoTroskovimaOpci As Double = 0
        Dim SatiPoTroskovimaSvi As Double = 0

        Dim OldProject As Integer = -1

        Dim ErrorMsg As String


        Dim MyDS As DataSet


        MyDS = New DataSet()

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Builds a comma-separated ID list. For example, checked IDs 3, 7 and 12 give "3,7,12"
        ' once the last comma is cut off.
        For prolazi = 0 To Me.LVProjekti.CheckedItems.Count - 1 Step 1
            mMine = mMine & LVProjekti.CheckedItems.Item(prolazi).Text & ","
        Next
        mMine = mMine.Substring(0, mMine.Length - 1)

        If cbObrnuto.Checked = True Then
            OBRNUTO = 1
        Else
            OBRNUTO = 0
        End If

        If cbSin.Checked = True Then
            SIN = 1
        Else
            SIN = 0
        End If

        MyCMDText = "EvindecijaReport_Mjesecni"
        MyCMD = New SqlClient.SqlCommand(MyCMDText, AppGetDB)
        MyCMD.CommandType = CommandType.StoredProcedure
        BRParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        BRParam.Value = txtOdDat.Text
        MyCMD.Parameters.Add(BRParam)
        BRParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        BRParam.Value = txtDoDat.Text
        MyCMD.Parameters.Add(BRParam)
        BRParam = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        BRParam.Value = mMine
        MyCMD.Parameters.Add(BRParam)

        MyAdapter = New SqlClient.SqlDataAdapter(MyCMD)
        MyAdapter.Fill(MyDS)
        MyAdapter.Dispose()
        MyCMD.Dispose()

        ' Sums POTRAZUJE of ledger entries in the date range that have ProjectID 0, TRANS 5, an
        ' account of type 3 or 4 and a cost group other than 1. This single total is later copied
        ' into TROSKOVI of every report row.
        MyCMDText = " SELECT     SUM(dbo.tblGkMaster.POTRAZUJE) AS TTroskovi "
        MyCMDText = MyCMDText & "FROM         dbo.tblGkMaster INNER JOIN "
        MyCMDText = MyCMDText & "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        MyCMDText = MyCMDText & "                      dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "
        MyCMDText = MyCMDText & "WHERE     (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) AND (dbo.tblGkMaster.ProjectID = 0) AND (dbo.tblGkMaster.TRANS = 5) AND  "
        MyCMDText = MyCMDText & "                      (dbo.tblKonta.KontoTypeID = 3 OR "
        MyCMDText = MyCMDText & "                      dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblTroskovi.TrosakGrupaID <> 1) "

        MyCMD = New SqlClient.SqlCommand(MyCMDText, AppGetDB)
        MyCMD.CommandType = CommandType.Text

        BRParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        BRParam.Value = txtOdDat.Text
        MyCMD.Parameters.Add(BRParam)
        BRParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        BRParam.Value = txtDoDat.Text
        MyCMD.Parameters.Add(BRParam)

        MyPoTroskovaSatiTotal = FormatNumber(NullToNula(MyCMD.ExecuteScalar), 2)

        MyCMD.Dispose()

        ' Single pass over the rows. When ProjectID differs from the previous row, the finished
        ' project's totals are written to its rows from start onward and the sums restart.
        ' SatiPoTroskovimaSvi holds all hours of the project and SatiPoTroskovimaOpci only its
        ' Samoobaveza hours, while ADMIN and SatiTotal run over the whole result.
        For prolazi = 0 To MyDS.Tables(0).Rows.Count - 1 Step 1

            If (OldProject <> MyDS.Tables(0).Rows(prolazi).Item("ProjectID")) And OldProject <> -1 Then 'novi projekat
                ' On the last row the range reaches that row too, but start moves to it, so the
                ' loop after this one overwrites it with its own project's totals.
                If prolazi = MyDS.Tables(0).Rows.Count - 1 Then
                    Stop1 = prolazi
                Else
                    Stop1 = prolazi - 1
                End If

                For prolazj = start To Stop1
                    MyDS.Tables(0).Rows(prolazj).Item("SATIPROJOPCI") = SatiPoTroskovimaOpci
                    MyDS.Tables(0).Rows(prolazj).Item("SATIPROJSVI") = SatiPoTroskovimaSvi
                Next

                SatiPoTroskovimaOpci = 0
                SatiPoTroskovimaSvi = 0

                start = prolazi

            End If

            ' Samoobaveza hours of project 0 are collected as ADMIN, to be spread over all rows in
            ' the last pass.
            If MyDS.Tables(0).Rows(prolazi).Item("Samoobaveza") = True And MyDS.Tables(0).Rows(prolazi).Item("ProjectID") = 0 Then
                ADMIN = ADMIN + MyDS.Tables(0).Rows(prolazi).Item("SATI")
            End If

            SatiTotal = SatiTotal + MyDS.Tables(0).Rows(prolazi).Item("SATI")

            MyDS.Tables(0).Rows(prolazi).Item("TROSKOVI") = MyPoTroskovaSatiTotal

            ' Project 0's Samoobaveza hours are left out here, because they are spread over all
            ' rows as ADMIN below.
            If MyDS.Tables(0).Rows(prolazi).Item("Samoobaveza") = True And MyDS.Tables(0).Rows(prolazi).Item("ProjectID") <> 0 Then _
                SatiPoTroskovimaOpci = SatiPoTroskovimaOpci + MyDS.Tables(0).Rows(prolazi).Item("SATI")

            SatiPoTroskovimaSvi = SatiPoTroskovimaSvi + MyDS.Tables(0).Rows(prolazi).Item("SATI")

            OldProject = MyDS.Tables(0).Rows(prolazi).Item("ProjectID")


        Next

        'za zadnji projekat
        For prolazi = start To MyDS.Tables(0).Rows.Count - 1 Step 1
            MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") = SatiPoTroskovimaOpci
            MyDS.Tables(0).Rows(prolazi).Item("SATIPROJSVI") = SatiPoTroskovimaSvi
        Next

        ' REZ is the hours left after project 0's Samoobaveza hours are removed. It is the base
        ' that ADMIN is spread over.
        REZ = SatiTotal - ADMIN

        For prolazi = 0 To MyDS.Tables(0).Rows.Count - 1 Step 1
            If (MyDS.Tables(0).Rows(prolazi).Item("Samoobaveza") = True) Then
                ' Samoobaveza rows get 0 because their hours have been spread onto the other rows
                ' of the project, or as ADMIN onto all rows for project 0.
                MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") = 0
            ElseIf MyDS.Tables(0).Rows(prolazi).Item("SATIPROJSVI") - MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") = 0 Then
                ' The difference is zero when the project's non-Samoobaveza hours add up to zero,
                ' so the row gets 0 instead of a division by zero.
                MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") = 0
            Else
                ' Each non-Samoobaveza row gets its hours plus a share of the project's
                ' Samoobaveza hours, in proportion to its part of the other hours. For example,
                ' rows of 6 h and 2 h with 4 Samoobaveza hours give SVI 12 and OPCI 4, so 6 +
                ' 6/8*4 = 9 and 2 + 2/8*4 = 3, which add back to 12.
                MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") = MyDS.Tables(0).Rows(prolazi).Item("SATI") + (MyDS.Tables(0).Rows(prolazi).Item("SATI") / (MyDS.Tables(0).Rows(prolazi).Item("SATIPROJSVI") - MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI"))) * MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI")
            End If
        Next

        ' Second spread: each row gets a share of ADMIN in proportion to its SATIPROJOPCI out of
        ' REZ.
        For prolazi = 0 To MyDS.Tables(0).Rows.Count - 1 Step 1
            If (MyDS.Tables(0).Rows(prolazi).Item("Samoobaveza") = True) And MyDS.Tables(0).Rows(prolazi).Item("ProjectID") = 0 Then
                ' Project 0's Samoobaveza rows get 0, because their hours are the ADMIN being
                ' spread.
                MyDS.Tables(0).Rows(prolazi).Item("SATINIV") = 0
            ElseIf REZ = 0 Then
                ' A REZ of 0 means every hour was ADMIN, so there is no base to divide by.
                MyDS.Tables(0).Rows(prolazi).Item("SATINIV") = 0
            Else
                ' For example, REZ 20, ADMIN 5 and a row at 9 give 9 + 9/20*5 = 11.25.
                MyDS.Tables(0).Rows(prolazi).Item("SATINIV") = MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") + ((MyDS.Tables(0).Rows(prolazi).Item("SATIPROJOPCI") / REZ) * ADMIN)
            End If

        Next

        ' The reversed order rotates the grouping columns. GRUPA2 takes DETAIL, GRUPA3 takes the
        ' old GRUPA2 and DETAIL takes the old GRUPA3, while GRUPA1 stays as it is.
        If OBRNUTO = 1 Then
            For prolazi = 0 To MyDS.Tables(0).Rows.Count - 1 Step 1
                ErrorMsg = MyDS.Tables(0).Rows(prolazi).Item("GRUPA1")
                MyK1 = MyDS.Tables(0).Rows(prolazi).Item("GRUPA2")
                MyK2 = MyDS.Tables(0).Rows(prolazi).Item("GRUPA3")

                MyDS.Tables(0).Rows(prolazi).Item("GRUPA2") = MyDS.Tables(0).Rows(prolazi).Item("DETAIL")
                MyDS.Tables(0).Rows(prolazi).Item("GRUPA3") = MyK1
                MyDS.Tables(0).Rows(prolazi).Item("DETAIL") = MyK2
            Next
        End If

        ' The report gets the filled dataset, the dates as they stand in the text boxes and both
        ' flags as 0 or 1. The dataset is disposed after OpenReport returns.
        OpenReport("EvindecijaReport_Mjesecni", MyDS, txtOdDat.Text, txtDoDat.Text, OBRNUTO, SIN, "", "", "", "", "", "", "")
        MyDS.Dispose()
    End Sub

End Class
