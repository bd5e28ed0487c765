' The column sorter that the list forms drive from their ColumnClick handlers: text sorts without regard to case
' (the countries' list), and a column the handler marks "Broj" sorts by number (the energy evaluations' list, whose
' first click on its first column sorts descending).
<Collection("StandIn")>
Public Class SorterTests

    Public Sub New(db As StandIn)
    End Sub

    Private Shared Function ClickColumn(lv As ListView, rows As String()(), column As Integer) As String()
        lv.Items.Clear()
        For Each row In rows
            lv.Items.Add(New ListViewItem(row))
        Next
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lv, {New ColumnClickEventArgs(column)})
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(it) it.SubItems(column).Text).ToArray()
    End Function

    <Fact>
    Public Sub ColumnClickSortsTextAndNumbers()
        Using ui As New Ui
            Dim drzave = CalnoVex.My.MyProject.Forms.DrzaveForm
            drzave.Show()
            Ui.Pump()
            Assert.Equal({"A", "b", "c"}, ClickColumn(drzave.LV, {({"b", "x"}), ({"A", "y"}), ({"c", "z"})}, 0))

            Dim evaluacije = CalnoVex.My.MyProject.Forms.EvaluacijaEnergetska
            evaluacije.Show()
            Ui.Pump()
            Assert.Equal({"100", "10", "9"}, ClickColumn(evaluacije.LV, {({"10"}), ({"9"}), ({"100"})}, 0))
        End Using
    End Sub
End Class
