' Builds a DevExpress report for a date range from a caller-supplied DataTable, setting captions
' and band visibility from integer switches. The constructor loads a copy of the table into the
' report's dataset, sets title and subtitle, builds the column caption from VRSTA, GRUPA1, GRUPA2
' and DETALJI, hides group headers whose flag is 0, then fills the footer.
Imports DevExpress.XtraReports.UI

Public Class rptx_PregledFaktura

    Public Sub New(ByVal DT As DataTable, _
                   ByVal OdDatuma As Date, _
                   ByVal DoDatuma As Date, _
                   ByVal VRSTA As Integer, _
                   ByVal OBRNUTO As Integer, _
                   ByVal GRUPA1 As Integer, _
                   ByVal GRUPA2 As Integer, _
                   ByVal DETALJI As Integer)


        InitializeComponent()

        Me.lblSubTitle.Text = "za period od " & FormatDateTime(OdDatuma, DateFormat.ShortDate) & " do " & FormatDateTime(DoDatuma, DateFormat.ShortDate)

        ' The dataset is cleared so only this table remains, and a copy is added because DT is
        ' disposed right after.
        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add((DT).Copy)
        DT.Dispose()


        lblTitle.Text = "Pregled Realizacije"
        ' With DETALJI = 0 the detail band is hidden and only group rows print, so lblNaziv names
        ' the grouping levels instead.
        If DETALJI = 0 Then
            Detail.Visible = False
            lblRBR.Text = ""
            lblProjekat.Text = ""
            lblNaziv.Text = ""
            If GRUPA1 = 1 Then
                If VRSTA = 0 Then
                    lblNaziv.Text = "Aktivnost"
                ElseIf VRSTA = 1 Then
                    lblNaziv.Text = "Projekat"
                ElseIf VRSTA = 2 Then
                    lblNaziv.Text = "Izvor"
                ElseIf VRSTA = 3 Then
                    lblNaziv.Text = "Tip Korisnika"
                ElseIf VRSTA = 4 Then
                    lblNaziv.Text = "Kanton"
                ElseIf VRSTA = 5 Then
                    lblNaziv.Text = "Općina"
                ElseIf VRSTA = 6 Then
                    lblNaziv.Text = "Partner"
                ElseIf VRSTA = 7 Then
                    lblNaziv.Text = "Obr.Jedinica"
                ElseIf VRSTA = 8 Then
                    lblNaziv.Text = "Izvor"
                End If
            End If
            ' GRUPA2 appends the second level's name, e.g. VRSTA 0 with both flags 1 gives
            ' "Aktivnost Izvor", and with only GRUPA2 gives " Izvor" with a leading space; VRSTA 6
            ' to 8 replace the caption instead.
            If GRUPA2 = 1 Then
                If VRSTA = 0 Then
                    lblNaziv.Text = lblNaziv.Text & " Izvor"
                ElseIf VRSTA = 1 Then
                    lblNaziv.Text = lblNaziv.Text & " Aktivnost"
                ElseIf VRSTA = 2 Then
                    lblNaziv.Text = lblNaziv.Text & " Projekat"
                ElseIf VRSTA = 3 Then
                    lblNaziv.Text = lblNaziv.Text & " Projekat"
                ElseIf VRSTA = 4 Then
                    lblNaziv.Text = lblNaziv.Text & " Općine"
                ElseIf VRSTA = 5 Then
                    lblNaziv.Text = lblNaziv.Text & " Projekat"
                ElseIf VRSTA = 6 Then
                    lblNaziv.Text = "Partner"
                ElseIf VRSTA = 7 Then
                    lblNaziv.Text = "Obr.Jedinica"
                ElseIf VRSTA = 8 Then
                    lblNaziv.Text = "Izvor"
                End If
            End If
        Else
            lblNaziv.Text = "NAZIV PROJEKTA I KORINSIK"
        End If
        ' These visibility checks apply whether or not DETALJI is set.
        If GRUPA1 = 0 Then
            GroupHeader1.Visible = False
        End If
        If GRUPA2 = 0 Then
            GroupHeader2.Visible = False
        End If
        ' GroupHeader3 is only switched on here; for other VRSTA values it keeps its designer
        ' setting.
        If VRSTA = 8 Then
            Me.GroupHeader3.Visible = True
        End If

        Footer()

    End Sub

    Private Sub Footer()

        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = modReports.ShowUser(False, False)

    End Sub

End Class
