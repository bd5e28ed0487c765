Partial Class rptx_EVN_03b
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Microsoft Visual Basic Designer
    'It can be modified using the Microsoft Visual Basic Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        XrLabel194.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_IME")})
        XrLabel194.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel194.LocationFloat = New DevExpress.Utils.PointFloat(673.0203!, 6.357829E-05!)
        XrLabel194.Multiline = True
        XrLabel194.Name = "XrLabel194"
        XrLabel194.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel194.SizeF = New System.Drawing.SizeF(71.80255!, 50.0!)
        XrLabel194.StylePriority.UseBackColor = False
        XrLabel194.StylePriority.UseBorderColor = False
        XrLabel194.StylePriority.UseBorders = False
        XrLabel194.StylePriority.UseFont = False
        XrLabel194.StylePriority.UseTextAlignment = False
        XrLabel194.Text = "XrLabel194"
        XrLabel194.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel193
        '
        XrLabel193.BackColor = System.Drawing.Color.Silver
        XrLabel193.BorderColor = System.Drawing.Color.Black
        XrLabel193.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel193.CanGrow = False
        XrLabel193.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_IME")})
        XrLabel193.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel193.LocationFloat = New DevExpress.Utils.PointFloat(601.0302!, 0.0001907349!)
        XrLabel193.Multiline = True
        XrLabel193.Name = "XrLabel193"
        XrLabel193.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel193.SizeF = New System.Drawing.SizeF(71.99!, 50.0!)
        XrLabel193.StylePriority.UseBackColor = False
        XrLabel193.StylePriority.UseBorderColor = False
        XrLabel193.StylePriority.UseBorders = False
        XrLabel193.StylePriority.UseFont = False
        XrLabel193.StylePriority.UseTextAlignment = False
        XrLabel193.Text = "XrLabel193"
        XrLabel193.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel192
        '
        XrLabel192.BackColor = System.Drawing.Color.Silver
        XrLabel192.BorderColor = System.Drawing.Color.Black
        XrLabel192.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel192.CanGrow = False
        XrLabel192.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_IME")})
        XrLabel192.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel192.LocationFloat = New DevExpress.Utils.PointFloat(529.0403!, 0.0001907349!)
        XrLabel192.Multiline = True
        XrLabel192.Name = "XrLabel192"
        XrLabel192.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel192.SizeF = New System.Drawing.SizeF(71.99!, 50.0!)
        XrLabel192.StylePriority.UseBackColor = False
        XrLabel192.StylePriority.UseBorderColor = False
        XrLabel192.StylePriority.UseBorders = False
        XrLabel192.StylePriority.UseFont = False
        XrLabel192.StylePriority.UseTextAlignment = False
        XrLabel192.Text = "XrLabel192"
        XrLabel192.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel191
        '
        XrLabel191.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        XrLabel191.CanGrow = False
        XrLabel191.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel191.LocationFloat = New DevExpress.Utils.PointFloat(525.016!, 800.2365!)
        XrLabel191.Multiline = True
        XrLabel191.Name = "XrLabel191"
        XrLabel191.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel191.SizeF = New System.Drawing.SizeF(109.7235!, 23.99982!)
        XrLabel191.StylePriority.UseBorders = False
        XrLabel191.StylePriority.UseFont = False
        XrLabel191.StylePriority.UseTextAlignment = False
        XrLabel191.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel191.WordWrap = False
        '
        'XrLabel190
        '
        XrLabel190.BackColor = System.Drawing.Color.Silver
        XrLabel190.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel190.CanGrow = False
        XrLabel190.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV6_IME")})
        XrLabel190.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        XrLabel190.LocationFloat = New DevExpress.Utils.PointFloat(525.016!, 778.9861!)
        XrLabel190.Multiline = True
        XrLabel190.Name = "XrLabel190"
        XrLabel190.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel190.SizeF = New System.Drawing.SizeF(109.7235!, 21.25006!)
        XrLabel190.StylePriority.UseBackColor = False
        XrLabel190.StylePriority.UseBorders = False
        XrLabel190.StylePriority.UseFont = False
        XrLabel190.StylePriority.UseTextAlignment = False
        XrLabel190.Text = "XrLabel190"
        XrLabel190.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel190.WordWrap = False
        '
        'XrLabel189
        '
        XrLabel189.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        XrLabel189.CanGrow = False
        XrLabel189.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel189.LocationFloat = New DevExpress.Utils.PointFloat(418.7319!, 800.2361!)
        XrLabel189.Multiline = True
        XrLabel189.Name = "XrLabel189"
        XrLabel189.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel189.SizeF = New System.Drawing.SizeF(106.2841!, 23.99988!)
        XrLabel189.StylePriority.UseBorders = False
        XrLabel189.StylePriority.UseFont = False
        XrLabel189.StylePriority.UseTextAlignment = False
        XrLabel189.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel189.WordWrap = False
        '
        'XrLabel188
        '
        XrLabel188.BackColor = System.Drawing.Color.Silver
        XrLabel188.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel188.CanGrow = False
        XrLabel188.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV5_IME")})
        XrLabel188.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        XrLabel188.LocationFloat = New DevExpress.Utils.PointFloat(420.016!, 778.986!)
        XrLabel188.Multiline = True
        XrLabel188.Name = "XrLabel188"
        XrLabel188.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel188.SizeF = New System.Drawing.SizeF(105.0!, 21.25006!)
        XrLabel188.StylePriority.UseBackColor = False
        XrLabel188.StylePriority.UseBorders = False
        XrLabel188.StylePriority.UseFont = False
        XrLabel188.StylePriority.UseTextAlignment = False
        XrLabel188.Text = "XrLabel188"
        XrLabel188.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel188.WordWrap = False
        '
        'XrLabel187
        '
        XrLabel187.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        XrLabel187.CanGrow = False
        XrLabel187.Font = New System.Drawing.Font("Tahoma", 10.0!)
        XrLabel187.LocationFloat = New DevExpress.Utils.PointFloat(313.7319!, 800.2366!)
        XrLabel187.Multiline = True
        XrLabel187.Name = "XrLabel187"
        XrLabel187.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel187.SizeF = New System.Drawing.SizeF(106.2841!, 23.99988!)
        XrLabel187.StylePriority.UseBorders = False
        XrLabel187.StylePriority.UseFont = False
        XrLabel187.StylePriority.UseTextAlignment = False
        XrLabel187.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel187.WordWrap = False
        '
        'XrLabel186
        '
        XrLabel186.BackColor = System.Drawing.Color.Silver
        XrLabel186.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel186.CanGrow = False
        XrLabel186.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_IME")})
        XrLabel186.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        XrLabel186.LocationFloat = New DevExpress.Utils.PointFloat(315.016!, 778.9866!)
        XrLabel186.Multiline = True
        XrLabel186.Name = "XrLabel186"
        XrLabel186.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel186.SizeF = New System.Drawing.SizeF(105.0!, 21.25006!)
        XrLabel186.StylePriority.UseBackColor = False
        XrLabel186.StylePriority.UseBorders = False
        XrLabel186.StylePriority.UseFont = False
        XrLabel186.StylePriority.UseTextAlignment = False
        XrLabel186.Text = "XrLabel186"
        XrLabel186.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        XrLabel186.WordWrap = False
        '
        'XrLabel176
        '
        XrLabel176.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel176.CanGrow = False
        XrLabel176.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03E", "{0:n2}")})
        XrLabel176.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel176.LocationFloat = New DevExpress.Utils.PointFloat(457.0339!, 494.2435!)
        XrLabel176.Multiline = True
        XrLabel176.Name = "XrLabel176"
        XrLabel176.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel176.SizeF = New System.Drawing.SizeF(71.98987!, 33.05222!)
        XrLabel176.StylePriority.UseBorders = False
        XrLabel176.StylePriority.UseFont = False
        XrLabel176.StylePriority.UseTextAlignment = False
        XrLabel176.Text = "XrLabel176"
        XrLabel176.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel176.WordWrap = False
        '
        'XrLabel177
        '
        XrLabel177.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel177.CanGrow = False
        XrLabel177.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03D", "{0:n2}")})
        XrLabel177.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel177.LocationFloat = New DevExpress.Utils.PointFloat(457.0339!, 458.4136!)
        XrLabel177.Multiline = True
        XrLabel177.Name = "XrLabel177"
        XrLabel177.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel177.SizeF = New System.Drawing.SizeF(71.98987!, 35.82999!)
        XrLabel177.StylePriority.UseBorders = False
        XrLabel177.StylePriority.UseFont = False
        XrLabel177.StylePriority.UseTextAlignment = False
        XrLabel177.Text = "XrLabel177"
        XrLabel177.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel177.WordWrap = False
        '
        'XrLabel178
        '
        XrLabel178.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel178.CanGrow = False
        XrLabel178.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_04A", "{0:n2}")})
        XrLabel178.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel178.LocationFloat = New DevExpress.Utils.PointFloat(457.0386!, 564.5179!)
        XrLabel178.Multiline = True
        XrLabel178.Name = "XrLabel178"
        XrLabel178.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel178.SizeF = New System.Drawing.SizeF(71.98523!, 35.13892!)
        XrLabel178.StylePriority.UseBorders = False
        XrLabel178.StylePriority.UseFont = False
        XrLabel178.StylePriority.UseTextAlignment = False
        XrLabel178.Text = "XrLabel178"
        XrLabel178.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel178.WordWrap = False
        '
        'XrLabel173
        '
        XrLabel173.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel173.CanGrow = False
        XrLabel173.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_01PROS", "{0:n2}")})
        XrLabel173.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel173.LocationFloat = New DevExpress.Utils.PointFloat(493.0075!, 50.00013!)
        XrLabel173.Multiline = True
        XrLabel173.Name = "XrLabel173"
        XrLabel173.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel173.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        XrLabel173.StylePriority.UseBorders = False
        XrLabel173.StylePriority.UseFont = False
        XrLabel173.StylePriority.UseTextAlignment = False
        XrLabel173.Text = "XrLabel173"
        XrLabel173.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel173.WordWrap = False
        '
        'XrLabel174
        '
        XrLabel174.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        XrLabel174.CanGrow = False
        XrLabel174.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_BODOVI", "{0:n2}")})
        XrLabel174.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel174.LocationFloat = New DevExpress.Utils.PointFloat(457.0339!, 745.4869!)
        XrLabel174.Multiline = True
        XrLabel174.Name = "XrLabel174"
        XrLabel174.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel174.SizeF = New System.Drawing.SizeF(71.97363!, 25.41656!)
        XrLabel174.StylePriority.UseBorders = False
        XrLabel174.StylePriority.UseFont = False
        XrLabel174.StylePriority.UseTextAlignment = False
        XrLabel174.Text = "XrLabel174"
        XrLabel174.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel174.WordWrap = False
        '
        'XrLabel175
        '
        XrLabel175.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel175.CanGrow = False
        XrLabel175.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_05PROS", "{0:n2}")})
        XrLabel175.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel175.LocationFloat = New DevExpress.Utils.PointFloat(493.0145!, 647.987!)
        XrLabel175.Multiline = True
        XrLabel175.Name = "XrLabel175"
        XrLabel175.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel175.SizeF = New System.Drawing.SizeF(36.02582!, 25.41663!)
        XrLabel175.StylePriority.UseBorders = False
        XrLabel175.StylePriority.UseFont = False
        XrLabel175.StylePriority.UseTextAlignment = False
        XrLabel175.Text = "XrLabel175"
        XrLabel175.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel175.WordWrap = False
        '
        'XrLabel179
        '
        XrLabel179.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel179.CanGrow = False
        XrLabel179.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_04B", "{0:n2}")})
        XrLabel179.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel179.LocationFloat = New DevExpress.Utils.PointFloat(457.1907!, 599.657!)
        XrLabel179.Multiline = True
        XrLabel179.Name = "XrLabel179"
        XrLabel179.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel179.SizeF = New System.Drawing.SizeF(71.83307!, 48.33002!)
        XrLabel179.StylePriority.UseBorders = False
        XrLabel179.StylePriority.UseFont = False
        XrLabel179.StylePriority.UseTextAlignment = False
        XrLabel179.Text = "XrLabel179"
        XrLabel179.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel179.WordWrap = False
        '
        'XrLabel183
        '
        XrLabel183.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel183.CanGrow = False
        XrLabel183.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_02BODOVI", "{0:n2}")})
        XrLabel183.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel183.LocationFloat = New DevExpress.Utils.PointFloat(457.0135!, 225.0001!)
        XrLabel183.Multiline = True
        XrLabel183.Name = "XrLabel183"
        XrLabel183.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel183.SizeF = New System.Drawing.SizeF(36.00912!, 37.22217!)
        XrLabel183.StylePriority.UseBorders = False
        XrLabel183.StylePriority.UseFont = False
        XrLabel183.StylePriority.UseTextAlignment = False
        XrLabel183.Text = "XrLabel183"
        XrLabel183.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel183.WordWrap = False
        '
        'XrLabel184
        '
        XrLabel184.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel184.CanGrow = False
        XrLabel184.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_05BODOVI", "{0:n2}")})
        XrLabel184.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel184.LocationFloat = New DevExpress.Utils.PointFloat(457.0054!, 647.987!)
        XrLabel184.Multiline = True
        XrLabel184.Name = "XrLabel184"
        XrLabel184.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel184.SizeF = New System.Drawing.SizeF(36.009!, 25.41663!)
        XrLabel184.StylePriority.UseBorders = False
        XrLabel184.StylePriority.UseFont = False
        XrLabel184.StylePriority.UseTextAlignment = False
        XrLabel184.Text = "XrLabel184"
        XrLabel184.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel184.WordWrap = False
        '
        'XrLabel185
        '
        XrLabel185.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel185.CanGrow = False
        XrLabel185.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_04BODOVI", "{0:n2}")})
        XrLabel185.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel185.LocationFloat = New DevExpress.Utils.PointFloat(457.0135!, 527.2955!)
        XrLabel185.Multiline = True
        XrLabel185.Name = "XrLabel185"
        XrLabel185.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel185.SizeF = New System.Drawing.SizeF(36.00101!, 37.22229!)
        XrLabel185.StylePriority.UseBorders = False
        XrLabel185.StylePriority.UseFont = False
        XrLabel185.StylePriority.UseTextAlignment = False
        XrLabel185.Text = "XrLabel185"
        XrLabel185.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel185.WordWrap = False
        '
        'XrLabel180
        '
        XrLabel180.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel180.CanGrow = False
        XrLabel180.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_04PROS", "{0:n2}")})
        XrLabel180.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel180.LocationFloat = New DevExpress.Utils.PointFloat(493.0076!, 527.2955!)
        XrLabel180.Multiline = True
        XrLabel180.Name = "XrLabel180"
        XrLabel180.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel180.SizeF = New System.Drawing.SizeF(36.03265!, 37.22229!)
        XrLabel180.StylePriority.UseBorders = False
        XrLabel180.StylePriority.UseFont = False
        XrLabel180.StylePriority.UseTextAlignment = False
        XrLabel180.Text = "XrLabel180"
        XrLabel180.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel180.WordWrap = False
        '
        'XrLabel181
        '
        XrLabel181.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel181.CanGrow = False
        XrLabel181.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_01BODOVI", "{0:n2}")})
        XrLabel181.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel181.LocationFloat = New DevExpress.Utils.PointFloat(457.0226!, 50.00013!)
        XrLabel181.Multiline = True
        XrLabel181.Name = "XrLabel181"
        XrLabel181.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel181.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        XrLabel181.StylePriority.UseBorders = False
        XrLabel181.StylePriority.UseFont = False
        XrLabel181.StylePriority.UseTextAlignment = False
        XrLabel181.Text = "XrLabel181"
        XrLabel181.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel181.WordWrap = False
        '
        'XrLabel182
        '
        XrLabel182.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel182.CanGrow = False
        XrLabel182.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03BODOVI", "{0:n2}")})
        XrLabel182.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel182.LocationFloat = New DevExpress.Utils.PointFloat(457.0135!, 330.4136!)
        XrLabel182.Multiline = True
        XrLabel182.Name = "XrLabel182"
        XrLabel182.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel182.SizeF = New System.Drawing.SizeF(36.00455!, 33.74994!)
        XrLabel182.StylePriority.UseBorders = False
        XrLabel182.StylePriority.UseFont = False
        XrLabel182.StylePriority.UseTextAlignment = False
        XrLabel182.Text = "XrLabel182"
        XrLabel182.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel182.WordWrap = False
        '
        'XrLabel172
        '
        XrLabel172.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel172.CanGrow = False
        XrLabel172.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_05C", "{0:n2}")})
        XrLabel172.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel172.LocationFloat = New DevExpress.Utils.PointFloat(457.0547!, 721.4591!)
        XrLabel172.Multiline = True
        XrLabel172.Name = "XrLabel172"
        XrLabel172.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel172.SizeF = New System.Drawing.SizeF(71.96915!, 24.02777!)
        XrLabel172.StylePriority.UseBorders = False
        XrLabel172.StylePriority.UseFont = False
        XrLabel172.StylePriority.UseTextAlignment = False
        XrLabel172.Text = "XrLabel172"
        XrLabel172.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel172.WordWrap = False
        '
        'XrLabel162
        '
        XrLabel162.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel162.CanGrow = False
        XrLabel162.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03C", "{0:n2}")})
        XrLabel162.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel162.LocationFloat = New DevExpress.Utils.PointFloat(457.0339!, 424.6637!)
        XrLabel162.Multiline = True
        XrLabel162.Name = "XrLabel162"
        XrLabel162.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel162.SizeF = New System.Drawing.SizeF(71.98987!, 33.75003!)
        XrLabel162.StylePriority.UseBorders = False
        XrLabel162.StylePriority.UseFont = False
        XrLabel162.StylePriority.UseTextAlignment = False
        XrLabel162.Text = "XrLabel162"
        XrLabel162.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel162.WordWrap = False
        '
        'XrLabel163
        '
        XrLabel163.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel163.CanGrow = False
        XrLabel163.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03B", "{0:n2}")})
        XrLabel163.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel163.LocationFloat = New DevExpress.Utils.PointFloat(457.0339!, 391.6636!)
        XrLabel163.Multiline = True
        XrLabel163.Name = "XrLabel163"
        XrLabel163.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel163.SizeF = New System.Drawing.SizeF(71.98987!, 33.0!)
        XrLabel163.StylePriority.UseBorders = False
        XrLabel163.StylePriority.UseFont = False
        XrLabel163.StylePriority.UseTextAlignment = False
        XrLabel163.Text = "XrLabel163"
        XrLabel163.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel163.WordWrap = False
        '
        'XrLabel164
        '
        XrLabel164.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel164.CanGrow = False
        XrLabel164.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_02PROS", "{0:n2}")})
        XrLabel164.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel164.LocationFloat = New DevExpress.Utils.PointFloat(492.9996!, 225.0003!)
        XrLabel164.Multiline = True
        XrLabel164.Name = "XrLabel164"
        XrLabel164.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel164.SizeF = New System.Drawing.SizeF(36.00806!, 37.22217!)
        XrLabel164.StylePriority.UseBorders = False
        XrLabel164.StylePriority.UseFont = False
        XrLabel164.StylePriority.UseTextAlignment = False
        XrLabel164.Text = "XrLabel164"
        XrLabel164.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel164.WordWrap = False
        '
        'XrLabel159
        '
        XrLabel159.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel159.CanGrow = False
        XrLabel159.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03A", "{0:n2}")})
        XrLabel159.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel159.LocationFloat = New DevExpress.Utils.PointFloat(457.1907!, 364.1637!)
        XrLabel159.Multiline = True
        XrLabel159.Name = "XrLabel159"
        XrLabel159.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel159.SizeF = New System.Drawing.SizeF(71.81689!, 27.49997!)
        XrLabel159.StylePriority.UseBorders = False
        XrLabel159.StylePriority.UseFont = False
        XrLabel159.StylePriority.UseTextAlignment = False
        XrLabel159.Text = "XrLabel159"
        XrLabel159.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel159.WordWrap = False
        '
        'XrLabel160
        '
        XrLabel160.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel160.CanGrow = False
        XrLabel160.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_02B", "{0:n2}")})
        XrLabel160.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel160.LocationFloat = New DevExpress.Utils.PointFloat(457.0385!, 297.3614!)
        XrLabel160.Multiline = True
        XrLabel160.Name = "XrLabel160"
        XrLabel160.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel160.SizeF = New System.Drawing.SizeF(71.98529!, 33.05228!)
        XrLabel160.StylePriority.UseBorders = False
        XrLabel160.StylePriority.UseFont = False
        XrLabel160.StylePriority.UseTextAlignment = False
        XrLabel160.Text = "XrLabel160"
        XrLabel160.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel160.WordWrap = False
        '
        'XrLabel161
        '
        XrLabel161.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel161.CanGrow = False
        XrLabel161.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_03PROS", "{0:n2}")})
        XrLabel161.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        XrLabel161.LocationFloat = New DevExpress.Utils.PointFloat(493.0076!, 330.4136!)
        XrLabel161.Multiline = True
        XrLabel161.Name = "XrLabel161"
        XrLabel161.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel161.SizeF = New System.Drawing.SizeF(36.03259!, 33.74994!)
        XrLabel161.StylePriority.UseBorders = False
        XrLabel161.StylePriority.UseFont = False
        XrLabel161.StylePriority.UseTextAlignment = False
        XrLabel161.Text = "XrLabel161"
        XrLabel161.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel161.WordWrap = False
        '
        'XrLabel165
        '
        XrLabel165.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel165.CanGrow = False
        XrLabel165.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_01B", "{0:n2}")})
        XrLabel165.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel165.LocationFloat = New DevExpress.Utils.PointFloat(457.1791!, 103.9584!)
        XrLabel165.Multiline = True
        XrLabel165.Name = "XrLabel165"
        XrLabel165.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel165.SizeF = New System.Drawing.SizeF(71.84473!, 53.1944!)
        XrLabel165.StylePriority.UseBorders = False
        XrLabel165.StylePriority.UseFont = False
        XrLabel165.StylePriority.UseTextAlignment = False
        XrLabel165.Text = "XrLabel165"
        XrLabel165.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel165.WordWrap = False
        '
        'XrLabel169
        '
        XrLabel169.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel169.CanGrow = False
        XrLabel169.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_01D", "{0:n2}")})
        XrLabel169.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel169.LocationFloat = New DevExpress.Utils.PointFloat(457.0385!, 191.5973!)
        XrLabel169.Multiline = True
        XrLabel169.Name = "XrLabel169"
        XrLabel169.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel169.SizeF = New System.Drawing.SizeF(71.98535!, 33.40283!)
        XrLabel169.StylePriority.UseBorders = False
        XrLabel169.StylePriority.UseFont = False
        XrLabel169.StylePriority.UseTextAlignment = False
        XrLabel169.Text = "XrLabel169"
        XrLabel169.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel169.WordWrap = False
        '
        'XrLabel170
        '
        XrLabel170.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel170.CanGrow = False
        XrLabel170.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_05B", "{0:n2}")})
        XrLabel170.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel170.LocationFloat = New DevExpress.Utils.PointFloat(457.0547!, 697.4314!)
        XrLabel170.Multiline = True
        XrLabel170.Name = "XrLabel170"
        XrLabel170.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel170.SizeF = New System.Drawing.SizeF(71.96915!, 24.02789!)
        XrLabel170.StylePriority.UseBorders = False
        XrLabel170.StylePriority.UseFont = False
        XrLabel170.StylePriority.UseTextAlignment = False
        XrLabel170.Text = "XrLabel170"
        XrLabel170.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel170.WordWrap = False
        '
        'XrLabel171
        '
        XrLabel171.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel171.CanGrow = False
        XrLabel171.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_05A", "{0:n2}")})
        XrLabel171.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel171.LocationFloat = New DevExpress.Utils.PointFloat(457.0547!, 673.4034!)
        XrLabel171.Multiline = True
        XrLabel171.Name = "XrLabel171"
        XrLabel171.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel171.SizeF = New System.Drawing.SizeF(71.96915!, 24.02783!)
        XrLabel171.StylePriority.UseBorders = False
        XrLabel171.StylePriority.UseFont = False
        XrLabel171.StylePriority.UseTextAlignment = False
        XrLabel171.Text = "XrLabel171"
        XrLabel171.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel171.WordWrap = False
        '
        'XrLabel166
        '
        XrLabel166.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel166.CanGrow = False
        XrLabel166.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV4_01A", "{0:n2}")})
        XrLabel166.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XrLabel166.LocationFloat = New DevExpress.Utils.PointFloat(457.0385!, 83.75015!)
        XrLabel166.Multiline = True
        XrLabel166.Name = "XrLabel166"
        XrLabel166.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        XrLabel166.SizeF = New System.Drawing.SizeF(72.00171!, 20.20836!)
        XrLabel166.StylePriority.UseBorders = False
        XrLabel166.StylePriority.UseFont = False
        XrLabel166.StylePriority.UseTextAlignment = False
        XrLabel166.Text = "XrLabel166"
        XrLabel166.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrLabel166.WordWrap = False
        '
        'XrLabel167
        '
        XrLabel167.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        XrLabel167.CanGrow = False
    End Sub

End Class
