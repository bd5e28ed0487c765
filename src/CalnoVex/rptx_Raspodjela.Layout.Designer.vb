' Layout of rptx_Raspodjela: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_Raspodjela

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Dim ReportHeader As New DevExpress.XtraReports.UI.ReportHeaderBand()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX3 = New CalnoVex.DS_IZVJESTAJIX()
        Me.lblSubTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl911 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl1517 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel47 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl1820 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSubTitle2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDirektor = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKontrola = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.lblDirektor.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblDirektor.Name = "lblDirektor"
        Me.lblDirektor.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblFirma.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblKontrola.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.lblKontrola.Name = "lblKontrola"
        Me.lblKontrola.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblSubTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblSubTitle2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.lblSubTitle2.Name = "lblSubTitle2"
        Me.lblSubTitle2.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl35.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.lbl35.Name = "lbl35"
        Me.lbl35.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl68.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.lbl68.Name = "lbl68"
        Me.lbl68.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl911.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.lbl911.Name = "lbl911"
        Me.lbl911.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl1517.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.lbl1517.Name = "lbl1517"
        Me.lbl1517.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lbl1820.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.lbl1820.Name = "lbl1820"
        Me.lbl1820.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSubTitle, Me.lblFirma, Me.lbl35, Me.lbl68, Me.lbl911, Me.lbl1517, Me.lbl1820, Me.lblSubTitle2, Me.lblDirektor, Me.lblKontrola})
        ReportHeader.HeightF = 250.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel31.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel33.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel40.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel42.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel42.Name = "XrLabel42"
        Me.XrLabel42.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel44.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel45.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel45.Name = "XrLabel45"
        Me.XrLabel45.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel46.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel46.Name = "XrLabel46"
        Me.XrLabel46.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel47.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 275.0!)
        Me.XrLabel47.Name = "XrLabel47"
        Me.XrLabel47.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel48.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.XrLabel48.Name = "XrLabel48"
        Me.XrLabel48.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel49.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 325.0!)
        Me.XrLabel49.Name = "XrLabel49"
        Me.XrLabel49.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel51.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 350.0!)
        Me.XrLabel51.Name = "XrLabel51"
        Me.XrLabel51.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel52.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 375.0!)
        Me.XrLabel52.Name = "XrLabel52"
        Me.XrLabel52.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel53.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 400.0!)
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel54.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 425.0!)
        Me.XrLabel54.Name = "XrLabel54"
        Me.XrLabel54.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel55.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 450.0!)
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 475.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 500.0!)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 525.0!)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel61.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 550.0!)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 575.0!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 600.0!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel65.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 625.0!)
        Me.XrLabel65.Name = "XrLabel65"
        Me.XrLabel65.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel67.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 650.0!)
        Me.XrLabel67.Name = "XrLabel67"
        Me.XrLabel67.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel68.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 675.0!)
        Me.XrLabel68.Name = "XrLabel68"
        Me.XrLabel68.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 700.0!)
        Me.XrLabel69.Name = "XrLabel69"
        Me.XrLabel69.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel70.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 725.0!)
        Me.XrLabel70.Name = "XrLabel70"
        Me.XrLabel70.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel71.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 750.0!)
        Me.XrLabel71.Name = "XrLabel71"
        Me.XrLabel71.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel40, Me.XrLabel42, Me.XrLabel44, Me.XrLabel31, Me.XrLabel21, Me.XrLabel32, Me.XrLabel33, Me.XrLabel45, Me.XrLabel49, Me.XrLabel51, Me.XrLabel52, Me.XrLabel53, Me.XrLabel54, Me.XrLabel46, Me.XrLabel47, Me.XrLabel48, Me.XrLabel58, Me.XrLabel59, Me.XrLabel60, Me.XrLabel55, Me.txtUser2, Me.XrLabel65, Me.XrLabel62, Me.XrLabel61, Me.XrLabel64, Me.XrLabel67, Me.XrLabel68, Me.XrLabel69, Me.XrLabel70, Me.XrLabel71})
        Detail.HeightF = 775.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {ReportHeader, Detail, PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX3
        ' Each row shows the canton (F01, F02) and its amounts F03 to F21.
        Me.XrLabel2.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F01"))
        Me.XrLabel21.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F02"))
        Me.XrLabel31.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F03", "{0:n2}"))
        Me.XrLabel32.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F04", "{0:n2}"))
        Me.XrLabel33.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F05", "{0:n2}"))
        Me.XrLabel40.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F06", "{0:n2}"))
        Me.XrLabel42.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F07", "{0:n2}"))
        Me.XrLabel44.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F08", "{0:n2}"))
        Me.XrLabel45.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F09", "{0:n2}"))
        Me.XrLabel46.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F10", "{0:n2}"))
        Me.XrLabel47.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F11", "{0:n2}"))
        Me.XrLabel48.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F12", "{0:n2}"))
        Me.XrLabel49.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F13", "{0:n2}"))
        Me.XrLabel51.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F14", "{0:n2}"))
        Me.XrLabel52.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F15", "{0:n2}"))
        Me.XrLabel53.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F16", "{0:n2}"))
        Me.XrLabel54.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F17", "{0:n2}"))
        Me.XrLabel55.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F18", "{0:n2}"))
        Me.XrLabel58.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F19", "{0:n2}"))
        Me.XrLabel59.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F20", "{0:n2}"))
        Me.XrLabel60.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "F21", "{0:n2}"))
    End Sub

End Class
