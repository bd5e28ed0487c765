''' <summary>
''' The payment order slip that VirmaniForm.Print2 prints onto preprinted forms: one slip per order,
''' every character of the date, accounts, amount and codes in its own box, as the columns of its
''' query deliver them (D1..D6, R101..R116, R201..R216, BPO1..BPO13 and so on).
''' </summary>
Public Class ALVirmaniReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Const Kucica As Single = 12.0!
    Private Const Red As Single = 20.0!

    Public Sub New(ByVal DT As DataTable)
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand
        Detail.Name = "Detail"
        Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBand
        Bands.Add(Detail)

        Polje(Detail, "VI_UPLATIO", 0, 0, 300)
        Polje(Detail, "VI_SVRHA", 0, 1, 300)
        Polje(Detail, "VI_PRIM", 0, 2, 300)
        Polje(Detail, "VI_MJESTO", 0, 3, 150)
        Kucice(Detail, "D", 1, 6, 160, 3)
        Kucice(Detail, "R1", 1, 16, 320, 0, "00")
        Kucice(Detail, "R2", 1, 16, 320, 1, "00")
        Polje(Detail, "KM", 320, 2, 150)
        Kucice(Detail, "BPO", 1, 13, 320, 3)
        Polje(Detail, "VI_VRSTAU", 0, 4, 30)
        Kucice(Detail, "VRSTAP", 1, 6, 40, 4)
        Kucice(Detail, "OPCINA", 1, 3, 130, 4)
        Kucice(Detail, "BUORG", 1, 7, 180, 4)
        Kucice(Detail, "PNB", 1, 10, 320, 4)
        Kucice(Detail, "OD", 1, 6, 0, 5)
        Kucice(Detail, "DO", 1, 6, 100, 5)
        Detail.HeightF = 6 * Red

        DataSource = DT
    End Sub

    ''' <summary>
    ''' A label bound to one column, at X and in line Linija of the slip.
    ''' </summary>
    Private Sub Polje(ByVal Band As DevExpress.XtraReports.UI.Band, ByVal Kolona As String, ByVal X As Single, ByVal Linija As Integer, ByVal Sirina As Single)
        Dim Oznaka As New DevExpress.XtraReports.UI.XRLabel
        Oznaka.Name = "lbl" & Kolona
        Oznaka.LocationFloat = New DevExpress.Utils.PointFloat(X, Linija * Red)
        Oznaka.SizeF = New SizeF(Sirina, Red)
        Oznaka.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, Kolona))
        Band.Controls.Add(Oznaka)
    End Sub

    ''' <summary>
    ''' One box per character: columns Prefiks & Od .. Prefiks & Do side by side from X, numbered
    ''' with the format Brojevi ("00" gives R101 .. R116).
    ''' </summary>
    Private Sub Kucice(ByVal Band As DevExpress.XtraReports.UI.Band, ByVal Prefiks As String, ByVal Od As Integer, ByVal Do_ As Integer, ByVal X As Single, ByVal Linija As Integer, Optional ByVal Brojevi As String = "0")
        Dim i As Integer
        For i = Od To Do_
            Polje(Band, Prefiks & Format(i, Brojevi), X + (i - Od) * Kucica, Linija, Kucica)
        Next
    End Sub

End Class
