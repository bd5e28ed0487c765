' Recomputes every derived score on the new-evaluation form from the text box values and writes
' each result back into a text box as a two-decimal string. Seven identical EV blocks each average
' the sub-scores of five criteria, multiply each average by that criterion's MAX and sum the five
' products. A DIR block multiplies three MAX/KOEF pairs and sums them. The EV totals of blocks
' with a non-empty IME are then averaged into txtN_KOM_UKUPNO and added to the DIR total in
' txtN_UKUPNO. Later steps read earlier results back from the text boxes, so the order of the
' assignments matters.
Imports CalnoVex.ClassModul
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.PivotGrid
Imports DevExpress.XtraPivotGrid

Partial Public Class EvaluacijaSingleForm
    Inherits Form

    ''' <summary>
    ''' There is no error handling. CDec throws InvalidCastException on any text that is not a
    ''' number, including an empty box. The exception then propagates to the caller, and every text
    ''' box assigned before the failing line keeps its new value.
    ''' </summary>
    Private Sub Racunaj_NovaEvaluacija()

        ' Runs before any field is parsed, so whatever it does to the inputs happens before the
        ' arithmetic below.
        Provjera_NovaEvaluacija()

        ' Criterion 01 averages four sub-scores, A to D. For example, 3, 4, 4 and 4 give 15 / 4 =
        ' 3.75. FormatNumber rounds to two decimals and uses the current culture's separators, and
        ' CDec later parses that text back under the same culture.
        txtN_EV1_01PROS.Text = FormatNumber((CDec(txtN_EV1_01A.Text) + CDec(txtN_EV1_01B.Text) + CDec(txtN_EV1_01C.Text) + CDec(txtN_EV1_01D.Text)) / 4, 2)
        ' Reads PROS back from its text box, so the product uses the rounded average. With MAX 2
        ' and PROS 3.75 the result is 7.50.
        txtN_EV1_01BODOVI.Text = FormatNumber(CDec(txtN_EV1_01MAX.Text) * CDec(txtN_EV1_01PROS.Text), 2)
        ' Criterion 02 has only two sub-scores, A and B, hence the divisor 2.
        txtN_EV1_02PROS.Text = FormatNumber((CDec(txtN_EV1_02A.Text) + CDec(txtN_EV1_02B.Text)) / 2, 2)
        txtN_EV1_02BODOVI.Text = FormatNumber(CDec(txtN_EV1_02MAX.Text) * CDec(txtN_EV1_02PROS.Text), 2)
        ' Criterion 03 averages five sub-scores, A to E. For example, 4, 4, 3, 4 and 4 give 3.80.
        txtN_EV1_03PROS.Text = FormatNumber((CDec(txtN_EV1_03A.Text) + CDec(txtN_EV1_03B.Text) + CDec(txtN_EV1_03C.Text) + CDec(txtN_EV1_03D.Text) + CDec(txtN_EV1_03E.Text)) / 5, 2)
        txtN_EV1_03BODOVI.Text = FormatNumber(CDec(txtN_EV1_03MAX.Text) * CDec(txtN_EV1_03PROS.Text), 2)
        txtN_EV1_04PROS.Text = FormatNumber((CDec(txtN_EV1_04A.Text) + CDec(txtN_EV1_04B.Text)) / 2, 2)
        txtN_EV1_04BODOVI.Text = FormatNumber(CDec(txtN_EV1_04MAX.Text) * CDec(txtN_EV1_04PROS.Text), 2)
        ' Criterion 05 averages three sub-scores. For example, 3, 4 and 4 give 11 / 3 = 3.666…,
        ' which is stored as 3.67.
        txtN_EV1_05PROS.Text = FormatNumber((CDec(txtN_EV1_05A.Text) + CDec(txtN_EV1_05B.Text) + CDec(txtN_EV1_05C.Text)) / 3, 2)
        ' Because 3.67 is read back rather than the exact third, MAX 3 gives 11.01, not 11.00.
        ' This rounding carries through every total below.
        txtN_EV1_05BODOVI.Text = FormatNumber(CDec(txtN_EV1_05MAX.Text) * CDec(txtN_EV1_05PROS.Text), 2)
        ' The block total sums the five rounded BODOVI texts, so it must run after all five are
        ' written.
        txtN_EV1_BODOVI.Text = FormatNumber(CDec(txtN_EV1_01BODOVI.Text) + CDec(txtN_EV1_02BODOVI.Text) + CDec(txtN_EV1_03BODOVI.Text) + CDec(txtN_EV1_04BODOVI.Text) + CDec(txtN_EV1_05BODOVI.Text), 2)

        ' EV2 to EV7 repeat the EV1 layout with the same sub-score counts: 4, 2, 5, 2 and 3 for
        ' criteria 01 to 05. Each block is written out separately, so changing a formula in one
        ' block leaves the others as they were.
        txtN_EV2_01PROS.Text = FormatNumber((CDec(txtN_EV2_01A.Text) + CDec(txtN_EV2_01B.Text) + CDec(txtN_EV2_01C.Text) + CDec(txtN_EV2_01D.Text)) / 4, 2)
        txtN_EV2_01BODOVI.Text = FormatNumber(CDec(txtN_EV2_01MAX.Text) * CDec(txtN_EV2_01PROS.Text), 2)
        txtN_EV2_02PROS.Text = FormatNumber((CDec(txtN_EV2_02A.Text) + CDec(txtN_EV2_02B.Text)) / 2, 2)
        txtN_EV2_02BODOVI.Text = FormatNumber(CDec(txtN_EV2_02MAX.Text) * CDec(txtN_EV2_02PROS.Text), 2)
        txtN_EV2_03PROS.Text = FormatNumber((CDec(txtN_EV2_03A.Text) + CDec(txtN_EV2_03B.Text) + CDec(txtN_EV2_03C.Text) + CDec(txtN_EV2_03D.Text) + CDec(txtN_EV2_03E.Text)) / 5, 2)
        txtN_EV2_03BODOVI.Text = FormatNumber(CDec(txtN_EV2_03MAX.Text) * CDec(txtN_EV2_03PROS.Text), 2)
        txtN_EV2_04PROS.Text = FormatNumber((CDec(txtN_EV2_04A.Text) + CDec(txtN_EV2_04B.Text)) / 2, 2)
        txtN_EV2_04BODOVI.Text = FormatNumber(CDec(txtN_EV2_04MAX.Text) * CDec(txtN_EV2_04PROS.Text), 2)
        txtN_EV2_05PROS.Text = FormatNumber((CDec(txtN_EV2_05A.Text) + CDec(txtN_EV2_05B.Text) + CDec(txtN_EV2_05C.Text)) / 3, 2)
        txtN_EV2_05BODOVI.Text = FormatNumber(CDec(txtN_EV2_05MAX.Text) * CDec(txtN_EV2_05PROS.Text), 2)
        ' The EV2 total sums its five BODOVI texts in the same way as EV1.
        txtN_EV2_BODOVI.Text = FormatNumber(CDec(txtN_EV2_01BODOVI.Text) + CDec(txtN_EV2_02BODOVI.Text) + CDec(txtN_EV2_03BODOVI.Text) + CDec(txtN_EV2_04BODOVI.Text) + CDec(txtN_EV2_05BODOVI.Text), 2)

        ' EV3 follows the same pattern: average, then multiply by MAX, then sum.
        txtN_EV3_01PROS.Text = FormatNumber((CDec(txtN_EV3_01A.Text) + CDec(txtN_EV3_01B.Text) + CDec(txtN_EV3_01C.Text) + CDec(txtN_EV3_01D.Text)) / 4, 2)
        txtN_EV3_01BODOVI.Text = FormatNumber(CDec(txtN_EV3_01MAX.Text) * CDec(txtN_EV3_01PROS.Text), 2)
        txtN_EV3_02PROS.Text = FormatNumber((CDec(txtN_EV3_02A.Text) + CDec(txtN_EV3_02B.Text)) / 2, 2)
        txtN_EV3_02BODOVI.Text = FormatNumber(CDec(txtN_EV3_02MAX.Text) * CDec(txtN_EV3_02PROS.Text), 2)
        txtN_EV3_03PROS.Text = FormatNumber((CDec(txtN_EV3_03A.Text) + CDec(txtN_EV3_03B.Text) + CDec(txtN_EV3_03C.Text) + CDec(txtN_EV3_03D.Text) + CDec(txtN_EV3_03E.Text)) / 5, 2)
        txtN_EV3_03BODOVI.Text = FormatNumber(CDec(txtN_EV3_03MAX.Text) * CDec(txtN_EV3_03PROS.Text), 2)
        txtN_EV3_04PROS.Text = FormatNumber((CDec(txtN_EV3_04A.Text) + CDec(txtN_EV3_04B.Text)) / 2, 2)
        txtN_EV3_04BODOVI.Text = FormatNumber(CDec(txtN_EV3_04MAX.Text) * CDec(txtN_EV3_04PROS.Text), 2)
        txtN_EV3_05PROS.Text = FormatNumber((CDec(txtN_EV3_05A.Text) + CDec(txtN_EV3_05B.Text) + CDec(txtN_EV3_05C.Text)) / 3, 2)
        txtN_EV3_05BODOVI.Text = FormatNumber(CDec(txtN_EV3_05MAX.Text) * CDec(txtN_EV3_05PROS.Text), 2)
        ' The EV3 total must follow its five BODOVI lines.
        txtN_EV3_BODOVI.Text = FormatNumber(CDec(txtN_EV3_01BODOVI.Text) + CDec(txtN_EV3_02BODOVI.Text) + CDec(txtN_EV3_03BODOVI.Text) + CDec(txtN_EV3_04BODOVI.Text) + CDec(txtN_EV3_05BODOVI.Text), 2)

        ' EV4 uses the same structure and divisors.
        txtN_EV4_01PROS.Text = FormatNumber((CDec(txtN_EV4_01A.Text) + CDec(txtN_EV4_01B.Text) + CDec(txtN_EV4_01C.Text) + CDec(txtN_EV4_01D.Text)) / 4, 2)
        txtN_EV4_01BODOVI.Text = FormatNumber(CDec(txtN_EV4_01MAX.Text) * CDec(txtN_EV4_01PROS.Text), 2)
        txtN_EV4_02PROS.Text = FormatNumber((CDec(txtN_EV4_02A.Text) + CDec(txtN_EV4_02B.Text)) / 2, 2)
        txtN_EV4_02BODOVI.Text = FormatNumber(CDec(txtN_EV4_02MAX.Text) * CDec(txtN_EV4_02PROS.Text), 2)
        txtN_EV4_03PROS.Text = FormatNumber((CDec(txtN_EV4_03A.Text) + CDec(txtN_EV4_03B.Text) + CDec(txtN_EV4_03C.Text) + CDec(txtN_EV4_03D.Text) + CDec(txtN_EV4_03E.Text)) / 5, 2)
        txtN_EV4_03BODOVI.Text = FormatNumber(CDec(txtN_EV4_03MAX.Text) * CDec(txtN_EV4_03PROS.Text), 2)
        txtN_EV4_04PROS.Text = FormatNumber((CDec(txtN_EV4_04A.Text) + CDec(txtN_EV4_04B.Text)) / 2, 2)
        txtN_EV4_04BODOVI.Text = FormatNumber(CDec(txtN_EV4_04MAX.Text) * CDec(txtN_EV4_04PROS.Text), 2)
        txtN_EV4_05PROS.Text = FormatNumber((CDec(txtN_EV4_05A.Text) + CDec(txtN_EV4_05B.Text) + CDec(txtN_EV4_05C.Text)) / 3, 2)
        txtN_EV4_05BODOVI.Text = FormatNumber(CDec(txtN_EV4_05MAX.Text) * CDec(txtN_EV4_05PROS.Text), 2)
        txtN_EV4_BODOVI.Text = FormatNumber(CDec(txtN_EV4_01BODOVI.Text) + CDec(txtN_EV4_02BODOVI.Text) + CDec(txtN_EV4_03BODOVI.Text) + CDec(txtN_EV4_04BODOVI.Text) + CDec(txtN_EV4_05BODOVI.Text), 2)

        ' EV5 uses the same structure and divisors.
        txtN_EV5_01PROS.Text = FormatNumber((CDec(txtN_EV5_01A.Text) + CDec(txtN_EV5_01B.Text) + CDec(txtN_EV5_01C.Text) + CDec(txtN_EV5_01D.Text)) / 4, 2)
        txtN_EV5_01BODOVI.Text = FormatNumber(CDec(txtN_EV5_01MAX.Text) * CDec(txtN_EV5_01PROS.Text), 2)
        txtN_EV5_02PROS.Text = FormatNumber((CDec(txtN_EV5_02A.Text) + CDec(txtN_EV5_02B.Text)) / 2, 2)
        txtN_EV5_02BODOVI.Text = FormatNumber(CDec(txtN_EV5_02MAX.Text) * CDec(txtN_EV5_02PROS.Text), 2)
        txtN_EV5_03PROS.Text = FormatNumber((CDec(txtN_EV5_03A.Text) + CDec(txtN_EV5_03B.Text) + CDec(txtN_EV5_03C.Text) + CDec(txtN_EV5_03D.Text) + CDec(txtN_EV5_03E.Text)) / 5, 2)
        txtN_EV5_03BODOVI.Text = FormatNumber(CDec(txtN_EV5_03MAX.Text) * CDec(txtN_EV5_03PROS.Text), 2)
        txtN_EV5_04PROS.Text = FormatNumber((CDec(txtN_EV5_04A.Text) + CDec(txtN_EV5_04B.Text)) / 2, 2)
        txtN_EV5_04BODOVI.Text = FormatNumber(CDec(txtN_EV5_04MAX.Text) * CDec(txtN_EV5_04PROS.Text), 2)
        txtN_EV5_05PROS.Text = FormatNumber((CDec(txtN_EV5_05A.Text) + CDec(txtN_EV5_05B.Text) + CDec(txtN_EV5_05C.Text)) / 3, 2)
        txtN_EV5_05BODOVI.Text = FormatNumber(CDec(txtN_EV5_05MAX.Text) * CDec(txtN_EV5_05PROS.Text), 2)
        txtN_EV5_BODOVI.Text = FormatNumber(CDec(txtN_EV5_01BODOVI.Text) + CDec(txtN_EV5_02BODOVI.Text) + CDec(txtN_EV5_03BODOVI.Text) + CDec(txtN_EV5_04BODOVI.Text) + CDec(txtN_EV5_05BODOVI.Text), 2)

        ' EV6 uses the same structure and divisors.
        txtN_EV6_01PROS.Text = FormatNumber((CDec(txtN_EV6_01A.Text) + CDec(txtN_EV6_01B.Text) + CDec(txtN_EV6_01C.Text) + CDec(txtN_EV6_01D.Text)) / 4, 2)
        txtN_EV6_01BODOVI.Text = FormatNumber(CDec(txtN_EV6_01MAX.Text) * CDec(txtN_EV6_01PROS.Text), 2)
        txtN_EV6_02PROS.Text = FormatNumber((CDec(txtN_EV6_02A.Text) + CDec(txtN_EV6_02B.Text)) / 2, 2)
        txtN_EV6_02BODOVI.Text = FormatNumber(CDec(txtN_EV6_02MAX.Text) * CDec(txtN_EV6_02PROS.Text), 2)
        txtN_EV6_03PROS.Text = FormatNumber((CDec(txtN_EV6_03A.Text) + CDec(txtN_EV6_03B.Text) + CDec(txtN_EV6_03C.Text) + CDec(txtN_EV6_03D.Text) + CDec(txtN_EV6_03E.Text)) / 5, 2)
        txtN_EV6_03BODOVI.Text = FormatNumber(CDec(txtN_EV6_03MAX.Text) * CDec(txtN_EV6_03PROS.Text), 2)
        txtN_EV6_04PROS.Text = FormatNumber((CDec(txtN_EV6_04A.Text) + CDec(txtN_EV6_04B.Text)) / 2, 2)
        txtN_EV6_04BODOVI.Text = FormatNumber(CDec(txtN_EV6_04MAX.Text) * CDec(txtN_EV6_04PROS.Text), 2)
        txtN_EV6_05PROS.Text = FormatNumber((CDec(txtN_EV6_05A.Text) + CDec(txtN_EV6_05B.Text) + CDec(txtN_EV6_05C.Text)) / 3, 2)
        txtN_EV6_05BODOVI.Text = FormatNumber(CDec(txtN_EV6_05MAX.Text) * CDec(txtN_EV6_05PROS.Text), 2)
        txtN_EV6_BODOVI.Text = FormatNumber(CDec(txtN_EV6_01BODOVI.Text) + CDec(txtN_EV6_02BODOVI.Text) + CDec(txtN_EV6_03BODOVI.Text) + CDec(txtN_EV6_04BODOVI.Text) + CDec(txtN_EV6_05BODOVI.Text), 2)

        ' EV7 is the last block, and the IME checks below read its total.
        txtN_EV7_01PROS.Text = FormatNumber((CDec(txtN_EV7_01A.Text) + CDec(txtN_EV7_01B.Text) + CDec(txtN_EV7_01C.Text) + CDec(txtN_EV7_01D.Text)) / 4, 2)
        txtN_EV7_01BODOVI.Text = FormatNumber(CDec(txtN_EV7_01MAX.Text) * CDec(txtN_EV7_01PROS.Text), 2)
        txtN_EV7_02PROS.Text = FormatNumber((CDec(txtN_EV7_02A.Text) + CDec(txtN_EV7_02B.Text)) / 2, 2)
        txtN_EV7_02BODOVI.Text = FormatNumber(CDec(txtN_EV7_02MAX.Text) * CDec(txtN_EV7_02PROS.Text), 2)
        txtN_EV7_03PROS.Text = FormatNumber((CDec(txtN_EV7_03A.Text) + CDec(txtN_EV7_03B.Text) + CDec(txtN_EV7_03C.Text) + CDec(txtN_EV7_03D.Text) + CDec(txtN_EV7_03E.Text)) / 5, 2)
        txtN_EV7_03BODOVI.Text = FormatNumber(CDec(txtN_EV7_03MAX.Text) * CDec(txtN_EV7_03PROS.Text), 2)
        txtN_EV7_04PROS.Text = FormatNumber((CDec(txtN_EV7_04A.Text) + CDec(txtN_EV7_04B.Text)) / 2, 2)
        txtN_EV7_04BODOVI.Text = FormatNumber(CDec(txtN_EV7_04MAX.Text) * CDec(txtN_EV7_04PROS.Text), 2)
        txtN_EV7_05PROS.Text = FormatNumber((CDec(txtN_EV7_05A.Text) + CDec(txtN_EV7_05B.Text) + CDec(txtN_EV7_05C.Text)) / 3, 2)
        txtN_EV7_05BODOVI.Text = FormatNumber(CDec(txtN_EV7_05MAX.Text) * CDec(txtN_EV7_05PROS.Text), 2)
        ' This must be written before the averaging below reads txtN_EV7_BODOVI.
        txtN_EV7_BODOVI.Text = FormatNumber(CDec(txtN_EV7_01BODOVI.Text) + CDec(txtN_EV7_02BODOVI.Text) + CDec(txtN_EV7_03BODOVI.Text) + CDec(txtN_EV7_04BODOVI.Text) + CDec(txtN_EV7_05BODOVI.Text), 2)

        ' DIR rows are not averaged. Each row is MAX times KOEF; for example, MAX 10 and KOEF 0.8
        ' give 8.00.
        txtN_DIR_01UKUPNO.Text = FormatNumber(CDec(txtN_DIR_01MAX.Text) * CDec(txtN_DIR_01KOEF.Text), 2)
        txtN_DIR_02UKUPNO.Text = FormatNumber(CDec(txtN_DIR_02MAX.Text) * CDec(txtN_DIR_02KOEF.Text), 2)
        txtN_DIR_03UKUPNO.Text = FormatNumber(CDec(txtN_DIR_03MAX.Text) * CDec(txtN_DIR_03KOEF.Text), 2)
        ' The DIR total adds the three rounded row results. For example, 8.00 + 6.00 + 10.00 gives
        ' 24.00.
        txtN_DIR_UKUPNO.Text = FormatNumber(CDec(txtN_DIR_01UKUPNO.Text) + CDec(txtN_DIR_02UKUPNO.Text) + CDec(txtN_DIR_03UKUPNO.Text), 2)

        ' Counts the EV blocks treated as filled, which are the only ones that enter the average.
        Dim BrPopunjenihKomp As Integer = 0
        Dim KOM_BodoviZbroj As Decimal = 0
        ' A block counts whenever its IME text is not empty, and a single space also counts. Every
        ' block's BODOVI was already computed above regardless of IME, so the inputs of an unnamed
        ' block must still parse.
        If Not txtN_EV1_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV1_BODOVI.Text)
        If Not txtN_EV2_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV2_BODOVI.Text)
        If Not txtN_EV3_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV3_BODOVI.Text)
        If Not txtN_EV4_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV4_BODOVI.Text)
        If Not txtN_EV5_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV5_BODOVI.Text)
        If Not txtN_EV6_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV6_BODOVI.Text)
        If Not txtN_EV7_IME.Text = "" Then BrPopunjenihKomp = BrPopunjenihKomp + 1 : KOM_BodoviZbroj = KOM_BodoviZbroj + CDec(txtN_EV7_BODOVI.Text)
        ' Averages the totals of the counted blocks and rounds the result to two decimals through
        ' FormatNumber and CDec. For example, totals 40.00, 45.00 and 50.50 give 135.5 / 3 =
        ' 45.1666…, stored as 45.17. With no counted block the average is set to 0, which avoids
        ' dividing by zero.
        If BrPopunjenihKomp > 0 Then KOM_BodoviZbroj = CDec(FormatNumber(KOM_BodoviZbroj / BrPopunjenihKomp, 2)) Else KOM_BodoviZbroj = 0
        ' The averaged value is already rounded, so this line only formats it.
        txtN_KOM_UKUPNO.Text = FormatNumber(KOM_BodoviZbroj, 2)

        ' The grand total adds the DIR and KOM texts. For example, 24.00 + 45.17 gives 69.17.
        txtN_UKUPNO.Text = FormatNumber(CDec(txtN_DIR_UKUPNO.Text) + CDec(txtN_KOM_UKUPNO.Text), 2)
    End Sub

End Class
