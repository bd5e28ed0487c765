' Builds a DevExpress report that prints a ListView's contents. The constructor copies each item's
' sub-item texts into a string DataTable and copies the column headers into fixed header labels.
' It then places that table in the report's data set and fills the footer. Only columns 0 to 14
' are carried over, and any further columns are dropped.
Imports DevExpress.XtraReports.UI
Public Class rptx_LVPrint
    Public Sub New(ByVal Title As String, ByVal LV As ListView)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        With lblTitle
            .Text = Title
        End With

        ' The fifteen columns are named so that a ListView column index C maps to "F" plus C
        ' padded to two digits, for example 3 becomes "F03".
        Dim R As Integer = 0, C As Integer = 0
        Dim DT As New DataTable("DTX_LVPrint")
        Dim DR As DataRow
        DT.Columns.Add("F00", GetType(System.String))
        DT.Columns.Add("F01", GetType(System.String))
        DT.Columns.Add("F02", GetType(System.String))
        DT.Columns.Add("F03", GetType(System.String))
        DT.Columns.Add("F04", GetType(System.String))
        DT.Columns.Add("F05", GetType(System.String))
        DT.Columns.Add("F06", GetType(System.String))
        DT.Columns.Add("F07", GetType(System.String))
        DT.Columns.Add("F08", GetType(System.String))
        DT.Columns.Add("F09", GetType(System.String))
        DT.Columns.Add("F10", GetType(System.String))
        DT.Columns.Add("F11", GetType(System.String))
        DT.Columns.Add("F12", GetType(System.String))
        DT.Columns.Add("F13", GetType(System.String))
        DT.Columns.Add("F14", GetType(System.String))

        For R = 0 To LV.Items.Count - 1
            DR = DT.NewRow()
            For C = 0 To LV.Columns.Count - 1
                ' C <= 14 keeps the name within F00 to F14, and the SubItems check covers items
                ' with fewer sub-items than the list has columns. Cells left unset stay DBNull.
                If C <= 14 AndAlso C < LV.Items(R).SubItems.Count Then
                    DR("F" & C.ToString.PadLeft(2, "0"c)) = LV.Items(R).SubItems(C).Text
                End If
            Next
            DT.Rows.Add(DR)
        Next

        For C = 0 To LV.Columns.Count - 1
            If C <= 14 Then
                ' Each index up to 14 sets one matching header label. Labels for columns the
                ' ListView lacks keep their designer text.
                Select Case C
                    Case 0
                        lbl00.Text = LV.Columns(0).Text
                    Case 1
                        lbl01.Text = LV.Columns(1).Text
                    Case 2
                        lbl02.Text = LV.Columns(2).Text
                    Case 3
                        lbl03.Text = LV.Columns(3).Text
                    Case 4
                        lbl04.Text = LV.Columns(4).Text
                    Case 5
                        lbl05.Text = LV.Columns(5).Text
                    Case 6
                        lbl06.Text = LV.Columns(6).Text
                    Case 7
                        lbl07.Text = LV.Columns(7).Text
                    Case 8
                        lbl08.Text = LV.Columns(8).Text
                    Case 9
                        lbl09.Text = LV.Columns(9).Text
                    Case 10
                        lbl10.Text = LV.Columns(10).Text
                    Case 11
                        lbl11.Text = LV.Columns(11).Text
                    Case 12
                        lbl12.Text = LV.Columns(12).Text
                    Case 13
                        lbl13.Text = LV.Columns(13).Text
                    Case 14
                        lbl14.Text = LV.Columns(14).Text
                End Select
            End If
        Next
        ' Clearing first leaves this table as the data set's only table and avoids a
        ' duplicate-name clash with an earlier DTX_LVPrint.
        DS_IZVJESTAJIX3.Tables.Clear()
        DS_IZVJESTAJIX3.Tables.Add(DT)
        DT.Dispose()
        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
