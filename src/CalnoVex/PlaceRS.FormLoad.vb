' Fills the captions of the RS form when it loads and then populates its controls. The load
' handler first sets all captions through Resursi, then calls UserRights, then PopulateCBOGodine,
' PopulateCBOMjesec and PopulateCBODio, PopulateLB, LoadZag and finally PopulateLV, in that fixed
' order. Pressing F1 opens help through CallHelp. Escape is routed to the exit button.
Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    Private Sub PlaceFBIH_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateCBOGodine()
        PopulateCBOMjesec()
        PopulateCBODio()
        PopulateLB()
        LoadZag()
        PopulateLV()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only F1 is handled here, so every other key passes through untouched.
        If e.KeyCode = Keys.F1 Then
            CallHelp(0, Me)
        End If
    End Sub

    Private Sub Resursi()

        ' The " (RS)" suffix is appended to the resource text, so it appears whatever LoadRes
        ' returns.
        Me.Text = LoadRes(372, -1) & " (RS)"

        ' Assigning CancelButton makes the Escape key raise cmdExit's click, the same as clicking
        ' it.
        CancelButton = cmdExit

        cmdNewZag.Text = LoadRes(41, 0)
        cmdModifyZag.Text = LoadRes(42, 0)
        cmdNewSta.Text = LoadRes(218, 0)
        cmdModifySta.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)


        ' The "ID" and "Mjesec" headers are literals rather than LoadRes lookups, so they stay the
        ' same for any resource text.
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(177, -1)
        ColumnHeader3.Text = "Mjesec"
        ColumnHeader4.Text = LoadRes(409, -1)
        ColumnHeader5.Text = LoadRes(410, -1)
        ColumnHeader6.Text = "ID"
        ColumnHeader7.Text = LoadRes(50, -1)
        ColumnHeader8.Text = LoadRes(377, -1) 'SATI
        ColumnHeader9.Text = LoadRes(425, -1)
        ColumnHeader10.Text = LoadRes(411, -1) '"Total Neto")
        ColumnHeader11.Text = LoadRes(412, -1) 'Cash


        lblGodina.Text = LoadRes(177, -1) & ":"
        lblMjesec.Text = LoadRes(409, -1) & ":"   ' " mjesec")
        lblDio.Text = LoadRes(410, -1) & ":"
        lblFondSati.Text = LoadRes(413, -1) & ":"
        lblOsnovica.Text = LoadRes(414, -1) & ":"
        lblZdr.Text = LoadRes(415, -1) & ":"
        lblPIO.Text = LoadRes(416, -1) & ":"
        lblNez.Text = LoadRes(417, -1) & ":"
        ' Resource 418 serves both tax labels, and only the " I" and " II" suffixes tell them
        ' apart. Resource 425 below gets " 0", " I" and " II" in the same way.
        lblPorez.Text = LoadRes(418, -1) & " I" & ":"
        lblPorezN.Text = LoadRes(418, -1) & " II" & ":"
        lblPorezV.Text = LoadRes(676, -1) & ":"
        lblZdrF.Text = LoadRes(425, -1) & " 0" & ":"
        lblPIOF.Text = LoadRes(425, -1) & " I" & ":"
        lblNEZF.Text = LoadRes(425, -1) & " II" & ":"

        lblTitleSati.Text = LoadRes(377, -1)
        lblTitleStopa.Text = LoadRes(199, -1)
        lblTitleIznos.Text = LoadRes(295, -1)

        lblRed.Text = LoadRes(422, -1) & ":"
        lblVan.Text = LoadRes(423, -1) & ":"
        lblBol.Text = LoadRes(424, -1) & ":"
        lblBruto.Text = LoadRes(425, -1) & ":"
        lblPIOSta.Text = LoadRes(416, -1) & ":"
        lblZdrSta.Text = LoadRes(415, -1) & ":"
        lblNezSta.Text = LoadRes(417, -1) & ":"
        ' This single caption joins three captions with slashes, giving the form "418 I/418
        ' II/676:".
        lblPorezSta.Text = LoadRes(418, -1) & " I" & "/" & LoadRes(418, -1) & " II" & "/" & LoadRes(676, -1) & ":"
        lblNeto.Text = LoadRes(411, -1) & ":"

        lblObNaziv.Text = LoadRes(426, -1)
        lblObRata.Text = LoadRes(427, -1)
        lblObBanka.Text = LoadRes(251, -1)
        lblObRacun.Text = LoadRes(253, -1)
        lblObPNB.Text = LoadRes(428, -1)

        lblDodNaziv.Text = LoadRes(429, -1)
        lblDodIznos.Text = LoadRes(295, -1)

        lblMasa.Text = LoadRes(430, -1) & ":"
        lblCash.Text = LoadRes(412, -1) & ":"

    End Sub

End Class
