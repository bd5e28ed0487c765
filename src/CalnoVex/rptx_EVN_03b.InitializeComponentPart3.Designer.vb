Partial Class rptx_EVN_03b
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the DevExpress Report Designer
    'It can be modified using the DevExpress Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'XrLabel224
        '
        Me.XrLabel224.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel224.WordWrap = False
        '
        'XrLabel228
        '
        Me.XrLabel228.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel228.CanGrow = False
        Me.XrLabel228.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_01C", "{0:n2}")})
        Me.XrLabel228.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel228.LocationFloat = New DevExpress.Utils.PointFloat(601.0539!, 157.1529!)
        Me.XrLabel228.Multiline = True
        Me.XrLabel228.Name = "XrLabel228"
        Me.XrLabel228.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel228.SizeF = New System.Drawing.SizeF(71.84479!, 34.44449!)
        Me.XrLabel228.StylePriority.UseBorders = False
        Me.XrLabel228.StylePriority.UseFont = False
        Me.XrLabel228.StylePriority.UseTextAlignment = False
        Me.XrLabel228.Text = "XrLabel228"
        Me.XrLabel228.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel228.WordWrap = False
        '
        'XrLabel232
        '
        Me.XrLabel232.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel232.CanGrow = False
        Me.XrLabel232.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_05A", "{0:n2}")})
        Me.XrLabel232.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel232.LocationFloat = New DevExpress.Utils.PointFloat(600.9131!, 673.4035!)
        Me.XrLabel232.Multiline = True
        Me.XrLabel232.Name = "XrLabel232"
        Me.XrLabel232.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel232.SizeF = New System.Drawing.SizeF(71.96915!, 24.02783!)
        Me.XrLabel232.StylePriority.UseBorders = False
        Me.XrLabel232.StylePriority.UseFont = False
        Me.XrLabel232.StylePriority.UseTextAlignment = False
        Me.XrLabel232.Text = "XrLabel232"
        Me.XrLabel232.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel232.WordWrap = False
        '
        'XrLabel233
        '
        Me.XrLabel233.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel233.CanGrow = False
        Me.XrLabel233.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_01PROS", "{0:n2}")})
        Me.XrLabel233.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel233.LocationFloat = New DevExpress.Utils.PointFloat(636.866!, 50.00019!)
        Me.XrLabel233.Multiline = True
        Me.XrLabel233.Name = "XrLabel233"
        Me.XrLabel233.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel233.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        Me.XrLabel233.StylePriority.UseBorders = False
        Me.XrLabel233.StylePriority.UseFont = False
        Me.XrLabel233.StylePriority.UseTextAlignment = False
        Me.XrLabel233.Text = "XrLabel233"
        Me.XrLabel233.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel233.WordWrap = False
        '
        'XrLabel234
        '
        Me.XrLabel234.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel234.CanGrow = False
        Me.XrLabel234.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_BODOVI", "{0:n2}")})
        Me.XrLabel234.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel234.LocationFloat = New DevExpress.Utils.PointFloat(600.8924!, 745.4869!)
        Me.XrLabel234.Multiline = True
        Me.XrLabel234.Name = "XrLabel234"
        Me.XrLabel234.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel234.SizeF = New System.Drawing.SizeF(71.97363!, 25.41656!)
        Me.XrLabel234.StylePriority.UseBorders = False
        Me.XrLabel234.StylePriority.UseFont = False
        Me.XrLabel234.StylePriority.UseTextAlignment = False
        Me.XrLabel234.Text = "XrLabel234"
        Me.XrLabel234.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel234.WordWrap = False
        '
        'XrLabel229
        '
        Me.XrLabel229.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel229.CanGrow = False
        Me.XrLabel229.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_02A", "{0:n2}")})
        Me.XrLabel229.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel229.LocationFloat = New DevExpress.Utils.PointFloat(600.897!, 262.2225!)
        Me.XrLabel229.Multiline = True
        Me.XrLabel229.Name = "XrLabel229"
        Me.XrLabel229.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel229.SizeF = New System.Drawing.SizeF(71.98529!, 35.13895!)
        Me.XrLabel229.StylePriority.UseBorders = False
        Me.XrLabel229.StylePriority.UseFont = False
        Me.XrLabel229.StylePriority.UseTextAlignment = False
        Me.XrLabel229.Text = "XrLabel229"
        Me.XrLabel229.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel229.WordWrap = False
        '
        'XrLabel230
        '
        Me.XrLabel230.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel230.CanGrow = False
        Me.XrLabel230.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_01A", "{0:n2}")})
        Me.XrLabel230.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel230.LocationFloat = New DevExpress.Utils.PointFloat(600.897!, 83.75024!)
        Me.XrLabel230.Multiline = True
        Me.XrLabel230.Name = "XrLabel230"
        Me.XrLabel230.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel230.SizeF = New System.Drawing.SizeF(72.00171!, 20.20836!)
        Me.XrLabel230.StylePriority.UseBorders = False
        Me.XrLabel230.StylePriority.UseFont = False
        Me.XrLabel230.StylePriority.UseTextAlignment = False
        Me.XrLabel230.Text = "XrLabel230"
        Me.XrLabel230.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel230.WordWrap = False
        '
        'XrLabel231
        '
        Me.XrLabel231.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel231.CanGrow = False
        Me.XrLabel231.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_05B", "{0:n2}")})
        Me.XrLabel231.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel231.LocationFloat = New DevExpress.Utils.PointFloat(600.9131!, 697.4315!)
        Me.XrLabel231.Multiline = True
        Me.XrLabel231.Name = "XrLabel231"
        Me.XrLabel231.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel231.SizeF = New System.Drawing.SizeF(71.96915!, 24.02789!)
        Me.XrLabel231.StylePriority.UseBorders = False
        Me.XrLabel231.StylePriority.UseFont = False
        Me.XrLabel231.StylePriority.UseTextAlignment = False
        Me.XrLabel231.Text = "XrLabel231"
        Me.XrLabel231.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel231.WordWrap = False
        '
        'XrLabel220
        '
        Me.XrLabel220.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel220.CanGrow = False
        Me.XrLabel220.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_04BODOVI", "{0:n2}")})
        Me.XrLabel220.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel220.LocationFloat = New DevExpress.Utils.PointFloat(529.2181!, 527.2953!)
        Me.XrLabel220.Multiline = True
        Me.XrLabel220.Name = "XrLabel220"
        Me.XrLabel220.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel220.SizeF = New System.Drawing.SizeF(36.00101!, 37.22229!)
        Me.XrLabel220.StylePriority.UseBorders = False
        Me.XrLabel220.StylePriority.UseFont = False
        Me.XrLabel220.StylePriority.UseTextAlignment = False
        Me.XrLabel220.Text = "XrLabel220"
        Me.XrLabel220.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel220.WordWrap = False
        '
        'XrLabel221
        '
        Me.XrLabel221.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel221.CanGrow = False
        Me.XrLabel221.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_05BODOVI", "{0:n2}")})
        Me.XrLabel221.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel221.LocationFloat = New DevExpress.Utils.PointFloat(529.21!, 647.9869!)
        Me.XrLabel221.Multiline = True
        Me.XrLabel221.Name = "XrLabel221"
        Me.XrLabel221.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel221.SizeF = New System.Drawing.SizeF(36.009!, 25.41663!)
        Me.XrLabel221.StylePriority.UseBorders = False
        Me.XrLabel221.StylePriority.UseFont = False
        Me.XrLabel221.StylePriority.UseTextAlignment = False
        Me.XrLabel221.Text = "XrLabel221"
        Me.XrLabel221.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel221.WordWrap = False
        '
        'XrLabel219
        '
        Me.XrLabel219.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel219.CanGrow = False
        Me.XrLabel219.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03BODOVI", "{0:n2}")})
        Me.XrLabel219.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel219.LocationFloat = New DevExpress.Utils.PointFloat(529.2181!, 330.4135!)
        Me.XrLabel219.Multiline = True
        Me.XrLabel219.Name = "XrLabel219"
        Me.XrLabel219.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel219.SizeF = New System.Drawing.SizeF(36.00455!, 33.74994!)
        Me.XrLabel219.StylePriority.UseBorders = False
        Me.XrLabel219.StylePriority.UseFont = False
        Me.XrLabel219.StylePriority.UseTextAlignment = False
        Me.XrLabel219.Text = "XrLabel219"
        Me.XrLabel219.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel219.WordWrap = False
        '
        'XrLabel217
        '
        Me.XrLabel217.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel217.CanGrow = False
        Me.XrLabel217.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_01BODOVI", "{0:n2}")})
        Me.XrLabel217.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel217.LocationFloat = New DevExpress.Utils.PointFloat(529.2271!, 50.0!)
        Me.XrLabel217.Multiline = True
        Me.XrLabel217.Name = "XrLabel217"
        Me.XrLabel217.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel217.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        Me.XrLabel217.StylePriority.UseBorders = False
        Me.XrLabel217.StylePriority.UseFont = False
        Me.XrLabel217.StylePriority.UseTextAlignment = False
        Me.XrLabel217.Text = "XrLabel217"
        Me.XrLabel217.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel217.WordWrap = False
        '
        'XrLabel218
        '
        Me.XrLabel218.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel218.CanGrow = False
        Me.XrLabel218.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_02BODOVI", "{0:n2}")})
        Me.XrLabel218.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel218.LocationFloat = New DevExpress.Utils.PointFloat(529.2181!, 225.0!)
        Me.XrLabel218.Multiline = True
        Me.XrLabel218.Name = "XrLabel218"
        Me.XrLabel218.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel218.SizeF = New System.Drawing.SizeF(36.00912!, 37.22217!)
        Me.XrLabel218.StylePriority.UseBorders = False
        Me.XrLabel218.StylePriority.UseFont = False
        Me.XrLabel218.StylePriority.UseTextAlignment = False
        Me.XrLabel218.Text = "XrLabel218"
        Me.XrLabel218.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel218.WordWrap = False
        '
        'XrLabel209
        '
        Me.XrLabel209.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel209.CanGrow = False
        Me.XrLabel209.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_04PROS", "{0:n2}")})
        Me.XrLabel209.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel209.LocationFloat = New DevExpress.Utils.PointFloat(565.0303!, 527.2953!)
        Me.XrLabel209.Multiline = True
        Me.XrLabel209.Name = "XrLabel209"
        Me.XrLabel209.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel209.SizeF = New System.Drawing.SizeF(36.03265!, 37.22229!)
        Me.XrLabel209.StylePriority.UseBorders = False
        Me.XrLabel209.StylePriority.UseFont = False
        Me.XrLabel209.StylePriority.UseTextAlignment = False
        Me.XrLabel209.Text = "XrLabel209"
        Me.XrLabel209.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel209.WordWrap = False
        '
        'XrLabel210
        '
        Me.XrLabel210.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel210.CanGrow = False
        Me.XrLabel210.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_04B", "{0:n2}")})
        Me.XrLabel210.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel210.LocationFloat = New DevExpress.Utils.PointFloat(529.2134!, 599.6569!)
        Me.XrLabel210.Multiline = True
        Me.XrLabel210.Name = "XrLabel210"
        Me.XrLabel210.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel210.SizeF = New System.Drawing.SizeF(71.83307!, 48.33002!)
        Me.XrLabel210.StylePriority.UseBorders = False
        Me.XrLabel210.StylePriority.UseFont = False
        Me.XrLabel210.StylePriority.UseTextAlignment = False
        Me.XrLabel210.Text = "XrLabel210"
        Me.XrLabel210.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel210.WordWrap = False
        '
        'XrLabel208
        '
        Me.XrLabel208.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel208.CanGrow = False
        Me.XrLabel208.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_05C", "{0:n2}")})
        Me.XrLabel208.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel208.LocationFloat = New DevExpress.Utils.PointFloat(529.0773!, 721.4589!)
        Me.XrLabel208.Multiline = True
        Me.XrLabel208.Name = "XrLabel208"
        Me.XrLabel208.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel208.SizeF = New System.Drawing.SizeF(71.96915!, 24.02777!)
        Me.XrLabel208.StylePriority.UseBorders = False
        Me.XrLabel208.StylePriority.UseFont = False
        Me.XrLabel208.StylePriority.UseTextAlignment = False
        Me.XrLabel208.Text = "XrLabel208"
        Me.XrLabel208.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel208.WordWrap = False
        '
        'XrLabel206
        '
        Me.XrLabel206.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel206.CanGrow = False
        Me.XrLabel206.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03B", "{0:n2}")})
        Me.XrLabel206.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel206.LocationFloat = New DevExpress.Utils.PointFloat(529.0566!, 391.6635!)
        Me.XrLabel206.Multiline = True
        Me.XrLabel206.Name = "XrLabel206"
        Me.XrLabel206.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel206.SizeF = New System.Drawing.SizeF(71.98987!, 33.0!)
        Me.XrLabel206.StylePriority.UseBorders = False
        Me.XrLabel206.StylePriority.UseFont = False
        Me.XrLabel206.StylePriority.UseTextAlignment = False
        Me.XrLabel206.Text = "XrLabel206"
        Me.XrLabel206.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel206.WordWrap = False
        '
        'XrLabel207
        '
        Me.XrLabel207.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel207.CanGrow = False
        Me.XrLabel207.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03C", "{0:n2}")})
        Me.XrLabel207.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel207.LocationFloat = New DevExpress.Utils.PointFloat(529.0566!, 424.6636!)
        Me.XrLabel207.Multiline = True
        Me.XrLabel207.Name = "XrLabel207"
        Me.XrLabel207.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel207.SizeF = New System.Drawing.SizeF(71.98987!, 33.75003!)
        Me.XrLabel207.StylePriority.UseBorders = False
        Me.XrLabel207.StylePriority.UseFont = False
        Me.XrLabel207.StylePriority.UseTextAlignment = False
        Me.XrLabel207.Text = "XrLabel207"
        Me.XrLabel207.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel207.WordWrap = False
        '
        'XrLabel211
        '
        Me.XrLabel211.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel211.CanGrow = False
        Me.XrLabel211.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_05PROS", "{0:n2}")})
        Me.XrLabel211.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel211.LocationFloat = New DevExpress.Utils.PointFloat(565.0372!, 647.9869!)
        Me.XrLabel211.Multiline = True
        Me.XrLabel211.Name = "XrLabel211"
        Me.XrLabel211.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel211.SizeF = New System.Drawing.SizeF(36.02582!, 25.41663!)
        Me.XrLabel211.StylePriority.UseBorders = False
        Me.XrLabel211.StylePriority.UseFont = False
        Me.XrLabel211.StylePriority.UseTextAlignment = False
        Me.XrLabel211.Text = "XrLabel211"
        Me.XrLabel211.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel211.WordWrap = False
        '
        'XrLabel215
        '
        Me.XrLabel215.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel215.CanGrow = False
        Me.XrLabel215.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03D", "{0:n2}")})
        Me.XrLabel215.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel215.LocationFloat = New DevExpress.Utils.PointFloat(529.0566!, 458.4135!)
        Me.XrLabel215.Multiline = True
        Me.XrLabel215.Name = "XrLabel215"
        Me.XrLabel215.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel215.SizeF = New System.Drawing.SizeF(71.98987!, 35.82999!)
        Me.XrLabel215.StylePriority.UseBorders = False
        Me.XrLabel215.StylePriority.UseFont = False
        Me.XrLabel215.StylePriority.UseTextAlignment = False
        Me.XrLabel215.Text = "XrLabel215"
        Me.XrLabel215.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel215.WordWrap = False
        '
        'XrLabel216
        '
        Me.XrLabel216.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel216.CanGrow = False
        Me.XrLabel216.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03E", "{0:n2}")})
        Me.XrLabel216.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel216.LocationFloat = New DevExpress.Utils.PointFloat(529.0566!, 494.2434!)
        Me.XrLabel216.Multiline = True
        Me.XrLabel216.Name = "XrLabel216"
        Me.XrLabel216.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel216.SizeF = New System.Drawing.SizeF(71.98987!, 33.05222!)
        Me.XrLabel216.StylePriority.UseBorders = False
        Me.XrLabel216.StylePriority.UseFont = False
        Me.XrLabel216.StylePriority.UseTextAlignment = False
        Me.XrLabel216.Text = "XrLabel216"
        Me.XrLabel216.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel216.WordWrap = False
        '
        'XrLabel214
        '
        Me.XrLabel214.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel214.CanGrow = False
        Me.XrLabel214.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_04A", "{0:n2}")})
        Me.XrLabel214.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel214.LocationFloat = New DevExpress.Utils.PointFloat(529.0613!, 564.5178!)
        Me.XrLabel214.Multiline = True
        Me.XrLabel214.Name = "XrLabel214"
        Me.XrLabel214.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel214.SizeF = New System.Drawing.SizeF(71.98523!, 35.13892!)
        Me.XrLabel214.StylePriority.UseBorders = False
        Me.XrLabel214.StylePriority.UseFont = False
        Me.XrLabel214.StylePriority.UseTextAlignment = False
        Me.XrLabel214.Text = "XrLabel214"
        Me.XrLabel214.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel214.WordWrap = False
        '
        'XrLabel212
        '
        Me.XrLabel212.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel212.CanGrow = False
        Me.XrLabel212.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_BODOVI", "{0:n2}")})
        Me.XrLabel212.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel212.LocationFloat = New DevExpress.Utils.PointFloat(529.0566!, 745.4867!)
        Me.XrLabel212.Multiline = True
        Me.XrLabel212.Name = "XrLabel212"
        Me.XrLabel212.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel212.SizeF = New System.Drawing.SizeF(71.97363!, 25.41656!)
        Me.XrLabel212.StylePriority.UseBorders = False
        Me.XrLabel212.StylePriority.UseFont = False
        Me.XrLabel212.StylePriority.UseTextAlignment = False
        Me.XrLabel212.Text = "XrLabel212"
        Me.XrLabel212.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel212.WordWrap = False
        '
        'XrLabel213
        '
        Me.XrLabel213.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel213.CanGrow = False
        Me.XrLabel213.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_01PROS", "{0:n2}")})
        Me.XrLabel213.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel213.LocationFloat = New DevExpress.Utils.PointFloat(565.0302!, 50.0!)
        Me.XrLabel213.Multiline = True
        Me.XrLabel213.Name = "XrLabel213"
        Me.XrLabel213.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel213.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        Me.XrLabel213.StylePriority.UseBorders = False
        Me.XrLabel213.StylePriority.UseFont = False
        Me.XrLabel213.StylePriority.UseTextAlignment = False
        Me.XrLabel213.Text = "XrLabel213"
        Me.XrLabel213.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel213.WordWrap = False
        '
        'XrLabel198
        '
        Me.XrLabel198.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel198.CanGrow = False
        Me.XrLabel198.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_05A", "{0:n2}")})
        Me.XrLabel198.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel198.LocationFloat = New DevExpress.Utils.PointFloat(529.0773!, 673.4033!)
        Me.XrLabel198.Multiline = True
        Me.XrLabel198.Name = "XrLabel198"
        Me.XrLabel198.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel198.SizeF = New System.Drawing.SizeF(71.96915!, 24.02783!)
        Me.XrLabel198.StylePriority.UseBorders = False
        Me.XrLabel198.StylePriority.UseFont = False
        Me.XrLabel198.StylePriority.UseTextAlignment = False
        Me.XrLabel198.Text = "XrLabel198"
        Me.XrLabel198.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel198.WordWrap = False
        '
        'XrLabel199
        '
        Me.XrLabel199.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel199.CanGrow = False
        Me.XrLabel199.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_05B", "{0:n2}")})
        Me.XrLabel199.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel199.LocationFloat = New DevExpress.Utils.PointFloat(529.0773!, 697.4313!)
        Me.XrLabel199.Multiline = True
        Me.XrLabel199.Name = "XrLabel199"
        Me.XrLabel199.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel199.SizeF = New System.Drawing.SizeF(71.96915!, 24.02789!)
        Me.XrLabel199.StylePriority.UseBorders = False
        Me.XrLabel199.StylePriority.UseFont = False
        Me.XrLabel199.StylePriority.UseTextAlignment = False
        Me.XrLabel199.Text = "XrLabel199"
        Me.XrLabel199.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel199.WordWrap = False
        '
        'XrLabel197
        '
        Me.XrLabel197.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel197.CanGrow = False
        Me.XrLabel197.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_01A", "{0:n2}")})
        Me.XrLabel197.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel197.LocationFloat = New DevExpress.Utils.PointFloat(529.0612!, 83.75006!)
        Me.XrLabel197.Multiline = True
        Me.XrLabel197.Name = "XrLabel197"
        Me.XrLabel197.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel197.SizeF = New System.Drawing.SizeF(72.00171!, 20.20836!)
        Me.XrLabel197.StylePriority.UseBorders = False
        Me.XrLabel197.StylePriority.UseFont = False
        Me.XrLabel197.StylePriority.UseTextAlignment = False
        Me.XrLabel197.Text = "XrLabel197"
        Me.XrLabel197.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel197.WordWrap = False
        '
        'XrLabel195
        '
        Me.XrLabel195.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel195.CanGrow = False
        Me.XrLabel195.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_02A", "{0:n2}")})
        Me.XrLabel195.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel195.LocationFloat = New DevExpress.Utils.PointFloat(529.0612!, 262.2223!)
        Me.XrLabel195.Multiline = True
        Me.XrLabel195.Name = "XrLabel195"
        Me.XrLabel195.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel195.SizeF = New System.Drawing.SizeF(71.98529!, 35.13895!)
        Me.XrLabel195.StylePriority.UseBorders = False
        Me.XrLabel195.StylePriority.UseFont = False
        Me.XrLabel195.StylePriority.UseTextAlignment = False
        Me.XrLabel195.Text = "XrLabel195"
        Me.XrLabel195.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel195.WordWrap = False
        '
        'XrLabel196
        '
        Me.XrLabel196.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel196.CanGrow = False
        Me.XrLabel196.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_01C", "{0:n2}")})
        Me.XrLabel196.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel196.LocationFloat = New DevExpress.Utils.PointFloat(529.2181!, 157.1527!)
        Me.XrLabel196.Multiline = True
        Me.XrLabel196.Name = "XrLabel196"
        Me.XrLabel196.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel196.SizeF = New System.Drawing.SizeF(71.84479!, 34.44449!)
        Me.XrLabel196.StylePriority.UseBorders = False
        Me.XrLabel196.StylePriority.UseFont = False
        Me.XrLabel196.StylePriority.UseTextAlignment = False
        Me.XrLabel196.Text = "XrLabel196"
        Me.XrLabel196.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel196.WordWrap = False
        '
        'XrLabel200
        '
        Me.XrLabel200.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel200.CanGrow = False
        Me.XrLabel200.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_01D", "{0:n2}")})
        Me.XrLabel200.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel200.LocationFloat = New DevExpress.Utils.PointFloat(529.0612!, 191.5972!)
        Me.XrLabel200.Multiline = True
        Me.XrLabel200.Name = "XrLabel200"
        Me.XrLabel200.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel200.SizeF = New System.Drawing.SizeF(71.98535!, 33.40283!)
        Me.XrLabel200.StylePriority.UseBorders = False
        Me.XrLabel200.StylePriority.UseFont = False
        Me.XrLabel200.StylePriority.UseTextAlignment = False
        Me.XrLabel200.Text = "XrLabel200"
        Me.XrLabel200.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel200.WordWrap = False
        '
        'XrLabel204
        '
        Me.XrLabel204.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel204.CanGrow = False
        Me.XrLabel204.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03A", "{0:n2}")})
        Me.XrLabel204.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel204.LocationFloat = New DevExpress.Utils.PointFloat(529.2134!, 364.1635!)
        Me.XrLabel204.Multiline = True
        Me.XrLabel204.Name = "XrLabel204"
        Me.XrLabel204.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel204.SizeF = New System.Drawing.SizeF(71.81689!, 27.49997!)
        Me.XrLabel204.StylePriority.UseBorders = False
        Me.XrLabel204.StylePriority.UseFont = False
        Me.XrLabel204.StylePriority.UseTextAlignment = False
        Me.XrLabel204.Text = "XrLabel204"
        Me.XrLabel204.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel204.WordWrap = False
        '
        'XrLabel205
        '
        Me.XrLabel205.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel205.CanGrow = False
        Me.XrLabel205.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_02PROS", "{0:n2}")})
        Me.XrLabel205.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel205.LocationFloat = New DevExpress.Utils.PointFloat(565.0222!, 225.0002!)
        Me.XrLabel205.Multiline = True
        Me.XrLabel205.Name = "XrLabel205"
        Me.XrLabel205.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel205.SizeF = New System.Drawing.SizeF(36.00806!, 37.22217!)
        Me.XrLabel205.StylePriority.UseBorders = False
        Me.XrLabel205.StylePriority.UseFont = False
        Me.XrLabel205.StylePriority.UseTextAlignment = False
        Me.XrLabel205.Text = "XrLabel205"
        Me.XrLabel205.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel205.WordWrap = False
        '
        'XrLabel203
        '
        Me.XrLabel203.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel203.CanGrow = False
        Me.XrLabel203.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_02B", "{0:n2}")})
        Me.XrLabel203.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel203.LocationFloat = New DevExpress.Utils.PointFloat(529.0612!, 297.3613!)
        Me.XrLabel203.Multiline = True
        Me.XrLabel203.Name = "XrLabel203"
        Me.XrLabel203.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel203.SizeF = New System.Drawing.SizeF(71.98529!, 33.05228!)
        Me.XrLabel203.StylePriority.UseBorders = False
        Me.XrLabel203.StylePriority.UseFont = False
        Me.XrLabel203.StylePriority.UseTextAlignment = False
        Me.XrLabel203.Text = "XrLabel203"
        Me.XrLabel203.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel203.WordWrap = False
        '
        'XrLabel201
        '
        Me.XrLabel201.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel201.CanGrow = False
        Me.XrLabel201.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_01B", "{0:n2}")})
        Me.XrLabel201.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel201.LocationFloat = New DevExpress.Utils.PointFloat(529.2018!, 103.9583!)
        Me.XrLabel201.Multiline = True
        Me.XrLabel201.Name = "XrLabel201"
        Me.XrLabel201.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel201.SizeF = New System.Drawing.SizeF(71.84473!, 53.1944!)
        Me.XrLabel201.StylePriority.UseBorders = False
        Me.XrLabel201.StylePriority.UseFont = False
        Me.XrLabel201.StylePriority.UseTextAlignment = False
        Me.XrLabel201.Text = "XrLabel201"
        Me.XrLabel201.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel201.WordWrap = False
        '
        'XrLabel202
        '
        Me.XrLabel202.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel202.CanGrow = False
        Me.XrLabel202.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_03PROS", "{0:n2}")})
        Me.XrLabel202.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel202.LocationFloat = New DevExpress.Utils.PointFloat(565.0303!, 330.4135!)
        Me.XrLabel202.Multiline = True
        Me.XrLabel202.Name = "XrLabel202"
        Me.XrLabel202.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel202.SizeF = New System.Drawing.SizeF(36.03259!, 33.74994!)
        Me.XrLabel202.StylePriority.UseBorders = False
        Me.XrLabel202.StylePriority.UseFont = False
        Me.XrLabel202.StylePriority.UseTextAlignment = False
        Me.XrLabel202.Text = "XrLabel202"
        Me.XrLabel202.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel202.WordWrap = False
        '
        'XrLabel194
        '
        Me.XrLabel194.BackColor = System.Drawing.Color.Silver
        Me.XrLabel194.BorderColor = System.Drawing.Color.Black
        Me.XrLabel194.Borders = CType(DevExpress.XtraPrinting.BorderSide.Top, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel194.CanGrow = False

    End Sub

End Class
