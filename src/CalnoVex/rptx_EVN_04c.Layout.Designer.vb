' Layout of rptx_EVN_04c: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_EVN_04c

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel63 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel61.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel63.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel63.Name = "XrLabel63"
        Me.XrLabel63.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel65.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.XrLabel65.Name = "XrLabel65"
        Me.XrLabel65.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel67.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.XrLabel67.Name = "XrLabel67"
        Me.XrLabel67.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel68.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrLabel68.Name = "XrLabel68"
        Me.XrLabel68.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.XrLabel69.Name = "XrLabel69"
        Me.XrLabel69.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel58, Me.XrLabel59, Me.XrLabel60, Me.XrLabel61, Me.XrLabel62, Me.XrLabel63, Me.XrLabel64, Me.XrLabel65, Me.XrLabel67, Me.XrLabel68, Me.XrLabel69})
        Detail.HeightF = 275.0!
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
        ' Each row shows the evaluation, its applicant, the evaluators' points the constructor sums and its note.
        Me.XrLabel58.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RedniBroj"))
        Me.XrLabel59.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BrojProtokola"))
        Me.XrLabel60.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Projekat"))
        Me.XrLabel61.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Partner"))
        Me.XrLabel62.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lokacija"))
        Me.XrLabel63.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "N_EV1_01BODOVI", "{0:n2}"))
        Me.XrLabel64.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "N_EV1_02BODOVI", "{0:n2}"))
        Me.XrLabel65.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "N_EV1_03BODOVI", "{0:n2}"))
        Me.XrLabel67.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "N_EV1_04BODOVI", "{0:n2}"))
        Me.XrLabel68.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "N_EV1_05BODOVI", "{0:n2}"))
        Me.XrLabel69.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "N_MIN_NAPOMENA"))
    End Sub

End Class
