''' <summary>
''' Maturity structure of receivables under the contracts, printed through rptx_Rocnost: for the
''' special fees of air polluters (Vrsta 0) or for packaging (Vrsta 1, all kinds of waste or one),
''' analytic (by contract) or synthetic.
''' </summary>
Public Class RocnostForm

    Private Sub RocnostForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resursi fills the kinds of waste and sets the default radio buttons before Defaults
        ' fills any empty date boxes.
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit
        Text = "Ročnost"

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        lblVrstaOtpada.Text = LoadRes(290, -1) & ":"

        rbZrak.Text = "Zagađivači zraka"
        rbAmbalaza.Text = "Ambalaža"
        rbAna.Text = LoadRes(541, -1)
        rbSin.Text = LoadRes(542, -1)

        ' The kinds of waste are those the packaging wizard offers; "SVE" is all of them.
        cboVrstaOtpada.Items.Clear()
        cboVrstaOtpada.Items.AddRange(New Object() {"SVE", "AA", "EE", "Kese", "Baterije", "Gume", "Ulja", "Vozila"})
        cboVrstaOtpada.SelectedIndex = 0

        ' Checking this button triggers rbAmbalaza_CheckedChanged when its state changes, which
        ' keeps the kind-of-waste combo enabled only for packaging.
        rbAmbalaza.Checked = True
        rbAna.Checked = True
    End Sub

    Private Sub Defaults()
        ' Only empty boxes are filled, so calling Defaults again from cmdPrint keeps dates the
        ' user typed.
        If txtOdDat.Text = "" Then
            ' "1/1/" reads as 1 January whether the culture puts the day or the month first, so
            ' the start of year gGodina parses the same everywhere before being reformatted.
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim index As Integer = cboDatum.SelectedIndex
        ' Column 0 of the selected suggestion is the start date and column 1 the end date.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub rbAmbalaza_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAmbalaza.CheckedChanged
        ' The kind of waste applies to packaging only.
        cboVrstaOtpada.Enabled = rbAmbalaza.Checked
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Refilling blank dates first keeps CDate from failing on an empty box.
        Defaults()
        Dim rpt As DevExpress.XtraReports.UI.XtraReport
        Try
            If rbAmbalaza.Checked Then
                ' Packaging is passed as kind 1 with the chosen waste kind ("SVE" for all), and
                ' rbAna.Checked chooses analytic over synthetic.
                rpt = New rptx_Rocnost(CDate(txtOdDat.Text), CDate(txtDoDat.Text), 1, cboVrstaOtpada.Text, rbAna.Checked, Nothing, "")
            Else
                ' Air polluters are kind 0 and take no waste kind, so an empty string is passed.
                rpt = New rptx_Rocnost(CDate(txtOdDat.Text), CDate(txtDoDat.Text), 0, "", rbAna.Checked, Nothing, "")
            End If
            Dim prt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt, False)
            prt.ShowRibbonPreview()
        Catch ex As Exception
            ' A bad date, a report error or a preview error all end up in this one message.
            MsgBox("Print:" & ex.ToString)
        End Try
    End Sub

End Class
