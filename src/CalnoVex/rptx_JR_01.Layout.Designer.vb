' Layout of rptx_JR_01: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_JR_01

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.IzvjestajiEvaluacija_DS1 = New CalnoVex.IzvjestajiEvaluacija_DS()
        Me.XrLabel66 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.XrLabel57.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel61.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel65.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel65.Name = "XrLabel65"
        Me.XrLabel65.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel66.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel66.Name = "XrLabel66"
        Me.XrLabel66.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel69.Name = "XrLabel69"
        Me.XrLabel69.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel70.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel70.Name = "XrLabel70"
        Me.XrLabel70.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel71.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel71.Name = "XrLabel71"
        Me.XrLabel71.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel72.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel72.Name = "XrLabel72"
        Me.XrLabel72.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel66, Me.XrLabel65, Me.XrLabel58, Me.XrLabel57, Me.XrLabel59, Me.XrLabel61, Me.XrLabel60, Me.XrLabel70, Me.XrLabel69, Me.XrLabel72, Me.XrLabel71})
        Detail.HeightF = 275.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Detail, PageFooter})
        Me.DataSource = Me.IzvjestajiEvaluacija_DS1
        ' Each row shows the request, its place and its points.
        Me.XrLabel57.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kanton"))
        Me.XrLabel58.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Predmet"))
        Me.XrLabel59.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Opcina"))
        Me.XrLabel60.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Protokol"))
        Me.XrLabel61.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JP1_BB"))
        Me.XrLabel65.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JP2_BB"))
        Me.XrLabel66.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JP3_BB"))
        Me.XrLabel69.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JP4_BB"))
        Me.XrLabel70.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JP5_BB"))
        Me.XrLabel71.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JPU_BB"))
        Me.XrLabel72.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Napomena"))
    End Sub

End Class
