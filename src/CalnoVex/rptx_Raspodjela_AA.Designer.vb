<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptx_Raspodjela_AA
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtKorisnik = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDetalji = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSubTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblKontrola = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDirektor = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblKorisnik = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl1A = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDetalj = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX3 = New CalnoVex.DS_IZVJESTAJIX()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.lblNapomena = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DS_IZVJESTAJIX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtKorisnik, Me.XrLabel24, Me.XrLabel3, Me.XrLabel8, Me.txtDetalji})
        Me.Detail.HeightF = 16.00003!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtKorisnik
        '
        Me.txtKorisnik.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.txtKorisnik.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.txtKorisnik.CanGrow = False
        Me.txtKorisnik.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Raspodjela_AA.OPIS")})
        Me.txtKorisnik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtKorisnik.LocationFloat = New DevExpress.Utils.PointFloat(62.94203!, 0.0!)
        Me.txtKorisnik.Name = "txtKorisnik"
        Me.txtKorisnik.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtKorisnik.SizeF = New System.Drawing.SizeF(420.923!, 16.00002!)
        Me.txtKorisnik.StylePriority.UseBorders = False
        Me.txtKorisnik.StylePriority.UseFont = False
        Me.txtKorisnik.StylePriority.UseTextAlignment = False
        Me.txtKorisnik.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel24
        '
        Me.XrLabel24.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrLabel24.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Raspodjela_AA.KONTO")})
        Me.XrLabel24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(483.7351!, 0.0!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(84.50986!, 15.99999!)
        Me.XrLabel24.StylePriority.UseBorders = False
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.StylePriority.UseTextAlignment = False
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrLabel3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Raspodjela_AA.IZNOS")})
        Me.XrLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(568.2449!, 0.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(84.38007!, 15.99999!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrLabel3.TextFormatString = "{0:n2}"
        '
        'XrLabel8
        '
        Me.XrLabel8.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrLabel8.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Raspodjela_AA.PRIJENOS")})
        Me.XrLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(652.625!, 3.178914E-05!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(84.375!, 15.99999!)
        Me.XrLabel8.StylePriority.UseBorders = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrLabel8.TextFormatString = "{0:n2}"
        '
        'txtDetalji
        '
        Me.txtDetalji.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.txtDetalji.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Raspodjela_AA.RBR")})
        Me.txtDetalji.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDetalji.LocationFloat = New DevExpress.Utils.PointFloat(2.000014!, 0.0!)
        Me.txtDetalji.Name = "txtDetalji"
        Me.txtDetalji.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDetalji.SizeF = New System.Drawing.SizeF(60.94201!, 16.00002!)
        Me.txtDetalji.StylePriority.UseBorders = False
        Me.txtDetalji.StylePriority.UseFont = False
        Me.txtDetalji.StylePriority.UseTextAlignment = False
        Me.txtDetalji.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 40.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 42.06743!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.txtUser, Me.txtCopyRight})
        Me.PageFooter.HeightF = 17.29164!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(262.8752!, 0.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(255.4997!, 17.29158!)
        Me.XrPageInfo1.StylePriority.UseBorders = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'txtUser
        '
        Me.txtUser.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtUser.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(518.3748!, 6.357829E-05!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtUser.SizeF = New System.Drawing.SizeF(218.6252!, 17.29158!)
        Me.txtUser.StylePriority.UseBorders = False
        Me.txtUser.StylePriority.UseFont = False
        Me.txtUser.StylePriority.UseTextAlignment = False
        Me.txtUser.Text = "txtUser"
        Me.txtUser.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtCopyRight
        '
        Me.txtCopyRight.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtCopyRight.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(2.000014!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(260.8752!, 17.29163!)
        Me.txtCopyRight.StylePriority.UseBorders = False
        Me.txtCopyRight.StylePriority.UseFont = False
        Me.txtCopyRight.Text = "txtCopyRight"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFirma, Me.lblSubTitle, Me.lblTitle})
        Me.ReportHeader.HeightF = 143.4532!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblFirma
        '
        Me.lblFirma.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblFirma.CanGrow = False
        Me.lblFirma.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblFirma.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFirma.SizeF = New System.Drawing.SizeF(737.0!, 21.20835!)
        Me.lblFirma.StylePriority.UseBorders = False
        Me.lblFirma.StylePriority.UseFont = False
        Me.lblFirma.StylePriority.UseTextAlignment = False
        Me.lblFirma.Text = "lblFirma"
        Me.lblFirma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblFirma.WordWrap = False
        '
        'lblSubTitle
        '
        Me.lblSubTitle.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblSubTitle.CanGrow = False
        Me.lblSubTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSubTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 80.29687!)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSubTitle.SizeF = New System.Drawing.SizeF(734.9984!, 59.04003!)
        Me.lblSubTitle.StylePriority.UseBorders = False
        Me.lblSubTitle.StylePriority.UseFont = False
        Me.lblSubTitle.StylePriority.UseTextAlignment = False
        Me.lblSubTitle.Text = " a na teret depozitnog TR za  elektronski i elektronički za period 01.01.-31.01.20" &
    "23. g."
        Me.lblSubTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblTitle
        '
        Me.lblTitle.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblTitle.CanGrow = False
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 44.5052!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitle.SizeF = New System.Drawing.SizeF(734.9984!, 35.79168!)
        Me.lblTitle.StylePriority.UseBorders = False
        Me.lblTitle.StylePriority.UseFont = False
        Me.lblTitle.StylePriority.UseTextAlignment = False
        Me.lblTitle.Text = "Utvrđivanje iznosa za prijenos u korist Glavnog TR"
        Me.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblTitle.WordWrap = False
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNapomena, Me.lblKontrola, Me.XrLabel65, Me.XrLabel62, Me.XrLabel61, Me.txtUser2, Me.lblDirektor})
        Me.ReportFooter.Font = New System.Drawing.Font("Tahoma", 22.0!)
        Me.ReportFooter.HeightF = 185.0963!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseFont = False
        '
        'lblKontrola
        '
        Me.lblKontrola.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKontrola.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblKontrola.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblKontrola.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 157.8048!)
        Me.lblKontrola.Name = "lblKontrola"
        Me.lblKontrola.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKontrola.SizeF = New System.Drawing.SizeF(308.2086!, 17.29158!)
        Me.lblKontrola.StylePriority.UseBorderDashStyle = False
        Me.lblKontrola.StylePriority.UseBorders = False
        Me.lblKontrola.StylePriority.UseFont = False
        Me.lblKontrola.StylePriority.UseTextAlignment = False
        Me.lblKontrola.Text = "lblKontrola"
        Me.lblKontrola.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel65
        '
        Me.XrLabel65.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel65.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel65.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel65.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 123.5717!)
        Me.XrLabel65.Name = "XrLabel65"
        Me.XrLabel65.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel65.SizeF = New System.Drawing.SizeF(306.207!, 17.29163!)
        Me.XrLabel65.StylePriority.UseBorderDashStyle = False
        Me.XrLabel65.StylePriority.UseBorders = False
        Me.XrLabel65.StylePriority.UseFont = False
        Me.XrLabel65.StylePriority.UseTextAlignment = False
        Me.XrLabel65.Text = "Kontrolu izvršio/la:"
        Me.XrLabel65.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel62
        '
        Me.XrLabel62.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel62.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel62.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 54.19671!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(308.2086!, 17.29163!)
        Me.XrLabel62.StylePriority.UseBorderDashStyle = False
        Me.XrLabel62.StylePriority.UseBorders = False
        Me.XrLabel62.StylePriority.UseFont = False
        Me.XrLabel62.StylePriority.UseTextAlignment = False
        Me.XrLabel62.Text = "Izvještaj sastavio/la:"
        Me.XrLabel62.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel61
        '
        Me.XrLabel61.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel61.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel61.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel61.LocationFloat = New DevExpress.Utils.PointFloat(377.9568!, 70.44669!)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel61.SizeF = New System.Drawing.SizeF(300.6247!, 17.29163!)
        Me.XrLabel61.StylePriority.UseBorderDashStyle = False
        Me.XrLabel61.StylePriority.UseBorders = False
        Me.XrLabel61.StylePriority.UseFont = False
        Me.XrLabel61.StylePriority.UseTextAlignment = False
        Me.XrLabel61.Text = "Odobrava:"
        Me.XrLabel61.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtUser2
        '
        Me.txtUser2.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.txtUser2.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtUser2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtUser2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 88.4298!)
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtUser2.SizeF = New System.Drawing.SizeF(308.2086!, 17.29158!)
        Me.txtUser2.StylePriority.UseBorderDashStyle = False
        Me.txtUser2.StylePriority.UseBorders = False
        Me.txtUser2.StylePriority.UseFont = False
        Me.txtUser2.StylePriority.UseTextAlignment = False
        Me.txtUser2.Text = "txtUser2"
        Me.txtUser2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDirektor
        '
        Me.lblDirektor.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblDirektor.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblDirektor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblDirektor.LocationFloat = New DevExpress.Utils.PointFloat(377.9568!, 120.4466!)
        Me.lblDirektor.Name = "lblDirektor"
        Me.lblDirektor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDirektor.SizeF = New System.Drawing.SizeF(300.6247!, 17.29163!)
        Me.lblDirektor.StylePriority.UseBorderDashStyle = False
        Me.lblDirektor.StylePriority.UseBorders = False
        Me.lblDirektor.StylePriority.UseFont = False
        Me.lblDirektor.StylePriority.UseTextAlignment = False
        Me.lblDirektor.Text = "txtDirektor"
        Me.lblDirektor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblKorisnik, Me.lbl1A, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.lbl1, Me.XrLabel17, Me.XrLabel16, Me.XrLabel14, Me.lblDetalj})
        Me.PageHeader.HeightF = 78.85014!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblKorisnik
        '
        Me.lblKorisnik.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblKorisnik.CanGrow = False
        Me.lblKorisnik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblKorisnik.LocationFloat = New DevExpress.Utils.PointFloat(62.94203!, 0.0!)
        Me.lblKorisnik.Multiline = True
        Me.lblKorisnik.Name = "lblKorisnik"
        Me.lblKorisnik.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKorisnik.SizeF = New System.Drawing.SizeF(420.923!, 61.10217!)
        Me.lblKorisnik.StylePriority.UseBorders = False
        Me.lblKorisnik.StylePriority.UseFont = False
        Me.lblKorisnik.StylePriority.UseTextAlignment = False
        Me.lblKorisnik.Text = "Opis"
        Me.lblKorisnik.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblKorisnik.WordWrap = False
        '
        'lbl1A
        '
        Me.lbl1A.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lbl1A.CanGrow = False
        Me.lbl1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lbl1A.LocationFloat = New DevExpress.Utils.PointFloat(62.94203!, 61.10217!)
        Me.lbl1A.Name = "lbl1A"
        Me.lbl1A.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lbl1A.SizeF = New System.Drawing.SizeF(420.7932!, 17.73614!)
        Me.lbl1A.StylePriority.UseBorders = False
        Me.lbl1A.StylePriority.UseFont = False
        Me.lbl1A.StylePriority.UseTextAlignment = False
        Me.lbl1A.Text = "2"
        Me.lbl1A.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lbl1A.WordWrap = False
        '
        'XrLabel6
        '
        Me.XrLabel6.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(652.625!, 61.11399!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(84.37488!, 17.73614!)
        Me.XrLabel6.StylePriority.UseBorders = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "5"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel6.WordWrap = False
        '
        'XrLabel5
        '
        Me.XrLabel5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(568.2449!, 61.11399!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(84.38!, 17.73614!)
        Me.XrLabel5.StylePriority.UseBorders = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "4"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel5.WordWrap = False
        '
        'XrLabel4
        '
        Me.XrLabel4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(483.7351!, 61.11399!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(84.50986!, 17.73614!)
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "3"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel4.WordWrap = False
        '
        'lbl1
        '
        Me.lbl1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lbl1.CanGrow = False
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lbl1.LocationFloat = New DevExpress.Utils.PointFloat(1.998488!, 61.10999!)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lbl1.SizeF = New System.Drawing.SizeF(60.94354!, 17.73613!)
        Me.lbl1.StylePriority.UseBorders = False
        Me.lbl1.StylePriority.UseFont = False
        Me.lbl1.StylePriority.UseTextAlignment = False
        Me.lbl1.Text = "1"
        Me.lbl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lbl1.WordWrap = False
        '
        'XrLabel17
        '
        Me.XrLabel17.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(652.625!, 0.0!)
        Me.XrLabel17.Multiline = True
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(84.375!, 61.10607!)
        Me.XrLabel17.StylePriority.UseBorders = False
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Ukupno za prijenos na Glavni TR"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel16
        '
        Me.XrLabel16.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(568.2449!, 0.0!)
        Me.XrLabel16.Multiline = True
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(84.38!, 61.10607!)
        Me.XrLabel16.StylePriority.UseBorders = False
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Iznos"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel16.WordWrap = False
        '
        'XrLabel14
        '
        Me.XrLabel14.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(483.865!, 3.178914E-05!)
        Me.XrLabel14.Multiline = True
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(84.38!, 61.10607!)
        Me.XrLabel14.StylePriority.UseBorders = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Konto"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel14.WordWrap = False
        '
        'lblDetalj
        '
        Me.lblDetalj.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblDetalj.CanGrow = False
        Me.lblDetalj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblDetalj.LocationFloat = New DevExpress.Utils.PointFloat(2.000014!, 0.0!)
        Me.lblDetalj.Name = "lblDetalj"
        Me.lblDetalj.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDetalj.SizeF = New System.Drawing.SizeF(60.94201!, 61.10609!)
        Me.lblDetalj.StylePriority.UseBorders = False
        Me.lblDetalj.StylePriority.UseFont = False
        Me.lblDetalj.StylePriority.UseTextAlignment = False
        Me.lblDetalj.Text = "RBr"
        Me.lblDetalj.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblDetalj.WordWrap = False
        '
        'DS_IZVJESTAJIX3
        '
        Me.DS_IZVJESTAJIX3.DataSetName = "DS_IZVJESTAJIX"
        Me.DS_IZVJESTAJIX3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IZVJESTAJIX1
        '
        Me.DS_IZVJESTAJIX1.DataSetName = "DS_IZVJESTAJIX"
        Me.DS_IZVJESTAJIX1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblNapomena
        '
        Me.lblNapomena.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblNapomena.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblNapomena.Font = New System.Drawing.Font("Tahoma", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblNapomena.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.00001!)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNapomena.SizeF = New System.Drawing.SizeF(734.9983!, 17.29163!)
        Me.lblNapomena.StylePriority.UseBorderDashStyle = False
        Me.lblNapomena.StylePriority.UseBorders = False
        Me.lblNapomena.StylePriority.UseFont = False
        Me.lblNapomena.StylePriority.UseTextAlignment = False
        Me.lblNapomena.Text = "lblNapomena"
        Me.lblNapomena.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'rptx_Raspodjela_AA
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageFooter, Me.ReportHeader, Me.ReportFooter, Me.PageHeader})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.DS_IZVJESTAJIX1})
        Me.DataMember = "DTX_Raspodjela_AA"
        Me.DataSource = Me.DS_IZVJESTAJIX3
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 42)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "20.2"
        CType(Me.DS_IZVJESTAJIX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DS_IZVJESTAJIX3 As CalnoVex.DS_IZVJESTAJIX
    Friend WithEvents txtDetalji As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetalj As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DS_IZVJESTAJIX1 As CalnoVex.DS_IZVJESTAJIX
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtKorisnik As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKorisnik As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl1A As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDirektor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKontrola As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNapomena As DevExpress.XtraReports.UI.XRLabel
End Class
