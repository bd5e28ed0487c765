<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptx_Kantoni3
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
        Me.components = New System.ComponentModel.Container()
        Dim CrossTabColumnDefinition1 As DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition = New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(178.6474!)
        Dim CrossTabColumnField1 As DevExpress.XtraReports.UI.CrossTab.CrossTabColumnField = New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnField()
        Dim CrossTabColumnField2 As DevExpress.XtraReports.UI.CrossTab.CrossTabColumnField = New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnField()
        Dim CrossTabDataField1 As DevExpress.XtraReports.UI.CrossTab.CrossTabDataField = New DevExpress.XtraReports.UI.CrossTab.CrossTabDataField()
        Dim CrossTabDataField2 As DevExpress.XtraReports.UI.CrossTab.CrossTabDataField = New DevExpress.XtraReports.UI.CrossTab.CrossTabDataField()
        Dim CrossTabRowField1 As DevExpress.XtraReports.UI.CrossTab.CrossTabRowField = New DevExpress.XtraReports.UI.CrossTab.CrossTabRowField()
        Dim CrossTabRowField2 As DevExpress.XtraReports.UI.CrossTab.CrossTabRowField = New DevExpress.XtraReports.UI.CrossTab.CrossTabRowField()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSubTitle2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.crossTab1 = New DevExpress.XtraReports.UI.XRCrossTab()
        Me.XrCrossTabCell1 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell6 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell8 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell9 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell10 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell12 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell13 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell14 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.XrCrossTabCell16 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell1 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell2 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell3 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell1 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell3 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell4 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell5 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell2 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell4 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell5 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell6 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell7 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell8 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell9 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell10 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabHeaderCell11 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabDataCell1 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell6 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell7 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell8 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell9 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell10 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell11 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell12 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.CrossTabTotalCell13 = New DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell()
        Me.DS_IZVJESTAJIX1 = New DS_IZVJESTAJIX()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.TitleStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.DS_IZVJESTAJIX2 = New DS_IZVJESTAJIX()
        Me.ObjectDataSource1 = New DevExpress.DataAccess.ObjectBinding.ObjectDataSource(Me.components)
        Me.crossTabGeneralStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.crossTabHeaderStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.crossTabDataStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.crossTabTotalStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        CType(Me.crossTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IZVJESTAJIX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObjectDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'lblTitle
        '
        Me.lblTitle.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblTitle.CanGrow = False
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 0.0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitle.SizeF = New System.Drawing.SizeF(1089.0!, 35.79168!)
        Me.lblTitle.StylePriority.UseBorders = False
        Me.lblTitle.StylePriority.UseFont = False
        Me.lblTitle.StylePriority.UseTextAlignment = False
        Me.lblTitle.Text = "PREGLED UKUPNO PRIKUPLJENIH I RASPODJELJENIH PRIHODA OD NAKNADA "
        Me.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblTitle.WordWrap = False
        '
        'lblSubTitle2
        '
        Me.lblSubTitle2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblSubTitle2.CanGrow = False
        Me.lblSubTitle2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSubTitle2.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 35.79168!)
        Me.lblSubTitle2.Name = "lblSubTitle2"
        Me.lblSubTitle2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSubTitle2.SizeF = New System.Drawing.SizeF(1089.0!, 27.13897!)
        Me.lblSubTitle2.StylePriority.UseBorders = False
        Me.lblSubTitle2.StylePriority.UseFont = False
        Me.lblSubTitle2.StylePriority.UseTextAlignment = False
        Me.lblSubTitle2.Text = "lblSubTitle2"
        Me.lblSubTitle2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblFirma
        '
        Me.lblFirma.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblFirma.CanGrow = False
        Me.lblFirma.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblFirma.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 62.93065!)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFirma.SizeF = New System.Drawing.SizeF(1089.0!, 21.20835!)
        Me.lblFirma.StylePriority.UseBorders = False
        Me.lblFirma.StylePriority.UseFont = False
        Me.lblFirma.StylePriority.UseTextAlignment = False
        Me.lblFirma.Text = "lblFirma"
        Me.lblFirma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblFirma.WordWrap = False
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.crossTab1})
        Me.Detail.HeightF = 155.6309!
        Me.Detail.KeepTogether = True
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        '
        'crossTab1
        '
        Me.crossTab1.Cells.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrCrossTabCell1, Me.XrCrossTabCell6, Me.XrCrossTabCell8, Me.XrCrossTabCell9, Me.XrCrossTabCell10, Me.XrCrossTabCell12, Me.XrCrossTabCell13, Me.XrCrossTabCell14, Me.XrCrossTabCell16, Me.CrossTabHeaderCell1, Me.CrossTabHeaderCell2, Me.CrossTabHeaderCell3, Me.CrossTabTotalCell1, Me.CrossTabTotalCell3, Me.CrossTabHeaderCell4, Me.CrossTabHeaderCell5, Me.CrossTabTotalCell2, Me.CrossTabTotalCell4, Me.CrossTabTotalCell5, Me.CrossTabHeaderCell6, Me.CrossTabHeaderCell7, Me.CrossTabHeaderCell8, Me.CrossTabHeaderCell9, Me.CrossTabHeaderCell10, Me.CrossTabHeaderCell11, Me.CrossTabDataCell1, Me.CrossTabTotalCell6, Me.CrossTabTotalCell7, Me.CrossTabTotalCell8, Me.CrossTabTotalCell9, Me.CrossTabTotalCell10, Me.CrossTabTotalCell11, Me.CrossTabTotalCell12, Me.CrossTabTotalCell13})
        CrossTabColumnDefinition1.AutoWidthMode = DevExpress.XtraReports.UI.AutoSizeMode.ShrinkAndGrow
        Me.crossTab1.ColumnDefinitions.AddRange(New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition() {New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(100.0!), CrossTabColumnDefinition1, New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(75.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(75.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(75.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(75.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(75.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnDefinition(75.0!)})
        CrossTabColumnField1.FieldName = "GRUPA2"
        CrossTabColumnField2.FieldName = "GODINA"
        Me.crossTab1.ColumnFields.AddRange(New DevExpress.XtraReports.UI.CrossTab.CrossTabColumnField() {CrossTabColumnField1, CrossTabColumnField2})
        Me.crossTab1.DataAreaStyleName = "crossTabDataStyle"
        CrossTabDataField1.FieldName = "IZNOS1"
        CrossTabDataField2.FieldName = "IZNOS2"
        Me.crossTab1.DataFields.AddRange(New DevExpress.XtraReports.UI.CrossTab.CrossTabDataField() {CrossTabDataField1, CrossTabDataField2})
        Me.crossTab1.DataMember = "DTX_Kantoni3"
        Me.crossTab1.DataSource = Me.DS_IZVJESTAJIX1
        Me.crossTab1.GeneralStyleName = "crossTabGeneralStyle"
        Me.crossTab1.HeaderAreaStyleName = "crossTabHeaderStyle"
        Me.crossTab1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.crossTab1.Name = "crossTab1"
        Me.crossTab1.RowDefinitions.AddRange(New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition() {New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition(25.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition(39.21128!), New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition(37.41962!), New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition(18.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition(18.0!), New DevExpress.XtraReports.UI.CrossTab.CrossTabRowDefinition(18.0!)})
        CrossTabRowField1.FieldName = "GRUPA"
        CrossTabRowField2.FieldName = "PROJEKAT"
        Me.crossTab1.RowFields.AddRange(New DevExpress.XtraReports.UI.CrossTab.CrossTabRowField() {CrossTabRowField1, CrossTabRowField2})
        Me.crossTab1.SizeF = New System.Drawing.SizeF(728.6474!, 155.6309!)
        Me.crossTab1.TotalAreaStyleName = "crossTabTotalStyle"
        '
        'XrCrossTabCell1
        '
        Me.XrCrossTabCell1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XrCrossTabCell1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell1.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.XrCrossTabCell1.ColumnIndex = 1
        Me.XrCrossTabCell1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell1.Name = "XrCrossTabCell1"
        Me.XrCrossTabCell1.RowIndex = 0
        Me.XrCrossTabCell1.RowSpan = 3
        Me.XrCrossTabCell1.Text = "PRIHODI"
        '
        'XrCrossTabCell6
        '
        Me.XrCrossTabCell6.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell6.ColumnIndex = 2
        Me.XrCrossTabCell6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrCrossTabCell6.Name = "XrCrossTabCell6"
        Me.XrCrossTabCell6.RowIndex = 3
        Me.XrCrossTabCell6.TextFormatString = "{0:N2}"
        '
        'XrCrossTabCell8
        '
        Me.XrCrossTabCell8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XrCrossTabCell8.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell8.ColumnIndex = 2
        Me.XrCrossTabCell8.ColumnSpan = 2
        Me.XrCrossTabCell8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell8.Name = "XrCrossTabCell8"
        Me.XrCrossTabCell8.RowIndex = 1
        Me.XrCrossTabCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossTabCell9
        '
        Me.XrCrossTabCell9.BackColor = System.Drawing.Color.Silver
        Me.XrCrossTabCell9.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell9.ColumnIndex = 6
        Me.XrCrossTabCell9.ColumnSpan = 2
        Me.XrCrossTabCell9.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell9.Name = "XrCrossTabCell9"
        Me.XrCrossTabCell9.RowIndex = 0
        Me.XrCrossTabCell9.RowSpan = 2
        Me.XrCrossTabCell9.Text = "UKUPNO"
        Me.XrCrossTabCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossTabCell10
        '
        Me.XrCrossTabCell10.BackColor = System.Drawing.Color.Silver
        Me.XrCrossTabCell10.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell10.ColumnIndex = 6
        Me.XrCrossTabCell10.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell10.Name = "XrCrossTabCell10"
        Me.XrCrossTabCell10.RowIndex = 3
        Me.XrCrossTabCell10.TextFormatString = "{0:N2}"
        '
        'XrCrossTabCell12
        '
        Me.XrCrossTabCell12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XrCrossTabCell12.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell12.ColumnIndex = 1
        Me.XrCrossTabCell12.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell12.Name = "XrCrossTabCell12"
        Me.XrCrossTabCell12.RowIndex = 3
        '
        'XrCrossTabCell13
        '
        Me.XrCrossTabCell13.BackColor = System.Drawing.Color.Silver
        Me.XrCrossTabCell13.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell13.ColumnIndex = 0
        Me.XrCrossTabCell13.ColumnSpan = 2
        Me.XrCrossTabCell13.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell13.Name = "XrCrossTabCell13"
        Me.XrCrossTabCell13.RowIndex = 5
        Me.XrCrossTabCell13.Text = "UKUPNO"
        '
        'XrCrossTabCell14
        '
        Me.XrCrossTabCell14.BackColor = System.Drawing.Color.Silver
        Me.XrCrossTabCell14.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell14.ColumnIndex = 2
        Me.XrCrossTabCell14.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell14.Name = "XrCrossTabCell14"
        Me.XrCrossTabCell14.RowIndex = 5
        Me.XrCrossTabCell14.TextFormatString = "{0:N2}"
        '
        'XrCrossTabCell16
        '
        Me.XrCrossTabCell16.BackColor = System.Drawing.Color.Silver
        Me.XrCrossTabCell16.BorderColor = System.Drawing.Color.Black
        Me.XrCrossTabCell16.ColumnIndex = 6
        Me.XrCrossTabCell16.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrCrossTabCell16.Name = "XrCrossTabCell16"
        Me.XrCrossTabCell16.RowIndex = 5
        Me.XrCrossTabCell16.TextFormatString = "{0:N2}"
        '
        'CrossTabHeaderCell1
        '
        Me.CrossTabHeaderCell1.BackColor = System.Drawing.Color.Silver
        Me.CrossTabHeaderCell1.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell1.ColumnIndex = 0
        Me.CrossTabHeaderCell1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell1.Name = "CrossTabHeaderCell1"
        Me.CrossTabHeaderCell1.RowIndex = 0
        Me.CrossTabHeaderCell1.RowSpan = 3
        Me.CrossTabHeaderCell1.Text = "ZAKON"
        '
        'CrossTabHeaderCell2
        '
        Me.CrossTabHeaderCell2.BackColor = System.Drawing.Color.Silver
        Me.CrossTabHeaderCell2.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell2.ColumnIndex = 0
        Me.CrossTabHeaderCell2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell2.Name = "CrossTabHeaderCell2"
        Me.CrossTabHeaderCell2.RowIndex = 3
        '
        'CrossTabHeaderCell3
        '
        Me.CrossTabHeaderCell3.BackColor = System.Drawing.Color.Silver
        Me.CrossTabHeaderCell3.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell3.ColumnIndex = 0
        Me.CrossTabHeaderCell3.ColumnSpan = 2
        Me.CrossTabHeaderCell3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell3.Name = "CrossTabHeaderCell3"
        Me.CrossTabHeaderCell3.RowIndex = 4
        Me.CrossTabHeaderCell3.TextFormatString = "Total {0}"
        '
        'CrossTabTotalCell1
        '
        Me.CrossTabTotalCell1.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell1.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell1.ColumnIndex = 2
        Me.CrossTabTotalCell1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell1.Name = "CrossTabTotalCell1"
        Me.CrossTabTotalCell1.RowIndex = 4
        Me.CrossTabTotalCell1.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell3
        '
        Me.CrossTabTotalCell3.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell3.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell3.ColumnIndex = 6
        Me.CrossTabTotalCell3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell3.Name = "CrossTabTotalCell3"
        Me.CrossTabTotalCell3.RowIndex = 4
        Me.CrossTabTotalCell3.TextFormatString = "{0:N2}"
        '
        'CrossTabHeaderCell4
        '
        Me.CrossTabHeaderCell4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabHeaderCell4.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell4.ColumnIndex = 2
        Me.CrossTabHeaderCell4.ColumnSpan = 2
        Me.CrossTabHeaderCell4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell4.Name = "CrossTabHeaderCell4"
        Me.CrossTabHeaderCell4.RowIndex = 0
        Me.CrossTabHeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'CrossTabHeaderCell5
        '
        Me.CrossTabHeaderCell5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabHeaderCell5.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell5.ColumnIndex = 4
        Me.CrossTabHeaderCell5.ColumnSpan = 2
        Me.CrossTabHeaderCell5.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell5.Name = "CrossTabHeaderCell5"
        Me.CrossTabHeaderCell5.RowIndex = 0
        Me.CrossTabHeaderCell5.RowSpan = 2
        Me.CrossTabHeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CrossTabHeaderCell5.TextFormatString = "Total {0}"
        '
        'CrossTabTotalCell2
        '
        Me.CrossTabTotalCell2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabTotalCell2.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell2.ColumnIndex = 4
        Me.CrossTabTotalCell2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell2.Name = "CrossTabTotalCell2"
        Me.CrossTabTotalCell2.RowIndex = 3
        Me.CrossTabTotalCell2.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell4
        '
        Me.CrossTabTotalCell4.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell4.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell4.ColumnIndex = 4
        Me.CrossTabTotalCell4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell4.Name = "CrossTabTotalCell4"
        Me.CrossTabTotalCell4.RowIndex = 4
        Me.CrossTabTotalCell4.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell5
        '
        Me.CrossTabTotalCell5.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell5.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell5.ColumnIndex = 4
        Me.CrossTabTotalCell5.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell5.Name = "CrossTabTotalCell5"
        Me.CrossTabTotalCell5.RowIndex = 5
        Me.CrossTabTotalCell5.TextFormatString = "{0:N2}"
        '
        'CrossTabHeaderCell6
        '
        Me.CrossTabHeaderCell6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabHeaderCell6.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell6.ColumnIndex = 2
        Me.CrossTabHeaderCell6.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell6.Name = "CrossTabHeaderCell6"
        Me.CrossTabHeaderCell6.RowIndex = 2
        Me.CrossTabHeaderCell6.Text = "Naknada"
        Me.CrossTabHeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CrossTabHeaderCell7
        '
        Me.CrossTabHeaderCell7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CrossTabHeaderCell7.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell7.ColumnIndex = 3
        Me.CrossTabHeaderCell7.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell7.Name = "CrossTabHeaderCell7"
        Me.CrossTabHeaderCell7.RowIndex = 2
        Me.CrossTabHeaderCell7.Text = "70%"
        Me.CrossTabHeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CrossTabHeaderCell8
        '
        Me.CrossTabHeaderCell8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabHeaderCell8.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell8.ColumnIndex = 4
        Me.CrossTabHeaderCell8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell8.Name = "CrossTabHeaderCell8"
        Me.CrossTabHeaderCell8.RowIndex = 2
        Me.CrossTabHeaderCell8.Text = "Naknada"
        Me.CrossTabHeaderCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CrossTabHeaderCell9
        '
        Me.CrossTabHeaderCell9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabHeaderCell9.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell9.ColumnIndex = 5
        Me.CrossTabHeaderCell9.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell9.Name = "CrossTabHeaderCell9"
        Me.CrossTabHeaderCell9.RowIndex = 2
        Me.CrossTabHeaderCell9.Text = "70%"
        Me.CrossTabHeaderCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CrossTabHeaderCell10
        '
        Me.CrossTabHeaderCell10.BackColor = System.Drawing.Color.Silver
        Me.CrossTabHeaderCell10.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell10.ColumnIndex = 6
        Me.CrossTabHeaderCell10.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell10.Name = "CrossTabHeaderCell10"
        Me.CrossTabHeaderCell10.RowIndex = 2
        Me.CrossTabHeaderCell10.Text = "Ukupno Naknade"
        Me.CrossTabHeaderCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CrossTabHeaderCell11
        '
        Me.CrossTabHeaderCell11.BackColor = System.Drawing.Color.Silver
        Me.CrossTabHeaderCell11.BorderColor = System.Drawing.Color.Black
        Me.CrossTabHeaderCell11.ColumnIndex = 7
        Me.CrossTabHeaderCell11.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabHeaderCell11.Name = "CrossTabHeaderCell11"
        Me.CrossTabHeaderCell11.RowIndex = 2
        Me.CrossTabHeaderCell11.Text = "Ukupno 70%  Kantonima"
        Me.CrossTabHeaderCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CrossTabDataCell1
        '
        Me.CrossTabDataCell1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CrossTabDataCell1.BorderColor = System.Drawing.Color.Black
        Me.CrossTabDataCell1.ColumnIndex = 3
        Me.CrossTabDataCell1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.CrossTabDataCell1.Name = "CrossTabDataCell1"
        Me.CrossTabDataCell1.RowIndex = 3
        Me.CrossTabDataCell1.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell6
        '
        Me.CrossTabTotalCell6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CrossTabTotalCell6.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell6.ColumnIndex = 5
        Me.CrossTabTotalCell6.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell6.Name = "CrossTabTotalCell6"
        Me.CrossTabTotalCell6.RowIndex = 3
        Me.CrossTabTotalCell6.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell7
        '
        Me.CrossTabTotalCell7.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell7.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell7.ColumnIndex = 7
        Me.CrossTabTotalCell7.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell7.Name = "CrossTabTotalCell7"
        Me.CrossTabTotalCell7.RowIndex = 3
        Me.CrossTabTotalCell7.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell8
        '
        Me.CrossTabTotalCell8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CrossTabTotalCell8.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell8.ColumnIndex = 3
        Me.CrossTabTotalCell8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell8.Name = "CrossTabTotalCell8"
        Me.CrossTabTotalCell8.RowIndex = 4
        Me.CrossTabTotalCell8.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell9
        '
        Me.CrossTabTotalCell9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CrossTabTotalCell9.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell9.ColumnIndex = 3
        Me.CrossTabTotalCell9.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell9.Name = "CrossTabTotalCell9"
        Me.CrossTabTotalCell9.RowIndex = 5
        Me.CrossTabTotalCell9.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell10
        '
        Me.CrossTabTotalCell10.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell10.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell10.ColumnIndex = 5
        Me.CrossTabTotalCell10.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell10.Name = "CrossTabTotalCell10"
        Me.CrossTabTotalCell10.RowIndex = 4
        Me.CrossTabTotalCell10.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell11
        '
        Me.CrossTabTotalCell11.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell11.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell11.ColumnIndex = 5
        Me.CrossTabTotalCell11.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell11.Name = "CrossTabTotalCell11"
        Me.CrossTabTotalCell11.RowIndex = 5
        Me.CrossTabTotalCell11.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell12
        '
        Me.CrossTabTotalCell12.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell12.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell12.ColumnIndex = 7
        Me.CrossTabTotalCell12.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell12.Name = "CrossTabTotalCell12"
        Me.CrossTabTotalCell12.RowIndex = 4
        Me.CrossTabTotalCell12.TextFormatString = "{0:N2}"
        '
        'CrossTabTotalCell13
        '
        Me.CrossTabTotalCell13.BackColor = System.Drawing.Color.Silver
        Me.CrossTabTotalCell13.BorderColor = System.Drawing.Color.Black
        Me.CrossTabTotalCell13.ColumnIndex = 7
        Me.CrossTabTotalCell13.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CrossTabTotalCell13.Name = "CrossTabTotalCell13"
        Me.CrossTabTotalCell13.RowIndex = 5
        Me.CrossTabTotalCell13.TextFormatString = "{0:N2}"
        '
        'DS_IZVJESTAJIX1
        '
        Me.DS_IZVJESTAJIX1.DataSetName = "DS_IZVJESTAJIX"
        Me.DS_IZVJESTAJIX1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'TitleStyle
        '
        Me.TitleStyle.Font = New System.Drawing.Font("Arial", 18.0!)
        Me.TitleStyle.Name = "TitleStyle"
        Me.TitleStyle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser, Me.XrPageInfo1})
        Me.PageFooter.HeightF = 17.29163!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtCopyRight
        '
        Me.txtCopyRight.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtCopyRight.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(308.7085!, 17.29163!)
        Me.txtCopyRight.StylePriority.UseBorders = False
        Me.txtCopyRight.StylePriority.UseFont = False
        Me.txtCopyRight.Text = "txtCopyRight"
        '
        'txtUser
        '
        Me.txtUser.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtUser.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(780.2901!, 0.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtUser.SizeF = New System.Drawing.SizeF(308.71!, 17.29158!)
        Me.txtUser.StylePriority.UseBorders = False
        Me.txtUser.StylePriority.UseFont = False
        Me.txtUser.StylePriority.UseTextAlignment = False
        Me.txtUser.Text = "txtUser"
        Me.txtUser.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(308.71!, 0.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(471.5801!, 17.29158!)
        Me.XrPageInfo1.StylePriority.UseBorders = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFirma, Me.lblSubTitle2, Me.lblTitle})
        Me.ReportHeader.HeightF = 84.139!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'DS_IZVJESTAJIX2
        '
        Me.DS_IZVJESTAJIX2.DataSetName = "DS_IZVJESTAJIX"
        Me.DS_IZVJESTAJIX2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ObjectDataSource1
        '
        Me.ObjectDataSource1.DataSource = GetType(DS_IZVJESTAJIX.DTX_Kantoni3DataTable)
        Me.ObjectDataSource1.Name = "ObjectDataSource1"
        '
        'crossTabGeneralStyle
        '
        Me.crossTabGeneralStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.crossTabGeneralStyle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.crossTabGeneralStyle.BorderWidth = 1.0!
        Me.crossTabGeneralStyle.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.crossTabGeneralStyle.Name = "crossTabGeneralStyle"
        Me.crossTabGeneralStyle.Padding = New DevExpress.XtraPrinting.PaddingInfo(6, 6, 0, 0, 100.0!)
        '
        'crossTabHeaderStyle
        '
        Me.crossTabHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.crossTabHeaderStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.crossTabHeaderStyle.Name = "crossTabHeaderStyle"
        Me.crossTabHeaderStyle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'crossTabDataStyle
        '
        Me.crossTabDataStyle.Name = "crossTabDataStyle"
        Me.crossTabDataStyle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'crossTabTotalStyle
        '
        Me.crossTabTotalStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.crossTabTotalStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.crossTabTotalStyle.Name = "crossTabTotalStyle"
        Me.crossTabTotalStyle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'rptx_Kantoni3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageFooter, Me.ReportHeader})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.DS_IZVJESTAJIX2, Me.ObjectDataSource1, Me.DS_IZVJESTAJIX1})
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.HorizontalContentSplitting = DevExpress.XtraPrinting.HorizontalContentSplitting.Smart
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.crossTabGeneralStyle, Me.crossTabHeaderStyle, Me.crossTabDataStyle, Me.crossTabTotalStyle, Me.TitleStyle})
        Me.Version = "20.2"
        Me.VerticalContentSplitting = DevExpress.XtraPrinting.VerticalContentSplitting.Smart
        CType(Me.crossTab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IZVJESTAJIX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObjectDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents crossTab1 As DevExpress.XtraReports.UI.XRCrossTab
    Friend WithEvents XrCrossTabCell1 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell6 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell8 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell12 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell13 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell14 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents ObjectDataSource1 As DevExpress.DataAccess.ObjectBinding.ObjectDataSource
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents TitleStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents crossTabGeneralStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents crossTabHeaderStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents crossTabDataStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents crossTabTotalStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents DS_IZVJESTAJIX1 As DS_IZVJESTAJIX
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTitle2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DS_IZVJESTAJIX2 As DS_IZVJESTAJIX
    Friend WithEvents XrCrossTabCell9 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell10 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents XrCrossTabCell16 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents CrossTabHeaderCell1 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell2 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell3 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell1 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell3 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell4 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell5 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell2 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell4 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell5 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell6 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell7 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell8 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell9 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell10 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabHeaderCell11 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabDataCell1 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell6 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell7 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell8 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell9 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell10 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell11 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell12 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
    Friend WithEvents CrossTabTotalCell13 As DevExpress.XtraReports.UI.CrossTab.XRCrossTabCell
End Class
