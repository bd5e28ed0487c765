<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptx_EVN_04a
      Inherits DevExpress.XtraReports.UI.XtraReport

      'Component overrides dispose to clean up the component list.
      <System.Diagnostics.DebuggerNonUserCode()> _
      Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                  components.Dispose()
            End If
            MyBase.Dispose(disposing)
      End Sub

      'Required by the Component Designer
      Private components As System.ComponentModel.IContainer

      'NOTE: The following procedure is required by the Component Designer
      'It can be modified using the Component Designer.
      'Do not modify it using the code editor.
      <System.Diagnostics.DebuggerStepThrough()> _
      Private Sub InitializeComponent()
            Detail = New DevExpress.XtraReports.UI.DetailBand()
            XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel46 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel45 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel41 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
            TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
            BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
            PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
            XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
            txtUser = New DevExpress.XtraReports.UI.XRLabel()
            txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
            DS_IZVJESTAJIX1 = New DS_IZVJESTAJIX()
            ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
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
            GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
            XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
            XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
            GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
            CType(DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'Detail
            '
            Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {XrLabel36, XrLabel35, XrLabel33, XrLabel32, XrLabel12, XrLabel11, XrLabel10, XrLabel9, XrLabel8, XrLabel7, XrLabel64, XrLabel60, XrLabel59, XrLabel58, XrLabel57, XrLabel46, XrLabel45, XrLabel41, XrLabel40, XrLabel39, XrLabel30, XrLabel29, XrLabel28, XrLabel27, XrLabel25, XrLabel15, XrLabel72, XrLabel71, XrLabel69, XrLabel68, XrLabel6, XrLabel5, XrLabel4, XrLabel3, XrLabel2, XrLabel1})
            Detail.HeightF = 824.2362!
            Detail.Name = "Detail"
            Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
            Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'XrLabel36
            '
            XrLabel36.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
            XrLabel36.CanGrow = False
            XrLabel36.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel36.LocationFloat = New DevExpress.Utils.PointFloat(578.9892!, 651.278!)
            XrLabel36.Multiline = True
            XrLabel36.Name = "XrLabel36"
            XrLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel36.SizeF = New System.Drawing.SizeF(167.7528!, 143.8754!)
            XrLabel36.StylePriority.UseBorders = False
            XrLabel36.StylePriority.UseFont = False
            XrLabel36.StylePriority.UseTextAlignment = False
            XrLabel36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel36.WordWrap = False
            '
            'XrLabel35
            '
            XrLabel35.Borders = DevExpress.XtraPrinting.BorderSide.All
            XrLabel35.CanGrow = False
            XrLabel35.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel35.LocationFloat = New DevExpress.Utils.PointFloat(0.02772013!, 651.278!)
            XrLabel35.Multiline = True
            XrLabel35.Name = "XrLabel35"
            XrLabel35.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel35.SizeF = New System.Drawing.SizeF(578.9615!, 143.8752!)
            XrLabel35.StylePriority.UseBorders = False
            XrLabel35.StylePriority.UseFont = False
            XrLabel35.StylePriority.UseTextAlignment = False
            XrLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel33
            '
            XrLabel33.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel33.CanGrow = False
            XrLabel33.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel33.LocationFloat = New DevExpress.Utils.PointFloat(569.2473!, 534.6108!)
            XrLabel33.Multiline = True
            XrLabel33.Name = "XrLabel33"
            XrLabel33.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel33.SizeF = New System.Drawing.SizeF(167.7528!, 47.95856!)
            XrLabel33.StylePriority.UseBorders = False
            XrLabel33.StylePriority.UseFont = False
            XrLabel33.StylePriority.UseTextAlignment = False
            XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel33.Visible = False
            XrLabel33.WordWrap = False
            '
            'XrLabel32
            '
            XrLabel32.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel32.CanGrow = False
            XrLabel32.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 534.6108!)
            XrLabel32.Multiline = True
            XrLabel32.Name = "XrLabel32"
            XrLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel32.SizeF = New System.Drawing.SizeF(578.9614!, 47.95862!)
            XrLabel32.StylePriority.UseBorders = False
            XrLabel32.StylePriority.UseFont = False
            XrLabel32.StylePriority.UseTextAlignment = False
            XrLabel32.Text = "Pomoćnik direktora za pravne i finansijske poslove i energetsku efikasnost:"
            XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel32.Visible = False
            '
            'XrLabel12
            '
            XrLabel12.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
            XrLabel12.CanGrow = False
            XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_UKUPNO", "{0:n2}")})
            XrLabel12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(485.4547!, 460.4167!)
            XrLabel12.Multiline = True
            XrLabel12.Name = "XrLabel12"
            XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel12.SizeF = New System.Drawing.SizeF(93.66739!, 55.20834!)
            XrLabel12.StylePriority.UseBorders = False
            XrLabel12.StylePriority.UseFont = False
            XrLabel12.StylePriority.UseTextAlignment = False
            XrLabel12.Text = "XrLabel12"
            XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel12.WordWrap = False
            '
            'XrLabel11
            '
            XrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.All
            XrLabel11.CanGrow = False
            XrLabel11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 460.4167!)
            XrLabel11.Multiline = True
            XrLabel11.Name = "XrLabel11"
            XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel11.SizeF = New System.Drawing.SizeF(485.4548!, 55.20834!)
            XrLabel11.StylePriority.UseBorders = False
            XrLabel11.StylePriority.UseFont = False
            XrLabel11.StylePriority.UseTextAlignment = False
            XrLabel11.Text = "Ukupan broj bodova (Stručni + dodatni kriteriji)"
            XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel10
            '
            XrLabel10.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel10.CanGrow = False
            XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_KOM_UKUPNO", "{0:n2}")})
            XrLabel10.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(485.4547!, 405.2083!)
            XrLabel10.Multiline = True
            XrLabel10.Name = "XrLabel10"
            XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel10.SizeF = New System.Drawing.SizeF(93.66739!, 55.20834!)
            XrLabel10.StylePriority.UseBorders = False
            XrLabel10.StylePriority.UseFont = False
            XrLabel10.StylePriority.UseTextAlignment = False
            XrLabel10.Text = "XrLabel10"
            XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel10.WordWrap = False
            '
            'XrLabel9
            '
            XrLabel9.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel9.CanGrow = False
            XrLabel9.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 405.2083!)
            XrLabel9.Multiline = True
            XrLabel9.Name = "XrLabel9"
            XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel9.SizeF = New System.Drawing.SizeF(485.4548!, 55.20834!)
            XrLabel9.StylePriority.UseBorders = False
            XrLabel9.StylePriority.UseFont = False
            XrLabel9.StylePriority.UseTextAlignment = False
            XrLabel9.Text = "Ukupan broj bodova stručne komisije"
            XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel8
            '
            XrLabel8.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel8.CanGrow = False
            XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_UKUPNO", "{0:n2}")})
            XrLabel8.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(485.4548!, 350.0!)
            XrLabel8.Multiline = True
            XrLabel8.Name = "XrLabel8"
            XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel8.SizeF = New System.Drawing.SizeF(93.66739!, 55.20834!)
            XrLabel8.StylePriority.UseBorders = False
            XrLabel8.StylePriority.UseFont = False
            XrLabel8.StylePriority.UseTextAlignment = False
            XrLabel8.Text = "XrLabel8"
            XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel8.WordWrap = False
            '
            'XrLabel7
            '
            XrLabel7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel7.CanGrow = False
            XrLabel7.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 350.0!)
            XrLabel7.Multiline = True
            XrLabel7.Name = "XrLabel7"
            XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel7.SizeF = New System.Drawing.SizeF(485.4548!, 55.20834!)
            XrLabel7.StylePriority.UseBorders = False
            XrLabel7.StylePriority.UseFont = False
            XrLabel7.StylePriority.UseTextAlignment = False
            XrLabel7.Text = "Ukupan broj bodova direktora po dodatnim kriterijima"
            XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel64
            '
            XrLabel64.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel64.CanGrow = False
            XrLabel64.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_03UKUPNO", "{0:n2}")})
            XrLabel64.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(485.4548!, 250.0!)
            XrLabel64.Multiline = True
            XrLabel64.Name = "XrLabel64"
            XrLabel64.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel64.SizeF = New System.Drawing.SizeF(93.66739!, 100.0!)
            XrLabel64.StylePriority.UseBorders = False
            XrLabel64.StylePriority.UseFont = False
            XrLabel64.StylePriority.UseTextAlignment = False
            XrLabel64.Text = "XrLabel64"
            XrLabel64.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel64.WordWrap = False
            '
            'XrLabel60
            '
            XrLabel60.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel60.CanGrow = False
            XrLabel60.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_03KOEF", "{0:n2}")})
            XrLabel60.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(399.6786!, 250.0!)
            XrLabel60.Multiline = True
            XrLabel60.Name = "XrLabel60"
            XrLabel60.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel60.SizeF = New System.Drawing.SizeF(85.77612!, 100.0!)
            XrLabel60.StylePriority.UseBorders = False
            XrLabel60.StylePriority.UseFont = False
            XrLabel60.StylePriority.UseTextAlignment = False
            XrLabel60.Text = "XrLabel60"
            XrLabel60.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel60.WordWrap = False
            '
            'XrLabel59
            '
            XrLabel59.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel59.CanGrow = False
            XrLabel59.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_03MAX", "{0:n2}")})
            XrLabel59.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(331.8734!, 250.0!)
            XrLabel59.Multiline = True
            XrLabel59.Name = "XrLabel59"
            XrLabel59.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel59.SizeF = New System.Drawing.SizeF(67.83276!, 100.0!)
            XrLabel59.StylePriority.UseBorders = False
            XrLabel59.StylePriority.UseFont = False
            XrLabel59.StylePriority.UseTextAlignment = False
            XrLabel59.Text = "XrLabel59"
            XrLabel59.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel59.WordWrap = False
            '
            'XrLabel58
            '
            XrLabel58.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel58.CanGrow = False
            XrLabel58.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(33.84949!, 250.0!)
            XrLabel58.Multiline = True
            XrLabel58.Name = "XrLabel58"
            XrLabel58.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel58.SizeF = New System.Drawing.SizeF(298.04!, 100.0!)
            XrLabel58.StylePriority.UseBorders = False
            XrLabel58.StylePriority.UseFont = False
            XrLabel58.StylePriority.UseTextAlignment = False
            XrLabel58.Text = "Dosadašnja iskustvo Fonda sa aplikantom"
            XrLabel58.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel57
            '
            XrLabel57.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel57.CanGrow = False
            XrLabel57.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel57.LocationFloat = New DevExpress.Utils.PointFloat(0.01602173!, 250.0!)
            XrLabel57.Multiline = True
            XrLabel57.Name = "XrLabel57"
            XrLabel57.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel57.SizeF = New System.Drawing.SizeF(33.83344!, 100.0!)
            XrLabel57.StylePriority.UseBorders = False
            XrLabel57.StylePriority.UseFont = False
            XrLabel57.StylePriority.UseTextAlignment = False
            XrLabel57.Text = "3."
            XrLabel57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel57.WordWrap = False
            '
            'XrLabel46
            '
            XrLabel46.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel46.CanGrow = False
            XrLabel46.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_02UKUPNO", "{0:n2}")})
            XrLabel46.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel46.LocationFloat = New DevExpress.Utils.PointFloat(485.4593!, 150.0!)
            XrLabel46.Multiline = True
            XrLabel46.Name = "XrLabel46"
            XrLabel46.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel46.SizeF = New System.Drawing.SizeF(93.66733!, 100.0!)
            XrLabel46.StylePriority.UseBorders = False
            XrLabel46.StylePriority.UseFont = False
            XrLabel46.StylePriority.UseTextAlignment = False
            XrLabel46.Text = "XrLabel46"
            XrLabel46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel46.WordWrap = False
            '
            'XrLabel45
            '
            XrLabel45.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel45.CanGrow = False
            XrLabel45.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_02KOEF", "{0:n2}")})
            XrLabel45.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel45.LocationFloat = New DevExpress.Utils.PointFloat(399.6786!, 150.0!)
            XrLabel45.Multiline = True
            XrLabel45.Name = "XrLabel45"
            XrLabel45.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel45.SizeF = New System.Drawing.SizeF(85.77612!, 100.0!)
            XrLabel45.StylePriority.UseBorders = False
            XrLabel45.StylePriority.UseFont = False
            XrLabel45.StylePriority.UseTextAlignment = False
            XrLabel45.Text = "XrLabel45"
            XrLabel45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel45.WordWrap = False
            '
            'XrLabel41
            '
            XrLabel41.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel41.CanGrow = False
            XrLabel41.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_02MAX", "{0:n2}")})
            XrLabel41.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel41.LocationFloat = New DevExpress.Utils.PointFloat(331.8895!, 150.0!)
            XrLabel41.Multiline = True
            XrLabel41.Name = "XrLabel41"
            XrLabel41.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel41.SizeF = New System.Drawing.SizeF(67.83276!, 100.0!)
            XrLabel41.StylePriority.UseBorders = False
            XrLabel41.StylePriority.UseFont = False
            XrLabel41.StylePriority.UseTextAlignment = False
            XrLabel41.Text = "XrLabel41"
            XrLabel41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel41.WordWrap = False
            '
            'XrLabel40
            '
            XrLabel40.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel40.CanGrow = False
            XrLabel40.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel40.LocationFloat = New DevExpress.Utils.PointFloat(33.84946!, 150.0!)
            XrLabel40.Multiline = True
            XrLabel40.Name = "XrLabel40"
            XrLabel40.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel40.SizeF = New System.Drawing.SizeF(298.04!, 100.0!)
            XrLabel40.StylePriority.UseBorders = False
            XrLabel40.StylePriority.UseFont = False
            XrLabel40.StylePriority.UseTextAlignment = False
            XrLabel40.Text = "Disperzna raspodjela sredstava po kantonima "
            XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel39
            '
            XrLabel39.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel39.CanGrow = False
            XrLabel39.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel39.LocationFloat = New DevExpress.Utils.PointFloat(0.01602173!, 150.0!)
            XrLabel39.Multiline = True
            XrLabel39.Name = "XrLabel39"
            XrLabel39.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel39.SizeF = New System.Drawing.SizeF(33.83344!, 100.0!)
            XrLabel39.StylePriority.UseBorders = False
            XrLabel39.StylePriority.UseFont = False
            XrLabel39.StylePriority.UseTextAlignment = False
            XrLabel39.Text = "2."
            XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel39.WordWrap = False
            '
            'XrLabel30
            '
            XrLabel30.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel30.CanGrow = False
            XrLabel30.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_01UKUPNO", "{0:n2}")})
            XrLabel30.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(485.4548!, 50.0!)
            XrLabel30.Multiline = True
            XrLabel30.Name = "XrLabel30"
            XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel30.SizeF = New System.Drawing.SizeF(93.66739!, 100.0!)
            XrLabel30.StylePriority.UseBorders = False
            XrLabel30.StylePriority.UseFont = False
            XrLabel30.StylePriority.UseTextAlignment = False
            XrLabel30.Text = "XrLabel30"
            XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel30.WordWrap = False
            '
            'XrLabel29
            '
            XrLabel29.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel29.CanGrow = False
            XrLabel29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_01KOEF", "{0:n2}")})
            XrLabel29.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(399.6947!, 50.0!)
            XrLabel29.Multiline = True
            XrLabel29.Name = "XrLabel29"
            XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel29.SizeF = New System.Drawing.SizeF(85.76004!, 100.0!)
            XrLabel29.StylePriority.UseBorders = False
            XrLabel29.StylePriority.UseFont = False
            XrLabel29.StylePriority.UseTextAlignment = False
            XrLabel29.Text = "XrLabel29"
            XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel29.WordWrap = False
            '
            'XrLabel28
            '
            XrLabel28.BackColor = System.Drawing.Color.Silver
            XrLabel28.BorderColor = System.Drawing.Color.Black
            XrLabel28.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel28.CanGrow = False
            XrLabel28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(485.4548!, 0.0!)
            XrLabel28.Multiline = True
            XrLabel28.Name = "XrLabel28"
            XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel28.SizeF = New System.Drawing.SizeF(93.66736!, 50.0!)
            XrLabel28.StylePriority.UseBackColor = False
            XrLabel28.StylePriority.UseBorderColor = False
            XrLabel28.StylePriority.UseBorders = False
            XrLabel28.StylePriority.UseFont = False
            XrLabel28.StylePriority.UseTextAlignment = False
            XrLabel28.Text = "Ukupno" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(c)=(a)x(c)"
            XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel28.WordWrap = False
            '
            'XrLabel27
            '
            XrLabel27.BackColor = System.Drawing.Color.Silver
            XrLabel27.BorderColor = System.Drawing.Color.Black
            XrLabel27.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel27.CanGrow = False
            XrLabel27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(399.7073!, 0.0!)
            XrLabel27.Multiline = True
            XrLabel27.Name = "XrLabel27"
            XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel27.SizeF = New System.Drawing.SizeF(85.74747!, 50.0!)
            XrLabel27.StylePriority.UseBackColor = False
            XrLabel27.StylePriority.UseBorderColor = False
            XrLabel27.StylePriority.UseBorders = False
            XrLabel27.StylePriority.UseFont = False
            XrLabel27.StylePriority.UseTextAlignment = False
            XrLabel27.Text = "koeficijent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(b)"
            XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel27.WordWrap = False
            '
            'XrLabel25
            '
            XrLabel25.BackColor = System.Drawing.Color.Silver
            XrLabel25.BorderColor = System.Drawing.Color.Black
            XrLabel25.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel25.CanGrow = False
            XrLabel25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(331.8745!, 0.0!)
            XrLabel25.Multiline = True
            XrLabel25.Name = "XrLabel25"
            XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel25.SizeF = New System.Drawing.SizeF(67.83282!, 50.0!)
            XrLabel25.StylePriority.UseBackColor = False
            XrLabel25.StylePriority.UseBorderColor = False
            XrLabel25.StylePriority.UseBorders = False
            XrLabel25.StylePriority.UseFont = False
            XrLabel25.StylePriority.UseTextAlignment = False
            XrLabel25.Text = "max. br." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bodova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(a)"
            XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel25.WordWrap = False
            '
            'XrLabel15
            '
            XrLabel15.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
            XrLabel15.CanGrow = False
            XrLabel15.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_NAPOMENA")})
            XrLabel15.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(579.1266!, 50.0!)
            XrLabel15.Multiline = True
            XrLabel15.Name = "XrLabel15"
            XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel15.SizeF = New System.Drawing.SizeF(167.8734!, 465.625!)
            XrLabel15.StylePriority.UseBorders = False
            XrLabel15.StylePriority.UseFont = False
            XrLabel15.StylePriority.UseTextAlignment = False
            XrLabel15.Text = "XrLabel15"
            XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'XrLabel72
            '
            XrLabel72.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel72.CanGrow = False
            XrLabel72.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel72.LocationFloat = New DevExpress.Utils.PointFloat(569.2472!, 534.611!)
            XrLabel72.Multiline = True
            XrLabel72.Name = "XrLabel72"
            XrLabel72.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel72.SizeF = New System.Drawing.SizeF(167.7528!, 47.95856!)
            XrLabel72.StylePriority.UseBorders = False
            XrLabel72.StylePriority.UseFont = False
            XrLabel72.StylePriority.UseTextAlignment = False
            XrLabel72.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel72.Visible = False
            XrLabel72.WordWrap = False
            '
            'XrLabel71
            '
            XrLabel71.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel71.CanGrow = False
            XrLabel71.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel71.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 534.611!)
            XrLabel71.Multiline = True
            XrLabel71.Name = "XrLabel71"
            XrLabel71.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel71.SizeF = New System.Drawing.SizeF(579.1265!, 47.9585!)
            XrLabel71.StylePriority.UseBorders = False
            XrLabel71.StylePriority.UseFont = False
            XrLabel71.StylePriority.UseTextAlignment = False
            XrLabel71.Text = "Pomoćnik direktora za zaštitu okoliša i fondove EU:"
            XrLabel71.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel71.Visible = False
            XrLabel71.WordWrap = False
            '
            'XrLabel69
            '
            XrLabel69.BackColor = System.Drawing.Color.Silver
            XrLabel69.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel69.CanGrow = False
            XrLabel69.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(0.01602173!, 599.8196!)
            XrLabel69.Multiline = True
            XrLabel69.Name = "XrLabel69"
            XrLabel69.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel69.SizeF = New System.Drawing.SizeF(579.1057!, 51.45837!)
            XrLabel69.StylePriority.UseBackColor = False
            XrLabel69.StylePriority.UseBorders = False
            XrLabel69.StylePriority.UseFont = False
            XrLabel69.StylePriority.UseTextAlignment = False
            XrLabel69.Text = "Direktor"
            XrLabel69.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel69.WordWrap = False
            '
            'XrLabel68
            '
            XrLabel68.BackColor = System.Drawing.Color.Silver
            XrLabel68.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel68.CanGrow = False
            XrLabel68.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel68.LocationFloat = New DevExpress.Utils.PointFloat(579.1262!, 599.8196!)
            XrLabel68.Multiline = True
            XrLabel68.Name = "XrLabel68"
            XrLabel68.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel68.SizeF = New System.Drawing.SizeF(167.7483!, 51.45837!)
            XrLabel68.StylePriority.UseBackColor = False
            XrLabel68.StylePriority.UseBorders = False
            XrLabel68.StylePriority.UseFont = False
            XrLabel68.StylePriority.UseTextAlignment = False
            XrLabel68.Text = "Potpis"
            XrLabel68.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel68.WordWrap = False
            '
            'XrLabel6
            '
            XrLabel6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel6.CanGrow = False
            XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_DIR_01MAX", "{0:n2}")})
            XrLabel6.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(331.8745!, 50.0!)
            XrLabel6.Multiline = True
            XrLabel6.Name = "XrLabel6"
            XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel6.SizeF = New System.Drawing.SizeF(67.83282!, 100.0!)
            XrLabel6.StylePriority.UseBorders = False
            XrLabel6.StylePriority.UseFont = False
            XrLabel6.StylePriority.UseTextAlignment = False
            XrLabel6.Text = "XrLabel6"
            XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel6.WordWrap = False
            '
            'XrLabel5
            '
            XrLabel5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel5.CanGrow = False
            XrLabel5.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(33.83796!, 50.0!)
            XrLabel5.Multiline = True
            XrLabel5.Name = "XrLabel5"
            XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel5.SizeF = New System.Drawing.SizeF(298.04!, 100.0!)
            XrLabel5.StylePriority.UseBorders = False
            XrLabel5.StylePriority.UseFont = False
            XrLabel5.StylePriority.UseTextAlignment = False
            XrLabel5.Text = "Razvojni kriterij"
            XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'XrLabel4
            '
            XrLabel4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel4.CanGrow = False
            XrLabel4.Font = New System.Drawing.Font("Tahoma", 9.0!)
            XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
            XrLabel4.Multiline = True
            XrLabel4.Name = "XrLabel4"
            XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel4.SizeF = New System.Drawing.SizeF(33.83344!, 100.0!)
            XrLabel4.StylePriority.UseBorders = False
            XrLabel4.StylePriority.UseFont = False
            XrLabel4.StylePriority.UseTextAlignment = False
            XrLabel4.Text = "1."
            XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel4.WordWrap = False
            '
            'XrLabel3
            '
            XrLabel3.BackColor = System.Drawing.Color.Silver
            XrLabel3.BorderColor = System.Drawing.Color.Black
            XrLabel3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel3.CanGrow = False
            XrLabel3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(579.1222!, 0.0!)
            XrLabel3.Multiline = True
            XrLabel3.Name = "XrLabel3"
            XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel3.SizeF = New System.Drawing.SizeF(167.7526!, 50.0!)
            XrLabel3.StylePriority.UseBackColor = False
            XrLabel3.StylePriority.UseBorderColor = False
            XrLabel3.StylePriority.UseBorders = False
            XrLabel3.StylePriority.UseFont = False
            XrLabel3.StylePriority.UseTextAlignment = False
            XrLabel3.Text = "Napomena" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kratak opis specifičnosti)"
            XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel3.WordWrap = False
            '
            'XrLabel2
            '
            XrLabel2.BackColor = System.Drawing.Color.Silver
            XrLabel2.BorderColor = System.Drawing.Color.Black
            XrLabel2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel2.CanGrow = False
            XrLabel2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(33.83344!, 0.0!)
            XrLabel2.Multiline = True
            XrLabel2.Name = "XrLabel2"
            XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel2.SizeF = New System.Drawing.SizeF(298.0411!, 50.0!)
            XrLabel2.StylePriority.UseBackColor = False
            XrLabel2.StylePriority.UseBorderColor = False
            XrLabel2.StylePriority.UseBorders = False
            XrLabel2.StylePriority.UseFont = False
            XrLabel2.StylePriority.UseTextAlignment = False
            XrLabel2.Text = "Dodatni kriteriji"
            XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel2.WordWrap = False
            '
            'XrLabel1
            '
            XrLabel1.BackColor = System.Drawing.Color.Silver
            XrLabel1.BorderColor = System.Drawing.Color.Black
            XrLabel1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel1.CanGrow = False
            XrLabel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
            XrLabel1.Multiline = True
            XrLabel1.Name = "XrLabel1"
            XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel1.SizeF = New System.Drawing.SizeF(33.83344!, 50.0!)
            XrLabel1.StylePriority.UseBackColor = False
            XrLabel1.StylePriority.UseBorderColor = False
            XrLabel1.StylePriority.UseBorders = False
            XrLabel1.StylePriority.UseFont = False
            XrLabel1.StylePriority.UseTextAlignment = False
            XrLabel1.Text = "RBr."
            XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel1.WordWrap = False
            '
            'TopMargin
            '
            TopMargin.HeightF = 40.0!
            TopMargin.Name = "TopMargin"
            TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
            TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'BottomMargin
            '
            BottomMargin.HeightF = 40.0!
            BottomMargin.Name = "BottomMargin"
            BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
            BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'PageFooter
            '
            PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {XrPageInfo1, txtUser, txtCopyRight})
            PageFooter.HeightF = 17.29164!
            PageFooter.Name = "PageFooter"
            '
            'XrPageInfo1
            '
            XrPageInfo1.Borders = DevExpress.XtraPrinting.BorderSide.Top
            XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 8.0!)
            XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(300.6247!, 0.00006357829!)
            XrPageInfo1.Name = "XrPageInfo1"
            XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrPageInfo1.SizeF = New System.Drawing.SizeF(145.8752!, 17.29158!)
            XrPageInfo1.StylePriority.UseBorders = False
            XrPageInfo1.StylePriority.UseFont = False
            XrPageInfo1.StylePriority.UseTextAlignment = False
            XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            '
            'txtUser
            '
            txtUser.Borders = DevExpress.XtraPrinting.BorderSide.Top
            txtUser.Font = New System.Drawing.Font("Tahoma", 8.0!)
            txtUser.LocationFloat = New DevExpress.Utils.PointFloat(446.4999!, 0.00006357829!)
            txtUser.Name = "txtUser"
            txtUser.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            txtUser.SizeF = New System.Drawing.SizeF(300.5001!, 17.29157!)
            txtUser.StylePriority.UseBorders = False
            txtUser.StylePriority.UseFont = False
            txtUser.StylePriority.UseTextAlignment = False
            txtUser.Text = "txtUser"
            txtUser.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
            '
            'txtCopyRight
            '
            txtCopyRight.Borders = DevExpress.XtraPrinting.BorderSide.Top
            txtCopyRight.Font = New System.Drawing.Font("Tahoma", 8.0!)
            txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
            txtCopyRight.Name = "txtCopyRight"
            txtCopyRight.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            txtCopyRight.SizeF = New System.Drawing.SizeF(300.6247!, 17.29163!)
            txtCopyRight.StylePriority.UseBorders = False
            txtCopyRight.StylePriority.UseFont = False
            txtCopyRight.Text = "txtCopyRight"
            '
            'DS_IZVJESTAJIX1
            '
            DS_IZVJESTAJIX1.DataSetName = "DS_IZVJESTAJIX"
            DS_IZVJESTAJIX1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            '
            'ReportHeader
            '
            ReportHeader.HeightF = 0.0!
            ReportHeader.Name = "ReportHeader"
            '
            'XrLabel14
            '
            XrLabel14.BackColor = System.Drawing.Color.Silver
            XrLabel14.BorderColor = System.Drawing.Color.Black
            XrLabel14.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
            XrLabel14.CanGrow = False
            XrLabel14.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(407.2509!, 204.375!)
            XrLabel14.Multiline = True
            XrLabel14.Name = "XrLabel14"
            XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel14.SizeF = New System.Drawing.SizeF(171.8747!, 21.25003!)
            XrLabel14.StylePriority.UseBackColor = False
            XrLabel14.StylePriority.UseBorderColor = False
            XrLabel14.StylePriority.UseBorders = False
            XrLabel14.StylePriority.UseFont = False
            XrLabel14.StylePriority.UseTextAlignment = False
            XrLabel14.Text = "Program - RBr."
            XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel14.WordWrap = False
            '
            'XrLabel13
            '
            XrLabel13.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
            XrLabel13.CanGrow = False
            XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.RedniBroj")})
            XrLabel13.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(579.1262!, 204.375!)
            XrLabel13.Multiline = True
            XrLabel13.Name = "XrLabel13"
            XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel13.SizeF = New System.Drawing.SizeF(167.7491!, 21.25003!)
            XrLabel13.StylePriority.UseBorders = False
            XrLabel13.StylePriority.UseFont = False
            XrLabel13.StylePriority.UseTextAlignment = False
            XrLabel13.Text = "XrLabel13"
            XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel13.WordWrap = False
            '
            'XrLabel24
            '
            XrLabel24.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
            XrLabel24.CanGrow = False
            XrLabel24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.Lokacija")})
            XrLabel24.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(217.1671!, 183.125!)
            XrLabel24.Multiline = True
            XrLabel24.Name = "XrLabel24"
            XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel24.SizeF = New System.Drawing.SizeF(529.7081!, 21.25!)
            XrLabel24.StylePriority.UseBorders = False
            XrLabel24.StylePriority.UseFont = False
            XrLabel24.StylePriority.UseTextAlignment = False
            XrLabel24.Text = "XrLabel24"
            XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel24.WordWrap = False
            '
            'XrLabel23
            '
            XrLabel23.BackColor = System.Drawing.Color.Silver
            XrLabel23.BorderColor = System.Drawing.Color.Black
            XrLabel23.Borders = DevExpress.XtraPrinting.BorderSide.All
            XrLabel23.CanGrow = False
            XrLabel23.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(0.001049042!, 183.125!)
            XrLabel23.Multiline = True
            XrLabel23.Name = "XrLabel23"
            XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel23.SizeF = New System.Drawing.SizeF(217.1668!, 21.25!)
            XrLabel23.StylePriority.UseBackColor = False
            XrLabel23.StylePriority.UseBorderColor = False
            XrLabel23.StylePriority.UseBorders = False
            XrLabel23.StylePriority.UseFont = False
            XrLabel23.StylePriority.UseTextAlignment = False
            XrLabel23.Text = "Grad/općina/kanton"
            XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel23.WordWrap = False
            '
            'XrLabel22
            '
            XrLabel22.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel22.CanGrow = False
            XrLabel22.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.Projekat")})
            XrLabel22.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(217.1671!, 161.875!)
            XrLabel22.Multiline = True
            XrLabel22.Name = "XrLabel22"
            XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel22.SizeF = New System.Drawing.SizeF(529.7081!, 21.25!)
            XrLabel22.StylePriority.UseBorders = False
            XrLabel22.StylePriority.UseFont = False
            XrLabel22.StylePriority.UseTextAlignment = False
            XrLabel22.Text = "XrLabel22"
            XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel22.WordWrap = False
            '
            'XrLabel21
            '
            XrLabel21.BackColor = System.Drawing.Color.Silver
            XrLabel21.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel21.CanGrow = False
            XrLabel21.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(0.001049042!, 161.875!)
            XrLabel21.Multiline = True
            XrLabel21.Name = "XrLabel21"
            XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel21.SizeF = New System.Drawing.SizeF(217.1668!, 21.25!)
            XrLabel21.StylePriority.UseBackColor = False
            XrLabel21.StylePriority.UseBorders = False
            XrLabel21.StylePriority.UseFont = False
            XrLabel21.StylePriority.UseTextAlignment = False
            XrLabel21.Text = "Naziv projekta"
            XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel21.WordWrap = False
            '
            'XrLabel20
            '
            XrLabel20.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel20.CanGrow = False
            XrLabel20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.Partner")})
            XrLabel20.Font = New System.Drawing.Font("Tahoma", 10.0!)
            XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(217.1671!, 140.625!)
            XrLabel20.Multiline = True
            XrLabel20.Name = "XrLabel20"
            XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel20.SizeF = New System.Drawing.SizeF(529.7081!, 21.25!)
            XrLabel20.StylePriority.UseBorders = False
            XrLabel20.StylePriority.UseFont = False
            XrLabel20.StylePriority.UseTextAlignment = False
            XrLabel20.Text = "XrLabel20"
            XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel20.WordWrap = False
            '
            'XrLabel17
            '
            XrLabel17.BackColor = System.Drawing.Color.Silver
            XrLabel17.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel17.CanGrow = False
            XrLabel17.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(0.001049042!, 140.625!)
            XrLabel17.Multiline = True
            XrLabel17.Name = "XrLabel17"
            XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel17.SizeF = New System.Drawing.SizeF(217.1668!, 21.25!)
            XrLabel17.StylePriority.UseBackColor = False
            XrLabel17.StylePriority.UseBorders = False
            XrLabel17.StylePriority.UseFont = False
            XrLabel17.StylePriority.UseTextAlignment = False
            XrLabel17.Text = "Klijent/krajnji korisnik"
            XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            XrLabel17.WordWrap = False
            '
            'lblProtokol
            '
            lblProtokol.Borders = DevExpress.XtraPrinting.BorderSide.All
            lblProtokol.CanGrow = False
            lblProtokol.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.BrojProtokola")})
            lblProtokol.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            lblProtokol.LocationFloat = New DevExpress.Utils.PointFloat(579.1267!, 89.5833!)
            lblProtokol.Multiline = True
            lblProtokol.Name = "lblProtokol"
            lblProtokol.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            lblProtokol.SizeF = New System.Drawing.SizeF(167.7488!, 45.37502!)
            lblProtokol.StylePriority.UseBorders = False
            lblProtokol.StylePriority.UseFont = False
            lblProtokol.StylePriority.UseTextAlignment = False
            lblProtokol.Text = "lblProtokol"
            lblProtokol.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            lblProtokol.WordWrap = False
            '
            'lblID
            '
            lblID.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            lblID.CanGrow = False
            lblID.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.EvID")})
            lblID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            lblID.LocationFloat = New DevExpress.Utils.PointFloat(579.1267!, 41.33336!)
            lblID.Multiline = True
            lblID.Name = "lblID"
            lblID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            lblID.SizeF = New System.Drawing.SizeF(167.7489!, 48.24996!)
            lblID.StylePriority.UseBorders = False
            lblID.StylePriority.UseFont = False
            lblID.StylePriority.UseTextAlignment = False
            lblID.Text = "lblID"
            lblID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            lblID.WordWrap = False
            '
            'XrLabel19
            '
            XrLabel19.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
            XrLabel19.CanGrow = False
            XrLabel19.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(579.1267!, 0.0!)
            XrLabel19.Multiline = True
            XrLabel19.Name = "XrLabel19"
            XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel19.SizeF = New System.Drawing.SizeF(167.749!, 41.33339!)
            XrLabel19.StylePriority.UseBorders = False
            XrLabel19.StylePriority.UseFont = False
            XrLabel19.StylePriority.UseTextAlignment = False
            XrLabel19.Text = "Obrazac" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E04-04a"
            XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel19.WordWrap = False
            '
            'XrLabel18
            '
            XrLabel18.Borders = DevExpress.XtraPrinting.BorderSide.None
            XrLabel18.CanGrow = False
            XrLabel18.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(0.001049042!, 99.16662!)
            XrLabel18.Name = "XrLabel18"
            XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel18.SizeF = New System.Drawing.SizeF(579.1249!, 25.37502!)
            XrLabel18.StylePriority.UseBorders = False
            XrLabel18.StylePriority.UseFont = False
            XrLabel18.StylePriority.UseTextAlignment = False
            XrLabel18.Text = "EVALUATORSKI LIST - OCJENA DIREKTORA PO PRIJAVI"
            XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel18.WordWrap = False
            '
            'lblRef
            '
            lblRef.Borders = DevExpress.XtraPrinting.BorderSide.None
            lblRef.CanGrow = False
            lblRef.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.ProjectShortName")})
            lblRef.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            lblRef.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 73.7916!)
            lblRef.Name = "lblRef"
            lblRef.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            lblRef.SizeF = New System.Drawing.SizeF(579.1249!, 25.37501!)
            lblRef.StylePriority.UseBorders = False
            lblRef.StylePriority.UseFont = False
            lblRef.StylePriority.UseTextAlignment = False
            lblRef.Text = "lblRef"
            lblRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            lblRef.WordWrap = False
            '
            'XrLabel16
            '
            XrLabel16.Borders = DevExpress.XtraPrinting.BorderSide.None
            XrLabel16.CanGrow = False
            XrLabel16.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(0.001049042!, 25.37498!)
            XrLabel16.Multiline = True
            XrLabel16.Name = "XrLabel16"
            XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel16.SizeF = New System.Drawing.SizeF(579.1248!, 48.41661!)
            XrLabel16.StylePriority.UseBorders = False
            XrLabel16.StylePriority.UseFont = False
            XrLabel16.StylePriority.UseTextAlignment = False
            XrLabel16.Text = "Za dodjelu sredstava za realizaciju programa, projekata i sličnih aktivnosti iz po" & _
    "dručja zaštite okoliša"
            XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            '
            'XrLabel26
            '
            XrLabel26.Borders = DevExpress.XtraPrinting.BorderSide.None
            XrLabel26.CanGrow = False
            XrLabel26.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
            XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(0.001049042!, 0.0!)
            XrLabel26.Name = "XrLabel26"
            XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
            XrLabel26.SizeF = New System.Drawing.SizeF(579.1254!, 25.37501!)
            XrLabel26.StylePriority.UseBorders = False
            XrLabel26.StylePriority.UseFont = False
            XrLabel26.StylePriority.UseTextAlignment = False
            XrLabel26.Text = "JAVNI POZIV"
            XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            XrLabel26.WordWrap = False
            '
            'GroupHeader1
            '
            GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {XrLabel53, XrLabel52, XrLabel16, XrLabel26, lblRef, XrLabel18, XrLabel19, lblID, lblProtokol, XrLabel17, XrLabel20, XrLabel21, XrLabel22, XrLabel23, XrLabel24, XrLabel13, XrLabel14})
            GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("EvID", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
            GroupHeader1.HeightF = 236.4583!
            GroupHeader1.Name = "GroupHeader1"
            '
            'XrLabel53
            '
            XrLabel53.Borders = DevExpress.XtraPrinting.BorderSide.None
            XrLabel53.CanGrow = False
            XrLabel53.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold)
            XrLabel53.LocationFloat = New DevExpress.Utils.PointFloat(579.1222!, 89.58334!)
            XrLabel53.Name = "XrLabel53"
            XrLabel53.Padding = New DevExpress.XtraPrinting.PaddingInfo(4, 2, 0, 0, 100.0!)
            XrLabel53.SizeF = New System.Drawing.SizeF(73.91663!, 20.16668!)
            XrLabel53.StylePriority.UseBorders = False
            XrLabel53.StylePriority.UseFont = False
            XrLabel53.StylePriority.UsePadding = False
            XrLabel53.StylePriority.UseTextAlignment = False
            XrLabel53.Text = "PROTOKOL"
            XrLabel53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel53.WordWrap = False
            '
            'XrLabel52
            '
            XrLabel52.Borders = DevExpress.XtraPrinting.BorderSide.None
            XrLabel52.CanGrow = False
            XrLabel52.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold)
            XrLabel52.LocationFloat = New DevExpress.Utils.PointFloat(579.1267!, 41.33339!)
            XrLabel52.Name = "XrLabel52"
            XrLabel52.Padding = New DevExpress.XtraPrinting.PaddingInfo(4, 2, 0, 0, 100.0!)
            XrLabel52.SizeF = New System.Drawing.SizeF(33.29156!, 20.16668!)
            XrLabel52.StylePriority.UseBorders = False
            XrLabel52.StylePriority.UseFont = False
            XrLabel52.StylePriority.UsePadding = False
            XrLabel52.StylePriority.UseTextAlignment = False
            XrLabel52.Text = "ID"
            XrLabel52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            XrLabel52.WordWrap = False
            '
            'GroupFooter1
            '
            GroupFooter1.HeightF = 0.0!
            GroupFooter1.Name = "GroupFooter1"
            GroupFooter1.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBand
            '
            'rptx_EVN_04a
            '
            Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Detail, TopMargin, BottomMargin, PageFooter, ReportHeader, GroupHeader1, GroupFooter1})
            DataMember = "DTX_EvaluacijaNova"
            DataSource = DS_IZVJESTAJIX1
            Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
            PageHeight = 1169
            PageWidth = 827
            PaperKind = System.Drawing.Printing.PaperKind.A4
            ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
            Version = "13.1"
            CType(DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

      End Sub
      Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
      Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
      Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
      Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
      Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
      Friend WithEvents DS_IZVJESTAJIX1 As CalnoVex.DS_IZVJESTAJIX
      Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
      Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents lblProtokol As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents lblID As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents lblRef As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel72 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel71 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
      Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
      Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel46 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel45 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel41 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel40 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel39 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel36 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel35 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel33 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
      Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
End Class
