' Totals the list view's rows per transaction type when the info button is clicked, and shows the
' totals as text. Each row's type comes from sub-item 11, and its amount is the sum of sub-items 8
' and 9. Six types are summed and the rest are skipped. The six totals are then written as
' CRLF-separated lines with two decimals and handed to MyNotePad.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Partial Public Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form

    Private Sub cmdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        Dim P_iznos As Decimal = 0
        Dim P_iznos1 As Decimal = 0

        Dim Tr_iznos As Decimal = 0
        Dim Tr_iznos1 As Decimal = 0

        Dim Izl_iznos As Decimal = 0
        Dim Izl_iznos1 As Decimal = 0

        Dim i As Integer
        Dim vrtran As Integer = 0

        ' The cells are converted with CInt and CDec, so a non-numeric cell in column 11, 8 or 9
        ' raises an exception and no summary is shown.
        For i = 0 To LV.Items.Count - 1
            vrtran = CInt(LV.Items(i).SubItems(11).Text)
            ' Types 2, 4 and 6, and any type not listed, add nothing. For example, a type 3 row
            ' with 100.50 and 20.00 adds 120.50 to Tr_iznos.
            Select Case vrtran
                Case 2, 4, 6
                'nista
                Case 1
                    P_iznos = P_iznos + CDec(LV.Items(i).SubItems(8).Text) + CDec(LV.Items(i).SubItems(9).Text)
                Case 3
                    Tr_iznos = Tr_iznos + CDec(LV.Items(i).SubItems(8).Text) + CDec(LV.Items(i).SubItems(9).Text)
                Case 5
                    P_iznos1 = P_iznos1 + CDec(LV.Items(i).SubItems(8).Text) + CDec(LV.Items(i).SubItems(9).Text)
                Case 7
                    Tr_iznos1 = Tr_iznos1 + CDec(LV.Items(i).SubItems(8).Text) + CDec(LV.Items(i).SubItems(9).Text)
                Case 11
                    Izl_iznos = Izl_iznos + CDec(LV.Items(i).SubItems(8).Text) + CDec(LV.Items(i).SubItems(9).Text)
                Case 55
                    Izl_iznos1 = Izl_iznos1 + CDec(LV.Items(i).SubItems(8).Text) + CDec(LV.Items(i).SubItems(9).Text)
            End Select
        Next
        Dim ss As String = ""
        ss = ss + "Transakcija 1 - Prihodi:" + FormatNumber(P_iznos, 2) + Chr(13) + Chr(10)
        ss = ss + "Transakcija 3 - Ulazi:" + FormatNumber(Tr_iznos, 2) + Chr(13) + Chr(10)
        ss = ss + "Transakcija 5 - Troškovi:" + FormatNumber(P_iznos1, 2) + Chr(13) + Chr(10)
        ss = ss + "Transakcija 7 - Izlazi:" + FormatNumber(Tr_iznos1, 2) + Chr(13) + Chr(10)
        ss = ss + "Transakcija 11 - Prihodi - Kamate:" + FormatNumber(Izl_iznos, 2) + Chr(13) + Chr(10)
        ss = ss + "Transakcija 55 - Troškovi - Kursne Razlike:" + FormatNumber(Izl_iznos1, 2) + Chr(13) + Chr(10)

        MyNotePad(ss)

    End Sub
End Class
