' Layout of rptx_Rocnost: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_Rocnost

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Dim ReportHeader As New DevExpress.XtraReports.UI.ReportHeaderBand()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX3 = New CalnoVex.DS_IZVJESTAJIX()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSubTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbr20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel50 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel66 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel63 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel56 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblSubTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl20.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl21.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblSubTitle, Me.lbl21, Me.lbl20})
        ReportHeader.HeightF = 100.0!
        Me.lbr20.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lbr20.Name = "lbr20"
        Me.lbr20.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel48.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel48.Name = "XrLabel48"
        Me.XrLabel48.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel49.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel49.Name = "XrLabel49"
        Me.XrLabel49.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel50.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel50.Name = "XrLabel50"
        Me.XrLabel50.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel51.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel51.Name = "XrLabel51"
        Me.XrLabel51.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel52.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel52.Name = "XrLabel52"
        Me.XrLabel52.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel53.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel54.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel54.Name = "XrLabel54"
        Me.XrLabel54.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel55.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel56.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel56.Name = "XrLabel56"
        Me.XrLabel56.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel57.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 275.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 325.0!)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel61.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 350.0!)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 375.0!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel63.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 400.0!)
        Me.XrLabel63.Name = "XrLabel63"
        Me.XrLabel63.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 425.0!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel65.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 450.0!)
        Me.XrLabel65.Name = "XrLabel65"
        Me.XrLabel65.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel66.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 475.0!)
        Me.XrLabel66.Name = "XrLabel66"
        Me.XrLabel66.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel67.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 500.0!)
        Me.XrLabel67.Name = "XrLabel67"
        Me.XrLabel67.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel68.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 525.0!)
        Me.XrLabel68.Name = "XrLabel68"
        Me.XrLabel68.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lbr20, Me.XrLabel51, Me.XrLabel50, Me.XrLabel49, Me.XrLabel48, Me.XrLabel53, Me.XrLabel52, Me.XrLabel66, Me.XrLabel63, Me.XrLabel62, Me.XrLabel65, Me.XrLabel64, Me.XrLabel61, Me.XrLabel58, Me.XrLabel57, Me.XrLabel60, Me.XrLabel59, Me.XrLabel56, Me.XrLabel55, Me.XrLabel54, Me.XrLabel67, Me.XrLabel68})
        Detail.HeightF = 550.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {ReportHeader, Detail, Me.ReportFooter, PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX3
        ' Each row shows the obligor's document (F01 to F04), its amounts and days (F05 to F20) and F21.
        Me.XrLabel48.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F01"))
        Me.XrLabel49.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F02"))
        Me.XrLabel50.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F03", "{0:d}"))
        Me.XrLabel51.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F04", "{0:d}"))
        Me.XrLabel52.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F05", "{0:n2}"))
        Me.XrLabel53.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F06", "{0:n2}"))
        Me.XrLabel54.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F07", "{0:d}"))
        Me.XrLabel55.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F08", "{0:n2}"))
        Me.XrLabel56.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F09", "{0:d}"))
        Me.XrLabel57.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F10", "{0:d}"))
        Me.XrLabel58.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F11"))
        Me.XrLabel59.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F12", "{0:n2}"))
        Me.XrLabel60.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F13", "{0:n2}"))
        Me.XrLabel61.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F14", "{0:n2}"))
        Me.XrLabel62.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F15", "{0:n2}"))
        Me.XrLabel63.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F16", "{0:n2}"))
        Me.XrLabel64.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F17", "{0:n2}"))
        Me.XrLabel65.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F18", "{0:n2}"))
        Me.XrLabel66.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F19", "{0:n2}"))
        Me.XrLabel67.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F20", "{0:n2}"))
        Me.XrLabel68.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F21"))
    End Sub

End Class
