' Layout of rptx_EVN_03a: its fields stand in its files, this creates them and puts them into bands.
Partial Class rptx_EVN_03a

    Friend WithEvents DS_IZVJESTAJIX1 As CalnoVex.DS_IZVJESTAJIX

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PageFooter As New DevExpress.XtraReports.UI.PageFooterBand()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.txtCopyRight.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtCopyRight.Name = "txtCopyRight"
        Me.txtCopyRight.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.txtUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtCopyRight, Me.txtUser})
        PageFooter.HeightF = 50.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {PageFooter})
        Me.DataSource = Me.DS_IZVJESTAJIX1
        ' Each row shows the evaluation and the scores of the evaluator asked for (the constructor copies
        ' them into the N_EV1 columns), one line each.
        Dim Detail As New DevExpress.XtraReports.UI.DetailBand()
        Dim Polja() As String = {"RedniBroj", "BrojProtokola", "Projekat", "Partner", "Lokacija", "N_EV1_IME", "N_EV1_01BODOVI", "N_EV1_02BODOVI", "N_EV1_03BODOVI", "N_EV1_04BODOVI", "N_EV1_05BODOVI", "N_EV1_BODOVI", "N_EV1_NAPOMENA"}
        For i As Integer = 0 To Polja.Length - 1
            Dim Polje As New DevExpress.XtraReports.UI.XRLabel()
            Polje.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0! * i)
            Polje.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
            Polje.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, Polja(i)))
            Detail.Controls.Add(Polje)
        Next
        Detail.HeightF = 25.0! * Polja.Length
        Me.Bands.Add(Detail)
    End Sub

End Class
