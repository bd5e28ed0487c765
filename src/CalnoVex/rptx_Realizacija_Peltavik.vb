Imports DevExpress.Utils

Partial Public Class rptx_Realizacija_Peltavik
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Dataset that the report binds to; the constructor replaces its tables with a copy of the
    ''' caller's table.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX3 As DS_IZVJESTAJIX
    Friend WithEvents txtDetalji As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetalj As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRealizovanoPre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRealizovano As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPlaceno As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblZaProjekte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents txtKorisnik As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKorisnik As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel37 As DevExpress.XtraReports.UI.XRLabel

    Public Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Vrsta As Integer,
                   ByVal ZaProjekte As String, OBRNUTO As Integer, GRUPA1 As Integer, GRUPA2 As Integer, DETALJI As Integer)
        InitializeComponent()
        ' Runs only after InitializeComponent has created the dataset. Any designer tables are
        ' dropped so the copy is the only table. The caller's DT is disposed right after copying,
        ' so the caller should not use it once the report is built.
        Me.DS_IZVJESTAJIX3.Tables.Clear()
        Me.DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
        DT.Dispose()

        ' Stays empty outside summary mode, so the subtitle then ends with just the date range and
        ' a space.
        Dim T As String = ""

        ' Summary mode only when GRUPA1, GRUPA2 and DETALJI are all 0. In that mode Vrsta picks
        ' the grouping. Values other than 0–5, 7 and 8 leave the subtitle suffix empty and lblDetalj
        ' unchanged.
        If GRUPA1 = 0 And GRUPA2 = 0 And DETALJI = 0 Then

            Select Case Vrsta
                Case 0
                    T = " po Komponentama/Aktivnostima"
                    lblDetalj.Text = "Aktivnost"
                Case 1
                    T = " po Projektima"
                    lblDetalj.Text = "Projekat"
                    lblZaProjekte.Visible = False
                Case 2
                    T = " po Izvorima sredstava"
                    lblDetalj.Text = "Izvor sredstava"
                Case 3
                    T = " po tipovima korisnika"
                    lblDetalj.Text = "Tip korinsika"
                Case 4
                    T = " po Kantonima"
                    lblDetalj.Text = "Kanton"
                Case 5
                    T = " po Općinama"
                    lblDetalj.Text = "Općina"
                Case 7
                    T = " po Obr.Jedinicama"
                    lblDetalj.Text = "Obr.Jedinica"
                Case 8
                    T = " po Parterima"
                    lblDetalj.Text = "Partner"
            End Select
            ' In summary mode the user column is hidden and its width goes to the detail caption
            ' and value. For example, widths 120.4 and 60.3 give 180.7, which CInt rounds to 181.
            lblKorisnik.Visible = False
            txtKorisnik.Visible = False
            lblDetalj.SizeF = New Size(CInt(lblDetalj.SizeF.Width + lblKorisnik.SizeF.Width), CInt(lblDetalj.SizeF.Height))
            txtDetalji.SizeF = New Size(CInt(txtDetalji.SizeF.Width + txtKorisnik.SizeF.Width), CInt(txtDetalji.SizeF.Height))
        Else
            ' Any nonzero flag means contract-level rows, so the caption is fixed and the user
            ' column stays visible.
            lblDetalj.Text = "Ugovor"
        End If

        ' Dates use the current culture's short date format, so the subtitle text differs between
        ' locales.
        lblSubTitle.Text = "od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " " & T
        lblZaProjekte.Text = "Za: " & ZaProjekte
        lblRealizovanoPre.Text = " Realizovano do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " (Kumulativ)"
        lblRealizovano.Text = " Realizovano od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)
        lblPlaceno.Text = " Plaćeno od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)
        lblFirma.Text = MojaFirma.Name

        ' GroupHeader1 and GroupHeader2 are hidden in summary mode, while Detail stays visible and
        ' carries the grouped rows.
        If GRUPA1 = 0 And GRUPA2 = 0 And DETALJI = 0 Then
            GroupHeader1.Visible = False
            GroupHeader2.Visible = False
        Else
            ' GRUPA1 controls GroupHeader2 and GRUPA2 controls GroupHeader1. For example,
            ' GRUPA1=1, GRUPA2=0, DETALJI=0 shows only GroupHeader2 and hides GroupHeader1 and
            ' Detail.
            If GRUPA1 = 0 Then
                GroupHeader2.Visible = False
            End If

            If GRUPA2 = 0 Then
                GroupHeader1.Visible = False
            End If

            If DETALJI = 0 Then
                Detail.Visible = False
            End If
        End If

        Footer()


    End Sub

    Private Sub Footer()

        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)

    End Sub


End Class
