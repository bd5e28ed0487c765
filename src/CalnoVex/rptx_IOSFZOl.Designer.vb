Partial Class rptx_IOSFZOl
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the ReportDesigner
    'It can be modified using the ReportDesigner.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptx_IOSFZOl))
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStanje = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGore = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDole = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.fldKonto17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldKonto1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKonto1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRekapitulacija = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PBTop = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.lblDirektor = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter3 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel50 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel47 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel43 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel8, Me.XrLabel3, Me.XrLabel2, Me.XrLabel1})
        Me.Detail.HeightF = 15.99998!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrLabel8.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.TenderID")})
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(453.9585!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(60.62518!, 15.99997!)
        Me.XrLabel8.StylePriority.UseBorders = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "XrLabel8"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrLabel3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.STANJE", "{0:n2}")})
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(514.5836!, 0.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(110.42!, 15.99997!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "XrLabel3"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel2
        '
        Me.XrLabel2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.OPIS")})
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(102.0833!, 0.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(351.8752!, 15.99998!)
        Me.XrLabel2.StylePriority.UseBorders = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "XrLabel2"
        '
        'XrLabel1
        '
        Me.XrLabel1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrLabel1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.KONTO")})
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(102.0833!, 15.99998!)
        Me.XrLabel1.StylePriority.UseBorders = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "XrLabel1"
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 20.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 40.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DS_IZVJESTAJIX1
        '
        Me.DS_IZVJESTAJIX1.DataSetName = "DS_IZVJESTAJIX"
        Me.DS_IZVJESTAJIX1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel39, Me.XrLabel37, Me.XrLabel13, Me.XrLabel7, Me.lblStanje, Me.XrLabel17, Me.XrLabel16, Me.lblGore, Me.XrLabel15, Me.XrLabel14, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("P_NAZIV", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.HeightF = 363.0001!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        '
        'XrLabel39
        '
        Me.XrLabel39.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel39.CanGrow = False
        Me.XrLabel39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.BROJ")})
        Me.XrLabel39.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel39.LocationFloat = New DevExpress.Utils.PointFloat(57.24971!, 0.0!)
        Me.XrLabel39.Multiline = True
        Me.XrLabel39.Name = "XrLabel39"
        Me.XrLabel39.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel39.SizeF = New System.Drawing.SizeF(210.6672!, 22.99999!)
        Me.XrLabel39.StylePriority.UseBorders = False
        Me.XrLabel39.StylePriority.UseFont = False
        Me.XrLabel39.StylePriority.UseTextAlignment = False
        Me.XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel39.WordWrap = False
        '
        'XrLabel37
        '
        Me.XrLabel37.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel37.CanGrow = False
        Me.XrLabel37.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel37.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 22.99999!)
        Me.XrLabel37.Multiline = True
        Me.XrLabel37.Name = "XrLabel37"
        Me.XrLabel37.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel37.SizeF = New System.Drawing.SizeF(131.25!, 22.99999!)
        Me.XrLabel37.StylePriority.UseBorders = False
        Me.XrLabel37.StylePriority.UseFont = False
        Me.XrLabel37.StylePriority.UseTextAlignment = False
        Me.XrLabel37.Text = "Sarajevo,"
        Me.XrLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel37.WordWrap = False
        '
        'XrLabel13
        '
        Me.XrLabel13.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel13.Multiline = True
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(57.24971!, 22.99999!)
        Me.XrLabel13.StylePriority.UseBorders = False
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "Broj:"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel13.WordWrap = False
        '
        'XrLabel7
        '
        Me.XrLabel7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(453.959!, 318.1251!)
        Me.XrLabel7.Multiline = True
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(60.62512!, 44.87494!)
        Me.XrLabel7.StylePriority.UseBorders = False
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "ID"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel7.WordWrap = False
        '
        'lblStanje
        '
        Me.lblStanje.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblStanje.CanGrow = False
        Me.lblStanje.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStanje.LocationFloat = New DevExpress.Utils.PointFloat(514.5841!, 318.1251!)
        Me.lblStanje.Multiline = True
        Me.lblStanje.Name = "lblStanje"
        Me.lblStanje.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblStanje.SizeF = New System.Drawing.SizeF(110.4163!, 44.87497!)
        Me.lblStanje.StylePriority.UseBorders = False
        Me.lblStanje.StylePriority.UseFont = False
        Me.lblStanje.StylePriority.UseTextAlignment = False
        Me.lblStanje.Text = "Stanje"
        Me.lblStanje.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel17
        '
        Me.XrLabel17.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(102.0838!, 318.1251!)
        Me.XrLabel17.Multiline = True
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(351.8752!, 44.87494!)
        Me.XrLabel17.StylePriority.UseBorders = False
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Opis"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel17.WordWrap = False
        '
        'XrLabel16
        '
        Me.XrLabel16.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 318.1251!)
        Me.XrLabel16.Multiline = True
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(102.0833!, 44.87495!)
        Me.XrLabel16.StylePriority.UseBorders = False
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Konto-Partija"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel16.WordWrap = False
        '
        'lblGore
        '
        Me.lblGore.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblGore.CanGrow = False
        Me.lblGore.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lblGore.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 210.0!)
        Me.lblGore.Multiline = True
        Me.lblGore.Name = "lblGore"
        Me.lblGore.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGore.SizeF = New System.Drawing.SizeF(624.9999!, 88.9584!)
        Me.lblGore.StylePriority.UseBorders = False
        Me.lblGore.StylePriority.UseFont = False
        Me.lblGore.StylePriority.UseTextAlignment = False
        Me.lblGore.Text = "U skladu sa članom 23. Zakona o računovodstvu i reviziji (''Sl.Novine FBiH'' br.15" &
    "/21), molimo Vas da potvrdite/osporite  Vaše obaveze sa Ustanovom Primjer na dan [DATUM]. godine"
        Me.lblGore.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'XrLabel15
        '
        Me.XrLabel15.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(102.0833!, 171.8749!)
        Me.XrLabel15.Multiline = True
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(522.9167!, 22.99998!)
        Me.XrLabel15.StylePriority.UseBorders = False
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "USAGLAŠAVANJE STANJA"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel15.WordWrap = False
        '
        'XrLabel14
        '
        Me.XrLabel14.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(9.536743E-05!, 171.8749!)
        Me.XrLabel14.Multiline = True
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(102.0833!, 22.99998!)
        Me.XrLabel14.StylePriority.UseBorders = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "PREDMET:"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel14.WordWrap = False
        '
        'XrLabel12
        '
        Me.XrLabel12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 138.0!)
        Me.XrLabel12.Multiline = True
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(39.58332!, 22.99999!)
        Me.XrLabel12.StylePriority.UseBorders = False
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "Fax:"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel12.WordWrap = False
        '
        'XrLabel11
        '
        Me.XrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 114.9999!)
        Me.XrLabel11.Multiline = True
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(39.58332!, 22.99999!)
        Me.XrLabel11.StylePriority.UseBorders = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Tel:"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel11.WordWrap = False
        '
        'XrLabel10
        '
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.P_FAX")})
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(39.58324!, 137.9999!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(585.4166!, 23.00002!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "XrLabel10"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.P_TEL")})
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(39.58324!, 114.9999!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(585.4166!, 22.99998!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "XrLabel9"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.P_ZIP")})
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 91.99995!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(625.0!, 22.99998!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "XrLabel6"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.P_ADRESA")})
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 68.99995!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(625.0!, 22.99999!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "XrLabel5"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.P_NAZIV")})
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 45.99997!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(625.0!, 22.99998!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "XrLabel4"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel36, Me.XrLabel19, Me.XrLabel18})
        Me.GroupFooter1.HeightF = 15.99998!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel36
        '
        Me.XrLabel36.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel36.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.P_NAZIV")})
        Me.XrLabel36.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel36.LocationFloat = New DevExpress.Utils.PointFloat(102.0833!, 0.0!)
        Me.XrLabel36.Name = "XrLabel36"
        Me.XrLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel36.SizeF = New System.Drawing.SizeF(412.5002!, 15.99998!)
        Me.XrLabel36.StylePriority.UseBorders = False
        Me.XrLabel36.StylePriority.UseFont = False
        Me.XrLabel36.StylePriority.UseTextAlignment = False
        Me.XrLabel36.Text = "XrLabel4"
        Me.XrLabel36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel36.WordWrap = False
        '
        'XrLabel19
        '
        Me.XrLabel19.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrLabel19.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel19.Multiline = True
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(102.0833!, 15.99998!)
        Me.XrLabel19.StylePriority.UseBorders = False
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "Ukupno"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel19.WordWrap = False
        '
        'XrLabel18
        '
        Me.XrLabel18.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrLabel18.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.STANJE")})
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(514.5835!, 0.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(110.4163!, 15.99998!)
        Me.XrLabel18.StylePriority.UseBorders = False
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel18.Summary = XrSummary3
        Me.XrLabel18.Text = "XrLabel18"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel32
        '
        Me.XrLabel32.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel32.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLabel32.CanGrow = False
        Me.XrLabel32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(332.2919!, 600.9583!)
        Me.XrLabel32.Multiline = True
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel32.SizeF = New System.Drawing.SizeF(262.5!, 23.0!)
        Me.XrLabel32.StylePriority.UseBorderDashStyle = False
        Me.XrLabel32.StylePriority.UseBorders = False
        Me.XrLabel32.StylePriority.UseFont = False
        Me.XrLabel32.StylePriority.UseTextAlignment = False
        Me.XrLabel32.Text = "(potpis ovlaštenog lica)"
        Me.XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel32.WordWrap = False
        '
        'XrLabel31
        '
        Me.XrLabel31.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel31.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLabel31.CanGrow = False
        Me.XrLabel31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel31.LocationFloat = New DevExpress.Utils.PointFloat(23.25017!, 600.9583!)
        Me.XrLabel31.Multiline = True
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel31.SizeF = New System.Drawing.SizeF(244.6667!, 23.00006!)
        Me.XrLabel31.StylePriority.UseBorderDashStyle = False
        Me.XrLabel31.StylePriority.UseBorders = False
        Me.XrLabel31.StylePriority.UseFont = False
        Me.XrLabel31.StylePriority.UseTextAlignment = False
        Me.XrLabel31.Text = "(mjesto i datum)"
        Me.XrLabel31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel31.WordWrap = False
        '
        'XrLabel28
        '
        Me.XrLabel28.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel28.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel28.CanGrow = False
        Me.XrLabel28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 114.9999!)
        Me.XrLabel28.Multiline = True
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel28.StylePriority.UseBorderDashStyle = False
        Me.XrLabel28.StylePriority.UseBorders = False
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel28.WordWrap = False
        '
        'XrLabel27
        '
        Me.XrLabel27.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel27.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel27.CanGrow = False
        Me.XrLabel27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 91.99995!)
        Me.XrLabel27.Multiline = True
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel27.StylePriority.UseBorderDashStyle = False
        Me.XrLabel27.StylePriority.UseBorders = False
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.StylePriority.UseTextAlignment = False
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel27.WordWrap = False
        '
        'XrLabel26
        '
        Me.XrLabel26.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel26.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel26.CanGrow = False
        Me.XrLabel26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 68.99999!)
        Me.XrLabel26.Multiline = True
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel26.StylePriority.UseBorderDashStyle = False
        Me.XrLabel26.StylePriority.UseBorders = False
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.StylePriority.UseTextAlignment = False
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel26.WordWrap = False
        '
        'XrLabel25
        '
        Me.XrLabel25.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel25.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 45.99991!)
        Me.XrLabel25.Multiline = True
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(622.9994!, 23.00006!)
        Me.XrLabel25.StylePriority.UseBorderDashStyle = False
        Me.XrLabel25.StylePriority.UseBorders = False
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.StylePriority.UseTextAlignment = False
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel25.WordWrap = False
        '
        'XrLabel24
        '
        Me.XrLabel24.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel24.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 22.99983!)
        Me.XrLabel24.Multiline = True
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel24.StylePriority.UseBorderDashStyle = False
        Me.XrLabel24.StylePriority.UseBorders = False
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.StylePriority.UseTextAlignment = False
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel24.WordWrap = False
        '
        'XrLabel23
        '
        Me.XrLabel23.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel23.Multiline = True
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel23.StylePriority.UseBorders = False
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Podaci navedeni na prvoj strani su tačni izuzev slijedećih slučajeva: "
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel23.WordWrap = False
        '
        'lblDole
        '
        Me.lblDole.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDole.CanGrow = False
        Me.lblDole.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lblDole.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.00004!)
        Me.lblDole.Multiline = True
        Me.lblDole.Name = "lblDole"
        Me.lblDole.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDole.SizeF = New System.Drawing.SizeF(622.9998!, 205.2917!)
        Me.lblDole.StylePriority.UseBorders = False
        Me.lblDole.StylePriority.UseFont = False
        Me.lblDole.StylePriority.UseTextAlignment = False
        Me.lblDole.Text = resources.GetString("lblDole.Text")
        Me.lblDole.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.fldKonto17, Me.lblKonto18, Me.lblKonto17, Me.lblKonto16, Me.fldKonto16, Me.lblKonto20, Me.fldKonto20, Me.fldKonto19, Me.fldKonto18, Me.lblKonto19, Me.fldKonto12, Me.fldKonto13, Me.lblKonto12, Me.lblKonto11, Me.fldKonto11, Me.lblKonto15, Me.fldKonto15, Me.lblKonto14, Me.lblKonto13, Me.fldKonto14, Me.fldKonto10, Me.lblKonto10, Me.fldKonto9, Me.lblKonto9, Me.fldKonto8, Me.lblKonto8, Me.fldKonto7, Me.lblKonto7, Me.fldKonto6, Me.lblKonto6, Me.fldKonto5, Me.lblKonto5, Me.lblKonto4, Me.fldKonto4, Me.lblKonto3, Me.fldKonto3, Me.fldKonto2, Me.lblKonto2, Me.fldKonto1, Me.lblKonto1, Me.lblRekapitulacija, Me.XrLabel30, Me.XrLabel29})
        Me.ReportFooter.HeightF = 489.5833!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        '
        'fldKonto17
        '
        Me.fldKonto17.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto17.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto17.CanGrow = False
        Me.fldKonto17.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto17.LocationFloat = New DevExpress.Utils.PointFloat(416.6668!, 397.9163!)
        Me.fldKonto17.Multiline = True
        Me.fldKonto17.Name = "fldKonto17"
        Me.fldKonto17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto17.SizeF = New System.Drawing.SizeF(206.2081!, 20.00006!)
        Me.fldKonto17.StylePriority.UseBorderDashStyle = False
        Me.fldKonto17.StylePriority.UseBorders = False
        Me.fldKonto17.StylePriority.UseFont = False
        Me.fldKonto17.StylePriority.UseTextAlignment = False
        Me.fldKonto17.Text = "fldKonto17"
        Me.fldKonto17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto17.WordWrap = False
        '
        'lblKonto18
        '
        Me.lblKonto18.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto18.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto18.CanGrow = False
        Me.lblKonto18.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto18.LocationFloat = New DevExpress.Utils.PointFloat(23.25017!, 417.9164!)
        Me.lblKonto18.Multiline = True
        Me.lblKonto18.Name = "lblKonto18"
        Me.lblKonto18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto18.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto18.StylePriority.UseBorderDashStyle = False
        Me.lblKonto18.StylePriority.UseBorders = False
        Me.lblKonto18.StylePriority.UseFont = False
        Me.lblKonto18.StylePriority.UseTextAlignment = False
        Me.lblKonto18.Text = "lblKonto18"
        Me.lblKonto18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto18.WordWrap = False
        '
        'lblKonto17
        '
        Me.lblKonto17.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto17.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto17.CanGrow = False
        Me.lblKonto17.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto17.LocationFloat = New DevExpress.Utils.PointFloat(23.25007!, 397.9164!)
        Me.lblKonto17.Multiline = True
        Me.lblKonto17.Name = "lblKonto17"
        Me.lblKonto17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto17.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto17.StylePriority.UseBorderDashStyle = False
        Me.lblKonto17.StylePriority.UseBorders = False
        Me.lblKonto17.StylePriority.UseFont = False
        Me.lblKonto17.StylePriority.UseTextAlignment = False
        Me.lblKonto17.Text = "lblKonto17"
        Me.lblKonto17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto17.WordWrap = False
        '
        'lblKonto16
        '
        Me.lblKonto16.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto16.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto16.CanGrow = False
        Me.lblKonto16.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto16.LocationFloat = New DevExpress.Utils.PointFloat(23.25007!, 377.9164!)
        Me.lblKonto16.Multiline = True
        Me.lblKonto16.Name = "lblKonto16"
        Me.lblKonto16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto16.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto16.StylePriority.UseBorderDashStyle = False
        Me.lblKonto16.StylePriority.UseBorders = False
        Me.lblKonto16.StylePriority.UseFont = False
        Me.lblKonto16.StylePriority.UseTextAlignment = False
        Me.lblKonto16.Text = "lblKonto16"
        Me.lblKonto16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto16.WordWrap = False
        '
        'fldKonto16
        '
        Me.fldKonto16.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto16.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto16.CanGrow = False
        Me.fldKonto16.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto16.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 377.9165!)
        Me.fldKonto16.Multiline = True
        Me.fldKonto16.Name = "fldKonto16"
        Me.fldKonto16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto16.SizeF = New System.Drawing.SizeF(206.2081!, 20.00006!)
        Me.fldKonto16.StylePriority.UseBorderDashStyle = False
        Me.fldKonto16.StylePriority.UseBorders = False
        Me.fldKonto16.StylePriority.UseFont = False
        Me.fldKonto16.StylePriority.UseTextAlignment = False
        Me.fldKonto16.Text = "fldKonto16"
        Me.fldKonto16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto16.WordWrap = False
        '
        'lblKonto20
        '
        Me.lblKonto20.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto20.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto20.CanGrow = False
        Me.lblKonto20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto20.LocationFloat = New DevExpress.Utils.PointFloat(23.25017!, 457.9163!)
        Me.lblKonto20.Multiline = True
        Me.lblKonto20.Name = "lblKonto20"
        Me.lblKonto20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto20.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto20.StylePriority.UseBorderDashStyle = False
        Me.lblKonto20.StylePriority.UseBorders = False
        Me.lblKonto20.StylePriority.UseFont = False
        Me.lblKonto20.StylePriority.UseTextAlignment = False
        Me.lblKonto20.Text = "lblKonto20"
        Me.lblKonto20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto20.WordWrap = False
        '
        'fldKonto20
        '
        Me.fldKonto20.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto20.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto20.CanGrow = False
        Me.fldKonto20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto20.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 457.9163!)
        Me.fldKonto20.Multiline = True
        Me.fldKonto20.Name = "fldKonto20"
        Me.fldKonto20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto20.SizeF = New System.Drawing.SizeF(206.2081!, 20.00009!)
        Me.fldKonto20.StylePriority.UseBorderDashStyle = False
        Me.fldKonto20.StylePriority.UseBorders = False
        Me.fldKonto20.StylePriority.UseFont = False
        Me.fldKonto20.StylePriority.UseTextAlignment = False
        Me.fldKonto20.Text = "fldKonto20"
        Me.fldKonto20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto20.WordWrap = False
        '
        'fldKonto19
        '
        Me.fldKonto19.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto19.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto19.CanGrow = False
        Me.fldKonto19.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto19.LocationFloat = New DevExpress.Utils.PointFloat(416.6668!, 437.9164!)
        Me.fldKonto19.Multiline = True
        Me.fldKonto19.Name = "fldKonto19"
        Me.fldKonto19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto19.SizeF = New System.Drawing.SizeF(206.2081!, 20.00006!)
        Me.fldKonto19.StylePriority.UseBorderDashStyle = False
        Me.fldKonto19.StylePriority.UseBorders = False
        Me.fldKonto19.StylePriority.UseFont = False
        Me.fldKonto19.StylePriority.UseTextAlignment = False
        Me.fldKonto19.Text = "fldKonto19"
        Me.fldKonto19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto19.WordWrap = False
        '
        'fldKonto18
        '
        Me.fldKonto18.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto18.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto18.CanGrow = False
        Me.fldKonto18.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto18.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 417.9164!)
        Me.fldKonto18.Multiline = True
        Me.fldKonto18.Name = "fldKonto18"
        Me.fldKonto18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto18.SizeF = New System.Drawing.SizeF(206.2081!, 20.00009!)
        Me.fldKonto18.StylePriority.UseBorderDashStyle = False
        Me.fldKonto18.StylePriority.UseBorders = False
        Me.fldKonto18.StylePriority.UseFont = False
        Me.fldKonto18.StylePriority.UseTextAlignment = False
        Me.fldKonto18.Text = "fldKonto18"
        Me.fldKonto18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto18.WordWrap = False
        '
        'lblKonto19
        '
        Me.lblKonto19.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto19.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto19.CanGrow = False
        Me.lblKonto19.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto19.LocationFloat = New DevExpress.Utils.PointFloat(23.25007!, 437.9164!)
        Me.lblKonto19.Multiline = True
        Me.lblKonto19.Name = "lblKonto19"
        Me.lblKonto19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto19.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto19.StylePriority.UseBorderDashStyle = False
        Me.lblKonto19.StylePriority.UseBorders = False
        Me.lblKonto19.StylePriority.UseFont = False
        Me.lblKonto19.StylePriority.UseTextAlignment = False
        Me.lblKonto19.Text = "lblKonto19"
        Me.lblKonto19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto19.WordWrap = False
        '
        'fldKonto12
        '
        Me.fldKonto12.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto12.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto12.CanGrow = False
        Me.fldKonto12.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto12.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 297.9163!)
        Me.fldKonto12.Multiline = True
        Me.fldKonto12.Name = "fldKonto12"
        Me.fldKonto12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto12.SizeF = New System.Drawing.SizeF(206.2081!, 20.00006!)
        Me.fldKonto12.StylePriority.UseBorderDashStyle = False
        Me.fldKonto12.StylePriority.UseBorders = False
        Me.fldKonto12.StylePriority.UseFont = False
        Me.fldKonto12.StylePriority.UseTextAlignment = False
        Me.fldKonto12.Text = "fldKonto12"
        Me.fldKonto12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto12.WordWrap = False
        '
        'fldKonto13
        '
        Me.fldKonto13.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto13.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto13.CanGrow = False
        Me.fldKonto13.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto13.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 317.9165!)
        Me.fldKonto13.Multiline = True
        Me.fldKonto13.Name = "fldKonto13"
        Me.fldKonto13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto13.SizeF = New System.Drawing.SizeF(206.2082!, 20.00006!)
        Me.fldKonto13.StylePriority.UseBorderDashStyle = False
        Me.fldKonto13.StylePriority.UseBorders = False
        Me.fldKonto13.StylePriority.UseFont = False
        Me.fldKonto13.StylePriority.UseTextAlignment = False
        Me.fldKonto13.Text = "fldKonto13"
        Me.fldKonto13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto13.WordWrap = False
        '
        'lblKonto12
        '
        Me.lblKonto12.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto12.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto12.CanGrow = False
        Me.lblKonto12.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto12.LocationFloat = New DevExpress.Utils.PointFloat(23.25007!, 297.9164!)
        Me.lblKonto12.Multiline = True
        Me.lblKonto12.Name = "lblKonto12"
        Me.lblKonto12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto12.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto12.StylePriority.UseBorderDashStyle = False
        Me.lblKonto12.StylePriority.UseBorders = False
        Me.lblKonto12.StylePriority.UseFont = False
        Me.lblKonto12.StylePriority.UseTextAlignment = False
        Me.lblKonto12.Text = "lblKonto12"
        Me.lblKonto12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto12.WordWrap = False
        '
        'lblKonto11
        '
        Me.lblKonto11.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto11.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto11.CanGrow = False
        Me.lblKonto11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto11.LocationFloat = New DevExpress.Utils.PointFloat(23.24998!, 277.9165!)
        Me.lblKonto11.Multiline = True
        Me.lblKonto11.Name = "lblKonto11"
        Me.lblKonto11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto11.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto11.StylePriority.UseBorderDashStyle = False
        Me.lblKonto11.StylePriority.UseBorders = False
        Me.lblKonto11.StylePriority.UseFont = False
        Me.lblKonto11.StylePriority.UseTextAlignment = False
        Me.lblKonto11.Text = "lblKonto11"
        Me.lblKonto11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto11.WordWrap = False
        '
        'fldKonto11
        '
        Me.fldKonto11.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto11.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto11.CanGrow = False
        Me.fldKonto11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto11.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 277.9165!)
        Me.fldKonto11.Multiline = True
        Me.fldKonto11.Name = "fldKonto11"
        Me.fldKonto11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto11.SizeF = New System.Drawing.SizeF(206.2082!, 20.00006!)
        Me.fldKonto11.StylePriority.UseBorderDashStyle = False
        Me.fldKonto11.StylePriority.UseBorders = False
        Me.fldKonto11.StylePriority.UseFont = False
        Me.fldKonto11.StylePriority.UseTextAlignment = False
        Me.fldKonto11.Text = "fldKonto11"
        Me.fldKonto11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto11.WordWrap = False
        '
        'lblKonto15
        '
        Me.lblKonto15.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto15.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto15.CanGrow = False
        Me.lblKonto15.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto15.LocationFloat = New DevExpress.Utils.PointFloat(23.24998!, 357.9164!)
        Me.lblKonto15.Multiline = True
        Me.lblKonto15.Name = "lblKonto15"
        Me.lblKonto15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto15.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto15.StylePriority.UseBorderDashStyle = False
        Me.lblKonto15.StylePriority.UseBorders = False
        Me.lblKonto15.StylePriority.UseFont = False
        Me.lblKonto15.StylePriority.UseTextAlignment = False
        Me.lblKonto15.Text = "lblKonto15"
        Me.lblKonto15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto15.WordWrap = False
        '
        'fldKonto15
        '
        Me.fldKonto15.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto15.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto15.CanGrow = False
        Me.fldKonto15.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto15.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 357.9164!)
        Me.fldKonto15.Multiline = True
        Me.fldKonto15.Name = "fldKonto15"
        Me.fldKonto15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto15.SizeF = New System.Drawing.SizeF(206.2082!, 20.00009!)
        Me.fldKonto15.StylePriority.UseBorderDashStyle = False
        Me.fldKonto15.StylePriority.UseBorders = False
        Me.fldKonto15.StylePriority.UseFont = False
        Me.fldKonto15.StylePriority.UseTextAlignment = False
        Me.fldKonto15.Text = "fldKonto15"
        Me.fldKonto15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto15.WordWrap = False
        '
        'lblKonto14
        '
        Me.lblKonto14.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto14.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto14.CanGrow = False
        Me.lblKonto14.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto14.LocationFloat = New DevExpress.Utils.PointFloat(23.25007!, 337.9165!)
        Me.lblKonto14.Multiline = True
        Me.lblKonto14.Name = "lblKonto14"
        Me.lblKonto14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto14.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto14.StylePriority.UseBorderDashStyle = False
        Me.lblKonto14.StylePriority.UseBorders = False
        Me.lblKonto14.StylePriority.UseFont = False
        Me.lblKonto14.StylePriority.UseTextAlignment = False
        Me.lblKonto14.Text = "lblKonto14"
        Me.lblKonto14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto14.WordWrap = False
        '
        'lblKonto13
        '
        Me.lblKonto13.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto13.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto13.CanGrow = False
        Me.lblKonto13.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto13.LocationFloat = New DevExpress.Utils.PointFloat(23.24998!, 317.9165!)
        Me.lblKonto13.Multiline = True
        Me.lblKonto13.Name = "lblKonto13"
        Me.lblKonto13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto13.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto13.StylePriority.UseBorderDashStyle = False
        Me.lblKonto13.StylePriority.UseBorders = False
        Me.lblKonto13.StylePriority.UseFont = False
        Me.lblKonto13.StylePriority.UseTextAlignment = False
        Me.lblKonto13.Text = "lblKonto13"
        Me.lblKonto13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto13.WordWrap = False
        '
        'fldKonto14
        '
        Me.fldKonto14.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto14.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto14.CanGrow = False
        Me.fldKonto14.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto14.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 337.9164!)
        Me.fldKonto14.Multiline = True
        Me.fldKonto14.Name = "fldKonto14"
        Me.fldKonto14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto14.SizeF = New System.Drawing.SizeF(206.2081!, 20.00006!)
        Me.fldKonto14.StylePriority.UseBorderDashStyle = False
        Me.fldKonto14.StylePriority.UseBorders = False
        Me.fldKonto14.StylePriority.UseFont = False
        Me.fldKonto14.StylePriority.UseTextAlignment = False
        Me.fldKonto14.Text = "fldKonto14"
        Me.fldKonto14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto14.WordWrap = False
        '
        'fldKonto10
        '
        Me.fldKonto10.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto10.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto10.CanGrow = False
        Me.fldKonto10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto10.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 257.9164!)
        Me.fldKonto10.Multiline = True
        Me.fldKonto10.Name = "fldKonto10"
        Me.fldKonto10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto10.SizeF = New System.Drawing.SizeF(206.2082!, 20.00009!)
        Me.fldKonto10.StylePriority.UseBorderDashStyle = False
        Me.fldKonto10.StylePriority.UseBorders = False
        Me.fldKonto10.StylePriority.UseFont = False
        Me.fldKonto10.StylePriority.UseTextAlignment = False
        Me.fldKonto10.Text = "fldKonto10"
        Me.fldKonto10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto10.WordWrap = False
        '
        'lblKonto10
        '
        Me.lblKonto10.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto10.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto10.CanGrow = False
        Me.lblKonto10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto10.LocationFloat = New DevExpress.Utils.PointFloat(23.24998!, 257.9165!)
        Me.lblKonto10.Multiline = True
        Me.lblKonto10.Name = "lblKonto10"
        Me.lblKonto10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto10.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto10.StylePriority.UseBorderDashStyle = False
        Me.lblKonto10.StylePriority.UseBorders = False
        Me.lblKonto10.StylePriority.UseFont = False
        Me.lblKonto10.StylePriority.UseTextAlignment = False
        Me.lblKonto10.Text = "lblKonto10"
        Me.lblKonto10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto10.WordWrap = False
        '
        'fldKonto9
        '
        Me.fldKonto9.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto9.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto9.CanGrow = False
        Me.fldKonto9.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto9.LocationFloat = New DevExpress.Utils.PointFloat(416.6666!, 237.9166!)
        Me.fldKonto9.Multiline = True
        Me.fldKonto9.Name = "fldKonto9"
        Me.fldKonto9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto9.SizeF = New System.Drawing.SizeF(206.2082!, 20.00006!)
        Me.fldKonto9.StylePriority.UseBorderDashStyle = False
        Me.fldKonto9.StylePriority.UseBorders = False
        Me.fldKonto9.StylePriority.UseFont = False
        Me.fldKonto9.StylePriority.UseTextAlignment = False
        Me.fldKonto9.Text = "fldKonto9"
        Me.fldKonto9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto9.WordWrap = False
        '
        'lblKonto9
        '
        Me.lblKonto9.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto9.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto9.CanGrow = False
        Me.lblKonto9.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto9.LocationFloat = New DevExpress.Utils.PointFloat(23.24988!, 237.9166!)
        Me.lblKonto9.Multiline = True
        Me.lblKonto9.Name = "lblKonto9"
        Me.lblKonto9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto9.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto9.StylePriority.UseBorderDashStyle = False
        Me.lblKonto9.StylePriority.UseBorders = False
        Me.lblKonto9.StylePriority.UseFont = False
        Me.lblKonto9.StylePriority.UseTextAlignment = False
        Me.lblKonto9.Text = "lblKonto9"
        Me.lblKonto9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto9.WordWrap = False
        '
        'fldKonto8
        '
        Me.fldKonto8.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto8.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto8.CanGrow = False
        Me.fldKonto8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto8.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 217.9165!)
        Me.fldKonto8.Multiline = True
        Me.fldKonto8.Name = "fldKonto8"
        Me.fldKonto8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto8.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto8.StylePriority.UseBorderDashStyle = False
        Me.fldKonto8.StylePriority.UseBorders = False
        Me.fldKonto8.StylePriority.UseFont = False
        Me.fldKonto8.StylePriority.UseTextAlignment = False
        Me.fldKonto8.Text = "fldKonto8"
        Me.fldKonto8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto8.WordWrap = False
        '
        'lblKonto8
        '
        Me.lblKonto8.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto8.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto8.CanGrow = False
        Me.lblKonto8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto8.LocationFloat = New DevExpress.Utils.PointFloat(23.24998!, 217.9165!)
        Me.lblKonto8.Multiline = True
        Me.lblKonto8.Name = "lblKonto8"
        Me.lblKonto8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto8.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto8.StylePriority.UseBorderDashStyle = False
        Me.lblKonto8.StylePriority.UseBorders = False
        Me.lblKonto8.StylePriority.UseFont = False
        Me.lblKonto8.StylePriority.UseTextAlignment = False
        Me.lblKonto8.Text = "lblKonto8"
        Me.lblKonto8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto8.WordWrap = False
        '
        'fldKonto7
        '
        Me.fldKonto7.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto7.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto7.CanGrow = False
        Me.fldKonto7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto7.LocationFloat = New DevExpress.Utils.PointFloat(416.6666!, 197.9165!)
        Me.fldKonto7.Multiline = True
        Me.fldKonto7.Name = "fldKonto7"
        Me.fldKonto7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto7.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto7.StylePriority.UseBorderDashStyle = False
        Me.fldKonto7.StylePriority.UseBorders = False
        Me.fldKonto7.StylePriority.UseFont = False
        Me.fldKonto7.StylePriority.UseTextAlignment = False
        Me.fldKonto7.Text = "fldKonto7"
        Me.fldKonto7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto7.WordWrap = False
        '
        'lblKonto7
        '
        Me.lblKonto7.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto7.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto7.CanGrow = False
        Me.lblKonto7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto7.LocationFloat = New DevExpress.Utils.PointFloat(23.24988!, 197.9166!)
        Me.lblKonto7.Multiline = True
        Me.lblKonto7.Name = "lblKonto7"
        Me.lblKonto7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto7.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto7.StylePriority.UseBorderDashStyle = False
        Me.lblKonto7.StylePriority.UseBorders = False
        Me.lblKonto7.StylePriority.UseFont = False
        Me.lblKonto7.StylePriority.UseTextAlignment = False
        Me.lblKonto7.Text = "lblKonto7"
        Me.lblKonto7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto7.WordWrap = False
        '
        'fldKonto6
        '
        Me.fldKonto6.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto6.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto6.CanGrow = False
        Me.fldKonto6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto6.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 177.9165!)
        Me.fldKonto6.Multiline = True
        Me.fldKonto6.Name = "fldKonto6"
        Me.fldKonto6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto6.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto6.StylePriority.UseBorderDashStyle = False
        Me.fldKonto6.StylePriority.UseBorders = False
        Me.fldKonto6.StylePriority.UseFont = False
        Me.fldKonto6.StylePriority.UseTextAlignment = False
        Me.fldKonto6.Text = "fldKonto6"
        Me.fldKonto6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto6.WordWrap = False
        '
        'lblKonto6
        '
        Me.lblKonto6.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto6.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto6.CanGrow = False
        Me.lblKonto6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto6.LocationFloat = New DevExpress.Utils.PointFloat(23.24988!, 177.9166!)
        Me.lblKonto6.Multiline = True
        Me.lblKonto6.Name = "lblKonto6"
        Me.lblKonto6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto6.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto6.StylePriority.UseBorderDashStyle = False
        Me.lblKonto6.StylePriority.UseBorders = False
        Me.lblKonto6.StylePriority.UseFont = False
        Me.lblKonto6.StylePriority.UseTextAlignment = False
        Me.lblKonto6.Text = "lblKonto6"
        Me.lblKonto6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto6.WordWrap = False
        '
        'fldKonto5
        '
        Me.fldKonto5.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto5.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto5.CanGrow = False
        Me.fldKonto5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto5.LocationFloat = New DevExpress.Utils.PointFloat(416.6665!, 157.9166!)
        Me.fldKonto5.Multiline = True
        Me.fldKonto5.Name = "fldKonto5"
        Me.fldKonto5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto5.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto5.StylePriority.UseBorderDashStyle = False
        Me.fldKonto5.StylePriority.UseBorders = False
        Me.fldKonto5.StylePriority.UseFont = False
        Me.fldKonto5.StylePriority.UseTextAlignment = False
        Me.fldKonto5.Text = "fldKonto5"
        Me.fldKonto5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto5.WordWrap = False
        '
        'lblKonto5
        '
        Me.lblKonto5.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto5.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto5.CanGrow = False
        Me.lblKonto5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto5.LocationFloat = New DevExpress.Utils.PointFloat(23.24978!, 157.9166!)
        Me.lblKonto5.Multiline = True
        Me.lblKonto5.Name = "lblKonto5"
        Me.lblKonto5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto5.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto5.StylePriority.UseBorderDashStyle = False
        Me.lblKonto5.StylePriority.UseBorders = False
        Me.lblKonto5.StylePriority.UseFont = False
        Me.lblKonto5.StylePriority.UseTextAlignment = False
        Me.lblKonto5.Text = "lblKonto5"
        Me.lblKonto5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto5.WordWrap = False
        '
        'lblKonto4
        '
        Me.lblKonto4.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto4.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto4.CanGrow = False
        Me.lblKonto4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto4.LocationFloat = New DevExpress.Utils.PointFloat(23.24988!, 137.9166!)
        Me.lblKonto4.Multiline = True
        Me.lblKonto4.Name = "lblKonto4"
        Me.lblKonto4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto4.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto4.StylePriority.UseBorderDashStyle = False
        Me.lblKonto4.StylePriority.UseBorders = False
        Me.lblKonto4.StylePriority.UseFont = False
        Me.lblKonto4.StylePriority.UseTextAlignment = False
        Me.lblKonto4.Text = "lblKonto4"
        Me.lblKonto4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto4.WordWrap = False
        '
        'fldKonto4
        '
        Me.fldKonto4.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto4.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto4.CanGrow = False
        Me.fldKonto4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto4.LocationFloat = New DevExpress.Utils.PointFloat(416.6666!, 137.9166!)
        Me.fldKonto4.Multiline = True
        Me.fldKonto4.Name = "fldKonto4"
        Me.fldKonto4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto4.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto4.StylePriority.UseBorderDashStyle = False
        Me.fldKonto4.StylePriority.UseBorders = False
        Me.fldKonto4.StylePriority.UseFont = False
        Me.fldKonto4.StylePriority.UseTextAlignment = False
        Me.fldKonto4.Text = "fldKonto4"
        Me.fldKonto4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto4.WordWrap = False
        '
        'lblKonto3
        '
        Me.lblKonto3.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto3.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto3.CanGrow = False
        Me.lblKonto3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto3.LocationFloat = New DevExpress.Utils.PointFloat(23.24978!, 117.9167!)
        Me.lblKonto3.Multiline = True
        Me.lblKonto3.Name = "lblKonto3"
        Me.lblKonto3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto3.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto3.StylePriority.UseBorderDashStyle = False
        Me.lblKonto3.StylePriority.UseBorders = False
        Me.lblKonto3.StylePriority.UseFont = False
        Me.lblKonto3.StylePriority.UseTextAlignment = False
        Me.lblKonto3.Text = "lblKonto3"
        Me.lblKonto3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto3.WordWrap = False
        '
        'fldKonto3
        '
        Me.fldKonto3.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto3.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto3.CanGrow = False
        Me.fldKonto3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto3.LocationFloat = New DevExpress.Utils.PointFloat(416.6665!, 117.9167!)
        Me.fldKonto3.Multiline = True
        Me.fldKonto3.Name = "fldKonto3"
        Me.fldKonto3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto3.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto3.StylePriority.UseBorderDashStyle = False
        Me.fldKonto3.StylePriority.UseBorders = False
        Me.fldKonto3.StylePriority.UseFont = False
        Me.fldKonto3.StylePriority.UseTextAlignment = False
        Me.fldKonto3.Text = "fldKonto3"
        Me.fldKonto3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto3.WordWrap = False
        '
        'fldKonto2
        '
        Me.fldKonto2.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto2.CanGrow = False
        Me.fldKonto2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto2.LocationFloat = New DevExpress.Utils.PointFloat(416.6667!, 97.91654!)
        Me.fldKonto2.Multiline = True
        Me.fldKonto2.Name = "fldKonto2"
        Me.fldKonto2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto2.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto2.StylePriority.UseBorderDashStyle = False
        Me.fldKonto2.StylePriority.UseBorders = False
        Me.fldKonto2.StylePriority.UseFont = False
        Me.fldKonto2.StylePriority.UseTextAlignment = False
        Me.fldKonto2.Text = "fldKonto2"
        Me.fldKonto2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto2.WordWrap = False
        '
        'lblKonto2
        '
        Me.lblKonto2.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto2.CanGrow = False
        Me.lblKonto2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto2.LocationFloat = New DevExpress.Utils.PointFloat(23.24988!, 97.91666!)
        Me.lblKonto2.Multiline = True
        Me.lblKonto2.Name = "lblKonto2"
        Me.lblKonto2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto2.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto2.StylePriority.UseBorderDashStyle = False
        Me.lblKonto2.StylePriority.UseBorders = False
        Me.lblKonto2.StylePriority.UseFont = False
        Me.lblKonto2.StylePriority.UseTextAlignment = False
        Me.lblKonto2.Text = "lblKonto2"
        Me.lblKonto2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto2.WordWrap = False
        '
        'fldKonto1
        '
        Me.fldKonto1.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.fldKonto1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.fldKonto1.CanGrow = False
        Me.fldKonto1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.fldKonto1.LocationFloat = New DevExpress.Utils.PointFloat(416.6665!, 77.91659!)
        Me.fldKonto1.Multiline = True
        Me.fldKonto1.Name = "fldKonto1"
        Me.fldKonto1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fldKonto1.SizeF = New System.Drawing.SizeF(206.2082!, 20.00008!)
        Me.fldKonto1.StylePriority.UseBorderDashStyle = False
        Me.fldKonto1.StylePriority.UseBorders = False
        Me.fldKonto1.StylePriority.UseFont = False
        Me.fldKonto1.StylePriority.UseTextAlignment = False
        Me.fldKonto1.Text = "fldKonto1"
        Me.fldKonto1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fldKonto1.WordWrap = False
        '
        'lblKonto1
        '
        Me.lblKonto1.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblKonto1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblKonto1.CanGrow = False
        Me.lblKonto1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblKonto1.LocationFloat = New DevExpress.Utils.PointFloat(23.24978!, 77.91666!)
        Me.lblKonto1.Multiline = True
        Me.lblKonto1.Name = "lblKonto1"
        Me.lblKonto1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKonto1.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.lblKonto1.StylePriority.UseBorderDashStyle = False
        Me.lblKonto1.StylePriority.UseBorders = False
        Me.lblKonto1.StylePriority.UseFont = False
        Me.lblKonto1.StylePriority.UseTextAlignment = False
        Me.lblKonto1.Text = "lblKonto1"
        Me.lblKonto1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblKonto1.WordWrap = False
        '
        'lblRekapitulacija
        '
        Me.lblRekapitulacija.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblRekapitulacija.CanGrow = False
        Me.lblRekapitulacija.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRekapitulacija.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 9.999974!)
        Me.lblRekapitulacija.Multiline = True
        Me.lblRekapitulacija.Name = "lblRekapitulacija"
        Me.lblRekapitulacija.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRekapitulacija.SizeF = New System.Drawing.SizeF(622.875!, 36.20834!)
        Me.lblRekapitulacija.StylePriority.UseBorders = False
        Me.lblRekapitulacija.StylePriority.UseFont = False
        Me.lblRekapitulacija.StylePriority.UseTextAlignment = False
        Me.lblRekapitulacija.Text = "lblRekapitulacija"
        Me.lblRekapitulacija.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblRekapitulacija.WordWrap = False
        '
        'XrLabel30
        '
        Me.XrLabel30.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel30.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel30.CanGrow = False
        Me.XrLabel30.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(23.24978!, 57.91664!)
        Me.XrLabel30.Multiline = True
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(393.4167!, 20.0!)
        Me.XrLabel30.StylePriority.UseBorderDashStyle = False
        Me.XrLabel30.StylePriority.UseBorders = False
        Me.XrLabel30.StylePriority.UseFont = False
        Me.XrLabel30.StylePriority.UseTextAlignment = False
        Me.XrLabel30.Text = "UKUPNO"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel30.WordWrap = False
        '
        'XrLabel29
        '
        Me.XrLabel29.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel29.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel29.CanGrow = False
        Me.XrLabel29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTIOSFZO.STANJE")})
        Me.XrLabel29.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(416.6665!, 57.91664!)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel29.SizeF = New System.Drawing.SizeF(206.3329!, 19.99995!)
        Me.XrLabel29.StylePriority.UseBorderDashStyle = False
        Me.XrLabel29.StylePriority.UseBorders = False
        Me.XrLabel29.StylePriority.UseFont = False
        Me.XrLabel29.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabel29.Summary = XrSummary4
        Me.XrLabel29.Text = "XrLabel29"
        Me.XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PBTop})
        Me.PageHeader.HeightF = 141.125!
        Me.PageHeader.Name = "PageHeader"
        '
        'PBTop
        '
        Me.PBTop.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.PBTop.BorderWidth = 1.0!
        Me.PBTop.ImageSource = New DevExpress.XtraPrinting.Drawing.ImageSource("img", resources.GetString("PBTop.ImageSource"))
        Me.PBTop.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PBTop.Name = "PBTop"
        Me.PBTop.SizeF = New System.Drawing.SizeF(625.0!, 131.3334!)
        Me.PBTop.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.PBTop.StylePriority.UseBorders = False
        Me.PBTop.StylePriority.UseBorderWidth = False
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel55, Me.XrLabel54, Me.XrLabel35, Me.XrLabel34, Me.XrLabel33})
        Me.PageFooter.HeightF = 65.50013!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel55
        '
        Me.XrLabel55.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel55.CanGrow = False
        Me.XrLabel55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel55.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 4.000092!)
        Me.XrLabel55.Multiline = True
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel55.SizeF = New System.Drawing.SizeF(291.8748!, 16.0!)
        Me.XrLabel55.StylePriority.UseBorders = False
        Me.XrLabel55.StylePriority.UseFont = False
        Me.XrLabel55.StylePriority.UseTextAlignment = False
        Me.XrLabel55.Text = "Ulica Primjera 1"
        Me.XrLabel55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel55.WordWrap = False
        '
        'XrLabel54
        '
        Me.XrLabel54.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel54.CanGrow = False
        Me.XrLabel54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel54.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 33.20847!)
        Me.XrLabel54.Multiline = True
        Me.XrLabel54.Name = "XrLabel54"
        Me.XrLabel54.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel54.SizeF = New System.Drawing.SizeF(208.3329!, 29.20837!)
        Me.XrLabel54.StylePriority.UseBorders = False
        Me.XrLabel54.StylePriority.UseFont = False
        Me.XrLabel54.StylePriority.UseTextAlignment = False
        Me.XrLabel54.Text = "www.primjer.example"
        Me.XrLabel54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrLabel54.WordWrap = False
        '
        'XrLabel35
        '
        Me.XrLabel35.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel35.CanGrow = False
        Me.XrLabel35.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel35.LocationFloat = New DevExpress.Utils.PointFloat(416.6669!, 4.000092!)
        Me.XrLabel35.Multiline = True
        Me.XrLabel35.Name = "XrLabel35"
        Me.XrLabel35.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel35.SizeF = New System.Drawing.SizeF(208.3329!, 27.0!)
        Me.XrLabel35.StylePriority.UseBorders = False
        Me.XrLabel35.StylePriority.UseFont = False
        Me.XrLabel35.StylePriority.UseTextAlignment = False
        Me.XrLabel35.Text = "e-mail: info@primjer.example"
        Me.XrLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.XrLabel35.WordWrap = False
        '
        'XrLabel34
        '
        Me.XrLabel34.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel34.CanGrow = False
        Me.XrLabel34.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel34.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 20.0002!)
        Me.XrLabel34.Multiline = True
        Me.XrLabel34.Name = "XrLabel34"
        Me.XrLabel34.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel34.SizeF = New System.Drawing.SizeF(291.8748!, 45.49992!)
        Me.XrLabel34.StylePriority.UseBorders = False
        Me.XrLabel34.StylePriority.UseFont = False
        Me.XrLabel34.StylePriority.UseTextAlignment = False
        Me.XrLabel34.Text = "00 000 Primjergrad" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T: +000 00 000 000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F: +000 00 000 001"
        Me.XrLabel34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel34.WordWrap = False
        '
        'XrLabel33
        '
        Me.XrLabel33.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLabel33.CanGrow = False
        Me.XrLabel33.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel33.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel33.Multiline = True
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel33.SizeF = New System.Drawing.SizeF(622.9994!, 4.000092!)
        Me.XrLabel33.StylePriority.UseBorders = False
        Me.XrLabel33.StylePriority.UseFont = False
        Me.XrLabel33.StylePriority.UseTextAlignment = False
        Me.XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel33.WordWrap = False
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDirektor, Me.XrLabel38, Me.lblDole})
        Me.GroupFooter2.HeightF = 292.2918!
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'lblDirektor
        '
        Me.lblDirektor.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.lblDirektor.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDirektor.CanGrow = False
        Me.lblDirektor.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDirektor.LocationFloat = New DevExpress.Utils.PointFloat(319.8748!, 269.2918!)
        Me.lblDirektor.Multiline = True
        Me.lblDirektor.Name = "lblDirektor"
        Me.lblDirektor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDirektor.SizeF = New System.Drawing.SizeF(303.125!, 22.99998!)
        Me.lblDirektor.StylePriority.UseBorderDashStyle = False
        Me.lblDirektor.StylePriority.UseBorders = False
        Me.lblDirektor.StylePriority.UseFont = False
        Me.lblDirektor.StylePriority.UseTextAlignment = False
        Me.lblDirektor.Text = "lblDirektor"
        Me.lblDirektor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblDirektor.WordWrap = False
        '
        'XrLabel38
        '
        Me.XrLabel38.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel38.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel38.CanGrow = False
        Me.XrLabel38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel38.LocationFloat = New DevExpress.Utils.PointFloat(319.8748!, 246.2919!)
        Me.XrLabel38.Multiline = True
        Me.XrLabel38.Name = "XrLabel38"
        Me.XrLabel38.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel38.SizeF = New System.Drawing.SizeF(303.125!, 22.99998!)
        Me.XrLabel38.StylePriority.UseBorderDashStyle = False
        Me.XrLabel38.StylePriority.UseBorders = False
        Me.XrLabel38.StylePriority.UseFont = False
        Me.XrLabel38.StylePriority.UseTextAlignment = False
        Me.XrLabel38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel38.WordWrap = False
        '
        'XrLabel20
        '
        Me.XrLabel20.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel20.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 160.9998!)
        Me.XrLabel20.Multiline = True
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel20.StylePriority.UseBorderDashStyle = False
        Me.XrLabel20.StylePriority.UseBorders = False
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel20.WordWrap = False
        '
        'XrLabel21
        '
        Me.XrLabel21.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel21.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 137.9998!)
        Me.XrLabel21.Multiline = True
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel21.StylePriority.UseBorderDashStyle = False
        Me.XrLabel21.StylePriority.UseBorders = False
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel21.WordWrap = False
        '
        'GroupFooter3
        '
        Me.GroupFooter3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel53, Me.XrLabel50, Me.XrLabel51, Me.XrLabel52, Me.XrLabel49, Me.XrLabel46, Me.XrLabel47, Me.XrLabel48, Me.XrLabel43, Me.XrLabel44, Me.XrLabel45, Me.XrLabel42, Me.XrLabel22, Me.XrLabel40, Me.XrLabel41, Me.XrLabel23, Me.XrLabel31, Me.XrLabel28, Me.XrLabel27, Me.XrLabel26, Me.XrLabel25, Me.XrLabel24, Me.XrLabel32, Me.XrLabel20, Me.XrLabel21})
        Me.GroupFooter3.HeightF = 623.9583!
        Me.GroupFooter3.Level = 2
        Me.GroupFooter3.Name = "GroupFooter3"
        Me.GroupFooter3.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        '
        'XrLabel53
        '
        Me.XrLabel53.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel53.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel53.CanGrow = False
        Me.XrLabel53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel53.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 505.9996!)
        Me.XrLabel53.Multiline = True
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel53.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel53.StylePriority.UseBorderDashStyle = False
        Me.XrLabel53.StylePriority.UseBorders = False
        Me.XrLabel53.StylePriority.UseFont = False
        Me.XrLabel53.StylePriority.UseTextAlignment = False
        Me.XrLabel53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel53.WordWrap = False
        '
        'XrLabel50
        '
        Me.XrLabel50.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel50.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel50.CanGrow = False
        Me.XrLabel50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel50.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 436.9997!)
        Me.XrLabel50.Multiline = True
        Me.XrLabel50.Name = "XrLabel50"
        Me.XrLabel50.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel50.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel50.StylePriority.UseBorderDashStyle = False
        Me.XrLabel50.StylePriority.UseBorders = False
        Me.XrLabel50.StylePriority.UseFont = False
        Me.XrLabel50.StylePriority.UseTextAlignment = False
        Me.XrLabel50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel50.WordWrap = False
        '
        'XrLabel51
        '
        Me.XrLabel51.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel51.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel51.CanGrow = False
        Me.XrLabel51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel51.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 413.9997!)
        Me.XrLabel51.Multiline = True
        Me.XrLabel51.Name = "XrLabel51"
        Me.XrLabel51.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel51.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel51.StylePriority.UseBorderDashStyle = False
        Me.XrLabel51.StylePriority.UseBorders = False
        Me.XrLabel51.StylePriority.UseFont = False
        Me.XrLabel51.StylePriority.UseTextAlignment = False
        Me.XrLabel51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel51.WordWrap = False
        '
        'XrLabel52
        '
        Me.XrLabel52.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel52.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel52.CanGrow = False
        Me.XrLabel52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel52.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 390.9998!)
        Me.XrLabel52.Multiline = True
        Me.XrLabel52.Name = "XrLabel52"
        Me.XrLabel52.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel52.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel52.StylePriority.UseBorderDashStyle = False
        Me.XrLabel52.StylePriority.UseBorders = False
        Me.XrLabel52.StylePriority.UseFont = False
        Me.XrLabel52.StylePriority.UseTextAlignment = False
        Me.XrLabel52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel52.WordWrap = False
        '
        'XrLabel49
        '
        Me.XrLabel49.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel49.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel49.CanGrow = False
        Me.XrLabel49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel49.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 367.9997!)
        Me.XrLabel49.Multiline = True
        Me.XrLabel49.Name = "XrLabel49"
        Me.XrLabel49.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel49.SizeF = New System.Drawing.SizeF(622.9994!, 23.00006!)
        Me.XrLabel49.StylePriority.UseBorderDashStyle = False
        Me.XrLabel49.StylePriority.UseBorders = False
        Me.XrLabel49.StylePriority.UseFont = False
        Me.XrLabel49.StylePriority.UseTextAlignment = False
        Me.XrLabel49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel49.WordWrap = False
        '
        'XrLabel46
        '
        Me.XrLabel46.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel46.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel46.CanGrow = False
        Me.XrLabel46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel46.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 344.9997!)
        Me.XrLabel46.Multiline = True
        Me.XrLabel46.Name = "XrLabel46"
        Me.XrLabel46.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel46.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel46.StylePriority.UseBorderDashStyle = False
        Me.XrLabel46.StylePriority.UseBorders = False
        Me.XrLabel46.StylePriority.UseFont = False
        Me.XrLabel46.StylePriority.UseTextAlignment = False
        Me.XrLabel46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel46.WordWrap = False
        '
        'XrLabel47
        '
        Me.XrLabel47.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel47.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel47.CanGrow = False
        Me.XrLabel47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel47.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 482.9996!)
        Me.XrLabel47.Multiline = True
        Me.XrLabel47.Name = "XrLabel47"
        Me.XrLabel47.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel47.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel47.StylePriority.UseBorderDashStyle = False
        Me.XrLabel47.StylePriority.UseBorders = False
        Me.XrLabel47.StylePriority.UseFont = False
        Me.XrLabel47.StylePriority.UseTextAlignment = False
        Me.XrLabel47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel47.WordWrap = False
        '
        'XrLabel48
        '
        Me.XrLabel48.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel48.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel48.CanGrow = False
        Me.XrLabel48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel48.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 459.9996!)
        Me.XrLabel48.Multiline = True
        Me.XrLabel48.Name = "XrLabel48"
        Me.XrLabel48.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel48.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel48.StylePriority.UseBorderDashStyle = False
        Me.XrLabel48.StylePriority.UseBorders = False
        Me.XrLabel48.StylePriority.UseFont = False
        Me.XrLabel48.StylePriority.UseTextAlignment = False
        Me.XrLabel48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel48.WordWrap = False
        '
        'XrLabel43
        '
        Me.XrLabel43.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel43.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel43.CanGrow = False
        Me.XrLabel43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel43.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 229.9999!)
        Me.XrLabel43.Multiline = True
        Me.XrLabel43.Name = "XrLabel43"
        Me.XrLabel43.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel43.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel43.StylePriority.UseBorderDashStyle = False
        Me.XrLabel43.StylePriority.UseBorders = False
        Me.XrLabel43.StylePriority.UseFont = False
        Me.XrLabel43.StylePriority.UseTextAlignment = False
        Me.XrLabel43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel43.WordWrap = False
        '
        'XrLabel44
        '
        Me.XrLabel44.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel44.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel44.CanGrow = False
        Me.XrLabel44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel44.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 253.0!)
        Me.XrLabel44.Multiline = True
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel44.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel44.StylePriority.UseBorderDashStyle = False
        Me.XrLabel44.StylePriority.UseBorders = False
        Me.XrLabel44.StylePriority.UseFont = False
        Me.XrLabel44.StylePriority.UseTextAlignment = False
        Me.XrLabel44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel44.WordWrap = False
        '
        'XrLabel45
        '
        Me.XrLabel45.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel45.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel45.CanGrow = False
        Me.XrLabel45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel45.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 276.0!)
        Me.XrLabel45.Multiline = True
        Me.XrLabel45.Name = "XrLabel45"
        Me.XrLabel45.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel45.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel45.StylePriority.UseBorderDashStyle = False
        Me.XrLabel45.StylePriority.UseBorders = False
        Me.XrLabel45.StylePriority.UseFont = False
        Me.XrLabel45.StylePriority.UseTextAlignment = False
        Me.XrLabel45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel45.WordWrap = False
        '
        'XrLabel42
        '
        Me.XrLabel42.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel42.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel42.CanGrow = False
        Me.XrLabel42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel42.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 206.9998!)
        Me.XrLabel42.Multiline = True
        Me.XrLabel42.Name = "XrLabel42"
        Me.XrLabel42.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel42.SizeF = New System.Drawing.SizeF(622.9994!, 23.00006!)
        Me.XrLabel42.StylePriority.UseBorderDashStyle = False
        Me.XrLabel42.StylePriority.UseBorders = False
        Me.XrLabel42.StylePriority.UseFont = False
        Me.XrLabel42.StylePriority.UseTextAlignment = False
        Me.XrLabel42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel42.WordWrap = False
        '
        'XrLabel22
        '
        Me.XrLabel22.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel22.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 298.9999!)
        Me.XrLabel22.Multiline = True
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(622.9994!, 22.99994!)
        Me.XrLabel22.StylePriority.UseBorderDashStyle = False
        Me.XrLabel22.StylePriority.UseBorders = False
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.StylePriority.UseTextAlignment = False
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel22.WordWrap = False
        '
        'XrLabel40
        '
        Me.XrLabel40.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel40.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel40.CanGrow = False
        Me.XrLabel40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel40.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 321.9998!)
        Me.XrLabel40.Multiline = True
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel40.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel40.StylePriority.UseBorderDashStyle = False
        Me.XrLabel40.StylePriority.UseBorders = False
        Me.XrLabel40.StylePriority.UseFont = False
        Me.XrLabel40.StylePriority.UseTextAlignment = False
        Me.XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel40.WordWrap = False
        '
        'XrLabel41
        '
        Me.XrLabel41.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLabel41.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel41.CanGrow = False
        Me.XrLabel41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XrLabel41.LocationFloat = New DevExpress.Utils.PointFloat(0.0005086263!, 183.9998!)
        Me.XrLabel41.Multiline = True
        Me.XrLabel41.Name = "XrLabel41"
        Me.XrLabel41.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel41.SizeF = New System.Drawing.SizeF(622.9994!, 22.99997!)
        Me.XrLabel41.StylePriority.UseBorderDashStyle = False
        Me.XrLabel41.StylePriority.UseBorders = False
        Me.XrLabel41.StylePriority.UseFont = False
        Me.XrLabel41.StylePriority.UseTextAlignment = False
        Me.XrLabel41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel41.WordWrap = False
        '
        'GroupHeader2
        '
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("P_NAZIV", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.HeightF = 0.0!
        Me.GroupHeader2.Level = 1
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupHeader3
        '
        Me.GroupHeader3.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("P_NAZIV", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader3.HeightF = 0.0!
        Me.GroupHeader3.Level = 2
        Me.GroupHeader3.Name = "GroupHeader3"
        '
        'rptx_IOSFZOl
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.GroupHeader1, Me.GroupFooter1, Me.ReportFooter, Me.PageHeader, Me.PageFooter, Me.GroupFooter2, Me.GroupFooter3, Me.GroupHeader2, Me.GroupHeader3})
        Me.DataMember = "DTIOSFZO"
        Me.DataSource = Me.DS_IZVJESTAJIX1
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 20, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "20.2"
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
