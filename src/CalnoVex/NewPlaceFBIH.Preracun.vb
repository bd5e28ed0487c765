' Computes one employee's monthly pay from the form's input fields and writes each intermediate
' and final amount back to result text boxes. Preracun first fills blank inputs with zero
' defaults. It then derives regular, overtime and sick-leave pay from hours over the monthly hour
' fund and adds a seniority bonus. Employee contributions and tax then reduce gross to net, while
' employer contributions and two further levies raise it to BrutoII. Amounts are rounded to two
' decimals before they feed the next step, so later sums use the same values that are displayed.
Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs an item selected in cboGodina, cboMjesec and cboDio, and numeric text in lblUserID,
    ''' lblKoef, lblKoefPorez and lblGodine; CDbl and CInt throw on text that does not parse in the
    ''' current culture.
    ''' </summary>
    Friend Sub Preracun()

        ' Blank inputs become formatted zeros so the conversions below never parse an empty
        ' string; the decimal places only change what the user sees.
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        ' Runs after the blank check so the numeric comparison gets a number; a zero base becomes
        ' 1, just as a blank one does.
        If txtOsnovica.Text = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtPIOR.Text = "" Then txtPIOR.Text = FormatNumber(0, 3)
        If txtPIOF.Text = "" Then txtPIOF.Text = FormatNumber(0, 3)
        If txtZDRR.Text = "" Then txtZDRR.Text = FormatNumber(0, 3)
        If txtZDRF.Text = "" Then txtZDRF.Text = FormatNumber(0, 3)
        If txtNEZR.Text = "" Then txtNEZR.Text = FormatNumber(0, 3)
        If txtNEZF.Text = "" Then txtNEZF.Text = FormatNumber(0, 3)
        If txtPorez.Text = "" Then txtPorez.Text = FormatNumber(0, 3)
        If txtPorezN.Text = "" Then txtPorezN.Text = FormatNumber(0, 3)
        If txtPorezV.Text = "" Then txtPorezV.Text = FormatNumber(0, 3)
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
        If txtMinuli.Text = "" Then txtMinuli.Text = FormatNumber(0, 2)

        Dim IDGod As Integer = CInt(cboGodina.SelectedItem.ID)
        Dim IDMjesec As Integer = CInt(cboMjesec.SelectedItem.ID)
        Dim mIDDio As Integer = CInt(cboDio.SelectedItem.ID)
        Dim IDUser As Integer = CInt(lblUserID.Text)
        Dim mKoef As Double = CDbl(lblKoef.Text)
        Dim mKoefPorez As Double = CDbl(lblKoefPorez.Text)
        Dim mFondSati As Double = CDbl(txtFondSati.Text)
        Dim mOsnovica As Double = CDbl(txtOsnovica.Text)
        Dim mPIOR As Double = CDbl(txtPIOR.Text)
        Dim mPIOF As Double = CDbl(txtPIOF.Text)
        Dim mZDRR As Double = CDbl(txtZDRR.Text)
        Dim mZDRF As Double = CDbl(txtZDRF.Text)
        Dim mNEZR As Double = CDbl(txtNEZR.Text)
        Dim mNEZF As Double = CDbl(txtNEZF.Text)
        Dim mPorez As Double = CDbl(txtPorez.Text)
        Dim mPorezN As Double = CDbl(txtPorezN.Text)
        Dim mPorezV As Double = CDbl(txtPorezV.Text)
        Dim mRedSati As Double = CDbl(txtRedSati.Text)
        Dim mRedIznos As Double = 0
        ' CInt rounds fractional entries, so overtime, sick and other hours are whole numbers,
        ' while regular hours and the rates stay Double.
        Dim mVanSati As Integer = CInt(txtVanSati.Text)
        Dim mVanStopa As Double = CDbl(txtVanStopa.Text)
        Dim mVanIznos As Double = 0
        Dim mBolSati As Integer = CInt(txtBolSati.Text)
        Dim mBolStopa As Double = CDbl(txtBolStopa.Text)
        Dim mBolIznos As Double = 0
        Dim mOstSAti As Integer = CInt(txtOstSati.Text)
        Dim mOstIznos As Double = CDbl(txtOstIznos.Text)
        Dim mSATI As Integer = 0
        Dim mBrutoIznos As Double = 0
        Dim mBrutoI As Double = 0
        Dim mPIORSta As Double = 0
        Dim mPIOFSta As Double = 0
        Dim mZDRRSta As Double = 0
        Dim mZDRFSta As Double = 0
        Dim mNEZRSta As Double = 0
        Dim mNEZFSta As Double = 0
        Dim mPorezSta As Double = 0
        Dim mPorezNSta As Double = 0
        Dim mPorezVSta As Double = 0
        Dim mBrutoII As Double = 0
        Dim mBruto As Double = 0
        Dim mNETO As Double = 0
        Dim mCash As Double = 0
        Dim mMasa As Double = 0
        Dim mOB1Iznos As Double = CDbl(txtOB1Iznos.Text)
        Dim mOB2Iznos As Double = CDbl(txtOB2Iznos.Text)
        Dim mOB3Iznos As Double = CDbl(txtOB3Iznos.Text)
        Dim mDOD1Iznos As Double = CDbl(txtDOD1Iznos.Text)
        Dim mDOD2Iznos As Double = CDbl(txtDOD2Iznos.Text)
        Dim mLicniOdbitak As Double = CDbl(txtLicniOdbitak.Text)
        Dim mDec As Decimal = 0

        ' Each pay item is (hours / FondSati) * Koef * Osnovica; 176 of 176 hours with Koef 2 and
        ' base 500 gives 1000.00. A zero hour fund yields 0 instead of dividing by zero. Assigning
        ' the FormatNumber string back to the Double rounds it to two decimals.
        mRedIznos = If(mFondSati = 0, 0, ((mRedSati / mFondSati) * mKoef) * mOsnovica)
        mRedIznos = FormatNumber(mRedIznos, 2)
        txtRedIznos.Text = FormatNumber(mRedIznos, 2)

        ' Overtime is also scaled by VanStopa percent: 8 of 176 hours with the same Koef and base
        ' at 150 gives 45.4545 * 1.5 = 68.18.
        mVanIznos = If(mFondSati = 0, 0, ((mVanSati / mFondSati) * mKoef) * mOsnovica * mVanStopa / 100)
        mVanIznos = FormatNumber(mVanIznos, 2)
        txtVanIznos.Text = FormatNumber(mVanIznos, 2)

        mBolIznos = If(mFondSati = 0, 0, ((mBolSati / mFondSati) * mKoef) * mOsnovica * mBolStopa / 100)
        mBolIznos = FormatNumber(mBolIznos, 2)
        txtBolIznos.Text = FormatNumber(mBolIznos, 2)

        ' Summing into an Integer rounds the fractional regular hours.
        mSATI = mRedSati + mVanSati + mBolSati + mOstSAti
        mSATI = FormatNumber(mSATI, 0)

        mBrutoI = mRedIznos + mVanIznos + mBolIznos + mOstIznos
        mBrutoI = FormatNumber(mBrutoI, 2)

        ' Decimal keeps the seniority multiplication exact until FMDec rounds it to two places.
        Dim mDecC As Decimal = New Decimal(mBrutoI)

        ' The bonus rate per year in lblGodine is 0.4% from July 2016 on (any month from 2017) and
        ' 0.6% before; gross 1000.00 with 5 years gives 20.00 at 0.4%.
        If (CInt(cboGodina.SelectedItem.ID) >= 2016 AndAlso CInt(cboMjesec.SelectedItem.iD) > 6) Or CInt(cboGodina.SelectedItem.ID) >= 2017 Then
            mDec = modPomocneFunkcije.FMDec(mDecC * 0.004D * CDec(lblGodine.Text), 2)
        Else
            mDec = modPomocneFunkcije.FMDec(mDecC * 0.006D * CDec(lblGodine.Text), 2)
        End If

        ' The computed bonus overwrites whatever was typed in txtMinuli and is added to gross, so
        ' every contribution below includes it.
        txtMinuli.Text = FormatNumber(mDec, 2)
        mBrutoI += mDec

        txtSATI.Text = FormatNumber(mSATI, 0)
        txtBruto.Text = FormatNumber(mBrutoI, 2)

        ' R rates are later taken from gross to reach net, while F rates are added on top in
        ' BrutoII.
        mPIORSta = FormatNumber(mBrutoI * mPIOR / 100, 2)
        mPIOFSta = FormatNumber(mBrutoI * mPIOF / 100, 2)
        mZDRRSta = FormatNumber(mBrutoI * mZDRR / 100, 2)
        mZDRFSta = FormatNumber(mBrutoI * mZDRF / 100, 2)
        mNEZRSta = FormatNumber(mBrutoI * mNEZR / 100, 2)
        mNEZFSta = FormatNumber(mBrutoI * mNEZF / 100, 2)
        ' The tax base is gross minus the three R contributions minus LicniOdbitak times
        ' KoefPorez, rounded before the rate is applied. For example, gross 1000 with R rates of
        ' 17, 12.5 and 1.5 percent (310.00), LicniOdbitak 300 and KoefPorez 1 gives a base of
        ' 390.00 and, at 10%, tax of 39.00.
        mPorezSta = FormatNumber((FormatNumber((mBrutoI - mPIORSta - mZDRRSta - mNEZRSta - (mLicniOdbitak * mKoefPorez)), 2) * mPorez / 100), 2)

        ' An allowance larger than the base makes tax negative; clamping it to zero keeps it from
        ' raising net pay.
        If mPorezSta < 0 Then mPorezSta = 0

        ' mBruto holds net pay, shown in txtNETO; with the figures above, 1000 - 310 - 39 =
        ' 651.00.
        mBruto = mBrutoI - mPIORSta - mZDRRSta - mNEZRSta - mPorezSta

        ' PorezN and PorezV are charged on net pay, not gross, and only feed BrutoII.
        mPorezNSta = FormatNumber(mBruto * mPorezN / 100, 2)
        mPorezVSta = FormatNumber(mBruto * mPorezV / 100, 2)

        txtPIORSta.Text = FormatNumber(mPIORSta, 2)
        txtPIOFSta.Text = FormatNumber(mPIOFSta, 2)
        txtZDRRSta.Text = FormatNumber(mZDRRSta, 2)
        txtZDRFSta.Text = FormatNumber(mZDRFSta, 2)
        txtNEZRSta.Text = FormatNumber(mNEZRSta, 2)
        txtNEZFSta.Text = FormatNumber(mNEZFSta, 2)
        txtPorezSta.Text = FormatNumber(mPorezSta, 2)
        txtPorezNSta.Text = FormatNumber(mPorezNSta, 2)
        txtPorezVSta.Text = FormatNumber(mPorezVSta, 2)

        ' Writes the same value as before, since mBrutoI has not changed.
        txtBruto.Text = FormatNumber(mBrutoI, 2)
        txtNETO.Text = FormatNumber(mBruto, 2)

        ' BrutoII adds the F contributions and both levies to gross.
        mBrutoII = mBrutoI + mPIOFSta + mZDRFSta + mNEZFSta + mPorezNSta + mPorezVSta
        mBrutoII = FormatNumber(mBrutoII, 2)
        txtBrutoII.Text = FormatNumber(mBrutoII, 2)

        ' Cash is net minus the three OB amounts plus the two DOD amounts; the DOD amounts also
        ' enter Masa, while the OB amounts do not.
        mCash = mBruto - mOB1Iznos - mOB2Iznos - mOB3Iznos + mDOD1Iznos + mDOD2Iznos

        mCash = FormatNumber(mCash, 2)
        txtCash.Text = FormatNumber(mCash, 2)

        mMasa = mBrutoII + mDOD1Iznos + mDOD2Iznos
        mMasa = FormatNumber(mMasa, 2)
        txtMasa.Text = FormatNumber(mMasa, 2)

    End Sub
End Class
