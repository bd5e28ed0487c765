' Recalculates a pay slip from the amounts and rates typed into the form. Preracun first fills
' empty input boxes with defaults. It then converts them to numbers and derives the regular,
' overtime and sick-leave amounts from the hours fund, the koeficient and the base. Gross is
' summed, percentage contributions and tax are taken off it to give net, and the results are
' written back into the output text boxes. Intermediates are rounded to two decimals before the
' next step uses them.
Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

#Region "Functions & Procedures"

    ''' <summary>
    ''' cboGodina, cboMjesec and cboDio must have a selection, because SelectedItem.ID is read
    ''' late-bound and a Nothing selection throws. FormatNumber returns formatted text, and
    ''' assigning that text to a numeric variable converts it back, which is how rounding happens
    ''' throughout.
    ''' </summary>
    Friend Sub Preracun()
        Dim iGodina, iMjesec, iGodMjes, iMjesecOd, iGodinaOd, IGodinaDo, iMjesecDo As Integer
        Dim idDio, iDan, iUserID As Integer
        Dim dKoef, dKoefPorez, dFondSATI, dOsnovica, dSIO, dZDR, dNEZ, dPOR, dDJE, dRedSATI, dRedIZNOS, dOstSATI, dLicOdb, iVanStopa, iBolStopa As Double
        Dim iIzvSATI, iStrKonto, iOstSati, iSati, iVanSATI, iBolSATI As Integer
        Dim dRedStopa, dVanIznos, dBolIznos, dSatiRad As Double
        Dim dOstIZNOS, dBrutoII, dBruto, dSIOSta, dZDRSta, dNEZSta, dPORSta, dDJESta, dNeto, dOB1Iznos, dOB2Iznos, dOB3Iznos, dDOD1Iznos, dDOD2Iznos, dIznosR As Double
        Dim dOsnovicaKS, dBrutoIIKS, dIznosKS, dBrutoKS As Double
        iDan = 0
        ' A zero hours fund is accepted here; the amounts worked out from it then stay 0.
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        ' An empty or zero base becomes 1.00. Comparing the text with 0 converts it implicitly, so
        ' non-numeric text throws here.
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtOsnovica.Text = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        ' These defaults make the CDbl and CInt conversions below succeed on boxes the user left
        ' blank.
        If txtPIO.Text = "" Then txtPIO.Text = FormatNumber(0, 3)
        If txtZDR.Text = "" Then txtZDR.Text = FormatNumber(0, 3)
        If txtNEZ.Text = "" Then txtNEZ.Text = FormatNumber(0, 3)
        If txtPOR.Text = "" Then txtPOR.Text = FormatNumber(0, 3)
        If txtDJE.Text = "" Then txtDJE.Text = FormatNumber(0, 3)
        If txtRedSati.Text = "" Then txtRedSati.Text = FormatNumber(0, 3)
        If txtRedStopa.Text = "" Then txtRedStopa.Text = FormatNumber(0, 3)
        If txtVanSati.Text = "" Then txtVanSati.Text = FormatNumber(0, 3)
        If txtVanStopa.Text = "" Then txtVanStopa.Text = FormatNumber(0, 3)
        If txtBolSati.Text = "" Then txtBolSati.Text = FormatNumber(0, 3)
        If txtBolStopa.Text = "" Then txtBolStopa.Text = FormatNumber(0, 3)
        If txtOstSati.Text = "" Then txtOstSati.Text = FormatNumber(0, 3)
        If txtOstIznos.Text = "" Then txtOstIznos.Text = FormatNumber(0, 3)
        If txtOB1Iznos.Text = "" Then txtOB1Iznos.Text = FormatNumber(0, 3)
        If txtOB2Iznos.Text = "" Then txtOB2Iznos.Text = FormatNumber(0, 3)
        If txtOB3Iznos.Text = "" Then txtOB3Iznos.Text = FormatNumber(0, 3)
        If txtDOD1Iznos.Text = "" Then txtDOD1Iznos.Text = FormatNumber(0, 3)
        If txtDOD2Iznos.Text = "" Then txtDOD2Iznos.Text = FormatNumber(0, 3)
        If txtLicniOdbitak.Text = "" Then txtLicniOdbitak.Text = FormatNumber(0, 2)

        iGodina = cboGodina.SelectedItem.ID
        iMjesec = cboMjesec.SelectedItem.ID
        idDio = cboDio.SelectedItem.ID
        iUserID = lblUserID.Text

        dKoef = CDbl(lblKoef.Text)
        dKoefPorez = CDbl(lblKoefPorez.Text)
        dFondSATI = CDbl(txtFondSati.Text)
        dOsnovica = CDbl(txtOsnovica.Text)
        dSIO = CDbl(txtPIO.Text)
        dZDR = CDbl(txtZDR.Text)
        dNEZ = CDbl(txtNEZ.Text)
        dPOR = CDbl(txtPOR.Text)
        dDJE = CDbl(txtDJE.Text)

        dRedSATI = CDbl(txtRedSati.Text)
        dRedIZNOS = 0
        ' CInt rounds to even, so 2.5 overtime hours count as 2 and 3.5 as 4. Regular hours keep
        ' their fraction.
        iVanSATI = CInt(txtVanSati.Text)
        iVanStopa = CDbl(txtVanStopa.Text)
        dVanIznos = 0
        iBolSATI = CInt(txtBolSati.Text)
        iBolStopa = CDbl(txtBolStopa.Text)
        dBolIznos = 0
        iOstSati = CInt(txtOstSati.Text)
        dOstIZNOS = CDbl(txtOstIznos.Text)
        iSati = 0
        dBruto = 0
        dBrutoII = 0
        dSIOSta = 0
        dZDRSta = 0
        dNEZSta = 0
        dPORSta = 0
        dDJESta = 0
        dNeto = 0
        dOB1Iznos = CDbl(txtOB1Iznos.Text)
        dOB2Iznos = CDbl(txtOB2Iznos.Text)
        dOB3Iznos = CDbl(txtOB3Iznos.Text)
        dDOD1Iznos = CDbl(txtDOD1Iznos.Text)
        dDOD2Iznos = CDbl(txtDOD2Iznos.Text)
        dLicOdb = CDbl(txtLicniOdbitak.Text)

        ' Example: 80 of 160 fund hours, koeficient 2 and base 500 give 0.5 × 2 × 500 = 500.00.
        dRedIZNOS = If(dFondSATI = 0, 0, ((dRedSATI / dFondSATI) * dKoef) * dOsnovica)
        dRedIZNOS = FormatNumber(dRedIZNOS, 2)
        txtRedIznos.Text = FormatNumber(dRedIZNOS, 2)

        ' With 10 hours, a 160 fund, koeficient 2, base 500 and rate 150, the overtime amount is
        ' 0.0625 × 2 × 500 × 1.5 = 93.75.
        dVanIznos = If(dFondSATI = 0, 0, ((iVanSATI / dFondSATI) * dKoef) * dOsnovica * iVanStopa / 100)
        dVanIznos = FormatNumber(dVanIznos, 2)
        txtVanIznos.Text = FormatNumber(dVanIznos, 2)

        dBolIznos = If(dFondSATI = 0, 0, ((iBolSATI / dFondSATI) * dKoef) * dOsnovica * iBolStopa / 100)
        dBolIznos = FormatNumber(dBolIznos, 2)
        txtBolIznos.Text = FormatNumber(dBolIznos, 2)

        ' Assigning the Double sum to an Integer rounds it, so 160.5 hours becomes 160.
        iSati = dRedSATI + iVanSATI + iBolSATI + iOstSati
        iSati = FormatNumber(iSati, 0)

        ' Other hours add only to the hours total. The other amount enters gross exactly as typed.
        dBrutoIIKS = dRedIZNOS + dVanIznos + dBolIznos + dOstIZNOS
        dBrutoIIKS = FormatNumber(dBrutoIIKS, 2)

        txtSATI.Text = FormatNumber(iSati, 0)

        txtBruto.Text = FormatNumber(dBrutoIIKS, 2)
        ' Each contribution is a percent of gross rounded to cents, so gross 1000 at 18 percent
        ' gives 180.00.
        dSIOSta = FormatNumber((dBrutoIIKS * dSIO) / 100, 2)
        dZDRSta = FormatNumber((dBrutoIIKS * dZDR) / 100, 2)
        dNEZSta = FormatNumber((dBrutoIIKS * dNEZ) / 100, 2)
        dDJESta = FormatNumber((dBrutoIIKS * dDJE) / 100, 2)

        ' The tax base is gross minus contributions, less the personal deduction scaled by
        ' lblKoefPorez. For example, 1000 - 310 - 300 × 1.0 gives 390, and at 10 percent the tax is
        ' 39.00. A deduction larger than the base gives no tax rather than a negative one.
        Dim dOsnPorez As Double = dBrutoIIKS - dSIOSta - dZDRSta - dNEZSta - dDJESta
        ' The base is rounded to cents before the scaled deduction is subtracted.
        dOsnPorez = FormatNumber(dOsnPorez, 2) - dLicOdb * dKoefPorez
        Dim dPorezKS As Decimal = 0
        dPorezKS = FormatNumber(dOsnPorez * dPOR / 100, 2)

        If dPorezKS < 0 Then dPorezKS = 0

        ' With the example figures, 1000 - 310 - 39 gives a net of 651.00.
        dNeto = dBrutoIIKS - dSIOSta - dZDRSta - dNEZSta - dDJESta - dPorezKS

        dPORSta = FormatNumber(dPorezKS, 2)
        txtPIOSta.Text = FormatNumber(dSIOSta, 2)
        txtZDRSta.Text = FormatNumber(dZDRSta, 2)
        txtNEZSta.Text = FormatNumber(dNEZSta, 2)
        txtPORSta.Text = FormatNumber(dPORSta, 2)
        txtDJESta.Text = FormatNumber(dDJESta, 2)
        txtBruto.Text = FormatNumber(dBrutoIIKS, 2)
        txtNETO.Text = FormatNumber(dNeto, 2)

        ' BrutoII is the same figure as gross at this point.
        dBrutoII = dBrutoIIKS
        dBrutoII = FormatNumber(dBrutoII, 2)
        txtBrutoII.Text = FormatNumber(dBrutoII, 2)

        ' The OB amounts are subtracted and the DOD amounts added, so 651 - 50 + 20 gives 621.00.
        dIznosR = dNeto - dOB1Iznos - dOB2Iznos - dOB3Iznos + dDOD1Iznos + dDOD2Iznos
        dIznosR = FormatNumber(dIznosR, 2)
        txtCash.Text = FormatNumber(dIznosR, 2)

        ' Only the DOD additions raise this total. The OB amounts do not lower it.
        dBrutoKS = dBrutoII + dDOD1Iznos + dDOD2Iznos
        dBrutoKS = FormatNumber(dBrutoKS, 2)
        txtMasa.Text = FormatNumber(dBrutoKS, 2)
    End Sub
#End Region

End Class
