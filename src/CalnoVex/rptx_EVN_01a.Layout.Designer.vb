' Layout of rptx_EVN_01a: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_EVN_01a

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel81 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel80 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel78 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel77 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel75 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel74 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel86 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel85 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel87 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel84 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel83 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel82 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel91 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel90 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel89 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel88 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel73 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.XrLabel52.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel52.Name = "XrLabel52"
        Me.XrLabel52.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel53.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel61.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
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
        Me.XrLabel77.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 375.0!)
        Me.XrLabel77.Name = "XrLabel77"
        Me.XrLabel77.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel78.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 400.0!)
        Me.XrLabel78.Name = "XrLabel78"
        Me.XrLabel78.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel80.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 425.0!)
        Me.XrLabel80.Name = "XrLabel80"
        Me.XrLabel80.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel81.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 450.0!)
        Me.XrLabel81.Name = "XrLabel81"
        Me.XrLabel81.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel82.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 475.0!)
        Me.XrLabel82.Name = "XrLabel82"
        Me.XrLabel82.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel83.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 500.0!)
        Me.XrLabel83.Name = "XrLabel83"
        Me.XrLabel83.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel84.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 525.0!)
        Me.XrLabel84.Name = "XrLabel84"
        Me.XrLabel84.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel85.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 550.0!)
        Me.XrLabel85.Name = "XrLabel85"
        Me.XrLabel85.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel86.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 575.0!)
        Me.XrLabel86.Name = "XrLabel86"
        Me.XrLabel86.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel87.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 600.0!)
        Me.XrLabel87.Name = "XrLabel87"
        Me.XrLabel87.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel88.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 625.0!)
        Me.XrLabel88.Name = "XrLabel88"
        Me.XrLabel88.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel89.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 650.0!)
        Me.XrLabel89.Name = "XrLabel89"
        Me.XrLabel89.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel90.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 675.0!)
        Me.XrLabel90.Name = "XrLabel90"
        Me.XrLabel90.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel91.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 700.0!)
        Me.XrLabel91.Name = "XrLabel91"
        Me.XrLabel91.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel58, Me.XrLabel69, Me.XrLabel68, Me.XrLabel81, Me.XrLabel80, Me.XrLabel78, Me.XrLabel77, Me.XrLabel75, Me.XrLabel74, Me.XrLabel72, Me.XrLabel71, Me.XrLabel86, Me.XrLabel85, Me.XrLabel87, Me.XrLabel84, Me.XrLabel83, Me.XrLabel82, Me.XrLabel64, Me.XrLabel53, Me.XrLabel52, Me.XrLabel91, Me.XrLabel90, Me.XrLabel89, Me.XrLabel88, Me.XrLabel62, Me.XrLabel61, Me.XrLabel67, Me.XrLabel73, Me.XrLabel70})
        Detail.HeightF = 725.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.GroupHeader1, Detail, Me.GroupFooter1, PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX1
        ' Each row shows the evaluation, its applicant and its preliminary check (PRE_).
        Me.XrLabel52.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RedniBroj"))
        Me.XrLabel53.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BrojProtokola"))
        Me.XrLabel58.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Projekat"))
        Me.XrLabel61.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Partner"))
        Me.XrLabel62.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lokacija"))
        Me.XrLabel64.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ProjectShortName"))
        Me.XrLabel67.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_01"))
        Me.XrLabel68.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_02"))
        Me.XrLabel69.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_03"))
        Me.XrLabel70.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_04"))
        Me.XrLabel71.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_05A"))
        Me.XrLabel72.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_05B"))
        Me.XrLabel73.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_06A"))
        Me.XrLabel74.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_06B"))
        Me.XrLabel75.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_07A"))
        Me.XrLabel77.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_07B"))
        Me.XrLabel78.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_08"))
        Me.XrLabel80.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_09"))
        Me.XrLabel81.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_10A"))
        Me.XrLabel82.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_10B"))
        Me.XrLabel83.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_11"))
        Me.XrLabel84.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_12"))
        Me.XrLabel85.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_12A"))
        Me.XrLabel86.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_12B"))
        Me.XrLabel87.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_13"))
        Me.XrLabel88.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRE_14"))
        Me.XrLabel89.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "VRIJEDNOST", "{0:n2}"))
        Me.XrLabel90.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TRAZENO", "{0:n2}"))
        Me.XrLabel91.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PRIJEDLOG", "{0:n2}"))
    End Sub

End Class
