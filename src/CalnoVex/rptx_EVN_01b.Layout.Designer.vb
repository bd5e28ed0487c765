' Layout of rptx_EVN_01b: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_EVN_01b

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel56 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel63 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel66 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel73 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel75 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel74 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel76 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel77 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.XrLabel56.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel56.Name = "XrLabel56"
        Me.XrLabel56.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel57.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel63.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel63.Name = "XrLabel63"
        Me.XrLabel63.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel65.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel65.Name = "XrLabel65"
        Me.XrLabel65.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel66.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel66.Name = "XrLabel66"
        Me.XrLabel66.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel67.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel67.Name = "XrLabel67"
        Me.XrLabel67.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel68.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel68.Name = "XrLabel68"
        Me.XrLabel68.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel69.Name = "XrLabel69"
        Me.XrLabel69.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel70.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel70.Name = "XrLabel70"
        Me.XrLabel70.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel71.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel71.Name = "XrLabel71"
        Me.XrLabel71.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel72.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 275.0!)
        Me.XrLabel72.Name = "XrLabel72"
        Me.XrLabel72.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel73.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.XrLabel73.Name = "XrLabel73"
        Me.XrLabel73.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel74.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 325.0!)
        Me.XrLabel74.Name = "XrLabel74"
        Me.XrLabel74.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel75.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 350.0!)
        Me.XrLabel75.Name = "XrLabel75"
        Me.XrLabel75.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel76.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 375.0!)
        Me.XrLabel76.Name = "XrLabel76"
        Me.XrLabel76.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel77.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 400.0!)
        Me.XrLabel77.Name = "XrLabel77"
        Me.XrLabel77.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel57, Me.XrLabel56, Me.XrLabel63, Me.XrLabel65, Me.XrLabel64, Me.XrLabel66, Me.XrLabel67, Me.XrLabel69, Me.XrLabel68, Me.XrLabel70, Me.XrLabel72, Me.XrLabel71, Me.XrLabel73, Me.XrLabel75, Me.XrLabel74, Me.XrLabel76, Me.XrLabel77})
        Detail.HeightF = 425.0!
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Detail, PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX1
        ' Each row shows the evaluation, its applicant and its preliminary check (PRE_).
        Me.XrLabel56.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RedniBroj"))
        Me.XrLabel57.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BrojProtokola"))
        Me.XrLabel63.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Projekat"))
        Me.XrLabel64.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Partner"))
        Me.XrLabel65.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lokacija"))
        Me.XrLabel66.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_01"))
        Me.XrLabel67.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_02"))
        Me.XrLabel68.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_03"))
        Me.XrLabel69.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_04"))
        Me.XrLabel70.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_05A"))
        Me.XrLabel71.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_06A"))
        Me.XrLabel72.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_07A"))
        Me.XrLabel73.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_08"))
        Me.XrLabel74.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_09"))
        Me.XrLabel75.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_10A"))
        Me.XrLabel76.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_11"))
        Me.XrLabel77.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_12"))
    End Sub

End Class
