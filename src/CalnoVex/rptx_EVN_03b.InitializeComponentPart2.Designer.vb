Partial Class rptx_EVN_03b
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'XrLabel272
        '
        Me.XrLabel272.SizeF = New System.Drawing.SizeF(71.97339!, 33.05222!)
        Me.XrLabel272.StylePriority.UseBorders = False
        Me.XrLabel272.StylePriority.UseFont = False
        Me.XrLabel272.StylePriority.UseTextAlignment = False
        Me.XrLabel272.Text = "XrLabel272"
        Me.XrLabel272.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel272.WordWrap = False
        '
        'XrLabel253
        '
        Me.XrLabel253.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel253.CanGrow = False
        Me.XrLabel253.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_01PROS", "{0:n2}")})
        Me.XrLabel253.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel253.LocationFloat = New DevExpress.Utils.PointFloat(708.8233!, 50.00019!)
        Me.XrLabel253.Multiline = True
        Me.XrLabel253.Name = "XrLabel253"
        Me.XrLabel253.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel253.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        Me.XrLabel253.StylePriority.UseBorders = False
        Me.XrLabel253.StylePriority.UseFont = False
        Me.XrLabel253.StylePriority.UseTextAlignment = False
        Me.XrLabel253.Text = "XrLabel253"
        Me.XrLabel253.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel253.WordWrap = False
        '
        'XrLabel254
        '
        Me.XrLabel254.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel254.CanGrow = False
        Me.XrLabel254.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_05A", "{0:n2}")})
        Me.XrLabel254.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel254.LocationFloat = New DevExpress.Utils.PointFloat(672.8704!, 673.4036!)
        Me.XrLabel254.Multiline = True
        Me.XrLabel254.Name = "XrLabel254"
        Me.XrLabel254.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel254.SizeF = New System.Drawing.SizeF(71.95245!, 24.02783!)
        Me.XrLabel254.StylePriority.UseBorders = False
        Me.XrLabel254.StylePriority.UseFont = False
        Me.XrLabel254.StylePriority.UseTextAlignment = False
        Me.XrLabel254.Text = "XrLabel254"
        Me.XrLabel254.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel254.WordWrap = False
        '
        'XrLabel255
        '
        Me.XrLabel255.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel255.CanGrow = False
        Me.XrLabel255.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_01C", "{0:n2}")})
        Me.XrLabel255.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel255.LocationFloat = New DevExpress.Utils.PointFloat(672.8497!, 157.1527!)
        Me.XrLabel255.Multiline = True
        Me.XrLabel255.Name = "XrLabel255"
        Me.XrLabel255.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel255.SizeF = New System.Drawing.SizeF(71.81195!, 34.44449!)
        Me.XrLabel255.StylePriority.UseBorders = False
        Me.XrLabel255.StylePriority.UseFont = False
        Me.XrLabel255.StylePriority.UseTextAlignment = False
        Me.XrLabel255.Text = "XrLabel255"
        Me.XrLabel255.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel255.WordWrap = False
        '
        'XrLabel250
        '
        Me.XrLabel250.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel250.CanGrow = False
        Me.XrLabel250.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_05B", "{0:n2}")})
        Me.XrLabel250.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel250.LocationFloat = New DevExpress.Utils.PointFloat(672.8704!, 697.4315!)
        Me.XrLabel250.Multiline = True
        Me.XrLabel250.Name = "XrLabel250"
        Me.XrLabel250.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel250.SizeF = New System.Drawing.SizeF(71.95245!, 24.02789!)
        Me.XrLabel250.StylePriority.UseBorders = False
        Me.XrLabel250.StylePriority.UseFont = False
        Me.XrLabel250.StylePriority.UseTextAlignment = False
        Me.XrLabel250.Text = "XrLabel250"
        Me.XrLabel250.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel250.WordWrap = False
        '
        'XrLabel251
        '
        Me.XrLabel251.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel251.CanGrow = False
        Me.XrLabel251.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_01A", "{0:n2}")})
        Me.XrLabel251.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel251.LocationFloat = New DevExpress.Utils.PointFloat(672.8543!, 83.75021!)
        Me.XrLabel251.Multiline = True
        Me.XrLabel251.Name = "XrLabel251"
        Me.XrLabel251.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel251.SizeF = New System.Drawing.SizeF(71.96893!, 20.20836!)
        Me.XrLabel251.StylePriority.UseBorders = False
        Me.XrLabel251.StylePriority.UseFont = False
        Me.XrLabel251.StylePriority.UseTextAlignment = False
        Me.XrLabel251.Text = "XrLabel251"
        Me.XrLabel251.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel251.WordWrap = False
        '
        'XrLabel252
        '
        Me.XrLabel252.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel252.CanGrow = False
        Me.XrLabel252.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_02A", "{0:n2}")})
        Me.XrLabel252.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel252.LocationFloat = New DevExpress.Utils.PointFloat(672.8543!, 262.2224!)
        Me.XrLabel252.Multiline = True
        Me.XrLabel252.Name = "XrLabel252"
        Me.XrLabel252.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel252.SizeF = New System.Drawing.SizeF(71.96887!, 35.13898!)
        Me.XrLabel252.StylePriority.UseBorders = False
        Me.XrLabel252.StylePriority.UseFont = False
        Me.XrLabel252.StylePriority.UseTextAlignment = False
        Me.XrLabel252.Text = "XrLabel252"
        Me.XrLabel252.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel252.WordWrap = False
        '
        'XrLabel256
        '
        Me.XrLabel256.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel256.CanGrow = False
        Me.XrLabel256.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_02B", "{0:n2}")})
        Me.XrLabel256.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel256.LocationFloat = New DevExpress.Utils.PointFloat(672.8543!, 297.3615!)
        Me.XrLabel256.Multiline = True
        Me.XrLabel256.Name = "XrLabel256"
        Me.XrLabel256.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel256.SizeF = New System.Drawing.SizeF(71.96887!, 33.05225!)
        Me.XrLabel256.StylePriority.UseBorders = False
        Me.XrLabel256.StylePriority.UseFont = False
        Me.XrLabel256.StylePriority.UseTextAlignment = False
        Me.XrLabel256.Text = "XrLabel256"
        Me.XrLabel256.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel256.WordWrap = False
        '
        'XrLabel260
        '
        Me.XrLabel260.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel260.CanGrow = False
        Me.XrLabel260.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03A", "{0:n2}")})
        Me.XrLabel260.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel260.LocationFloat = New DevExpress.Utils.PointFloat(673.0065!, 364.1637!)
        Me.XrLabel260.Multiline = True
        Me.XrLabel260.Name = "XrLabel260"
        Me.XrLabel260.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel260.SizeF = New System.Drawing.SizeF(71.81689!, 27.49997!)
        Me.XrLabel260.StylePriority.UseBorders = False
        Me.XrLabel260.StylePriority.UseFont = False
        Me.XrLabel260.StylePriority.UseTextAlignment = False
        Me.XrLabel260.Text = "XrLabel260"
        Me.XrLabel260.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel260.WordWrap = False
        '
        'XrLabel261
        '
        Me.XrLabel261.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel261.CanGrow = False
        Me.XrLabel261.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_02PROS", "{0:n2}")})
        Me.XrLabel261.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel261.LocationFloat = New DevExpress.Utils.PointFloat(708.8153!, 225.0004!)
        Me.XrLabel261.Multiline = True
        Me.XrLabel261.Name = "XrLabel261"
        Me.XrLabel261.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel261.SizeF = New System.Drawing.SizeF(36.00806!, 37.22217!)
        Me.XrLabel261.StylePriority.UseBorders = False
        Me.XrLabel261.StylePriority.UseFont = False
        Me.XrLabel261.StylePriority.UseTextAlignment = False
        Me.XrLabel261.Text = "XrLabel261"
        Me.XrLabel261.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel261.WordWrap = False
        '
        'XrLabel262
        '
        Me.XrLabel262.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel262.CanGrow = False
        Me.XrLabel262.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_04A", "{0:n2}")})
        Me.XrLabel262.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel262.LocationFloat = New DevExpress.Utils.PointFloat(672.8544!, 564.5179!)
        Me.XrLabel262.Multiline = True
        Me.XrLabel262.Name = "XrLabel262"
        Me.XrLabel262.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel262.SizeF = New System.Drawing.SizeF(71.96863!, 35.13892!)
        Me.XrLabel262.StylePriority.UseBorders = False
        Me.XrLabel262.StylePriority.UseFont = False
        Me.XrLabel262.StylePriority.UseTextAlignment = False
        Me.XrLabel262.Text = "XrLabel262"
        Me.XrLabel262.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel262.WordWrap = False
        '
        'XrLabel257
        '
        Me.XrLabel257.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel257.CanGrow = False
        Me.XrLabel257.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_01B", "{0:n2}")})
        Me.XrLabel257.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel257.LocationFloat = New DevExpress.Utils.PointFloat(672.9949!, 103.9585!)
        Me.XrLabel257.Multiline = True
        Me.XrLabel257.Name = "XrLabel257"
        Me.XrLabel257.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel257.SizeF = New System.Drawing.SizeF(71.82831!, 53.1944!)
        Me.XrLabel257.StylePriority.UseBorders = False
        Me.XrLabel257.StylePriority.UseFont = False
        Me.XrLabel257.StylePriority.UseTextAlignment = False
        Me.XrLabel257.Text = "XrLabel257"
        Me.XrLabel257.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel257.WordWrap = False
        '
        'XrLabel258
        '
        Me.XrLabel258.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel258.CanGrow = False
        Me.XrLabel258.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03PROS", "{0:n2}")})
        Me.XrLabel258.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel258.LocationFloat = New DevExpress.Utils.PointFloat(708.8233!, 330.4137!)
        Me.XrLabel258.Multiline = True
        Me.XrLabel258.Name = "XrLabel258"
        Me.XrLabel258.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel258.SizeF = New System.Drawing.SizeF(35.99988!, 33.74988!)
        Me.XrLabel258.StylePriority.UseBorders = False
        Me.XrLabel258.StylePriority.UseFont = False
        Me.XrLabel258.StylePriority.UseTextAlignment = False
        Me.XrLabel258.Text = "XrLabel258"
        Me.XrLabel258.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel258.WordWrap = False
        '
        'XrLabel259
        '
        Me.XrLabel259.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel259.CanGrow = False
        Me.XrLabel259.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_01D", "{0:n2}")})
        Me.XrLabel259.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel259.LocationFloat = New DevExpress.Utils.PointFloat(672.8543!, 191.5974!)
        Me.XrLabel259.Multiline = True
        Me.XrLabel259.Name = "XrLabel259"
        Me.XrLabel259.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel259.SizeF = New System.Drawing.SizeF(71.96887!, 33.40283!)
        Me.XrLabel259.StylePriority.UseBorders = False
        Me.XrLabel259.StylePriority.UseFont = False
        Me.XrLabel259.StylePriority.UseTextAlignment = False
        Me.XrLabel259.Text = "XrLabel259"
        Me.XrLabel259.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel259.WordWrap = False
        '
        'XrLabel249
        '
        Me.XrLabel249.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel249.CanGrow = False
        Me.XrLabel249.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_BODOVI", "{0:n2}")})
        Me.XrLabel249.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel249.LocationFloat = New DevExpress.Utils.PointFloat(672.8661!, 745.4867!)
        Me.XrLabel249.Multiline = True
        Me.XrLabel249.Name = "XrLabel249"
        Me.XrLabel249.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel249.SizeF = New System.Drawing.SizeF(71.95691!, 25.41656!)
        Me.XrLabel249.StylePriority.UseBorders = False
        Me.XrLabel249.StylePriority.UseFont = False
        Me.XrLabel249.StylePriority.UseTextAlignment = False
        Me.XrLabel249.Text = "XrLabel249"
        Me.XrLabel249.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel249.WordWrap = False
        '
        'XrLabel239
        '
        Me.XrLabel239.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel239.CanGrow = False
        Me.XrLabel239.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03C", "{0:n2}")})
        Me.XrLabel239.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel239.LocationFloat = New DevExpress.Utils.PointFloat(600.8924!, 424.6637!)
        Me.XrLabel239.Multiline = True
        Me.XrLabel239.Name = "XrLabel239"
        Me.XrLabel239.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel239.SizeF = New System.Drawing.SizeF(71.98987!, 33.75003!)
        Me.XrLabel239.StylePriority.UseBorders = False
        Me.XrLabel239.StylePriority.UseFont = False
        Me.XrLabel239.StylePriority.UseTextAlignment = False
        Me.XrLabel239.Text = "XrLabel239"
        Me.XrLabel239.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel239.WordWrap = False
        '
        'XrLabel240
        '
        Me.XrLabel240.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel240.CanGrow = False
        Me.XrLabel240.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03B", "{0:n2}")})
        Me.XrLabel240.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel240.LocationFloat = New DevExpress.Utils.PointFloat(600.8924!, 391.6637!)
        Me.XrLabel240.Multiline = True
        Me.XrLabel240.Name = "XrLabel240"
        Me.XrLabel240.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel240.SizeF = New System.Drawing.SizeF(71.98987!, 33.0!)
        Me.XrLabel240.StylePriority.UseBorders = False
        Me.XrLabel240.StylePriority.UseFont = False
        Me.XrLabel240.StylePriority.UseTextAlignment = False
        Me.XrLabel240.Text = "XrLabel240"
        Me.XrLabel240.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel240.WordWrap = False
        '
        'XrLabel241
        '
        Me.XrLabel241.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel241.CanGrow = False
        Me.XrLabel241.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_05C", "{0:n2}")})
        Me.XrLabel241.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel241.LocationFloat = New DevExpress.Utils.PointFloat(600.9131!, 721.459!)
        Me.XrLabel241.Multiline = True
        Me.XrLabel241.Name = "XrLabel241"
        Me.XrLabel241.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel241.SizeF = New System.Drawing.SizeF(71.96915!, 24.02777!)
        Me.XrLabel241.StylePriority.UseBorders = False
        Me.XrLabel241.StylePriority.UseFont = False
        Me.XrLabel241.StylePriority.UseTextAlignment = False
        Me.XrLabel241.Text = "XrLabel241"
        Me.XrLabel241.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel241.WordWrap = False
        '
        'XrLabel236
        '
        Me.XrLabel236.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel236.CanGrow = False
        Me.XrLabel236.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03E", "{0:n2}")})
        Me.XrLabel236.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel236.LocationFloat = New DevExpress.Utils.PointFloat(600.8924!, 494.2436!)
        Me.XrLabel236.Multiline = True
        Me.XrLabel236.Name = "XrLabel236"
        Me.XrLabel236.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel236.SizeF = New System.Drawing.SizeF(71.98987!, 33.05222!)
        Me.XrLabel236.StylePriority.UseBorders = False
        Me.XrLabel236.StylePriority.UseFont = False
        Me.XrLabel236.StylePriority.UseTextAlignment = False
        Me.XrLabel236.Text = "XrLabel236"
        Me.XrLabel236.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel236.WordWrap = False
        '
        'XrLabel237
        '
        Me.XrLabel237.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel237.CanGrow = False
        Me.XrLabel237.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03D", "{0:n2}")})
        Me.XrLabel237.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel237.LocationFloat = New DevExpress.Utils.PointFloat(600.8924!, 458.4137!)
        Me.XrLabel237.Multiline = True
        Me.XrLabel237.Name = "XrLabel237"
        Me.XrLabel237.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel237.SizeF = New System.Drawing.SizeF(71.98987!, 35.82999!)
        Me.XrLabel237.StylePriority.UseBorders = False
        Me.XrLabel237.StylePriority.UseFont = False
        Me.XrLabel237.StylePriority.UseTextAlignment = False
        Me.XrLabel237.Text = "XrLabel237"
        Me.XrLabel237.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel237.WordWrap = False
        '
        'XrLabel238
        '
        Me.XrLabel238.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel238.CanGrow = False
        Me.XrLabel238.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_05PROS", "{0:n2}")})
        Me.XrLabel238.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel238.LocationFloat = New DevExpress.Utils.PointFloat(636.8729!, 647.9871!)
        Me.XrLabel238.Multiline = True
        Me.XrLabel238.Name = "XrLabel238"
        Me.XrLabel238.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel238.SizeF = New System.Drawing.SizeF(36.02582!, 25.41663!)
        Me.XrLabel238.StylePriority.UseBorders = False
        Me.XrLabel238.StylePriority.UseFont = False
        Me.XrLabel238.StylePriority.UseTextAlignment = False
        Me.XrLabel238.Text = "XrLabel238"
        Me.XrLabel238.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel238.WordWrap = False
        '
        'XrLabel242
        '
        Me.XrLabel242.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel242.CanGrow = False
        Me.XrLabel242.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_04B", "{0:n2}")})
        Me.XrLabel242.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel242.LocationFloat = New DevExpress.Utils.PointFloat(601.0492!, 599.6571!)
        Me.XrLabel242.Multiline = True
        Me.XrLabel242.Name = "XrLabel242"
        Me.XrLabel242.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel242.SizeF = New System.Drawing.SizeF(71.83307!, 48.33002!)
        Me.XrLabel242.StylePriority.UseBorders = False
        Me.XrLabel242.StylePriority.UseFont = False
        Me.XrLabel242.StylePriority.UseTextAlignment = False
        Me.XrLabel242.Text = "XrLabel242"
        Me.XrLabel242.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel242.WordWrap = False
        '
        'XrLabel246
        '
        Me.XrLabel246.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel246.CanGrow = False
        Me.XrLabel246.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03BODOVI", "{0:n2}")})
        Me.XrLabel246.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel246.LocationFloat = New DevExpress.Utils.PointFloat(601.0539!, 330.4137!)
        Me.XrLabel246.Multiline = True
        Me.XrLabel246.Name = "XrLabel246"
        Me.XrLabel246.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel246.SizeF = New System.Drawing.SizeF(36.00455!, 33.74994!)
        Me.XrLabel246.StylePriority.UseBorders = False
        Me.XrLabel246.StylePriority.UseFont = False
        Me.XrLabel246.StylePriority.UseTextAlignment = False
        Me.XrLabel246.Text = "XrLabel246"
        Me.XrLabel246.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel246.WordWrap = False
        '
        'XrLabel247
        '
        Me.XrLabel247.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel247.CanGrow = False
        Me.XrLabel247.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_05BODOVI", "{0:n2}")})
        Me.XrLabel247.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel247.LocationFloat = New DevExpress.Utils.PointFloat(601.0457!, 647.9871!)
        Me.XrLabel247.Multiline = True
        Me.XrLabel247.Name = "XrLabel247"
        Me.XrLabel247.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel247.SizeF = New System.Drawing.SizeF(36.009!, 25.41663!)
        Me.XrLabel247.StylePriority.UseBorders = False
        Me.XrLabel247.StylePriority.UseFont = False
        Me.XrLabel247.StylePriority.UseTextAlignment = False
        Me.XrLabel247.Text = "XrLabel247"
        Me.XrLabel247.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel247.WordWrap = False
        '
        'XrLabel248
        '
        Me.XrLabel248.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel248.CanGrow = False
        Me.XrLabel248.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_04BODOVI", "{0:n2}")})
        Me.XrLabel248.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel248.LocationFloat = New DevExpress.Utils.PointFloat(601.0539!, 527.2955!)
        Me.XrLabel248.Multiline = True
        Me.XrLabel248.Name = "XrLabel248"
        Me.XrLabel248.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel248.SizeF = New System.Drawing.SizeF(36.00101!, 37.22229!)
        Me.XrLabel248.StylePriority.UseBorders = False
        Me.XrLabel248.StylePriority.UseFont = False
        Me.XrLabel248.StylePriority.UseTextAlignment = False
        Me.XrLabel248.Text = "XrLabel248"
        Me.XrLabel248.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel248.WordWrap = False
        '
        'XrLabel243
        '
        Me.XrLabel243.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel243.CanGrow = False
        Me.XrLabel243.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_04PROS", "{0:n2}")})
        Me.XrLabel243.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel243.LocationFloat = New DevExpress.Utils.PointFloat(636.866!, 527.2955!)
        Me.XrLabel243.Multiline = True
        Me.XrLabel243.Name = "XrLabel243"
        Me.XrLabel243.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel243.SizeF = New System.Drawing.SizeF(36.03265!, 37.22229!)
        Me.XrLabel243.StylePriority.UseBorders = False
        Me.XrLabel243.StylePriority.UseFont = False
        Me.XrLabel243.StylePriority.UseTextAlignment = False
        Me.XrLabel243.Text = "XrLabel243"
        Me.XrLabel243.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel243.WordWrap = False
        '
        'XrLabel244
        '
        Me.XrLabel244.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel244.CanGrow = False
        Me.XrLabel244.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_02BODOVI", "{0:n2}")})
        Me.XrLabel244.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel244.LocationFloat = New DevExpress.Utils.PointFloat(601.0539!, 225.0002!)
        Me.XrLabel244.Multiline = True
        Me.XrLabel244.Name = "XrLabel244"
        Me.XrLabel244.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel244.SizeF = New System.Drawing.SizeF(36.00912!, 37.22217!)
        Me.XrLabel244.StylePriority.UseBorders = False
        Me.XrLabel244.StylePriority.UseFont = False
        Me.XrLabel244.StylePriority.UseTextAlignment = False
        Me.XrLabel244.Text = "XrLabel244"
        Me.XrLabel244.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel244.WordWrap = False
        '
        'XrLabel245
        '
        Me.XrLabel245.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel245.CanGrow = False
        Me.XrLabel245.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_01BODOVI", "{0:n2}")})
        Me.XrLabel245.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel245.LocationFloat = New DevExpress.Utils.PointFloat(601.0629!, 50.00019!)
        Me.XrLabel245.Multiline = True
        Me.XrLabel245.Name = "XrLabel245"
        Me.XrLabel245.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel245.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        Me.XrLabel245.StylePriority.UseBorders = False
        Me.XrLabel245.StylePriority.UseFont = False
        Me.XrLabel245.StylePriority.UseTextAlignment = False
        Me.XrLabel245.Text = "XrLabel245"
        Me.XrLabel245.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel245.WordWrap = False
        '
        'XrLabel235
        '
        Me.XrLabel235.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel235.CanGrow = False
        Me.XrLabel235.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_04A", "{0:n2}")})
        Me.XrLabel235.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel235.LocationFloat = New DevExpress.Utils.PointFloat(600.8971!, 564.5179!)
        Me.XrLabel235.Multiline = True
        Me.XrLabel235.Name = "XrLabel235"
        Me.XrLabel235.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel235.SizeF = New System.Drawing.SizeF(71.98523!, 35.13892!)
        Me.XrLabel235.StylePriority.UseBorders = False
        Me.XrLabel235.StylePriority.UseFont = False
        Me.XrLabel235.StylePriority.UseTextAlignment = False
        Me.XrLabel235.Text = "XrLabel235"
        Me.XrLabel235.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel235.WordWrap = False
        '
        'XrLabel225
        '
        Me.XrLabel225.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel225.CanGrow = False
        Me.XrLabel225.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_02PROS", "{0:n2}")})
        Me.XrLabel225.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel225.LocationFloat = New DevExpress.Utils.PointFloat(636.858!, 225.0004!)
        Me.XrLabel225.Multiline = True
        Me.XrLabel225.Name = "XrLabel225"
        Me.XrLabel225.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel225.SizeF = New System.Drawing.SizeF(36.00806!, 37.22217!)
        Me.XrLabel225.StylePriority.UseBorders = False
        Me.XrLabel225.StylePriority.UseFont = False
        Me.XrLabel225.StylePriority.UseTextAlignment = False
        Me.XrLabel225.Text = "XrLabel225"
        Me.XrLabel225.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel225.WordWrap = False
        '
        'XrLabel226
        '
        Me.XrLabel226.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel226.CanGrow = False
        Me.XrLabel226.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03A", "{0:n2}")})
        Me.XrLabel226.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel226.LocationFloat = New DevExpress.Utils.PointFloat(601.0492!, 364.1637!)
        Me.XrLabel226.Multiline = True
        Me.XrLabel226.Name = "XrLabel226"
        Me.XrLabel226.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel226.SizeF = New System.Drawing.SizeF(71.81689!, 27.49997!)
        Me.XrLabel226.StylePriority.UseBorders = False
        Me.XrLabel226.StylePriority.UseFont = False
        Me.XrLabel226.StylePriority.UseTextAlignment = False
        Me.XrLabel226.Text = "XrLabel226"
        Me.XrLabel226.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel226.WordWrap = False
        '
        'XrLabel227
        '
        Me.XrLabel227.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel227.CanGrow = False
        Me.XrLabel227.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_01D", "{0:n2}")})
        Me.XrLabel227.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel227.LocationFloat = New DevExpress.Utils.PointFloat(600.897!, 191.5974!)
        Me.XrLabel227.Multiline = True
        Me.XrLabel227.Name = "XrLabel227"
        Me.XrLabel227.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel227.SizeF = New System.Drawing.SizeF(71.98535!, 33.40283!)
        Me.XrLabel227.StylePriority.UseBorders = False
        Me.XrLabel227.StylePriority.UseFont = False
        Me.XrLabel227.StylePriority.UseTextAlignment = False
        Me.XrLabel227.Text = "XrLabel227"
        Me.XrLabel227.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel227.WordWrap = False
        '
        'XrLabel222
        '
        Me.XrLabel222.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel222.CanGrow = False
        Me.XrLabel222.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_03PROS", "{0:n2}")})
        Me.XrLabel222.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel222.LocationFloat = New DevExpress.Utils.PointFloat(636.866!, 330.4137!)
        Me.XrLabel222.Multiline = True
        Me.XrLabel222.Name = "XrLabel222"
        Me.XrLabel222.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel222.SizeF = New System.Drawing.SizeF(36.03259!, 33.74994!)
        Me.XrLabel222.StylePriority.UseBorders = False
        Me.XrLabel222.StylePriority.UseFont = False
        Me.XrLabel222.StylePriority.UseTextAlignment = False
        Me.XrLabel222.Text = "XrLabel222"
        Me.XrLabel222.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel222.WordWrap = False
        '
        'XrLabel223
        '
        Me.XrLabel223.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel223.CanGrow = False
        Me.XrLabel223.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_01B", "{0:n2}")})
        Me.XrLabel223.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel223.LocationFloat = New DevExpress.Utils.PointFloat(601.0376!, 103.9585!)
        Me.XrLabel223.Multiline = True
        Me.XrLabel223.Name = "XrLabel223"
        Me.XrLabel223.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel223.SizeF = New System.Drawing.SizeF(71.84473!, 53.1944!)
        Me.XrLabel223.StylePriority.UseBorders = False
        Me.XrLabel223.StylePriority.UseFont = False
        Me.XrLabel223.StylePriority.UseTextAlignment = False
        Me.XrLabel223.Text = "XrLabel223"
        Me.XrLabel223.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel223.WordWrap = False
        '
        'XrLabel224
        '
        Me.XrLabel224.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel224.CanGrow = False
        Me.XrLabel224.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_02B", "{0:n2}")})
        Me.XrLabel224.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel224.LocationFloat = New DevExpress.Utils.PointFloat(600.897!, 297.3615!)
        Me.XrLabel224.Multiline = True
        Me.XrLabel224.Name = "XrLabel224"
        Me.XrLabel224.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel224.SizeF = New System.Drawing.SizeF(71.98529!, 33.05228!)
        Me.XrLabel224.StylePriority.UseBorders = False
        Me.XrLabel224.StylePriority.UseFont = False
        Me.XrLabel224.StylePriority.UseTextAlignment = False
        Me.XrLabel224.Text = "XrLabel224"
    End Sub
End Class
