<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptx_Raspodjela_Dopis
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptx_Raspodjela_Dopis))
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblPrilog = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBroj = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBody = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblVeza = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPredmet = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMinistar = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMinistarstvo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKanton = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDirektor = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 40.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 40.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPrilog, Me.lblBroj, Me.XrLabel5, Me.XrLabel4, Me.lblBody, Me.lblVeza, Me.lblPredmet, Me.XrLabel3, Me.lblMinistar, Me.lblMinistarstvo, Me.lblKanton, Me.lblDirektor, Me.XrLabel2, Me.lblDatum, Me.txtTitle})
        Me.Detail.HeightF = 735.4584!
        Me.Detail.Name = "Detail"
        '
        'lblPrilog
        '
        Me.lblPrilog.AllowMarkupText = True
        Me.lblPrilog.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblPrilog.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblPrilog.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 715.2917!)
        Me.lblPrilog.Multiline = True
        Me.lblPrilog.Name = "lblPrilog"
        Me.lblPrilog.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrilog.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.lblPrilog.StylePriority.UseBorders = False
        Me.lblPrilog.StylePriority.UseFont = False
        Me.lblPrilog.StylePriority.UseTextAlignment = False
        Me.lblPrilog.Text = "PRILOG : Kao u tekstu  "
        Me.lblPrilog.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblPrilog.WordWrap = False
        '
        'lblBroj
        '
        Me.lblBroj.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblBroj.CanGrow = False
        Me.lblBroj.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblBroj.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 91.20836!)
        Me.lblBroj.Multiline = True
        Me.lblBroj.Name = "lblBroj"
        Me.lblBroj.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBroj.SizeF = New System.Drawing.SizeF(747.0!, 22.25001!)
        Me.lblBroj.StylePriority.UseBorders = False
        Me.lblBroj.StylePriority.UseFont = False
        Me.lblBroj.StylePriority.UseTextAlignment = False
        Me.lblBroj.Text = "Broj : 01-08-45-"
        Me.lblBroj.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 530.0!)
        Me.XrLabel5.Multiline = True
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.XrLabel5.StylePriority.UseBorders = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "S poštovanjem,"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel5.WordWrap = False
        '
        'XrLabel4
        '
        Me.XrLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 440.0!)
        Me.XrLabel4.Multiline = True
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Poštovani,"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel4.WordWrap = False
        '
        'lblBody
        '
        Me.lblBody.AllowMarkupText = True
        Me.lblBody.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblBody.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblBody.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 466.375!)
        Me.lblBody.Multiline = True
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBody.SizeF = New System.Drawing.SizeF(747.0!, 58.70847!)
        Me.lblBody.StylePriority.UseBorders = False
        Me.lblBody.StylePriority.UseFont = False
        Me.lblBody.StylePriority.UseTextAlignment = False
        Me.lblBody.Text = "lblBody"
        Me.lblBody.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVeza
        '
        Me.lblVeza.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblVeza.CanGrow = False
        Me.lblVeza.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Italic)
        Me.lblVeza.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 408.4584!)
        Me.lblVeza.Multiline = True
        Me.lblVeza.Name = "lblVeza"
        Me.lblVeza.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVeza.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.lblVeza.StylePriority.UseBorders = False
        Me.lblVeza.StylePriority.UseFont = False
        Me.lblVeza.StylePriority.UseTextAlignment = False
        Me.lblVeza.Text = "lblVeza"
        Me.lblVeza.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblVeza.WordWrap = False
        '
        'lblPredmet
        '
        Me.lblPredmet.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblPredmet.CanGrow = False
        Me.lblPredmet.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblPredmet.LocationFloat = New DevExpress.Utils.PointFloat(83.45833!, 320.9584!)
        Me.lblPredmet.Multiline = True
        Me.lblPredmet.Name = "lblPredmet"
        Me.lblPredmet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPredmet.SizeF = New System.Drawing.SizeF(663.5417!, 67.04172!)
        Me.lblPredmet.StylePriority.UseBorders = False
        Me.lblPredmet.StylePriority.UseFont = False
        Me.lblPredmet.StylePriority.UseTextAlignment = False
        Me.lblPredmet.Text = "lblPredmet"
        Me.lblPredmet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 320.9584!)
        Me.XrLabel3.Multiline = True
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(83.45833!, 20.16672!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Predmet:"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel3.WordWrap = False
        '
        'lblMinistar
        '
        Me.lblMinistar.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblMinistar.CanGrow = False
        Me.lblMinistar.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinistar.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 244.2917!)
        Me.lblMinistar.Multiline = True
        Me.lblMinistar.Name = "lblMinistar"
        Me.lblMinistar.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMinistar.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.lblMinistar.StylePriority.UseBorders = False
        Me.lblMinistar.StylePriority.UseFont = False
        Me.lblMinistar.StylePriority.UseTextAlignment = False
        Me.lblMinistar.Text = "lblMinistar"
        Me.lblMinistar.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblMinistar.WordWrap = False
        '
        'lblMinistarstvo
        '
        Me.lblMinistarstvo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblMinistarstvo.CanGrow = False
        Me.lblMinistarstvo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinistarstvo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 212.4168!)
        Me.lblMinistarstvo.Multiline = True
        Me.lblMinistarstvo.Name = "lblMinistarstvo"
        Me.lblMinistarstvo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMinistarstvo.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.lblMinistarstvo.StylePriority.UseBorders = False
        Me.lblMinistarstvo.StylePriority.UseFont = False
        Me.lblMinistarstvo.StylePriority.UseTextAlignment = False
        Me.lblMinistarstvo.Text = "lblMinistarstvo"
        Me.lblMinistarstvo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblMinistarstvo.WordWrap = False
        '
        'lblKanton
        '
        Me.lblKanton.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblKanton.CanGrow = False
        Me.lblKanton.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblKanton.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 192.2501!)
        Me.lblKanton.Multiline = True
        Me.lblKanton.Name = "lblKanton"
        Me.lblKanton.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKanton.SizeF = New System.Drawing.SizeF(747.0!, 20.16669!)
        Me.lblKanton.StylePriority.UseBorders = False
        Me.lblKanton.StylePriority.UseFont = False
        Me.lblKanton.StylePriority.UseTextAlignment = False
        Me.lblKanton.Text = "lblKanton"
        Me.lblKanton.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblKanton.WordWrap = False
        '
        'lblDirektor
        '
        Me.lblDirektor.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblDirektor.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblDirektor.CanGrow = False
        Me.lblDirektor.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDirektor.LocationFloat = New DevExpress.Utils.PointFloat(385.0421!, 652.9792!)
        Me.lblDirektor.Multiline = True
        Me.lblDirektor.Name = "lblDirektor"
        Me.lblDirektor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDirektor.SizeF = New System.Drawing.SizeF(361.9579!, 47.81244!)
        Me.lblDirektor.StylePriority.UseBorderDashStyle = False
        Me.lblDirektor.StylePriority.UseBorders = False
        Me.lblDirektor.StylePriority.UseFont = False
        Me.lblDirektor.StylePriority.UseTextAlignment = False
        Me.lblDirektor.Text = "Amir Kovač," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Direktor"
        Me.lblDirektor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblDirektor.WordWrap = False
        '
        'XrLabel2
        '
        Me.XrLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 155.4167!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(747.0!, 36.83334!)
        Me.XrLabel2.StylePriority.UseBorders = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Bosna i Hercegovina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Federacija Bosne i Hercegovine"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel2.WordWrap = False
        '
        'lblDatum
        '
        Me.lblDatum.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDatum.CanGrow = False
        Me.lblDatum.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDatum.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 55.16669!)
        Me.lblDatum.Multiline = True
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatum.SizeF = New System.Drawing.SizeF(747.0!, 22.25001!)
        Me.lblDatum.StylePriority.UseBorders = False
        Me.lblDatum.StylePriority.UseFont = False
        Me.lblDatum.StylePriority.UseTextAlignment = False
        Me.lblDatum.Text = "Sarajevo,__________ godine"
        Me.lblDatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtTitle
        '
        Me.txtTitle.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtTitle.CanGrow = False
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.txtTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.00001!)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtTitle.SizeF = New System.Drawing.SizeF(747.0!, 25.37501!)
        Me.txtTitle.StylePriority.UseBorders = False
        Me.txtTitle.StylePriority.UseFont = False
        Me.txtTitle.StylePriority.UseTextAlignment = False
        Me.txtTitle.Text = "Sektor za finansije"
        Me.txtTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.txtTitle.WordWrap = False
        '
        'DS_IZVJESTAJIX1
        '
        Me.DS_IZVJESTAJIX1.DataSetName = "DS_IZVJESTAJIX"
        Me.DS_IZVJESTAJIX1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1})
        Me.ReportHeader.HeightF = 142.7335!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrPictureBox1.ImageSource = New DevExpress.XtraPrinting.Drawing.ImageSource("img", resources.GetString("XrPictureBox1.ImageSource"))
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(353.3327!, 142.7335!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.XrPictureBox1.StylePriority.UseBorders = False
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.XrPageInfo1, Me.txtUser})
        Me.PageFooter.HeightF = 47.97471!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtCopyRight
        '
        Me.txtCopyRight.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtCopyRight.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Multiline = True
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(300.6247!, 47.97471!)
        Me.txtCopyRight.StylePriority.UseBorders = False
        Me.txtCopyRight.StylePriority.UseFont = False
        Me.txtCopyRight.Text = "71 000 Sarajevo, Primjerna ulica 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tel: (+387 33) 55 50 10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fax: (+387 33) 55 50 11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(300.6247!, 6.357829E-05!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(145.8752!, 47.97465!)
        Me.XrPageInfo1.StylePriority.UseBorders = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtUser
        '
        Me.txtUser.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtUser.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(446.4999!, 6.357829E-05!)
        Me.txtUser.Multiline = True
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtUser.SizeF = New System.Drawing.SizeF(300.5001!, 47.97465!)
        Me.txtUser.StylePriority.UseBorders = False
        Me.txtUser.StylePriority.UseFont = False
        Me.txtUser.StylePriority.UseTextAlignment = False
        Me.txtUser.Text = "e-mail: info@fond.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http//www.fond.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtUser.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'rptx_Raspodjela_Dopis
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.Detail, Me.ReportHeader, Me.PageFooter})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.DS_IZVJESTAJIX1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "20.2"
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DS_IZVJESTAJIX1 As CalnoVex.DS_IZVJESTAJIX
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDirektor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblBody As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVeza As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPredmet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMinistar As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMinistarstvo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKanton As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBroj As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrilog As DevExpress.XtraReports.UI.XRLabel
End Class
