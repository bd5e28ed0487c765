Partial Class rptx_REV_02a
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Detail = New DevExpress.XtraReports.UI.DetailBand()
        XrLabel85 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel87 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel88 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel89 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel91 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel90 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel93 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel92 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel94 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel95 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel96 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel97 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel98 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel99 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel100 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel101 = New DevExpress.XtraReports.UI.XRLabel()
        lblEvaluatorPotpis = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel195 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel194 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel193 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel182 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel183 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel184 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel181 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel178 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel180 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel185 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel190 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel191 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel189 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel186 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel187 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel188 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel167 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel168 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel169 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel166 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel113 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel164 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel165 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel170 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel177 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel171 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel172 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel173 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel121 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel120 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel119 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel124 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel123 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel122 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel115 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel114 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel118 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel117 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel116 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel125 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel133 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel132 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel128 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel127 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel126 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel131 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel130 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel129 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel110 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel111 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel112 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel107 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel108 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel109 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel105 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel106 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel104 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel102 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel103 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel63 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel56 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel54 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel50 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel51 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel48 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel49 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel47 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel45 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel46 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel44 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel43 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel42 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel41 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        txtUser = New DevExpress.XtraReports.UI.XRLabel()
        txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        DS_IZVJESTAJIX1 = New DS_IZVJESTAJIX()
        XrLabel86 = New DevExpress.XtraReports.UI.XRLabel()
        lblEvaluator = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        lblProtokol = New DevExpress.XtraReports.UI.XRLabel()
        lblID = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        lblRef = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        CType(DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {XrLabel85, XrLabel87, XrLabel88, XrLabel89, XrLabel91, XrLabel90, XrLabel93, XrLabel92, XrLabel94, XrLabel95, XrLabel96, XrLabel97, XrLabel98, XrLabel99, XrLabel100, XrLabel101, lblEvaluatorPotpis, XrLabel195, XrLabel194, XrLabel193, XrLabel182, XrLabel183, XrLabel184, XrLabel181, XrLabel178, XrLabel180, XrLabel185, XrLabel190, XrLabel191, XrLabel189, XrLabel186, XrLabel187, XrLabel188, XrLabel167, XrLabel168, XrLabel169, XrLabel166, XrLabel113, XrLabel164, XrLabel165, XrLabel170, XrLabel177, XrLabel171, XrLabel172, XrLabel173, XrLabel121, XrLabel120, XrLabel119, XrLabel124, XrLabel123, XrLabel122, XrLabel115, XrLabel114, XrLabel118, XrLabel117, XrLabel116, XrLabel125, XrLabel133, XrLabel132, XrLabel128, XrLabel127, XrLabel126, XrLabel131, XrLabel130, XrLabel129, XrLabel110, XrLabel111, XrLabel112, XrLabel107, XrLabel108, XrLabel109, XrLabel105, XrLabel106, XrLabel104, XrLabel102, XrLabel103, XrLabel63, XrLabel64, XrLabel62, XrLabel60, XrLabel61, XrLabel58, XrLabel59, XrLabel57, XrLabel55, XrLabel56, XrLabel53, XrLabel54, XrLabel52, XrLabel50, XrLabel51, XrLabel48, XrLabel49, XrLabel47, XrLabel45, XrLabel46, XrLabel44, XrLabel43, XrLabel42, XrLabel41, XrLabel40, XrLabel39, XrLabel38, XrLabel37, XrLabel36, XrLabel35, XrLabel34, XrLabel33, XrLabel31, XrLabel32, XrLabel30, XrLabel5, XrLabel29, XrLabel3, XrLabel28, XrLabel27, XrLabel25, XrLabel15, XrLabel12, XrLabel11, XrLabel10, XrLabel9, XrLabel8, XrLabel7, XrLabel6, XrLabel4, XrLabel2, XrLabel1})
        Detail.HeightF = 1630.0!
        Detail.Name = "Detail"
        Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel85
        '
        XrLabel85.BackColor = System.Drawing.Color.Silver
        XrLabel85.BorderColor = System.Drawing.Color.Black
        XrLabel85.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel85.CanGrow = False
        XrLabel85.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        XrLabel85.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 541.6667!)
        XrLabel85.Multiline = True
        XrLabel85.Name = "XrLabel85"
        XrLabel85.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel85.SizeF = New System.Drawing.SizeF(231.25!, 44.16669!)
        XrLabel85.StylePriority.UseBackColor = False
        XrLabel85.StylePriority.UseBorderColor = False
        XrLabel85.StylePriority.UseBorders = False
        XrLabel85.StylePriority.UseFont = False
        XrLabel85.StylePriority.UseTextAlignment = False
        XrLabel85.Text = "Kriterij"
        XrLabel85.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel85.WordWrap = False
        '
        'XrLabel87
        '
        XrLabel87.BackColor = System.Drawing.Color.Silver
        XrLabel87.BorderColor = System.Drawing.Color.Black
        XrLabel87.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel87.CanGrow = False
        XrLabel87.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        XrLabel87.LocationFloat = New DevExpress.Utils.PointFloat(231.25!, 541.6667!)
        XrLabel87.Multiline = True
        XrLabel87.Name = "XrLabel87"
        XrLabel87.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel87.SizeF = New System.Drawing.SizeF(205.1668!, 44.16669!)
        XrLabel87.StylePriority.UseBackColor = False
        XrLabel87.StylePriority.UseBorderColor = False
        XrLabel87.StylePriority.UseBorders = False
        XrLabel87.StylePriority.UseFont = False
        XrLabel87.StylePriority.UseTextAlignment = False
        XrLabel87.Text = "Broj bodova"
        XrLabel87.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel87.WordWrap = False
        '
        'XrLabel88
        '
        XrLabel88.BackColor = System.Drawing.Color.Silver
        XrLabel88.BorderColor = System.Drawing.Color.Black
        XrLabel88.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel88.CanGrow = False
        XrLabel88.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        XrLabel88.LocationFloat = New DevExpress.Utils.PointFloat(436.4167!, 541.6667!)
        XrLabel88.Multiline = True
        XrLabel88.Name = "XrLabel88"
        XrLabel88.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel88.SizeF = New System.Drawing.SizeF(153.8331!, 44.16669!)
        XrLabel88.StylePriority.UseBackColor = False
        XrLabel88.StylePriority.UseBorderColor = False
        XrLabel88.StylePriority.UseBorders = False
        XrLabel88.StylePriority.UseFont = False
        XrLabel88.StylePriority.UseTextAlignment = False
        XrLabel88.Text = "Ponder"
        XrLabel88.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel88.WordWrap = False
        '
        'XrLabel89
        '
        XrLabel89.BackColor = System.Drawing.Color.Silver
        XrLabel89.BorderColor = System.Drawing.Color.Black
        XrLabel89.Borders = DevExpress.XtraPrinting.BorderSide.All
        XrLabel89.CanGrow = False
        XrLabel89.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        XrLabel89.LocationFloat = New DevExpress.Utils.PointFloat(590.2499!, 541.6667!)
        XrLabel89.Multiline = True
        XrLabel89.Name = "XrLabel89"
        XrLabel89.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel89.SizeF = New System.Drawing.SizeF(155.5833!, 44.16669!)
        XrLabel89.StylePriority.UseBackColor = False
        XrLabel89.StylePriority.UseBorderColor = False
        XrLabel89.StylePriority.UseBorders = False
        XrLabel89.StylePriority.UseFont = False
        XrLabel89.StylePriority.UseTextAlignment = False
        XrLabel89.Text = "Total"
        XrLabel89.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel89.WordWrap = False
        '
        'XrLabel91
        '
        XrLabel91.Borders = DevExpress.XtraPrinting.BorderSide.None
        XrLabel91.CanGrow = False
        XrLabel91.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel91.LocationFloat = New DevExpress.Utils.PointFloat(59.87517!, 585.8334!)
        XrLabel91.Multiline = True
        XrLabel91.Name = "XrLabel91"
        XrLabel91.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel91.SizeF = New System.Drawing.SizeF(171.3748!, 49.375!)
        XrLabel91.StylePriority.UseBorders = False
        XrLabel91.StylePriority.UseFont = False
        XrLabel91.StylePriority.UseTextAlignment = False
        XrLabel91.Text = "Finansijski kriterij" & vbCrLf & "Klijenta (Banka)"
        XrLabel91.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        XrLabel91.WordWrap = False
        '
        'XrLabel90
        '
        XrLabel90.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel90.CanGrow = False
        XrLabel90.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel90.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 585.8334!)
        XrLabel90.Multiline = True
        XrLabel90.Name = "XrLabel90"
        XrLabel90.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel90.SizeF = New System.Drawing.SizeF(59.87511!, 49.375!)
        XrLabel90.StylePriority.UseBorders = False
        XrLabel90.StylePriority.UseFont = False
        XrLabel90.StylePriority.UseTextAlignment = False
        XrLabel90.Text = "1.1."
        XrLabel90.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel90.WordWrap = False
        '
        'XrLabel93
        '
        XrLabel93.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel93.CanGrow = False
        XrLabel93.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel93.LocationFloat = New DevExpress.Utils.PointFloat(59.87511!, 635.2084!)
        XrLabel93.Multiline = True
        XrLabel93.Name = "XrLabel93"
        XrLabel93.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel93.SizeF = New System.Drawing.SizeF(171.3749!, 49.37488!)
        XrLabel93.StylePriority.UseBorders = False
        XrLabel93.StylePriority.UseFont = False
        XrLabel93.StylePriority.UseTextAlignment = False
        XrLabel93.Text = "Finansijski kriterij " & vbCrLf & "Projekta (Fond)"
        XrLabel93.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        XrLabel93.WordWrap = False
        '
        'XrLabel92
        '
        XrLabel92.Borders = DevExpress.XtraPrinting.BorderSide.All
        XrLabel92.CanGrow = False
        XrLabel92.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel92.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 635.2084!)
        XrLabel92.Multiline = True
        XrLabel92.Name = "XrLabel92"
        XrLabel92.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel92.SizeF = New System.Drawing.SizeF(59.87511!, 49.37494!)
        XrLabel92.StylePriority.UseBorders = False
        XrLabel92.StylePriority.UseFont = False
        XrLabel92.StylePriority.UseTextAlignment = False
        XrLabel92.Text = "1.2."
        XrLabel92.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel92.WordWrap = False
        '
        'XrLabel94
        '
        XrLabel94.Borders = DevExpress.XtraPrinting.BorderSide.Left
        XrLabel94.CanGrow = False
        XrLabel94.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.FIN_BANKA_BODOVI")})
        XrLabel94.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel94.LocationFloat = New DevExpress.Utils.PointFloat(231.25!, 585.8335!)
        XrLabel94.Multiline = True
        XrLabel94.Name = "XrLabel94"
        XrLabel94.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel94.SizeF = New System.Drawing.SizeF(205.1668!, 49.37494!)
        XrLabel94.StylePriority.UseBorders = False
        XrLabel94.StylePriority.UseFont = False
        XrLabel94.StylePriority.UseTextAlignment = False
        XrLabel94.Text = "XrLabel94"
        XrLabel94.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel94.WordWrap = False
        '
        'XrLabel95
        '
        XrLabel95.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel95.CanGrow = False
        XrLabel95.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.FIN_FOND_BODOVI")})
        XrLabel95.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel95.LocationFloat = New DevExpress.Utils.PointFloat(231.25!, 635.2084!)
        XrLabel95.Multiline = True
        XrLabel95.Name = "XrLabel95"
        XrLabel95.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel95.SizeF = New System.Drawing.SizeF(205.1668!, 49.37494!)
        XrLabel95.StylePriority.UseBorders = False
        XrLabel95.StylePriority.UseFont = False
        XrLabel95.StylePriority.UseTextAlignment = False
        XrLabel95.Text = "XrLabel95"
        XrLabel95.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel95.WordWrap = False
        '
        'XrLabel96
        '
        XrLabel96.Borders = DevExpress.XtraPrinting.BorderSide.Left
        XrLabel96.CanGrow = False
        XrLabel96.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel96.LocationFloat = New DevExpress.Utils.PointFloat(436.4167!, 585.8335!)
        XrLabel96.Multiline = True
        XrLabel96.Name = "XrLabel96"
        XrLabel96.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel96.SizeF = New System.Drawing.SizeF(153.8331!, 49.37488!)
        XrLabel96.StylePriority.UseBorders = False
        XrLabel96.StylePriority.UseFont = False
        XrLabel96.StylePriority.UseTextAlignment = False
        XrLabel96.Text = "50"
        XrLabel96.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel96.WordWrap = False
        '
        'XrLabel97
        '
        XrLabel97.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel97.CanGrow = False
        XrLabel97.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel97.LocationFloat = New DevExpress.Utils.PointFloat(436.4167!, 635.2084!)
        XrLabel97.Multiline = True
        XrLabel97.Name = "XrLabel97"
        XrLabel97.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel97.SizeF = New System.Drawing.SizeF(153.8331!, 49.37488!)
        XrLabel97.StylePriority.UseBorders = False
        XrLabel97.StylePriority.UseFont = False
        XrLabel97.StylePriority.UseTextAlignment = False
        XrLabel97.Text = "50"
        XrLabel97.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel97.WordWrap = False
        '
        'XrLabel98
        '
        XrLabel98.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel98.CanGrow = False
        XrLabel98.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.FIN_BANKA_TOTAL")})
        XrLabel98.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel98.LocationFloat = New DevExpress.Utils.PointFloat(590.2499!, 585.8334!)
        XrLabel98.Multiline = True
        XrLabel98.Name = "XrLabel98"
        XrLabel98.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel98.SizeF = New System.Drawing.SizeF(155.5833!, 49.37494!)
        XrLabel98.StylePriority.UseBorders = False
        XrLabel98.StylePriority.UseFont = False
        XrLabel98.StylePriority.UseTextAlignment = False
        XrLabel98.Text = "XrLabel98"
        XrLabel98.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel98.WordWrap = False
        '
        'XrLabel99
        '
        XrLabel99.Borders = DevExpress.XtraPrinting.BorderSide.All
        XrLabel99.CanGrow = False
        XrLabel99.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.FIN_FOND_TOTAL")})
        XrLabel99.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel99.LocationFloat = New DevExpress.Utils.PointFloat(590.2499!, 635.2084!)
        XrLabel99.Multiline = True
        XrLabel99.Name = "XrLabel99"
        XrLabel99.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel99.SizeF = New System.Drawing.SizeF(155.5833!, 49.37494!)
        XrLabel99.StylePriority.UseBorders = False
        XrLabel99.StylePriority.UseFont = False
        XrLabel99.StylePriority.UseTextAlignment = False
        XrLabel99.Text = "XrLabel99"
        XrLabel99.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel99.WordWrap = False
        '
        'XrLabel100
        '
        XrLabel100.BackColor = System.Drawing.Color.Silver
        XrLabel100.BorderColor = System.Drawing.Color.Black
        XrLabel100.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel100.CanGrow = False
        XrLabel100.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        XrLabel100.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 684.5834!)
        XrLabel100.Multiline = True
        XrLabel100.Name = "XrLabel100"
        XrLabel100.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel100.SizeF = New System.Drawing.SizeF(590.2499!, 44.16675!)
        XrLabel100.StylePriority.UseBackColor = False
        XrLabel100.StylePriority.UseBorderColor = False
        XrLabel100.StylePriority.UseBorders = False
        XrLabel100.StylePriority.UseFont = False
        XrLabel100.StylePriority.UseTextAlignment = False
        XrLabel100.Text = "Ukupan skor Finansijskog kriterija"
        XrLabel100.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel100.WordWrap = False
        '
        'XrLabel101
        '
        XrLabel101.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel101.CanGrow = False
        XrLabel101.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.FIN_TOTAL")})
        XrLabel101.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        XrLabel101.LocationFloat = New DevExpress.Utils.PointFloat(590.2499!, 684.5834!)
        XrLabel101.Multiline = True
        XrLabel101.Name = "XrLabel101"
        XrLabel101.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel101.SizeF = New System.Drawing.SizeF(155.5833!, 44.16669!)
        XrLabel101.StylePriority.UseBorders = False
        XrLabel101.StylePriority.UseFont = False
        XrLabel101.StylePriority.UseTextAlignment = False
        XrLabel101.Text = "XrLabel101"
        XrLabel101.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel101.WordWrap = False
        '
        'lblEvaluatorPotpis
        '
        lblEvaluatorPotpis.Borders = DevExpress.XtraPrinting.BorderSide.None
        lblEvaluatorPotpis.CanGrow = False
        lblEvaluatorPotpis.Font = New System.Drawing.Font("Tahoma", 10.0!)
        lblEvaluatorPotpis.LocationFloat = New DevExpress.Utils.PointFloat(473.2083!, 1598.333!)
        lblEvaluatorPotpis.Multiline = True
        lblEvaluatorPotpis.Name = "lblEvaluatorPotpis"
        lblEvaluatorPotpis.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        lblEvaluatorPotpis.SizeF = New System.Drawing.SizeF(117.0416!, 30.625!)
        lblEvaluatorPotpis.StylePriority.UseBorders = False
        lblEvaluatorPotpis.StylePriority.UseFont = False
        lblEvaluatorPotpis.StylePriority.UseTextAlignment = False
        lblEvaluatorPotpis.Text = "Evaluator:"
        lblEvaluatorPotpis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        lblEvaluatorPotpis.WordWrap = False
        '
        'XrLabel195
        '
        XrLabel195.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel195.CanGrow = False
        XrLabel195.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel195.LocationFloat = New DevExpress.Utils.PointFloat(590.2499!, 1598.333!)
        XrLabel195.Multiline = True
        XrLabel195.Name = "XrLabel195"
        XrLabel195.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel195.SizeF = New System.Drawing.SizeF(155.5833!, 30.625!)
        XrLabel195.StylePriority.UseBorders = False
        XrLabel195.StylePriority.UseFont = False
        XrLabel195.StylePriority.UseTextAlignment = False
        XrLabel195.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel195.WordWrap = False
        '
        'XrLabel194
        '
        XrLabel194.Borders = DevExpress.XtraPrinting.BorderSide.None
        XrLabel194.CanGrow = False
        XrLabel194.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel194.LocationFloat = New DevExpress.Utils.PointFloat(473.2083!, 1567.708!)
        XrLabel194.Multiline = True
        XrLabel194.Name = "XrLabel194"
        XrLabel194.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel194.SizeF = New System.Drawing.SizeF(117.0416!, 30.625!)
        XrLabel194.StylePriority.UseBorders = False
        XrLabel194.StylePriority.UseFont = False
        XrLabel194.StylePriority.UseTextAlignment = False
        XrLabel194.Text = "Datum:"
        XrLabel194.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        XrLabel194.WordWrap = False
        '
        'XrLabel193
        '
        XrLabel193.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel193.CanGrow = False
        XrLabel193.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel193.LocationFloat = New DevExpress.Utils.PointFloat(590.2499!, 1567.708!)
        XrLabel193.Multiline = True
        XrLabel193.Name = "XrLabel193"
        XrLabel193.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel193.SizeF = New System.Drawing.SizeF(155.5833!, 30.625!)
        XrLabel193.StylePriority.UseBorders = False
        XrLabel193.StylePriority.UseFont = False
        XrLabel193.StylePriority.UseTextAlignment = False
        XrLabel193.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel193.WordWrap = False
        '
        'XrLabel182
        '
        XrLabel182.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel182.CanGrow = False
        XrLabel182.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.SOC_EV1_01_KOEF")})
        XrLabel182.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel182.LocationFloat = New DevExpress.Utils.PointFloat(436.4167!, 1321.042!)
        XrLabel182.Multiline = True
        XrLabel182.Name = "XrLabel182"
        XrLabel182.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel182.SizeF = New System.Drawing.SizeF(83.8335!, 43.12489!)
        XrLabel182.StylePriority.UseBorders = False
        XrLabel182.StylePriority.UseFont = False
        XrLabel182.StylePriority.UseTextAlignment = False
        XrLabel182.Text = "XrLabel182"
        XrLabel182.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel182.WordWrap = False
        '
        'XrLabel183
        '
        XrLabel183.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel183.CanGrow = False
        XrLabel183.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.SOC_EV1_01_BODOVI")})
        XrLabel183.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel183.LocationFloat = New DevExpress.Utils.PointFloat(520.2503!, 1321.042!)
        XrLabel183.Multiline = True
        XrLabel183.Name = "XrLabel183"
        XrLabel183.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel183.SizeF = New System.Drawing.SizeF(69.99963!, 43.12495!)
        XrLabel183.StylePriority.UseBorders = False
        XrLabel183.StylePriority.UseFont = False
        XrLabel183.StylePriority.UseTextAlignment = False
        XrLabel183.Text = "XrLabel183"
        XrLabel183.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel183.WordWrap = False
        '
        'XrLabel184
        '
        XrLabel184.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel184.CanGrow = False
        XrLabel184.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel184.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 1321.042!)
        XrLabel184.Multiline = True
        XrLabel184.Name = "XrLabel184"
        XrLabel184.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel184.SizeF = New System.Drawing.SizeF(59.87511!, 43.12495!)
        XrLabel184.StylePriority.UseBorders = False
        XrLabel184.StylePriority.UseFont = False
        XrLabel184.StylePriority.UseTextAlignment = False
        XrLabel184.Text = "3.1."
        XrLabel184.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel184.WordWrap = False
        '
        'XrLabel181
        '
        XrLabel181.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel181.CanGrow = False
        XrLabel181.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel181.LocationFloat = New DevExpress.Utils.PointFloat(352.5834!, 1321.042!)
        XrLabel181.Multiline = True
        XrLabel181.Name = "XrLabel181"
        XrLabel181.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel181.SizeF = New System.Drawing.SizeF(83.83344!, 43.12489!)
        XrLabel181.StylePriority.UseBorders = False
        XrLabel181.StylePriority.UseFont = False
        XrLabel181.StylePriority.UseTextAlignment = False
        XrLabel181.Text = "25"
        XrLabel181.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel181.WordWrap = False
        '
        'XrLabel178
        '
        XrLabel178.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        XrLabel178.CanGrow = False
        XrLabel178.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_Revolving.SOC_EV1_04_BODOVI")})
        XrLabel178.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel178.LocationFloat = New DevExpress.Utils.PointFloat(520.2502!, 1491.042!)
        XrLabel178.Multiline = True
        XrLabel178.Name = "XrLabel178"
        XrLabel178.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel178.SizeF = New System.Drawing.SizeF(69.99963!, 30.62503!)
        XrLabel178.StylePriority.UseBorders = False
        XrLabel178.StylePriority.UseFont = False
        XrLabel178.StylePriority.UseTextAlignment = False
        XrLabel178.Text = "XrLabel178"
        XrLabel178.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel178.WordWrap = False
        '
        'XrLabel180
        '
        XrLabel180.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel180.CanGrow = False
        XrLabel180.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel180.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 1450.0!)
        XrLabel180.Multiline = True
        XrLabel180.Name = "XrLabel180"
        XrLabel180.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel180.SizeF = New System.Drawing.SizeF(59.87511!, 41.04175!)
        XrLabel180.StylePriority.UseBorders = False
        XrLabel180.StylePriority.UseFont = False
        XrLabel180.StylePriority.UseTextAlignment = False
        XrLabel180.Text = "3.3."
        XrLabel180.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel180.WordWrap = False
        '
        'XrLabel185
        '
        XrLabel185.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel185.CanGrow = False
        XrLabel185.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel185.LocationFloat = New DevExpress.Utils.PointFloat(59.87501!, 1321.042!)
        XrLabel185.Multiline = True
        XrLabel185.Name = "XrLabel185"
        XrLabel185.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel185.SizeF = New System.Drawing.SizeF(292.7084!, 43.12488!)
        XrLabel185.StylePriority.UseBorders = False
        XrLabel185.StylePriority.UseFont = False
        XrLabel185.StylePriority.UseTextAlignment = False
        XrLabel185.Text = "Smanjenje nivoa zagađenosti različitim agensima"
        XrLabel185.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel190
        '
        XrLabel190.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel190.CanGrow = False
        XrLabel190.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel190.LocationFloat = New DevExpress.Utils.PointFloat(59.87495!, 1364.167!)
        XrLabel190.Multiline = True
        XrLabel190.Name = "XrLabel190"
        XrLabel190.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel190.SizeF = New System.Drawing.SizeF(292.7084!, 85.83337!)
        XrLabel190.StylePriority.UseBorders = False
        XrLabel190.StylePriority.UseFont = False
        XrLabel190.StylePriority.UseTextAlignment = False
        XrLabel190.Text = "Podizanje kvaliteta boravka u objektima/nivoa proizvodnje/usluge/osjetljivosti"
        XrLabel190.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel191
        '
        XrLabel191.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel191.CanGrow = False
        XrLabel191.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel191.LocationFloat = New DevExpress.Utils.PointFloat(352.5834!, 1364.167!)
        XrLabel191.Multiline = True
        XrLabel191.Name = "XrLabel191"
        XrLabel191.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel191.SizeF = New System.Drawing.SizeF(83.83344!, 85.83337!)
        XrLabel191.StylePriority.UseBorders = False
        XrLabel191.StylePriority.UseFont = False
        XrLabel191.StylePriority.UseTextAlignment = False
        XrLabel191.Text = "25"
        XrLabel191.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel191.WordWrap = False
        '
        'XrLabel189
        '
        XrLabel189.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        XrLabel189.CanGrow = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
