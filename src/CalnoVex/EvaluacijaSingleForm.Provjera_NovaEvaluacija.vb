' Normalizes the new-evaluation input boxes on the form so that every score box holds numeric text
' and every name box has no surrounding spaces. There are seven EVn groups of five rows, plus a
' three-row DIR group that uses KOEF and UKUPNO boxes. In each, a MAX, PROS, BODOVI, sub-score,
' KOEF or total box that is empty or not numeric gets a two-decimal default: the row's own maximum
' for MAX boxes and zero for the rest. A second pass per group then replaces any maximum that
' parses to exactly zero with the same row default; this pass is only reachable without a
' conversion error because the first pass has already made the text numeric. Finally the eleven
' name boxes are trimmed, and all state lives in the form's text boxes.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class EvaluacijaSingleForm
  Inherits System.Windows.Forms.Form


  'NOVA EVALUACIJA
  '***************
  Private Sub Provjera_NovaEvaluacija()

    ' Start of the EV1 group; every EVn group below repeats this layout line for line. Each box is
    ' fixed on its own. Text that is empty or fails IsNumeric is replaced, while text that already
    ' parses is kept exactly as typed, so "7" stays "7" and is not reformatted to "7.00". Only
    ' replaced values pass through FormatNumber, which uses the current regional settings, so a
    ' default of 20 appears as "20.00" on one machine and "20,00" on another.
    If txtN_EV1_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV1_01MAX.Text) Then txtN_EV1_01MAX.Text = FormatNumber(CDec(20), 2)
    ' PROS defaults to zero rather than to a row maximum. Unlike MAX it is never checked for zero
    ' later, so a zero here is kept as a real value. For example, "n/a" becomes the formatted 0
    ' and stays that way.
    If txtN_EV1_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV1_01PROS.Text) Then txtN_EV1_01PROS.Text = FormatNumber(CDec(0), 2)
    ' The replacement is written through the Text property, and setting Text to a different value
    ' raises the box's TextChanged event. The order of these lines therefore decides which boxes
    ' are already normalized if such a handler reads its neighbours.
    If txtN_EV1_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV1_01BODOVI.Text) Then txtN_EV1_01BODOVI.Text = FormatNumber(CDec(0), 2)

    ' Row 02 uses a MAX default of 5. Across rows 01 to 05 the defaults are 20, 5, 15, 10 and 20,
    ' which add up to 70 for one EVn group when every MAX falls back.
    If txtN_EV1_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV1_02MAX.Text) Then txtN_EV1_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV1_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV1_02PROS.Text) Then txtN_EV1_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV1_02BODOVI.Text) Then txtN_EV1_02BODOVI.Text = FormatNumber(CDec(0), 2)

    ' Row 03 defaults its MAX to 15. The same 15 reappears in the zero check further down, so the
    ' two literals have to change together. Otherwise a blank entry and a zero entry in the same
    ' box would end up with different maxima.
    If txtN_EV1_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV1_03MAX.Text) Then txtN_EV1_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV1_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV1_03PROS.Text) Then txtN_EV1_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV1_03BODOVI.Text) Then txtN_EV1_03BODOVI.Text = FormatNumber(CDec(0), 2)

    ' Row 04 default MAX of 10, paired in the same way with its later zero check.
    If txtN_EV1_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV1_04MAX.Text) Then txtN_EV1_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV1_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV1_04PROS.Text) Then txtN_EV1_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV1_04BODOVI.Text) Then txtN_EV1_04BODOVI.Text = FormatNumber(CDec(0), 2)

    ' Row 05 shares the default of 20 with row 01. The five row defaults are written as literals
    ' in every group rather than read from one place. Changing one means editing all seven EVn
    ' groups and their zero checks.
    If txtN_EV1_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV1_05MAX.Text) Then txtN_EV1_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV1_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV1_05PROS.Text) Then txtN_EV1_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV1_05BODOVI.Text) Then txtN_EV1_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' The group-level BODOVI box is normalized like the row boxes but is not recomputed here. Any
    ' numeric text it already holds is kept, even if it does not match the rows.
    If txtN_EV1_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV1_BODOVI.Text) Then txtN_EV1_BODOVI.Text = FormatNumber(CDec(0), 2)

    ' Sub-score boxes follow: four for row 01 (A to D), two for 02, five for 03 (A to E), two for
    ' 04 and three for 05, which makes sixteen per group. All of them default to zero and have no
    ' maximum or zero rule of their own.
    If txtN_EV1_01A.Text = "" OrElse Not IsNumeric(txtN_EV1_01A.Text) Then txtN_EV1_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_01B.Text = "" OrElse Not IsNumeric(txtN_EV1_01B.Text) Then txtN_EV1_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_01C.Text = "" OrElse Not IsNumeric(txtN_EV1_01C.Text) Then txtN_EV1_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_01D.Text = "" OrElse Not IsNumeric(txtN_EV1_01D.Text) Then txtN_EV1_01D.Text = FormatNumber(CDec(0), 2)

    ' Row 02 has only the A and B sub-boxes. A sub-box added to a row on the form needs a matching
    ' line in each of the seven groups, or its text is never checked.
    If txtN_EV1_02A.Text = "" OrElse Not IsNumeric(txtN_EV1_02A.Text) Then txtN_EV1_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_02B.Text = "" OrElse Not IsNumeric(txtN_EV1_02B.Text) Then txtN_EV1_02B.Text = FormatNumber(CDec(0), 2)

    ' Row 03 carries the most sub-boxes, A through E.
    If txtN_EV1_03A.Text = "" OrElse Not IsNumeric(txtN_EV1_03A.Text) Then txtN_EV1_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_03B.Text = "" OrElse Not IsNumeric(txtN_EV1_03B.Text) Then txtN_EV1_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_03C.Text = "" OrElse Not IsNumeric(txtN_EV1_03C.Text) Then txtN_EV1_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_03D.Text = "" OrElse Not IsNumeric(txtN_EV1_03D.Text) Then txtN_EV1_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_03E.Text = "" OrElse Not IsNumeric(txtN_EV1_03E.Text) Then txtN_EV1_03E.Text = FormatNumber(CDec(0), 2)

    ' Row 04 sub-boxes A and B.
    If txtN_EV1_04A.Text = "" OrElse Not IsNumeric(txtN_EV1_04A.Text) Then txtN_EV1_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_04B.Text = "" OrElse Not IsNumeric(txtN_EV1_04B.Text) Then txtN_EV1_04B.Text = FormatNumber(CDec(0), 2)

    ' Row 05 sub-boxes A to C close the per-group list.
    If txtN_EV1_05A.Text = "" OrElse Not IsNumeric(txtN_EV1_05A.Text) Then txtN_EV1_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_05B.Text = "" OrElse Not IsNumeric(txtN_EV1_05B.Text) Then txtN_EV1_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV1_05C.Text = "" OrElse Not IsNumeric(txtN_EV1_05C.Text) Then txtN_EV1_05C.Text = FormatNumber(CDec(0), 2)

    ' Second pass for EV1. MAX text that passed IsNumeric but equals zero, such as "0", "0.00" or
    ' "-0", is swapped for the row default. It must come after the first pass, because CDec on raw
    ' text like "abc" would throw, whereas by now every MAX box is numeric. Trace: "abc" becomes
    ' the formatted 20 in the first pass and is left alone here, while "0" survives the first pass
    ' and only becomes the formatted 20 at this line. Only exact zero triggers the swap, so "0.01"
    ' or a negative value stays as entered.
    If CDec(txtN_EV1_01MAX.Text) = 0 Then txtN_EV1_01MAX.Text = FormatNumber(CDec(20), 2)
    ' Uses the same literal 5 as the row 02 default in the first pass.
    If CDec(txtN_EV1_02MAX.Text) = 0 Then txtN_EV1_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV1_03MAX.Text) = 0 Then txtN_EV1_03MAX.Text = FormatNumber(CDec(15), 2)
    ' Uses the same literal 10 as the row 04 default in the first pass.
    If CDec(txtN_EV1_04MAX.Text) = 0 Then txtN_EV1_04MAX.Text = FormatNumber(CDec(10), 2)
    ' After this line every EV1 MAX box holds a nonzero number. The PROS, BODOVI and sub-score
    ' boxes may still be zero.
    If CDec(txtN_EV1_05MAX.Text) = 0 Then txtN_EV1_05MAX.Text = FormatNumber(CDec(20), 2)

    ' EV2 group, with the same shape and the same defaults as EV1; only the control names change.
    If txtN_EV2_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV2_01MAX.Text) Then txtN_EV2_01MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV2_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV2_01PROS.Text) Then txtN_EV2_01PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV2_01BODOVI.Text) Then txtN_EV2_01BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV2_02MAX.Text) Then txtN_EV2_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV2_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV2_02PROS.Text) Then txtN_EV2_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV2_02BODOVI.Text) Then txtN_EV2_02BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV2_03MAX.Text) Then txtN_EV2_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV2_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV2_03PROS.Text) Then txtN_EV2_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV2_03BODOVI.Text) Then txtN_EV2_03BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV2_04MAX.Text) Then txtN_EV2_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV2_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV2_04PROS.Text) Then txtN_EV2_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV2_04BODOVI.Text) Then txtN_EV2_04BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV2_05MAX.Text) Then txtN_EV2_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV2_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV2_05PROS.Text) Then txtN_EV2_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV2_05BODOVI.Text) Then txtN_EV2_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV2 group-level BODOVI is kept if it is already numeric and is not summed from the rows.
    If txtN_EV2_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV2_BODOVI.Text) Then txtN_EV2_BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV2 sub-score boxes: sixteen in total, all defaulting to zero.
    If txtN_EV2_01A.Text = "" OrElse Not IsNumeric(txtN_EV2_01A.Text) Then txtN_EV2_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_01B.Text = "" OrElse Not IsNumeric(txtN_EV2_01B.Text) Then txtN_EV2_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_01C.Text = "" OrElse Not IsNumeric(txtN_EV2_01C.Text) Then txtN_EV2_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_01D.Text = "" OrElse Not IsNumeric(txtN_EV2_01D.Text) Then txtN_EV2_01D.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_02A.Text = "" OrElse Not IsNumeric(txtN_EV2_02A.Text) Then txtN_EV2_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_02B.Text = "" OrElse Not IsNumeric(txtN_EV2_02B.Text) Then txtN_EV2_02B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_03A.Text = "" OrElse Not IsNumeric(txtN_EV2_03A.Text) Then txtN_EV2_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_03B.Text = "" OrElse Not IsNumeric(txtN_EV2_03B.Text) Then txtN_EV2_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_03C.Text = "" OrElse Not IsNumeric(txtN_EV2_03C.Text) Then txtN_EV2_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_03D.Text = "" OrElse Not IsNumeric(txtN_EV2_03D.Text) Then txtN_EV2_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_03E.Text = "" OrElse Not IsNumeric(txtN_EV2_03E.Text) Then txtN_EV2_03E.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_04A.Text = "" OrElse Not IsNumeric(txtN_EV2_04A.Text) Then txtN_EV2_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_04B.Text = "" OrElse Not IsNumeric(txtN_EV2_04B.Text) Then txtN_EV2_04B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV2_05A.Text = "" OrElse Not IsNumeric(txtN_EV2_05A.Text) Then txtN_EV2_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_05B.Text = "" OrElse Not IsNumeric(txtN_EV2_05B.Text) Then txtN_EV2_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV2_05C.Text = "" OrElse Not IsNumeric(txtN_EV2_05C.Text) Then txtN_EV2_05C.Text = FormatNumber(CDec(0), 2)

    ' EV2 zero-maximum pass. Like EV1, it relies on the preceding EV2 lines having made every EV2
    ' MAX box numeric, so it cannot be moved above them.
    If CDec(txtN_EV2_01MAX.Text) = 0 Then txtN_EV2_01MAX.Text = FormatNumber(CDec(20), 2)
    If CDec(txtN_EV2_02MAX.Text) = 0 Then txtN_EV2_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV2_03MAX.Text) = 0 Then txtN_EV2_03MAX.Text = FormatNumber(CDec(15), 2)
    If CDec(txtN_EV2_04MAX.Text) = 0 Then txtN_EV2_04MAX.Text = FormatNumber(CDec(10), 2)
    If CDec(txtN_EV2_05MAX.Text) = 0 Then txtN_EV2_05MAX.Text = FormatNumber(CDec(20), 2)

    ' EV3 group, repeating the EV1 layout and defaults.
    If txtN_EV3_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV3_01MAX.Text) Then txtN_EV3_01MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV3_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV3_01PROS.Text) Then txtN_EV3_01PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV3_01BODOVI.Text) Then txtN_EV3_01BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV3_02MAX.Text) Then txtN_EV3_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV3_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV3_02PROS.Text) Then txtN_EV3_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV3_02BODOVI.Text) Then txtN_EV3_02BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV3_03MAX.Text) Then txtN_EV3_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV3_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV3_03PROS.Text) Then txtN_EV3_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV3_03BODOVI.Text) Then txtN_EV3_03BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV3_04MAX.Text) Then txtN_EV3_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV3_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV3_04PROS.Text) Then txtN_EV3_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV3_04BODOVI.Text) Then txtN_EV3_04BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV3_05MAX.Text) Then txtN_EV3_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV3_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV3_05PROS.Text) Then txtN_EV3_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV3_05BODOVI.Text) Then txtN_EV3_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV3 group-level BODOVI, normalized but not recalculated.
    If txtN_EV3_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV3_BODOVI.Text) Then txtN_EV3_BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_01A.Text = "" OrElse Not IsNumeric(txtN_EV3_01A.Text) Then txtN_EV3_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_01B.Text = "" OrElse Not IsNumeric(txtN_EV3_01B.Text) Then txtN_EV3_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_01C.Text = "" OrElse Not IsNumeric(txtN_EV3_01C.Text) Then txtN_EV3_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_01D.Text = "" OrElse Not IsNumeric(txtN_EV3_01D.Text) Then txtN_EV3_01D.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_02A.Text = "" OrElse Not IsNumeric(txtN_EV3_02A.Text) Then txtN_EV3_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_02B.Text = "" OrElse Not IsNumeric(txtN_EV3_02B.Text) Then txtN_EV3_02B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_03A.Text = "" OrElse Not IsNumeric(txtN_EV3_03A.Text) Then txtN_EV3_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_03B.Text = "" OrElse Not IsNumeric(txtN_EV3_03B.Text) Then txtN_EV3_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_03C.Text = "" OrElse Not IsNumeric(txtN_EV3_03C.Text) Then txtN_EV3_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_03D.Text = "" OrElse Not IsNumeric(txtN_EV3_03D.Text) Then txtN_EV3_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_03E.Text = "" OrElse Not IsNumeric(txtN_EV3_03E.Text) Then txtN_EV3_03E.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_04A.Text = "" OrElse Not IsNumeric(txtN_EV3_04A.Text) Then txtN_EV3_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_04B.Text = "" OrElse Not IsNumeric(txtN_EV3_04B.Text) Then txtN_EV3_04B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV3_05A.Text = "" OrElse Not IsNumeric(txtN_EV3_05A.Text) Then txtN_EV3_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_05B.Text = "" OrElse Not IsNumeric(txtN_EV3_05B.Text) Then txtN_EV3_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV3_05C.Text = "" OrElse Not IsNumeric(txtN_EV3_05C.Text) Then txtN_EV3_05C.Text = FormatNumber(CDec(0), 2)

    ' EV3 zero-maximum pass. It runs after the EV3 numeric pass for the same CDec reason.
    If CDec(txtN_EV3_01MAX.Text) = 0 Then txtN_EV3_01MAX.Text = FormatNumber(CDec(20), 2)
    If CDec(txtN_EV3_02MAX.Text) = 0 Then txtN_EV3_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV3_03MAX.Text) = 0 Then txtN_EV3_03MAX.Text = FormatNumber(CDec(15), 2)
    If CDec(txtN_EV3_04MAX.Text) = 0 Then txtN_EV3_04MAX.Text = FormatNumber(CDec(10), 2)
    If CDec(txtN_EV3_05MAX.Text) = 0 Then txtN_EV3_05MAX.Text = FormatNumber(CDec(20), 2)

    ' EV4 group, with the same layout and defaults as EV1.
    If txtN_EV4_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV4_01MAX.Text) Then txtN_EV4_01MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV4_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV4_01PROS.Text) Then txtN_EV4_01PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV4_01BODOVI.Text) Then txtN_EV4_01BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV4_02MAX.Text) Then txtN_EV4_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV4_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV4_02PROS.Text) Then txtN_EV4_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV4_02BODOVI.Text) Then txtN_EV4_02BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV4_03MAX.Text) Then txtN_EV4_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV4_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV4_03PROS.Text) Then txtN_EV4_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV4_03BODOVI.Text) Then txtN_EV4_03BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV4_04MAX.Text) Then txtN_EV4_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV4_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV4_04PROS.Text) Then txtN_EV4_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV4_04BODOVI.Text) Then txtN_EV4_04BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV4_05MAX.Text) Then txtN_EV4_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV4_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV4_05PROS.Text) Then txtN_EV4_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV4_05BODOVI.Text) Then txtN_EV4_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV4 group-level BODOVI, kept if numeric.
    If txtN_EV4_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV4_BODOVI.Text) Then txtN_EV4_BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_01A.Text = "" OrElse Not IsNumeric(txtN_EV4_01A.Text) Then txtN_EV4_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_01B.Text = "" OrElse Not IsNumeric(txtN_EV4_01B.Text) Then txtN_EV4_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_01C.Text = "" OrElse Not IsNumeric(txtN_EV4_01C.Text) Then txtN_EV4_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_01D.Text = "" OrElse Not IsNumeric(txtN_EV4_01D.Text) Then txtN_EV4_01D.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_02A.Text = "" OrElse Not IsNumeric(txtN_EV4_02A.Text) Then txtN_EV4_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_02B.Text = "" OrElse Not IsNumeric(txtN_EV4_02B.Text) Then txtN_EV4_02B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_03A.Text = "" OrElse Not IsNumeric(txtN_EV4_03A.Text) Then txtN_EV4_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_03B.Text = "" OrElse Not IsNumeric(txtN_EV4_03B.Text) Then txtN_EV4_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_03C.Text = "" OrElse Not IsNumeric(txtN_EV4_03C.Text) Then txtN_EV4_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_03D.Text = "" OrElse Not IsNumeric(txtN_EV4_03D.Text) Then txtN_EV4_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_03E.Text = "" OrElse Not IsNumeric(txtN_EV4_03E.Text) Then txtN_EV4_03E.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_04A.Text = "" OrElse Not IsNumeric(txtN_EV4_04A.Text) Then txtN_EV4_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_04B.Text = "" OrElse Not IsNumeric(txtN_EV4_04B.Text) Then txtN_EV4_04B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV4_05A.Text = "" OrElse Not IsNumeric(txtN_EV4_05A.Text) Then txtN_EV4_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_05B.Text = "" OrElse Not IsNumeric(txtN_EV4_05B.Text) Then txtN_EV4_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV4_05C.Text = "" OrElse Not IsNumeric(txtN_EV4_05C.Text) Then txtN_EV4_05C.Text = FormatNumber(CDec(0), 2)

    ' EV4 zero-maximum pass. For example, a typed "0,00" on a machine with comma decimals parses
    ' to 0 and becomes the formatted 20 for row 01.
    If CDec(txtN_EV4_01MAX.Text) = 0 Then txtN_EV4_01MAX.Text = FormatNumber(CDec(20), 2)
    If CDec(txtN_EV4_02MAX.Text) = 0 Then txtN_EV4_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV4_03MAX.Text) = 0 Then txtN_EV4_03MAX.Text = FormatNumber(CDec(15), 2)
    If CDec(txtN_EV4_04MAX.Text) = 0 Then txtN_EV4_04MAX.Text = FormatNumber(CDec(10), 2)
    If CDec(txtN_EV4_05MAX.Text) = 0 Then txtN_EV4_05MAX.Text = FormatNumber(CDec(20), 2)

    ' EV5 group, with the same five MAX defaults of 20, 5, 15, 10 and 20.
    If txtN_EV5_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV5_01MAX.Text) Then txtN_EV5_01MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV5_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV5_01PROS.Text) Then txtN_EV5_01PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV5_01BODOVI.Text) Then txtN_EV5_01BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV5_02MAX.Text) Then txtN_EV5_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV5_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV5_02PROS.Text) Then txtN_EV5_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV5_02BODOVI.Text) Then txtN_EV5_02BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV5_03MAX.Text) Then txtN_EV5_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV5_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV5_03PROS.Text) Then txtN_EV5_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV5_03BODOVI.Text) Then txtN_EV5_03BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV5_04MAX.Text) Then txtN_EV5_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV5_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV5_04PROS.Text) Then txtN_EV5_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV5_04BODOVI.Text) Then txtN_EV5_04BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV5_05MAX.Text) Then txtN_EV5_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV5_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV5_05PROS.Text) Then txtN_EV5_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV5_05BODOVI.Text) Then txtN_EV5_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV5 group-level BODOVI, kept if numeric.
    If txtN_EV5_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV5_BODOVI.Text) Then txtN_EV5_BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_01A.Text = "" OrElse Not IsNumeric(txtN_EV5_01A.Text) Then txtN_EV5_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_01B.Text = "" OrElse Not IsNumeric(txtN_EV5_01B.Text) Then txtN_EV5_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_01C.Text = "" OrElse Not IsNumeric(txtN_EV5_01C.Text) Then txtN_EV5_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_01D.Text = "" OrElse Not IsNumeric(txtN_EV5_01D.Text) Then txtN_EV5_01D.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_02A.Text = "" OrElse Not IsNumeric(txtN_EV5_02A.Text) Then txtN_EV5_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_02B.Text = "" OrElse Not IsNumeric(txtN_EV5_02B.Text) Then txtN_EV5_02B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_03A.Text = "" OrElse Not IsNumeric(txtN_EV5_03A.Text) Then txtN_EV5_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_03B.Text = "" OrElse Not IsNumeric(txtN_EV5_03B.Text) Then txtN_EV5_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_03C.Text = "" OrElse Not IsNumeric(txtN_EV5_03C.Text) Then txtN_EV5_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_03D.Text = "" OrElse Not IsNumeric(txtN_EV5_03D.Text) Then txtN_EV5_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_03E.Text = "" OrElse Not IsNumeric(txtN_EV5_03E.Text) Then txtN_EV5_03E.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_04A.Text = "" OrElse Not IsNumeric(txtN_EV5_04A.Text) Then txtN_EV5_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_04B.Text = "" OrElse Not IsNumeric(txtN_EV5_04B.Text) Then txtN_EV5_04B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV5_05A.Text = "" OrElse Not IsNumeric(txtN_EV5_05A.Text) Then txtN_EV5_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_05B.Text = "" OrElse Not IsNumeric(txtN_EV5_05B.Text) Then txtN_EV5_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV5_05C.Text = "" OrElse Not IsNumeric(txtN_EV5_05C.Text) Then txtN_EV5_05C.Text = FormatNumber(CDec(0), 2)

    ' EV5 zero-maximum pass.
    If CDec(txtN_EV5_01MAX.Text) = 0 Then txtN_EV5_01MAX.Text = FormatNumber(CDec(20), 2)
    If CDec(txtN_EV5_02MAX.Text) = 0 Then txtN_EV5_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV5_03MAX.Text) = 0 Then txtN_EV5_03MAX.Text = FormatNumber(CDec(15), 2)
    If CDec(txtN_EV5_04MAX.Text) = 0 Then txtN_EV5_04MAX.Text = FormatNumber(CDec(10), 2)
    If CDec(txtN_EV5_05MAX.Text) = 0 Then txtN_EV5_05MAX.Text = FormatNumber(CDec(20), 2)

    ' EV6 group, unchanged in layout from EV1.
    If txtN_EV6_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV6_01MAX.Text) Then txtN_EV6_01MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV6_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV6_01PROS.Text) Then txtN_EV6_01PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV6_01BODOVI.Text) Then txtN_EV6_01BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV6_02MAX.Text) Then txtN_EV6_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV6_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV6_02PROS.Text) Then txtN_EV6_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV6_02BODOVI.Text) Then txtN_EV6_02BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV6_03MAX.Text) Then txtN_EV6_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV6_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV6_03PROS.Text) Then txtN_EV6_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV6_03BODOVI.Text) Then txtN_EV6_03BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV6_04MAX.Text) Then txtN_EV6_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV6_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV6_04PROS.Text) Then txtN_EV6_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV6_04BODOVI.Text) Then txtN_EV6_04BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV6_05MAX.Text) Then txtN_EV6_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV6_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV6_05PROS.Text) Then txtN_EV6_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV6_05BODOVI.Text) Then txtN_EV6_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV6 group-level BODOVI, kept if numeric.
    If txtN_EV6_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV6_BODOVI.Text) Then txtN_EV6_BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_01A.Text = "" OrElse Not IsNumeric(txtN_EV6_01A.Text) Then txtN_EV6_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_01B.Text = "" OrElse Not IsNumeric(txtN_EV6_01B.Text) Then txtN_EV6_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_01C.Text = "" OrElse Not IsNumeric(txtN_EV6_01C.Text) Then txtN_EV6_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_01D.Text = "" OrElse Not IsNumeric(txtN_EV6_01D.Text) Then txtN_EV6_01D.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_02A.Text = "" OrElse Not IsNumeric(txtN_EV6_02A.Text) Then txtN_EV6_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_02B.Text = "" OrElse Not IsNumeric(txtN_EV6_02B.Text) Then txtN_EV6_02B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_03A.Text = "" OrElse Not IsNumeric(txtN_EV6_03A.Text) Then txtN_EV6_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_03B.Text = "" OrElse Not IsNumeric(txtN_EV6_03B.Text) Then txtN_EV6_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_03C.Text = "" OrElse Not IsNumeric(txtN_EV6_03C.Text) Then txtN_EV6_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_03D.Text = "" OrElse Not IsNumeric(txtN_EV6_03D.Text) Then txtN_EV6_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_03E.Text = "" OrElse Not IsNumeric(txtN_EV6_03E.Text) Then txtN_EV6_03E.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_04A.Text = "" OrElse Not IsNumeric(txtN_EV6_04A.Text) Then txtN_EV6_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_04B.Text = "" OrElse Not IsNumeric(txtN_EV6_04B.Text) Then txtN_EV6_04B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV6_05A.Text = "" OrElse Not IsNumeric(txtN_EV6_05A.Text) Then txtN_EV6_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_05B.Text = "" OrElse Not IsNumeric(txtN_EV6_05B.Text) Then txtN_EV6_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV6_05C.Text = "" OrElse Not IsNumeric(txtN_EV6_05C.Text) Then txtN_EV6_05C.Text = FormatNumber(CDec(0), 2)

    ' EV6 zero-maximum pass.
    If CDec(txtN_EV6_01MAX.Text) = 0 Then txtN_EV6_01MAX.Text = FormatNumber(CDec(20), 2)
    If CDec(txtN_EV6_02MAX.Text) = 0 Then txtN_EV6_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV6_03MAX.Text) = 0 Then txtN_EV6_03MAX.Text = FormatNumber(CDec(15), 2)
    If CDec(txtN_EV6_04MAX.Text) = 0 Then txtN_EV6_04MAX.Text = FormatNumber(CDec(10), 2)
    If CDec(txtN_EV6_05MAX.Text) = 0 Then txtN_EV6_05MAX.Text = FormatNumber(CDec(20), 2)

    ' EV7 group, the last of the seven EVn blocks.
    If txtN_EV7_01MAX.Text = "" OrElse Not IsNumeric(txtN_EV7_01MAX.Text) Then txtN_EV7_01MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV7_01PROS.Text = "" OrElse Not IsNumeric(txtN_EV7_01PROS.Text) Then txtN_EV7_01PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_01BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV7_01BODOVI.Text) Then txtN_EV7_01BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_02MAX.Text = "" OrElse Not IsNumeric(txtN_EV7_02MAX.Text) Then txtN_EV7_02MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_EV7_02PROS.Text = "" OrElse Not IsNumeric(txtN_EV7_02PROS.Text) Then txtN_EV7_02PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_02BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV7_02BODOVI.Text) Then txtN_EV7_02BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_03MAX.Text = "" OrElse Not IsNumeric(txtN_EV7_03MAX.Text) Then txtN_EV7_03MAX.Text = FormatNumber(CDec(15), 2)
    If txtN_EV7_03PROS.Text = "" OrElse Not IsNumeric(txtN_EV7_03PROS.Text) Then txtN_EV7_03PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_03BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV7_03BODOVI.Text) Then txtN_EV7_03BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_04MAX.Text = "" OrElse Not IsNumeric(txtN_EV7_04MAX.Text) Then txtN_EV7_04MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_EV7_04PROS.Text = "" OrElse Not IsNumeric(txtN_EV7_04PROS.Text) Then txtN_EV7_04PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_04BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV7_04BODOVI.Text) Then txtN_EV7_04BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_05MAX.Text = "" OrElse Not IsNumeric(txtN_EV7_05MAX.Text) Then txtN_EV7_05MAX.Text = FormatNumber(CDec(20), 2)
    If txtN_EV7_05PROS.Text = "" OrElse Not IsNumeric(txtN_EV7_05PROS.Text) Then txtN_EV7_05PROS.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_05BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV7_05BODOVI.Text) Then txtN_EV7_05BODOVI.Text = FormatNumber(CDec(0), 2)

    ' EV7 group-level BODOVI, kept if numeric.
    If txtN_EV7_BODOVI.Text = "" OrElse Not IsNumeric(txtN_EV7_BODOVI.Text) Then txtN_EV7_BODOVI.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_01A.Text = "" OrElse Not IsNumeric(txtN_EV7_01A.Text) Then txtN_EV7_01A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_01B.Text = "" OrElse Not IsNumeric(txtN_EV7_01B.Text) Then txtN_EV7_01B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_01C.Text = "" OrElse Not IsNumeric(txtN_EV7_01C.Text) Then txtN_EV7_01C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_01D.Text = "" OrElse Not IsNumeric(txtN_EV7_01D.Text) Then txtN_EV7_01D.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_02A.Text = "" OrElse Not IsNumeric(txtN_EV7_02A.Text) Then txtN_EV7_02A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_02B.Text = "" OrElse Not IsNumeric(txtN_EV7_02B.Text) Then txtN_EV7_02B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_03A.Text = "" OrElse Not IsNumeric(txtN_EV7_03A.Text) Then txtN_EV7_03A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_03B.Text = "" OrElse Not IsNumeric(txtN_EV7_03B.Text) Then txtN_EV7_03B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_03C.Text = "" OrElse Not IsNumeric(txtN_EV7_03C.Text) Then txtN_EV7_03C.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_03D.Text = "" OrElse Not IsNumeric(txtN_EV7_03D.Text) Then txtN_EV7_03D.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_03E.Text = "" OrElse Not IsNumeric(txtN_EV7_03E.Text) Then txtN_EV7_03E.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_04A.Text = "" OrElse Not IsNumeric(txtN_EV7_04A.Text) Then txtN_EV7_04A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_04B.Text = "" OrElse Not IsNumeric(txtN_EV7_04B.Text) Then txtN_EV7_04B.Text = FormatNumber(CDec(0), 2)

    If txtN_EV7_05A.Text = "" OrElse Not IsNumeric(txtN_EV7_05A.Text) Then txtN_EV7_05A.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_05B.Text = "" OrElse Not IsNumeric(txtN_EV7_05B.Text) Then txtN_EV7_05B.Text = FormatNumber(CDec(0), 2)
    If txtN_EV7_05C.Text = "" OrElse Not IsNumeric(txtN_EV7_05C.Text) Then txtN_EV7_05C.Text = FormatNumber(CDec(0), 2)

    ' EV7 zero-maximum pass. After it, all 35 EVn MAX boxes (seven groups of five) are numeric and
    ' nonzero.
    If CDec(txtN_EV7_01MAX.Text) = 0 Then txtN_EV7_01MAX.Text = FormatNumber(CDec(20), 2)
    If CDec(txtN_EV7_02MAX.Text) = 0 Then txtN_EV7_02MAX.Text = FormatNumber(CDec(5), 2)
    If CDec(txtN_EV7_03MAX.Text) = 0 Then txtN_EV7_03MAX.Text = FormatNumber(CDec(15), 2)
    If CDec(txtN_EV7_04MAX.Text) = 0 Then txtN_EV7_04MAX.Text = FormatNumber(CDec(10), 2)
    If CDec(txtN_EV7_05MAX.Text) = 0 Then txtN_EV7_05MAX.Text = FormatNumber(CDec(20), 2)

    ' The DIR group has three rows instead of five and pairs each MAX with KOEF and UKUPNO instead
    ' of PROS and BODOVI. Its MAX defaults are 15, 10 and 5, which sum to 30; together with the 70
    ' of one EVn group that gives 100.
    If txtN_DIR_01MAX.Text = "" OrElse Not IsNumeric(txtN_DIR_01MAX.Text) Then txtN_DIR_01MAX.Text = FormatNumber(CDec(15), 2)
    ' KOEF defaults to zero and, like PROS, is never forced to be nonzero afterwards.
    If txtN_DIR_01KOEF.Text = "" OrElse Not IsNumeric(txtN_DIR_01KOEF.Text) Then txtN_DIR_01KOEF.Text = FormatNumber(CDec(0), 2)
    ' Row UKUPNO defaults to zero. It is not derived from MAX and KOEF anywhere in this sub.
    If txtN_DIR_01UKUPNO.Text = "" OrElse Not IsNumeric(txtN_DIR_01UKUPNO.Text) Then txtN_DIR_01UKUPNO.Text = FormatNumber(CDec(0), 2)

    ' DIR row 02 defaults its MAX to 10, the same value its zero check uses below.
    If txtN_DIR_02MAX.Text = "" OrElse Not IsNumeric(txtN_DIR_02MAX.Text) Then txtN_DIR_02MAX.Text = FormatNumber(CDec(10), 2)
    If txtN_DIR_02KOEF.Text = "" OrElse Not IsNumeric(txtN_DIR_02KOEF.Text) Then txtN_DIR_02KOEF.Text = FormatNumber(CDec(0), 2)
    If txtN_DIR_02UKUPNO.Text = "" OrElse Not IsNumeric(txtN_DIR_02UKUPNO.Text) Then txtN_DIR_02UKUPNO.Text = FormatNumber(CDec(0), 2)

    ' DIR row 03 defaults its MAX to 5, matched by its zero check below.
    If txtN_DIR_03MAX.Text = "" OrElse Not IsNumeric(txtN_DIR_03MAX.Text) Then txtN_DIR_03MAX.Text = FormatNumber(CDec(5), 2)
    If txtN_DIR_03KOEF.Text = "" OrElse Not IsNumeric(txtN_DIR_03KOEF.Text) Then txtN_DIR_03KOEF.Text = FormatNumber(CDec(0), 2)
    If txtN_DIR_03UKUPNO.Text = "" OrElse Not IsNumeric(txtN_DIR_03UKUPNO.Text) Then txtN_DIR_03UKUPNO.Text = FormatNumber(CDec(0), 2)

    ' DIR group total, set to zero only if it is unusable. It is not summed from the three DIR
    ' rows here.
    If txtN_DIR_UKUPNO.Text = "" OrElse Not IsNumeric(txtN_DIR_UKUPNO.Text) Then txtN_DIR_UKUPNO.Text = FormatNumber(CDec(0), 2)

    ' KOM_UKUPNO has no rows of its own in this sub; only this single total box is checked.
    If txtN_KOM_UKUPNO.Text = "" OrElse Not IsNumeric(txtN_KOM_UKUPNO.Text) Then txtN_KOM_UKUPNO.Text = FormatNumber(CDec(0), 2)

    ' The overall UKUPNO box gets the same treatment and is likewise not recalculated from the
    ' group totals.
    If txtN_UKUPNO.Text = "" OrElse Not IsNumeric(txtN_UKUPNO.Text) Then txtN_UKUPNO.Text = FormatNumber(CDec(0), 2)

    'Ukoliko je MAX 0 dodati vrijednost koja nema utjecaja
    '*****************************************************
    If CDec(txtN_DIR_01MAX.Text) = 0 Then txtN_DIR_01MAX.Text = FormatNumber(CDec(15), 2)
    ' DIR zero pass, placed after the DIR numeric pass and after the three totals, none of which
    ' it touches. For example, a "0" in the row 02 MAX box passes the earlier check unchanged and
    ' becomes the formatted 10 here.
    If CDec(txtN_DIR_02MAX.Text) = 0 Then txtN_DIR_02MAX.Text = FormatNumber(CDec(10), 2)
    ' Last zero check. From here on all 38 MAX boxes, 35 in the EVn groups and 3 in DIR, are
    ' numeric and nonzero.
    If CDec(txtN_DIR_03MAX.Text) = 0 Then txtN_DIR_03MAX.Text = FormatNumber(CDec(5), 2)

    'Skratiti imena evaluatora
    '*************************
    txtN_EVALUATOR1.Text = txtN_EVALUATOR1.Text.Trim
    ' Trim removes only leading and trailing white space and keeps inner spaces. A name made only
    ' of spaces becomes an empty string instead of being rejected or defaulted, since these boxes
    ' are not checked for emptiness.
    txtN_EVALUATOR2.Text = txtN_EVALUATOR2.Text.Trim
    txtN_EVALUATOR3.Text = txtN_EVALUATOR3.Text.Trim
    txtN_EVALUATOR4.Text = txtN_EVALUATOR4.Text.Trim
    ' The per-group name boxes EV1_IME to EV7_IME are trimmed the same way as the four EVALUATOR
    ' boxes above. This code makes no link between the two sets.
    txtN_EV1_IME.Text = txtN_EV1_IME.Text.Trim
    txtN_EV2_IME.Text = txtN_EV2_IME.Text.Trim
    txtN_EV3_IME.Text = txtN_EV3_IME.Text.Trim
    txtN_EV4_IME.Text = txtN_EV4_IME.Text.Trim
    txtN_EV5_IME.Text = txtN_EV5_IME.Text.Trim
    txtN_EV6_IME.Text = txtN_EV6_IME.Text.Trim
    ' Trimming reads no numeric box and writes none, so these name lines are independent of both
    ' numeric passes above.
    txtN_EV7_IME.Text = txtN_EV7_IME.Text.Trim

  End Sub

End Class
