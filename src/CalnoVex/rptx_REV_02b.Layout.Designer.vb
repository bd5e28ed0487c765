' Layout of rptx_REV_02b: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_REV_02b

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Dim ReportHeader As New DevExpress.XtraReports.UI.ReportHeaderBand()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.lblProtokol = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRef = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel125 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel126 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel123 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel124 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel139 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel140 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel141 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel136 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel137 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel138 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.lblID.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblID.Name = "lblID"
        Me.lblID.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblProtokol.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.lblProtokol.Name = "lblProtokol"
        Me.lblProtokol.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblProtokol, Me.lblID})
        ReportHeader.HeightF = 50.0!
        Me.lblRef.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel123.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel123.Name = "XrLabel123"
        Me.XrLabel123.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel124.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel124.Name = "XrLabel124"
        Me.XrLabel124.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel125.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel125.Name = "XrLabel125"
        Me.XrLabel125.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel126.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel126.Name = "XrLabel126"
        Me.XrLabel126.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel136.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel136.Name = "XrLabel136"
        Me.XrLabel136.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel137.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel137.Name = "XrLabel137"
        Me.XrLabel137.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel138.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel138.Name = "XrLabel138"
        Me.XrLabel138.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel139.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel139.Name = "XrLabel139"
        Me.XrLabel139.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel140.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel140.Name = "XrLabel140"
        Me.XrLabel140.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel141.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel141.Name = "XrLabel141"
        Me.XrLabel141.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRef, Me.XrLabel125, Me.XrLabel126, Me.XrLabel123, Me.XrLabel124, Me.XrLabel139, Me.XrLabel140, Me.XrLabel141, Me.XrLabel136, Me.XrLabel137, Me.XrLabel138})
        Detail.HeightF = 275.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {ReportHeader, Detail, PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX1
        ' Each row shows the project and each evaluator's total the constructor reckons.
        Me.XrLabel123.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RedniBroj"))
        Me.XrLabel124.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NazivProjekta"))
        Me.XrLabel125.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV1_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel126.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV2_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel136.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV3_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel137.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV4_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel138.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV5_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel139.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV6_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel140.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_EV7_TOTAL_BODOVI", "{0:n2}"))
        Me.XrLabel141.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FIN_TOTAL", "{0:n2}"))
    End Sub

End Class
