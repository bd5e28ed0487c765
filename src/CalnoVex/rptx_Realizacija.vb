Imports DevExpress.XtraReports.UI

Partial Public Class rptx_Realizacija
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents XrLabel40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel47 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel46 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel45 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtKorisnik As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKorisnik As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl1A As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Every value is applied once here. Changing a label or band afterwards only takes effect if
    ''' it is done before the report is rendered.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Vrsta As Integer,
                   ByVal ZaProjekte As String, ByVal OBRNUTO As Integer, ByVal GRUPA1 As Integer,
                   ByVal GRUPA2 As Integer, ByVal DETALJI As Integer)

        InitializeComponent()
        ' Clearing first leaves the copy as the dataset's only table, so the report binds to this
        ' data alone.
        DS_IZVJESTAJIX3.Tables.Clear()
        DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
        ' The caller's table is disposed after being copied, so the caller must not use DT after
        ' constructing the report.
        DT.Dispose()

        Dim pomTekst As String = ""

        ' The flat layout applies only when all three flags are zero. For a Vrsta with no matching
        ' Case, such as 6, pomTekst stays empty and lblDetalj keeps its designed text.
        If GRUPA1 = 0 And GRUPA2 = 0 And DETALJI = 0 Then
            Select Case Vrsta
                Case 0
                    pomTekst = " po Komponentama/Aktivnostima"
                    lblDetalj.Text = "Aktivnost"
                Case 1
                    pomTekst = " po Projektima"
                    lblDetalj.Text = "Projekat"
                    lblZaProjekte.Visible = False
                Case 2
                    pomTekst = " po Izvorima sredstava"
                    lblDetalj.Text = "Izvor sredstava"
                Case 3
                    pomTekst = " po tipovima korisnika"
                    lblDetalj.Text = "Tip korinsika"
                Case 4
                    pomTekst = " po Kantonima"
                    lblDetalj.Text = "Kanton"
                Case 5
                    pomTekst = " po Općinama"
                    lblDetalj.Text = "Općina"
                Case 7
                    pomTekst = " po Obr.Jedinicama"
                    lblDetalj.Text = "Obr.Jedinica"
                Case 8
                    pomTekst = " po Parterima"
                    lblDetalj.Text = "Partner"
            End Select
            lblKorisnik.Visible = False
            lbl1A.Visible = False
            txtKorisnik.Visible = False
            ' The hidden user column's width is added to the detail column. For example, widths of
            ' 100 and 80 give a new width of 180. CInt rounds the float widths.
            lblDetalj.SizeF = New Size(CInt(lblDetalj.SizeF.Width + lblKorisnik.SizeF.Width), CInt(lblDetalj.SizeF.Height))
            lbl1.SizeF = New Size(CInt(lbl1.SizeF.Width + lbl1A.SizeF.Width), CInt(lbl1.SizeF.Height))
            txtDetalji.SizeF = New Size(CInt(txtDetalji.SizeF.Width + txtKorisnik.SizeF.Width), CInt(txtDetalji.SizeF.Height))
        Else
            ' Any nonzero grouping flag labels the detail column "Ugovor" and keeps the user
            ' column visible.
            lblDetalj.Text = "Ugovor"
        End If
        ' Dates use the current culture's short date format. Because pomTekst starts with a space,
        ' the subtitle has two spaces before the suffix.
        lblSubTitle.Text = "od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " " & pomTekst
        lblZaProjekte.Text = "Za: " & ZaProjekte
        lblRealizovanoPre.Text = " Realizovano do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " (Kumulativ)"
        lblRealizovano.Text = " Realizovano od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)
        lblPlaceno.Text = " Plaćeno od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)
        lblFirma.Text = SinglesStuff.MojaFirma.Name

        If GRUPA1 = 0 And GRUPA2 = 0 And DETALJI = 0 Then
            GroupHeader1.Visible = False
            GroupHeader2.Visible = False
        Else
            ' The flags hide the bands crosswise: GRUPA1 = 0 hides GroupHeader2, and GRUPA2 = 0
            ' hides GroupHeader1.
            If GRUPA1 = 0 Then GroupHeader2.Visible = False
            If GRUPA2 = 0 Then GroupHeader1.Visible = False
            If DETALJI = 0 Then Detail.Visible = False
        End If

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub

End Class
