' Layout of rptx_REV_01a: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_REV_01a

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
        Me.XrLabel56 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel84 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel83 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel82 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel81 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel80 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel79 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel78 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel77 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel76 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel75 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel74 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel73 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel86 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel85 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel87 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel92 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel91 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel90 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel89 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel88 = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.XrLabel55.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel56.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel56.Name = "XrLabel56"
        Me.XrLabel56.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel67.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel67.Name = "XrLabel67"
        Me.XrLabel67.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel68.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel68.Name = "XrLabel68"
        Me.XrLabel68.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel69.Name = "XrLabel69"
        Me.XrLabel69.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel70.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel70.Name = "XrLabel70"
        Me.XrLabel70.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel71.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 275.0!)
        Me.XrLabel71.Name = "XrLabel71"
        Me.XrLabel71.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel72.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.XrLabel72.Name = "XrLabel72"
        Me.XrLabel72.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel73.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 325.0!)
        Me.XrLabel73.Name = "XrLabel73"
        Me.XrLabel73.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel74.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 350.0!)
        Me.XrLabel74.Name = "XrLabel74"
        Me.XrLabel74.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel75.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 375.0!)
        Me.XrLabel75.Name = "XrLabel75"
        Me.XrLabel75.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel76.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 400.0!)
        Me.XrLabel76.Name = "XrLabel76"
        Me.XrLabel76.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel77.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 425.0!)
        Me.XrLabel77.Name = "XrLabel77"
        Me.XrLabel77.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel78.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 450.0!)
        Me.XrLabel78.Name = "XrLabel78"
        Me.XrLabel78.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel79.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 475.0!)
        Me.XrLabel79.Name = "XrLabel79"
        Me.XrLabel79.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel80.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 500.0!)
        Me.XrLabel80.Name = "XrLabel80"
        Me.XrLabel80.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel81.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 525.0!)
        Me.XrLabel81.Name = "XrLabel81"
        Me.XrLabel81.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel82.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 550.0!)
        Me.XrLabel82.Name = "XrLabel82"
        Me.XrLabel82.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel83.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 575.0!)
        Me.XrLabel83.Name = "XrLabel83"
        Me.XrLabel83.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel84.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 600.0!)
        Me.XrLabel84.Name = "XrLabel84"
        Me.XrLabel84.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel85.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 625.0!)
        Me.XrLabel85.Name = "XrLabel85"
        Me.XrLabel85.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel86.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 650.0!)
        Me.XrLabel86.Name = "XrLabel86"
        Me.XrLabel86.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel87.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 675.0!)
        Me.XrLabel87.Name = "XrLabel87"
        Me.XrLabel87.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel88.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 700.0!)
        Me.XrLabel88.Name = "XrLabel88"
        Me.XrLabel88.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel89.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 725.0!)
        Me.XrLabel89.Name = "XrLabel89"
        Me.XrLabel89.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel90.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 750.0!)
        Me.XrLabel90.Name = "XrLabel90"
        Me.XrLabel90.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel91.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 775.0!)
        Me.XrLabel91.Name = "XrLabel91"
        Me.XrLabel91.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel92.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 800.0!)
        Me.XrLabel92.Name = "XrLabel92"
        Me.XrLabel92.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRef, Me.XrLabel56, Me.XrLabel55, Me.XrLabel60, Me.XrLabel59, Me.XrLabel58, Me.XrLabel69, Me.XrLabel68, Me.XrLabel67, Me.XrLabel84, Me.XrLabel83, Me.XrLabel82, Me.XrLabel81, Me.XrLabel80, Me.XrLabel79, Me.XrLabel78, Me.XrLabel77, Me.XrLabel76, Me.XrLabel75, Me.XrLabel74, Me.XrLabel73, Me.XrLabel72, Me.XrLabel71, Me.XrLabel70, Me.XrLabel86, Me.XrLabel85, Me.XrLabel87, Me.XrLabel92, Me.XrLabel64, Me.XrLabel91, Me.XrLabel90, Me.XrLabel89, Me.XrLabel88})
        Detail.HeightF = 825.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {ReportHeader, Detail, PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX1
        ' Each row shows the project, its user and its qualification.
        Me.XrLabel55.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RedniBroj"))
        Me.XrLabel56.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BrojProtokola"))
        Me.XrLabel58.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NazivProjekta"))
        Me.XrLabel59.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Korisnik"))
        Me.XrLabel60.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "GradNaziv"))
        Me.XrLabel64.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "VrstaKorisnika"))
        Me.XrLabel67.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "VrstaProjekta"))
        Me.XrLabel68.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "KvalifikacijaProjekta"))
        Me.XrLabel69.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "KvalifikacijaPosto"))
        Me.XrLabel70.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "IzvorNazivLoc"))
        Me.XrLabel71.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "SVE", "{0:n2}"))
        Me.XrLabel72.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "UGOVORENO", "{0:n2}"))
    End Sub

End Class
