' Keeps the form's tax coefficient text boxes consistent: blank inputs get default values,
' per-group deduction coefficients are added into group totals, and those totals plus the basic
' and spouse coefficients make the overall tax coefficient. Racunaj does all of this in one pass,
' and the Leave handler reruns it whenever focus leaves one of the deduction coefficient boxes.
' Every result is written back as text in FormatNumber's current-culture format and later read
' again with CDbl.
Partial Public Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' The defaults must be filled before the sums run, because CDbl on an empty string throws
  ''' InvalidCastException. Text that is not a number also throws at the first CDbl that reads it.
  ''' </summary>
  Private Sub Racunaj()
    ' Blank deduction coefficients become 0 with three decimals. Only the basic coefficient
    ' (txtLO_Osnovni) and the overall result default to 1, so an untouched form totals "1.000".
    If txtLO_BracniDrug.Text = "" Then txtLO_BracniDrug.Text = FormatNumber(0, 3)
    If txtD1_KoefOdbitka.Text = "" Then txtD1_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtD2_KoefOdbitka.Text = "" Then txtD2_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtD3_KoefOdbitka.Text = "" Then txtD3_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtD4_KoefOdbitka.Text = "" Then txtD4_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtD5_KoefOdbitka.Text = "" Then txtD5_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtC1_KoefOdbitka.Text = "" Then txtC1_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtC2_KoefOdbitka.Text = "" Then txtC2_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtC3_KoefOdbitka.Text = "" Then txtC3_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtI1_KoefOdbitka.Text = "" Then txtI1_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtI2_KoefOdbitka.Text = "" Then txtI2_KoefOdbitka.Text = FormatNumber(0, 3)
    If txtLO_Djeca.Text = "" Then txtLO_Djeca.Text = FormatNumber(0, 3)
    If txtLO_ClanoviPorodice.Text = "" Then txtLO_ClanoviPorodice.Text = FormatNumber(0, 3)
    If txtLO_Invalidi.Text = "" Then txtLO_Invalidi.Text = FormatNumber(0, 3)
    If txtLO_Osnovni.Text = "" Then txtLO_Osnovni.Text = FormatNumber(1, 3)

    If txtKoefPorez.Text = "" Then txtKoefPorez.Text = FormatNumber(1, 3)

    ' Blank income fields get 0 with two decimals and blank share fields get 0 with no decimals,
    ' so none of these boxes stays empty.
    If txtBD_VlasitiPrihod.Text = "" Then txtBD_VlasitiPrihod.Text = FormatNumber(0, 2)
    If txtBD_UdioUIzdrzavanju.Text = "" Then txtBD_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtD1_VlastitiPrihod.Text = "" Then txtD1_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtD1_UdioUIzdrzavanju.Text = "" Then txtD1_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtD2_VlastitiPrihod.Text = "" Then txtD2_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtD2_UdioUIzdrzavanju.Text = "" Then txtD2_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtD3_VlastitiPrihod.Text = "" Then txtD3_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtD3_UdioUIzdrzavanju.Text = "" Then txtD3_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtD4_VlastitiPrihod.Text = "" Then txtD4_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtD4_UdioUIzdrzavanju.Text = "" Then txtD4_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtD5_VlastitiPrihod.Text = "" Then txtD5_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtD5_UdioUIzdrzavanju.Text = "" Then txtD5_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtC1_VlastitiPrihod.Text = "" Then txtC1_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtC1_UdioUIzdrzavanju.Text = "" Then txtC1_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtC2_VlastitiPrihod.Text = "" Then txtC2_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtC2_UdioUIzdrzavanju.Text = "" Then txtC2_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtC3_VlastitiPrihod.Text = "" Then txtC3_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtC3_UdioUIzdrzavanju.Text = "" Then txtC3_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtI1_VlastitiPrihod.Text = "" Then txtI1_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtI1_UdioUIzdrzavanju.Text = "" Then txtI1_UdioUIzdrzavanju.Text = FormatNumber(0, 0)
    If txtI2_VlastitiPrihod.Text = "" Then txtI2_VlastitiPrihod.Text = FormatNumber(0, 2)
    If txtI2_UdioUIzdrzavanju.Text = "" Then txtI2_UdioUIzdrzavanju.Text = FormatNumber(0, 0)

    ' The children total is D1 through D5 added together. For example, 0.5 + 0.7 + 0 + 0 + 0 gives
    ' 1.2, which the next line reformats as "1.200". CDbl and FormatNumber both follow the current
    ' culture, so the text round-trips.
    txtLO_Djeca.Text = CStr(CDbl(txtD1_KoefOdbitka.Text) + CDbl(txtD2_KoefOdbitka.Text) + CDbl(txtD3_KoefOdbitka.Text) + CDbl(txtD4_KoefOdbitka.Text) + CDbl(txtD5_KoefOdbitka.Text))
    txtLO_Djeca.Text = FormatNumber(CDbl(txtLO_Djeca.Text), 3)

    ' The family-member total adds the three C coefficients in the same way.
    txtLO_ClanoviPorodice.Text = CStr(CDbl(txtC1_KoefOdbitka.Text) + CDbl(txtC2_KoefOdbitka.Text) + CDbl(txtC3_KoefOdbitka.Text))
    txtLO_ClanoviPorodice.Text = FormatNumber(CDbl(txtLO_ClanoviPorodice.Text), 3)

    ' The disability total adds I1 and I2.
    txtLO_Invalidi.Text = CStr(CDbl(txtI1_KoefOdbitka.Text) + CDbl(txtI2_KoefOdbitka.Text))
    txtLO_Invalidi.Text = FormatNumber(CDbl(txtLO_Invalidi.Text), 3)

    ' The overall coefficient is read from the freshly written group totals, so each total enters
    ' already rounded to three decimals. For example, 1 + 0.5 + 1.200 + 0 + 0 gives "2.700".
    txtKoefPorez.Text = CStr(CDbl(txtLO_Osnovni.Text) _
                        + CDbl(txtLO_BracniDrug.Text) _
                        + CDbl(txtLO_Djeca.Text) _
                        + CDbl(txtLO_ClanoviPorodice.Text) _
                        + CDbl(txtLO_Invalidi.Text))
    txtKoefPorez.Text = FormatNumber(CDbl(txtKoefPorez.Text), 3)
  End Sub

  ''' <summary>
  ''' The handler watches the spouse box and the eleven per-person coefficient boxes. Editing
  ''' txtLO_Osnovni does not trigger a recompute until one of these boxes loses focus.
  ''' </summary>
  Private Sub txtOVI_Leave(sender As Object, e As EventArgs) _
    Handles txtLO_BracniDrug.Leave,
            txtD1_KoefOdbitka.Leave,
            txtD2_KoefOdbitka.Leave,
            txtD3_KoefOdbitka.Leave,
            txtD4_KoefOdbitka.Leave,
            txtD5_KoefOdbitka.Leave,
            txtC1_KoefOdbitka.Leave,
            txtC2_KoefOdbitka.Leave,
            txtC3_KoefOdbitka.Leave,
            txtI1_KoefOdbitka.Leave,
            txtI2_KoefOdbitka.Leave
    ' Recomputing on Leave makes the totals include the value just typed.
    Racunaj()
  End Sub

End Class
