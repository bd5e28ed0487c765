' Fills the single-evaluation form from one row of dbo.tblEvaluacija, selected by MyID, and then
' calls RacunajPosto and Racunaj_NovaEvaluacija. LoadFields opens a reader over a parameterised
' query on the connection from AppGetDB and copies each column into a control. It closes the
' reader and disposes the command in a Finally block before the two follow-up calls run. A column
' reaches the form in one of three ways: as text through NullToPrazno, as two-decimal text through
' NullToNula and FormatNumber, or as a combo-box selection (found by matching an item's ID, or
' taken directly from the stored value as SelectedIndex). The lookup combo boxes must already hold
' their items before this runs, because nothing here adds items. The follow-up calls sit after the
' Finally, so an exception inside the read loop closes the reader but skips them.
Imports CalnoVex.RPT
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

#Region "Load Fields"
    ''' <summary>
    ''' Runs the select, copies the row into the controls and then recalculates. When no row
    ''' matches, the loop body never runs, every control keeps what it showed before, and the two
    ''' calculations still run over that state. If more than one row came back, each would overwrite
    ''' the controls in turn and the last row's values would remain.
    ''' </summary>
    Private Sub LoadFields()
        Dim sSQL As String = ""
        ' @EVID is bound as a parameter, so MyID's value travels apart from the SQL text. SELECT *
        ' returns whatever columns the table has, and every column named below must exist, because
        ' Item with an unknown name throws IndexOutOfRangeException.
        sSQL = "SELECT * FROM dbo.tblEvaluacija WHERE EVID=@EVID"
        ' The command uses the connection AppGetDB returns, and ExecuteReader needs that
        ' connection open, because nothing here opens it. Only the reader and the command are
        ' released in the Finally, so the connection stays as AppGetDB handed it over.
        Dim cmdSelect As SqlCommand = New SqlCommand(sSQL, AppGetDB())
        ' Declared without New. ExecuteReader supplies the instance, and the Finally below depends
        ' on it being set.
        Dim myReader As SqlDataReader
        ' intI is the shared index for the six ID-matching scans below, and each scan restarts it
        ' from zero.
        Dim intI As Integer

        cmdSelect.CommandType = CommandType.Text
        ' AddWithValue infers the SQL parameter type from MyID's runtime type.
        cmdSelect.Parameters.AddWithValue("@EVID", MyID)
        ' The reader is opened before the Try, so only failures from Read onward reach the Finally
        ' that closes it.
        myReader = cmdSelect.ExecuteReader()
        Try
        ' Read returns False at once when nothing matches. The loop never checks how many rows
        ' came back.
        While myReader.Read()
            ' EVID is used without NullToPrazno. The WHERE clause matches on EVID, so a returned
            ' row never has it null, and implicit conversion turns it into the label's text.
            lblEvID.Text = myReader.Item("EVID")

            ' Selects the project whose item ID equals the stored ProjectID. Items are read
            ' through late binding, so each item object must expose an ID property. The first
            ' match wins and Exit For stops the scan. With no match, SelectedIndex is left as it
            ' was, so the combo can keep an earlier selection instead of clearing.
            For intI = 0 To cboProject.Items.Count - 1
                ' The NullToNula call runs again on each iteration, so a list of n items reads the
                ' column up to n times, with the same result each time.
                If cboProject.Items(intI).ID = NullToNula(myReader.Item("ProjectID")) Then
                    cboProject.SelectedIndex = intI
                    Exit For
                End If
            Next
            ' Column names and box names differ here: RedniBroj goes into txtRBR, BrojProtokola
            ' into txtProtokol and ListBr into txtListBroj. A renamed column has to be changed in
            ' its column string, not found by the control name.
            txtRBR.Text = NullToPrazno(myReader.Item("RedniBroj"))
            txtProtokol.Text = NullToPrazno(myReader.Item("BrojProtokola"))
            txtNaziv.Text = NullToPrazno(myReader.Item("Naziv"))
            ' TenderID goes through NullToNula, not NullToPrazno, and skips FormatNumber. The box
            ' therefore shows that function's result as plain converted text, with no two-decimal
            ' formatting.
            txtTenderID.Text = NullToNula(myReader.Item("TenderID"))
            txtListBroj.Text = NullToPrazno(myReader.Item("ListBr"))

            ' Same first-match ID scan as for the project, keyed on PartnerID.
            For intI = 0 To cboPartner.Items.Count - 1
                If cboPartner.Items(intI).ID = NullToNula(myReader.Item("PartnerID")) Then
                    cboPartner.SelectedIndex = intI
                    Exit For
                End If
            Next
            ' cboGrad is matched against LokacijaID, a column not named after the box, so a change
            ' to either name must keep this pairing.
            For intI = 0 To cboGrad.Items.Count - 1
                If cboGrad.Items(intI).ID = NullToNula(myReader.Item("LokacijaID")) Then
                    cboGrad.SelectedIndex = intI
                    Exit For
                End If
            Next

            ' FormatNumber with 2 rounds to two decimals and inserts the current culture's group
            ' separator, so a stored 1234.5 shows as 1,234.50 under en-US. From here on the box
            ' holds display text, not the raw number.
            txtVrijednost.Text = FormatNumber(NullToNula(myReader.Item("VRIJEDNOST")), 2)
            ' TRAZENO, PRIJEDLOG, SUFINANSIRANJE and DRUGIDONATORI get the same two-decimal
            ' formatting as VRIJEDNOST.
            txtTrazenaVrijednost.Text = FormatNumber(NullToNula(myReader.Item("TRAZENO")), 2)
            txtPrijedlog.Text = FormatNumber(NullToNula(myReader.Item("PRIJEDLOG")), 2)
            txtSufinansiranje.Text = FormatNumber(NullToNula(myReader.Item("SUFINANSIRANJE")), 2)
            txtDrugiDonatori.Text = FormatNumber(NullToNula(myReader.Item("DRUGIDONATORI")), 2)
            txtKontakt.Text = NullToPrazno(myReader.Item("KONTAKT"))
            ' The three KONTAKT suffixes A, T and M each go into the box with the same letter.
            txtKontaktA.Text = NullToPrazno(myReader.Item("KONTAKTA"))
            txtKontaktT.Text = NullToPrazno(myReader.Item("KONTAKTT"))
            txtKontaktM.Text = NullToPrazno(myReader.Item("KONTAKTM"))
            'PRE_01, PRE_02, PRE_03, PRE_04, PRE_05a, PRE_05b,
            cboPRE01.SelectedIndex = NullToNula(myReader.Item("PRE_01"))
            ' These PRE_ columns, from PRE_01 just above onward, are used directly as list
            ' positions, so each stored number must lie between -1 and the combo's item count
            ' minus one. Unlike the ID scans, this depends on item order: reordering or inserting
            ' items in a combo shifts the meaning of every stored value. A value out of range
            ' makes SelectedIndex throw ArgumentOutOfRangeException, which leaves the loop, closes
            ' the reader and skips both calculations.
            cboPRE02.SelectedIndex = NullToNula(myReader.Item("PRE_02"))
            cboPRE03.SelectedIndex = NullToNula(myReader.Item("PRE_03"))
            cboPRE04.SelectedIndex = NullToNula(myReader.Item("PRE_04"))
            ' PRE_05A is a combo index, while its sibling PRE_05B is loaded further down as text
            ' into txtPRE05B.
            cboPRE05A.SelectedIndex = NullToNula(myReader.Item("PRE_05A"))
            'PRE_06a, PRE_06b, PRE_07a, PRE_07b, PRE_08,
            cboPRE06A.SelectedIndex = NullToNula(myReader.Item("PRE_06A"))
            ' PRE_06A through PRE_08 keep the same rule: each value must be a valid position in
            ' its own combo.
            cboPRE06B.SelectedIndex = NullToNula(myReader.Item("PRE_06B"))
            cboPRE07A.SelectedIndex = NullToNula(myReader.Item("PRE_07A"))
            cboPRE07B.SelectedIndex = NullToNula(myReader.Item("PRE_07B"))
            cboPRE08.SelectedIndex = NullToNula(myReader.Item("PRE_08"))
            'PRE_09, PRE_10a, PRE_10B, PRE_11, PRE_12, PRE_12B,
            cboPRE09.SelectedIndex = NullToNula(myReader.Item("PRE_09"))
            ' PRE_10A is an index here. PRE_10B is text, filled later into txtPRE10B.
            cboPRE10A.SelectedIndex = NullToNula(myReader.Item("PRE_10A"))
            cboPRE11.SelectedIndex = NullToNula(myReader.Item("PRE_11"))
            cboPRE12.SelectedIndex = NullToNula(myReader.Item("PRE_12"))
            ' PRE_12B is an index, while PRE_12A is text and goes into txtPRE12A further down.
            cboPRE12B.SelectedIndex = NullToNula(myReader.Item("PRE_12B"))

            'PRE_13, PRE_14, PRE_12A, PRE14A, PRE14T, PRE14M
            cboPRE13.SelectedIndex = NullToNula(myReader.Item("PRE_13"))
            ' PRE14A and PRE14M, spelled without the underscore the other PRE_ columns carry, are
            ' read inside their own Try with an empty Catch. A missing column or an out-of-range
            ' index is swallowed here. If PRE14A fails, cboPRE14M is never assigned and keeps its
            ' earlier selection, and loading goes on with the text fields.
            Try
                cboPRE14A.SelectedIndex = NullToNula(myReader.Item("PRE14A"))
                cboPRE14M.SelectedIndex = NullToNula(myReader.Item("PRE14M"))
            Catch
            End Try
            ' PRE14T has no underscore, like PRE14A and PRE14M, but it sits outside any Try, so a
            ' missing PRE14T column ends the load.
            txtPRE05B.Text = NullToPrazno(myReader.Item("PRE_05B"))
            txtPRE10B.Text = NullToPrazno(myReader.Item("PRE_10B"))
            txtPRE14.Text = NullToPrazno(myReader.Item("PRE_14"))
            txtPRE14T.Text = NullToPrazno(myReader.Item("PRE14T"))
            'PREC1, PREC2, PREC3, PREC4, PREC5, PREC6, PREC7,
            txtPREC1.Text = NullToPrazno((myReader.Item("PRE_C1")))
            txtPREC2.Text = NullToPrazno((myReader.Item("PRE_C2")))
            txtPREC3.Text = NullToPrazno((myReader.Item("PRE_C3")))
            txtPREC4.Text = NullToPrazno((myReader.Item("PRE_C4")))
            txtPREC5.Text = NullToPrazno((myReader.Item("PRE_C5")))
            txtPREC6.Text = NullToPrazno((myReader.Item("PRE_C6")))
            txtPREC7.Text = NullToPrazno((myReader.Item("PRE_C7")))
            txtPRE12A.Text = NullToPrazno(myReader.Item("PRE_12A"))

            ' Long text columns, passed through with only NullToPrazno applied.
            txtZajednickiStav.Text = NullToPrazno((myReader.Item("ZAJEDNICKISTAV")))
            txtOpisProjekta.Text = NullToPrazno((myReader.Item("OPISPROJEKTA")))

            ' The category, method and source combos use the same first-match ID scan as project
            ' and partner. They also depend on items already loaded, and they keep their prior
            ' selection when nothing matches.
            For intI = 0 To cboKategorija.Items.Count - 1
                If cboKategorija.Items(intI).ID = NullToNula(myReader.Item("KategorijaID")) Then
                    cboKategorija.SelectedIndex = intI
                    Exit For
                End If
            Next
            ' Matched on NacinID.
            For intI = 0 To cboNacin.Items.Count - 1
                If cboNacin.Items(intI).ID = NullToNula(myReader.Item("NacinID")) Then
                    cboNacin.SelectedIndex = intI
                    Exit For
                End If
            Next
            ' cboIzvor is matched on IzvorID. This is the last of the six scans that reuse intI.
            For intI = 0 To cboIzvor.Items.Count - 1
                If cboIzvor.Items(intI).ID = NullToNula(myReader.Item("IzvorID")) Then
                    cboIzvor.SelectedIndex = intI
                    Exit For
                End If
            Next

            ' The PREnnN columns for 07 through 12 are loaded as plain text, not as combo indexes
            ' like the PRE_nn columns above.
            txtPre07N.Text = NullToPrazno((myReader.Item("PRE07N")))
            txtPre08N.Text = NullToPrazno((myReader.Item("PRE08N")))
            txtPre09N.Text = NullToPrazno((myReader.Item("PRE09N")))
            txtPre10N.Text = NullToPrazno((myReader.Item("PRE10N")))
            txtPre11N.Text = NullToPrazno((myReader.Item("PRE11N")))
            txtPre12N.Text = NullToPrazno((myReader.Item("PRE12N")))

            ' Any nonzero DOD checks the box: both 1 and -1 give Checked = True, and only a value
            ' equal to zero leaves it clear.
            If NullToNula(myReader.Item("DOD")) = 0 Then
                chkDOD.Checked = False
            Else
                chkDOD.Checked = True
            End If
            '200918
            cboMetodologija.SelectedIndex = NullToNula(myReader.Item("METODOLOGIJA"))
            ' METODOLOGIJA, just above, passes through NullToNula but sits outside this Try. It
            ' must therefore hold a valid index for cboMetodologija, and an out-of-range value
            ' throws and ends the load. Inside this block the N_ columns pass through
            ' NullToPrazno, so a null one shows as empty text. Any other failure is discarded by
            ' the Catch, and every combo after it in the block keeps its previous text.
            Try
                ' Unlike the PRE combos, the N_PRE combos are given Text rather than
                ' SelectedIndex. The stored value is carried as text, not as a list position, so
                ' reordering a combo's items does not change which entry a record shows.
                cboN_PRE_01.Text = NullToPrazno(myReader.Item("N_PRE_01"))
                cboN_PRE_02.Text = NullToPrazno(myReader.Item("N_PRE_02"))
                cboN_PRE_03.Text = NullToPrazno(myReader.Item("N_PRE_03"))
                cboN_PRE_04.Text = NullToPrazno(myReader.Item("N_PRE_04"))
                cboN_PRE_05.Text = NullToPrazno(myReader.Item("N_PRE_05"))

                cboN_PRE_06.Text = NullToPrazno(myReader.Item("N_PRE_06"))
                cboN_PRE_07.Text = NullToPrazno(myReader.Item("N_PRE_07"))
                cboN_PRE_08.Text = NullToPrazno(myReader.Item("N_PRE_08"))
                cboN_PRE_09.Text = NullToPrazno(myReader.Item("N_PRE_09"))
                ' Criteria 10 and 13 are split into A and B columns, while the other N_PRE
                ' criteria have a single column each.
                cboN_PRE_10A.Text = NullToPrazno(myReader.Item("N_PRE_10A"))

                cboN_PRE_10B.Text = NullToPrazno(myReader.Item("N_PRE_10B"))
                cboN_PRE_11.Text = NullToPrazno(myReader.Item("N_PRE_11"))
                cboN_PRE_12.Text = NullToPrazno(myReader.Item("N_PRE_12"))
                cboN_PRE_13A.Text = NullToPrazno(myReader.Item("N_PRE_13A"))
                cboN_PRE_13B.Text = NullToPrazno(myReader.Item("N_PRE_13B"))

                cboN_PRE_14.Text = NullToPrazno(myReader.Item("N_PRE_14"))
                cboN_PRE_15.Text = NullToPrazno(myReader.Item("N_PRE_15"))
                cboN_PRE_16.Text = NullToPrazno(myReader.Item("N_PRE_16"))
                'MIN
                cboN_MIN_01.Text = NullToPrazno(myReader.Item("N_MIN_01"))
                ' The N_MIN combos, from N_MIN_01 just above, share this Try, so a failure among
                ' N_PRE_01 to N_PRE_16 leaves them unset as well.
                cboN_MIN_02.Text = NullToPrazno(myReader.Item("N_MIN_02"))
                cboN_MIN_03.Text = NullToPrazno(myReader.Item("N_MIN_03"))
                cboN_MIN_04.Text = NullToPrazno(myReader.Item("N_MIN_04"))

                ' N_PRE_17 and N_PRE_18 come last in the Try, so any earlier failure in the block
                ' leaves them unset. Their name fields follow outside it.
                cboN_PRE_17.Text = NullToPrazno(myReader.Item("N_PRE_17"))
                cboN_PRE_18.Text = NullToPrazno(myReader.Item("N_PRE_18"))

            Catch
            End Try

            ' These names sit outside the Try, so a missing N_PRE_17_NAZIV or N_PRE_18_NAZIV
            ' column ends the whole load, even though the matching combos above would have failed
            ' silently.
            txtN_PRE_17_NAZIV.Text = NullToPrazno(myReader.Item("N_PRE_17_NAZIV"))
            txtN_PRE_18_NAZIV.Text = NullToPrazno(myReader.Item("N_PRE_18_NAZIV"))
            txtN_PRE_NAPOMENA.Text = NullToPrazno(myReader.Item("N_PRE_NAPOMENA"))
            ' Four N_EVALUATOR columns are read, while the EV blocks below run from 1 to 7, each
            ' with its own IME column. The two sets are filled independently of each other.
            txtN_EVALUATOR1.Text = NullToPrazno(myReader.Item("N_EVALUATOR1"))
            txtN_EVALUATOR2.Text = NullToPrazno(myReader.Item("N_EVALUATOR2"))
            txtN_EVALUATOR3.Text = NullToPrazno(myReader.Item("N_EVALUATOR3"))
            txtN_EVALUATOR4.Text = NullToPrazno(myReader.Item("N_EVALUATOR4"))

            ' N_MIN_NAPOMENA is read outside the Try that holds the N_MIN combos, so this column
            ' must exist even when those combos fail.
            txtN_MIN_NAPOMENA.Text = NullToPrazno(myReader.Item("N_MIN_NAPOMENA"))

            ' All seven evaluator blocks, EV1 to EV7, share one shape. Each has five criteria, 01
            ' to 05, and each criterion has MAX, PROS and BODOVI plus lettered sub-scores: A to D
            ' for 01, A to B for 02, A to E for 03, A to B for 04 and A to C for 05. A block
            ' BODOVI total, a NAPOMENA and an IME follow. Every number is loaded as stored through
            ' NullToNula and FormatNumber.
            txtN_EV1_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01MAX")), 2)
            txtN_EV1_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01PROS")), 2)
            txtN_EV1_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01BODOVI")), 2)

            ' The seven blocks repeat these column names by hand, so adding a sub-score means
            ' adding a line in each of them.
            txtN_EV1_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01A")), 2)
            txtN_EV1_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01B")), 2)
            txtN_EV1_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01C")), 2)
            txtN_EV1_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_01D")), 2)

            ' Criterion 02 carries only sub-scores A and B.
            txtN_EV1_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_02MAX")), 2)
            txtN_EV1_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_02PROS")), 2)
            txtN_EV1_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_02BODOVI")), 2)

            txtN_EV1_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_02A")), 2)
            txtN_EV1_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_02B")), 2)

            ' Criterion 03 has the most sub-scores, A through E.
            txtN_EV1_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03MAX")), 2)
            txtN_EV1_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03PROS")), 2)
            txtN_EV1_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03BODOVI")), 2)

            txtN_EV1_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03A")), 2)
            txtN_EV1_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03B")), 2)
            txtN_EV1_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03C")), 2)
            txtN_EV1_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03D")), 2)
            txtN_EV1_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_03E")), 2)

            txtN_EV1_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_04MAX")), 2)
            txtN_EV1_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_04PROS")), 2)
            txtN_EV1_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_04BODOVI")), 2)

            txtN_EV1_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_04A")), 2)
            txtN_EV1_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_04B")), 2)

            txtN_EV1_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_05MAX")), 2)
            txtN_EV1_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_05PROS")), 2)
            txtN_EV1_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_05BODOVI")), 2)

            txtN_EV1_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_05A")), 2)
            txtN_EV1_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_05B")), 2)
            txtN_EV1_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_05C")), 2)

            ' The block total is read from its own column, not summed from the rows above. For
            ' example, if N_EV1_01BODOVI to N_EV1_05BODOVI held 10, 8, 7, 5 and 4, the box would
            ' still show whatever N_EV1_BODOVI holds, which is 34 only if it was saved that way.
            txtN_EV1_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV1_BODOVI")), 2)
            ' NAPOMENA and IME are the block's only text columns, and everything else in it is
            ' two-decimal numeric.
            txtN_EV1_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV1_NAPOMENA"))
            ' The name set here is reused at the end of the loop as the first evaluator tab's
            ' caption.
            txtN_EV1_IME.Text = NullToPrazno(myReader.Item("N_EV1_IME"))

            ' EV2 repeats EV1's layout column for column, with EV2 in every name.
            txtN_EV2_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01MAX")), 2)
            txtN_EV2_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01PROS")), 2)
            txtN_EV2_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01BODOVI")), 2)

            txtN_EV2_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01A")), 2)
            txtN_EV2_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01B")), 2)
            txtN_EV2_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01C")), 2)
            txtN_EV2_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_01D")), 2)

            txtN_EV2_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_02MAX")), 2)
            txtN_EV2_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_02PROS")), 2)
            txtN_EV2_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_02BODOVI")), 2)

            txtN_EV2_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_02A")), 2)
            txtN_EV2_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_02B")), 2)

            txtN_EV2_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03MAX")), 2)
            txtN_EV2_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03PROS")), 2)
            txtN_EV2_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03BODOVI")), 2)

            txtN_EV2_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03A")), 2)
            txtN_EV2_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03B")), 2)
            txtN_EV2_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03C")), 2)
            txtN_EV2_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03D")), 2)
            txtN_EV2_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_03E")), 2)

            txtN_EV2_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_04MAX")), 2)
            txtN_EV2_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_04PROS")), 2)
            txtN_EV2_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_04BODOVI")), 2)

            txtN_EV2_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_04A")), 2)
            txtN_EV2_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_04B")), 2)

            txtN_EV2_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_05MAX")), 2)
            txtN_EV2_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_05PROS")), 2)
            txtN_EV2_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_05BODOVI")), 2)

            txtN_EV2_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_05A")), 2)
            txtN_EV2_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_05B")), 2)
            txtN_EV2_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_05C")), 2)

            ' The EV2 total is also loaded as stored, not derived from its criteria.
            txtN_EV2_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV2_BODOVI")), 2)
            txtN_EV2_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV2_NAPOMENA"))
            txtN_EV2_IME.Text = NullToPrazno(myReader.Item("N_EV2_IME"))

            ' EV3 follows the same pattern, with the same sub-score letters per criterion.
            txtN_EV3_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01MAX")), 2)
            txtN_EV3_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01PROS")), 2)
            txtN_EV3_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01BODOVI")), 2)

            txtN_EV3_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01A")), 2)
            txtN_EV3_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01B")), 2)
            txtN_EV3_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01C")), 2)
            txtN_EV3_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_01D")), 2)

            txtN_EV3_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_02MAX")), 2)
            txtN_EV3_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_02PROS")), 2)
            txtN_EV3_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_02BODOVI")), 2)

            txtN_EV3_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_02A")), 2)
            txtN_EV3_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_02B")), 2)

            txtN_EV3_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03MAX")), 2)
            txtN_EV3_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03PROS")), 2)
            txtN_EV3_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03BODOVI")), 2)

            txtN_EV3_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03A")), 2)
            txtN_EV3_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03B")), 2)
            txtN_EV3_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03C")), 2)
            txtN_EV3_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03D")), 2)
            txtN_EV3_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_03E")), 2)

            txtN_EV3_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_04MAX")), 2)
            txtN_EV3_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_04PROS")), 2)
            txtN_EV3_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_04BODOVI")), 2)

            txtN_EV3_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_04A")), 2)
            txtN_EV3_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_04B")), 2)

            txtN_EV3_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_05MAX")), 2)
            txtN_EV3_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_05PROS")), 2)
            txtN_EV3_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_05BODOVI")), 2)

            txtN_EV3_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_05A")), 2)
            txtN_EV3_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_05B")), 2)
            txtN_EV3_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_05C")), 2)

            txtN_EV3_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV3_BODOVI")), 2)
            txtN_EV3_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV3_NAPOMENA"))
            txtN_EV3_IME.Text = NullToPrazno(myReader.Item("N_EV3_IME"))

            ' EV4 follows the same pattern.
            txtN_EV4_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01MAX")), 2)
            txtN_EV4_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01PROS")), 2)
            txtN_EV4_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01BODOVI")), 2)

            txtN_EV4_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01A")), 2)
            txtN_EV4_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01B")), 2)
            txtN_EV4_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01C")), 2)
            txtN_EV4_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_01D")), 2)

            txtN_EV4_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_02MAX")), 2)
            txtN_EV4_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_02PROS")), 2)
            txtN_EV4_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_02BODOVI")), 2)

            txtN_EV4_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_02A")), 2)
            txtN_EV4_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_02B")), 2)

            txtN_EV4_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03MAX")), 2)
            txtN_EV4_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03PROS")), 2)
            txtN_EV4_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03BODOVI")), 2)

            txtN_EV4_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03A")), 2)
            txtN_EV4_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03B")), 2)
            txtN_EV4_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03C")), 2)
            txtN_EV4_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03D")), 2)
            txtN_EV4_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_03E")), 2)

            txtN_EV4_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_04MAX")), 2)
            txtN_EV4_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_04PROS")), 2)
            txtN_EV4_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_04BODOVI")), 2)

            txtN_EV4_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_04A")), 2)
            txtN_EV4_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_04B")), 2)

            txtN_EV4_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_05MAX")), 2)
            txtN_EV4_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_05PROS")), 2)
            txtN_EV4_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_05BODOVI")), 2)

            txtN_EV4_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_05A")), 2)
            txtN_EV4_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_05B")), 2)
            txtN_EV4_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_05C")), 2)

            txtN_EV4_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV4_BODOVI")), 2)
            txtN_EV4_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV4_NAPOMENA"))
            txtN_EV4_IME.Text = NullToPrazno(myReader.Item("N_EV4_IME"))

            ' EV5 follows the same pattern, and so do EV6 and EV7 below.
            txtN_EV5_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01MAX")), 2)
            txtN_EV5_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01PROS")), 2)
            txtN_EV5_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01BODOVI")), 2)

            txtN_EV5_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01A")), 2)
            txtN_EV5_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01B")), 2)
            txtN_EV5_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01C")), 2)
            txtN_EV5_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_01D")), 2)

            txtN_EV5_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_02MAX")), 2)
            txtN_EV5_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_02PROS")), 2)
            txtN_EV5_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_02BODOVI")), 2)

            txtN_EV5_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_02A")), 2)
            txtN_EV5_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_02B")), 2)

            txtN_EV5_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03MAX")), 2)
            txtN_EV5_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03PROS")), 2)
            txtN_EV5_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03BODOVI")), 2)

            txtN_EV5_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03A")), 2)
            txtN_EV5_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03B")), 2)
            txtN_EV5_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03C")), 2)
            txtN_EV5_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03D")), 2)
            txtN_EV5_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_03E")), 2)

            txtN_EV5_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_04MAX")), 2)
            txtN_EV5_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_04PROS")), 2)
            txtN_EV5_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_04BODOVI")), 2)

            txtN_EV5_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_04A")), 2)
            txtN_EV5_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_04B")), 2)

            txtN_EV5_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_05MAX")), 2)
            txtN_EV5_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_05PROS")), 2)
            txtN_EV5_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_05BODOVI")), 2)

            txtN_EV5_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_05A")), 2)
            txtN_EV5_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_05B")), 2)
            txtN_EV5_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_05C")), 2)

            txtN_EV5_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV5_BODOVI")), 2)
            txtN_EV5_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV5_NAPOMENA"))
            txtN_EV5_IME.Text = NullToPrazno(myReader.Item("N_EV5_IME"))

            ' EV6 block, same layout.
            txtN_EV6_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01MAX")), 2)
            txtN_EV6_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01PROS")), 2)
            txtN_EV6_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01BODOVI")), 2)

            txtN_EV6_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01A")), 2)
            txtN_EV6_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01B")), 2)
            txtN_EV6_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01C")), 2)
            txtN_EV6_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_01D")), 2)

            txtN_EV6_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_02MAX")), 2)
            txtN_EV6_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_02PROS")), 2)
            txtN_EV6_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_02BODOVI")), 2)

            txtN_EV6_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_02A")), 2)
            txtN_EV6_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_02B")), 2)

            txtN_EV6_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03MAX")), 2)
            txtN_EV6_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03PROS")), 2)
            txtN_EV6_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03BODOVI")), 2)

            txtN_EV6_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03A")), 2)
            txtN_EV6_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03B")), 2)
            txtN_EV6_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03C")), 2)
            txtN_EV6_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03D")), 2)
            txtN_EV6_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_03E")), 2)

            txtN_EV6_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_04MAX")), 2)
            txtN_EV6_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_04PROS")), 2)
            txtN_EV6_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_04BODOVI")), 2)

            txtN_EV6_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_04A")), 2)
            txtN_EV6_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_04B")), 2)

            txtN_EV6_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_05MAX")), 2)
            txtN_EV6_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_05PROS")), 2)
            txtN_EV6_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_05BODOVI")), 2)

            txtN_EV6_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_05A")), 2)
            txtN_EV6_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_05B")), 2)
            txtN_EV6_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_05C")), 2)

            txtN_EV6_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV6_BODOVI")), 2)
            txtN_EV6_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV6_NAPOMENA"))
            txtN_EV6_IME.Text = NullToPrazno(myReader.Item("N_EV6_IME"))

            ' EV7 is the last evaluator block read. Its IME also feeds the seventh tab caption.
            txtN_EV7_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01MAX")), 2)
            txtN_EV7_01PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01PROS")), 2)
            txtN_EV7_01BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01BODOVI")), 2)

            txtN_EV7_01A.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01A")), 2)
            txtN_EV7_01B.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01B")), 2)
            txtN_EV7_01C.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01C")), 2)
            txtN_EV7_01D.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_01D")), 2)

            txtN_EV7_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_02MAX")), 2)
            txtN_EV7_02PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_02PROS")), 2)
            txtN_EV7_02BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_02BODOVI")), 2)

            txtN_EV7_02A.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_02A")), 2)
            txtN_EV7_02B.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_02B")), 2)

            txtN_EV7_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03MAX")), 2)
            txtN_EV7_03PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03PROS")), 2)
            txtN_EV7_03BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03BODOVI")), 2)

            txtN_EV7_03A.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03A")), 2)
            txtN_EV7_03B.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03B")), 2)
            txtN_EV7_03C.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03C")), 2)
            txtN_EV7_03D.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03D")), 2)
            txtN_EV7_03E.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_03E")), 2)

            txtN_EV7_04MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_04MAX")), 2)
            txtN_EV7_04PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_04PROS")), 2)
            txtN_EV7_04BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_04BODOVI")), 2)

            txtN_EV7_04A.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_04A")), 2)
            txtN_EV7_04B.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_04B")), 2)

            txtN_EV7_05MAX.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_05MAX")), 2)
            txtN_EV7_05PROS.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_05PROS")), 2)
            txtN_EV7_05BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_05BODOVI")), 2)

            txtN_EV7_05A.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_05A")), 2)
            txtN_EV7_05B.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_05B")), 2)
            txtN_EV7_05C.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_05C")), 2)

            txtN_EV7_BODOVI.Text = FormatNumber(NullToNula(myReader.Item("N_EV7_BODOVI")), 2)
            txtN_EV7_NAPOMENA.Text = NullToPrazno(myReader.Item("N_EV7_NAPOMENA"))
            txtN_EV7_IME.Text = NullToPrazno(myReader.Item("N_EV7_IME"))

            ' The DIR block has three rows of MAX, KOEF and UKUPNO. Each UKUPNO is loaded as
            ' stored, so for MAX 20.00 and KOEF 0.50 the box beside them shows whatever
            ' N_DIR_01UKUPNO holds, and this method does not multiply the two.
            txtN_DIR_01MAX.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_01MAX")), 2)
            txtN_DIR_01KOEF.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_01KOEF")), 2)
            txtN_DIR_01UKUPNO.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_01UKUPNO")), 2)

            txtN_DIR_02MAX.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_02MAX")), 2)
            txtN_DIR_02KOEF.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_02KOEF")), 2)
            txtN_DIR_02UKUPNO.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_02UKUPNO")), 2)

            txtN_DIR_03MAX.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_03MAX")), 2)
            txtN_DIR_03KOEF.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_03KOEF")), 2)
            txtN_DIR_03UKUPNO.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_03UKUPNO")), 2)

            ' The overall totals N_DIR_UKUPNO, N_KOM_UKUPNO and N_UKUPNO are read as stored, not
            ' derived from the blocks above, so they show the saved figures whatever the block
            ' values now say.
            txtN_DIR_UKUPNO.Text = FormatNumber(NullToNula(myReader.Item("N_DIR_UKUPNO")), 2)
            txtN_KOM_UKUPNO.Text = FormatNumber(NullToNula(myReader.Item("N_KOM_UKUPNO")), 2)
            txtN_UKUPNO.Text = FormatNumber(NullToNula(myReader.Item("N_UKUPNO")), 2)
            ' These two remark fields are the last columns read before the tab captions.
            txtN_DIR_NAPOMENA.Text = NullToPrazno(myReader.Item("N_DIR_NAPOMENA"))
            txtN_NAPOMENA2.Text = NullToPrazno(myReader.Item("N_NAPOMENA2"))

            ' Each evaluator tab takes its evaluator's name as caption only when that name is not
            ' empty. With an empty or null name the tab keeps whatever caption it already had, so
            ' if LoadFields runs again on the same form, a tab can still show a name from an
            ' earlier load. The check rereads the column, while the caption comes from the text
            ' box, which received the same value a moment earlier.
            If NullToPrazno(myReader.Item("N_EV1_IME")) <> "" Then
                TabPageEv1.Text = txtN_EV1_IME.Text
            End If
            If NullToPrazno(myReader.Item("N_EV2_IME")) <> "" Then
                TabPageEv2.Text = txtN_EV2_IME.Text
            End If
            If NullToPrazno(myReader.Item("N_EV3_IME")) <> "" Then
                TabPageEv3.Text = txtN_EV3_IME.Text
            End If
            If NullToPrazno(myReader.Item("N_EV4_IME")) <> "" Then
                TabPageEv4.Text = txtN_EV4_IME.Text
            End If
            If NullToPrazno(myReader.Item("N_EV5_IME")) <> "" Then
                TabPageEv5.Text = txtN_EV5_IME.Text
            End If
            If NullToPrazno(myReader.Item("N_EV6_IME")) <> "" Then
                TabPageEv6.Text = txtN_EV6_IME.Text
            End If
            ' EV7 is the last tab handled, and a tab whose IME is empty gets no caption change.
            If NullToPrazno(myReader.Item("N_EV7_IME")) <> "" Then
                TabPageEv7.Text = txtN_EV7_IME.Text
            End If

        End While
        Finally
        ' The Finally runs whether the loop ends normally or by exception. A SqlConnection allows
        ' one open reader at a time by default, so leaving this one open would block later
        ' commands on the same connection.
        myReader.Close()
        ' The command is disposed only after its reader has been closed.
        cmdSelect.Dispose()
        End Try
        ' This is reached only after a normal exit from the loop, including the no-row case, with
        ' the reader closed and the controls filled. Any command it runs on the same connection
        ' does not meet this reader, and any control it reads holds this record's values.
        RacunajPosto()
        ' Called second, after RacunajPosto, with the same form state plus whatever RacunajPosto
        ' left on it.
        Racunaj_NovaEvaluacija()
    End Sub
#End Region

End Class
