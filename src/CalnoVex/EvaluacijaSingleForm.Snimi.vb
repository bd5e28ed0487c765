Imports CalnoVex.modPomocneFunkcije
Imports System.Data.SqlClient



Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the form to dbo.tblEvaluacija in one statement: an INSERT when MyID is -1, otherwise
    ''' an UPDATE of the row keyed by MyID. Every check failure, and any error from the database,
    ''' leaves the form open with the entered data intact. Only a successful save refreshes the
    ''' evaluation list, selects the saved row and closes the form.
    ''' </summary>
    Private Sub Snimi()
        ' In read-only mode nothing is validated or written, and the form stays open.
        If MyReadOnly Then Exit Sub

        ' This is called before any field is checked. Whatever it leaves on the form is what the
        ' checks below validate and what gets saved.
        Provjera_NovaEvaluacija()
        'Perform validation
        If txtVrijednost.Text = "" Then txtVrijednost.Text = FormatNumber(0, 2)
        ' The five amount fields are filled with a formatted zero when empty. Their text is later
        ' handed to Float parameters, and an empty string cannot be converted to a number at
        ' execute time. The zero is written back into the text boxes themselves, so the form shows
        ' it too.
        If txtTrazenaVrijednost.Text = "" Then txtTrazenaVrijednost.Text = FormatNumber(0, 2)
        ' FormatNumber uses the current culture, so the zero written back here appears in the
        ' user's own number format with two decimal places, for example 0.00 or 0,00 depending on
        ' the decimal separator. Only an empty box is replaced. A value the user typed, even a
        ' plain 0 without decimals, is left exactly as it was.
        If txtPrijedlog.Text = "" Then txtPrijedlog.Text = FormatNumber(0, 2)
        ' The co-financing amount gets the same treatment as the amounts above. A box holding only
        ' spaces is not empty by this test, so its text is kept unchanged and passed on to the
        ' Float parameter later.
        If txtSufinansiranje.Text = "" Then txtSufinansiranje.Text = FormatNumber(0, 2)
        ' This is the last of the five defaults. The score boxes, evaluator names and notes
        ' further down get no such fill, so whatever text they hold, including nothing, is what
        ' reaches their parameters.
        If txtDrugiDonatori.Text = "" Then txtDrugiDonatori.Text = FormatNumber(0, 2)
        ' The accumulator starts empty. Staying empty after the five checks below is the only
        ' signal that each required field has some text, so any check added here must append to
        ' this same string to take part in the single message.
        Dim Provjera_Text As String = ""
        ' Each empty required field adds its label to one combined message. The user sees every
        ' missing field in a single box, not one per save attempt.
        If txtNaziv.Text = "" Then Provjera_Text = Provjera_Text + MM(lblNaziv.Text)
        ' The project combo is judged only by its displayed text here. Whether an item is actually
        ' selected is not tested at this point, so text typed into the box passes this check even
        ' if it matches no list entry.
        If cboProject.Text = "" Then Provjera_Text = Provjera_Text + MM(lblProject.Text)
        ' The city combo later feeds LokacijaID. Because this check rejects empty text, the
        ' parameter code further down always takes its ID branch once the save gets that far.
        If cboGrad.Text = "" Then Provjera_Text = Provjera_Text + MM(lblGrad.Text)
        ' The partner combo is checked the same way, by text alone. Its ID is read later from
        ' SelectedItem, so this test does not prove that a partner was picked from the list.
        If cboPartner.Text = "" Then Provjera_Text = Provjera_Text + MM(lblPartner.Text)
        ' Izvor is checked last, so its label ends the message. With partner and source both empty
        ' and the rest filled, the message holds MM of the partner label followed by MM of the
        ' source label, in that order.
        If cboIzvor.Text = "" Then Provjera_Text = Provjera_Text + MM(lblIzvor.Text)

        ' Any missing required field stops the save here, before the SQL is built or the database
        ' is touched.
        If Provjera_Text <> "" Then
            ' MME receives the whole combined string once, and its result is what the single
            ' message box shows. No field is focused or highlighted, so the user finds the missing
            ' fields from the labels in the text.
            MsgBox(MME(Provjera_Text))
            ' Returning here keeps the zero defaults already written into the five amount boxes.
            ' They were filled before these checks ran, so even a rejected save leaves the boxes
            ' showing zeros.
            Exit Sub
        End If

        ' Saving is refused unless the Naziv2 of the selected source item equals the ID of the
        ' selected project. Both values are read through SelectedItem with late binding, so the
        ' members are resolved only when this line runs. This line runs only after the empty-text
        ' checks above have passed. A combo that shows text but has no selected item throws here,
        ' before any database work.
        If cboProject.SelectedItem.ID <> cboIzvor.SelectedItem.Naziv2 Then
            ' The message names neither field. The user has to change the project or the source
            ' selection until the source item's Naziv2 equals the project's ID, and then save
            ' again.
            MsgBox("Izvor odabranog projekta i Izvor ne odgovaraju. Molimo izvršite izmjene prije snimanja")
            ' As with the missing-field case, this exit happens before any SQL is built. Only the
            ' amount defaults written at the top remain as a visible change on the form.
            Exit Sub
        End If

        ' Both branches below assign this string, so it always holds one complete statement before
        ' the command is created from it.
        Dim SqlIzraz As String

        ' A MyID of -1 marks a record not yet stored. Any other value is taken as the key of an
        ' existing row.
        If MyID = -1 Then
            ' Every fragment appended after this starts with a space. Joining them therefore never
            ' fuses the last word of one fragment with the first word of the next, and a new
            ' fragment should keep that leading space.
            SqlIzraz = "INSERT INTO dbo.tblEvaluacija "
            ' The column names in this list and the placeholders in the VALUES list below are
            ' matched by position, not by name. A column added, removed or moved here must change
            ' at the same place in VALUES, in the UPDATE SET list and among the parameters built
            ' below. Otherwise values are stored in the wrong columns, or the column and value
            ' counts differ and the statement fails.
            SqlIzraz = SqlIzraz & " (Naziv, ProjectID, TenderID, PartnerID, RedniBroj, BrojProtokola, LokacijaID, ListBr, PRE_01, PRE_02, PRE_03, PRE_04, PRE_05A, PRE_05B,  "
            ' This fragment completes the PRE_ columns through PRE_C3, positions 15 to 29. The
            ' column list and the VALUES list break their fragments at different points, so they
            ' cannot be compared line by line. They must be compared name by name, in order.
            SqlIzraz = SqlIzraz & " PRE_06A, PRE_06B, PRE_07A, PRE_07B, PRE_08, PRE_09, PRE_10A, PRE_10B, PRE_11, PRE_12, PRE_13, PRE_14, PRE_C1, PRE_C2, PRE_C3,  "
            ' IzvorID is the 46th column. The first three VALUES fragments hold the same 46
            ' placeholders in the same order, ending with @IzvorID.
            SqlIzraz = SqlIzraz & " PRE_C4, PRE_C5, PRE_C6, PRE_C7, VRIJEDNOST, TRAZENO, PRIJEDLOG, PRE_12A, PRE_12B, ZAJEDNICKISTAV, OPISPROJEKTA, SUFINANSIRANJE, KategorijaID, NacinID, DRUGIDONATORI, KONTAKT, IzvorID, "
            ' The six PRE07N to PRE12N notes, the three contact columns, the PRE14 triple, DOD and
            ' METODOLOGIJA take positions 47 to 60.
            SqlIzraz = SqlIzraz & " PRE07N, PRE08N, PRE09N, PRE10N, PRE11N, PRE12N, KONTAKTA, KONTAKTT, KONTAKTM, PRE14A, PRE14T, PRE14M, DOD, METODOLOGIJA, "
            ' N_PRE_01 to N_PRE_09 take positions 61 to 69. N_PRE_17 and N_PRE_18 are not listed
            ' with them; they sit at the very end of the list, after the director columns.
            SqlIzraz = SqlIzraz & " N_PRE_01, N_PRE_02, N_PRE_03, N_PRE_04, N_PRE_05, N_PRE_06, N_PRE_07, N_PRE_08, N_PRE_09, "
            ' Positions 70 to 78 hold the rest of the N_PRE run. Entries 10 and 13 appear only as
            ' A and B pairs; no plain N_PRE_10 or N_PRE_13 column is named.
            SqlIzraz = SqlIzraz & " N_PRE_10A, N_PRE_10B, N_PRE_11, N_PRE_12, N_PRE_13A, N_PRE_13B, N_PRE_14, N_PRE_15, N_PRE_16, "
            ' The four evaluator names, the four N_MIN values and the N_MIN note fill positions 79
            ' to 87. The missing space in "N_MIN_03,N_MIN_04" is accepted by SQL Server, so
            ' spacing inside a fragment does not matter, only the separating commas.
            SqlIzraz = SqlIzraz & " N_EVALUATOR1, N_EVALUATOR2, N_EVALUATOR3, N_EVALUATOR4, N_MIN_01, N_MIN_02, N_MIN_03,N_MIN_04, N_MIN_NAPOMENA, "
            ' The first evaluator block starts at position 88. Each of the seven blocks takes 34
            ' consecutive columns, so block n starts at 88 + 34 × (n − 1). Block 3, for example,
            ' starts at 88 + 68 = 156.
            SqlIzraz = SqlIzraz & " N_EV1_01MAX, N_EV1_01PROS, N_EV1_01BODOVI, N_EV1_01A, N_EV1_01B, N_EV1_01C, N_EV1_01D, "
            ' Criterion 02 has only the lettered sub-scores A and B, so this fragment is five
            ' columns long: MAX, PROS, BODOVI, A and B.
            SqlIzraz = SqlIzraz & " N_EV1_02MAX, N_EV1_02PROS, N_EV1_02BODOVI, N_EV1_02A, N_EV1_02B,  "
            ' Criterion 03 is the widest in each block, with sub-scores A to E. Together with MAX,
            ' PROS and BODOVI it is eight columns.
            SqlIzraz = SqlIzraz & " N_EV1_03MAX, N_EV1_03PROS, N_EV1_03BODOVI, N_EV1_03A, N_EV1_03B, N_EV1_03C, N_EV1_03D, N_EV1_03E, "
            ' Criterion 04 has five columns, the same shape as criterion 02.
            SqlIzraz = SqlIzraz & " N_EV1_04MAX, N_EV1_04PROS, N_EV1_04BODOVI, N_EV1_04A, N_EV1_04B, "
            ' Criterion 05 has six columns: MAX, PROS, BODOVI and sub-scores A to C.
            SqlIzraz = SqlIzraz & " N_EV1_05MAX, N_EV1_05PROS, N_EV1_05BODOVI, N_EV1_05A, N_EV1_05B, N_EV1_05C, "
            ' The block total, note and name close block 1 at position 121. Seven sub-criterion
            ' fragments plus this closing fragment make up the 34 columns of one block.
            SqlIzraz = SqlIzraz & " N_EV1_BODOVI, N_EV1_NAPOMENA, N_EV1_IME, "
            ' Block 2 starts at position 122. It repeats block 1's layout with EV2 in every name.
            SqlIzraz = SqlIzraz & " N_EV2_01MAX, N_EV2_01PROS, N_EV2_01BODOVI, N_EV2_01A, N_EV2_01B, N_EV2_01C, N_EV2_01D, "
            SqlIzraz = SqlIzraz & " N_EV2_02MAX, N_EV2_02PROS, N_EV2_02BODOVI, N_EV2_02A, N_EV2_02B,  "
            SqlIzraz = SqlIzraz & " N_EV2_03MAX, N_EV2_03PROS, N_EV2_03BODOVI, N_EV2_03A, N_EV2_03B, N_EV2_03C, N_EV2_03D, N_EV2_03E, "
            SqlIzraz = SqlIzraz & " N_EV2_04MAX, N_EV2_04PROS, N_EV2_04BODOVI, N_EV2_04A, N_EV2_04B, "
            SqlIzraz = SqlIzraz & " N_EV2_05MAX, N_EV2_05PROS, N_EV2_05BODOVI, N_EV2_05A, N_EV2_05B, N_EV2_05C, "
            SqlIzraz = SqlIzraz & " N_EV2_BODOVI, N_EV2_NAPOMENA, N_EV2_IME, "
            ' Block 3 starts at position 156, following the 34-column rhythm.
            SqlIzraz = SqlIzraz & " N_EV3_01MAX, N_EV3_01PROS, N_EV3_01BODOVI, N_EV3_01A, N_EV3_01B, N_EV3_01C, N_EV3_01D, "
            SqlIzraz = SqlIzraz & " N_EV3_02MAX, N_EV3_02PROS, N_EV3_02BODOVI, N_EV3_02A, N_EV3_02B,  "
            SqlIzraz = SqlIzraz & " N_EV3_03MAX, N_EV3_03PROS, N_EV3_03BODOVI, N_EV3_03A, N_EV3_03B, N_EV3_03C, N_EV3_03D, N_EV3_03E, "
            SqlIzraz = SqlIzraz & " N_EV3_04MAX, N_EV3_04PROS, N_EV3_04BODOVI, N_EV3_04A, N_EV3_04B, "
            SqlIzraz = SqlIzraz & " N_EV3_05MAX, N_EV3_05PROS, N_EV3_05BODOVI, N_EV3_05A, N_EV3_05B, N_EV3_05C, "
            SqlIzraz = SqlIzraz & " N_EV3_BODOVI, N_EV3_NAPOMENA, N_EV3_IME, "
            ' Block 4 starts at position 190.
            SqlIzraz = SqlIzraz & " N_EV4_01MAX, N_EV4_01PROS, N_EV4_01BODOVI, N_EV4_01A, N_EV4_01B, N_EV4_01C, N_EV4_01D, "
            SqlIzraz = SqlIzraz & " N_EV4_02MAX, N_EV4_02PROS, N_EV4_02BODOVI, N_EV4_02A, N_EV4_02B,  "
            SqlIzraz = SqlIzraz & " N_EV4_03MAX, N_EV4_03PROS, N_EV4_03BODOVI, N_EV4_03A, N_EV4_03B, N_EV4_03C, N_EV4_03D, N_EV4_03E, "
            SqlIzraz = SqlIzraz & " N_EV4_04MAX, N_EV4_04PROS, N_EV4_04BODOVI, N_EV4_04A, N_EV4_04B, "
            SqlIzraz = SqlIzraz & " N_EV4_05MAX, N_EV4_05PROS, N_EV4_05BODOVI, N_EV4_05A, N_EV4_05B, N_EV4_05C, "
            SqlIzraz = SqlIzraz & " N_EV4_BODOVI, N_EV4_NAPOMENA, N_EV4_IME, "
            ' Block 5 starts at position 224.
            SqlIzraz = SqlIzraz & " N_EV5_01MAX, N_EV5_01PROS, N_EV5_01BODOVI, N_EV5_01A, N_EV5_01B, N_EV5_01C, N_EV5_01D, "
            SqlIzraz = SqlIzraz & " N_EV5_02MAX, N_EV5_02PROS, N_EV5_02BODOVI, N_EV5_02A, N_EV5_02B,  "
            SqlIzraz = SqlIzraz & " N_EV5_03MAX, N_EV5_03PROS, N_EV5_03BODOVI, N_EV5_03A, N_EV5_03B, N_EV5_03C, N_EV5_03D, N_EV5_03E, "
            SqlIzraz = SqlIzraz & " N_EV5_04MAX, N_EV5_04PROS, N_EV5_04BODOVI, N_EV5_04A, N_EV5_04B, "
            SqlIzraz = SqlIzraz & " N_EV5_05MAX, N_EV5_05PROS, N_EV5_05BODOVI, N_EV5_05A, N_EV5_05B, N_EV5_05C, "
            SqlIzraz = SqlIzraz & " N_EV5_BODOVI, N_EV5_NAPOMENA, N_EV5_IME, "
            ' Block 6 starts at position 258.
            SqlIzraz = SqlIzraz & " N_EV6_01MAX, N_EV6_01PROS, N_EV6_01BODOVI, N_EV6_01A, N_EV6_01B, N_EV6_01C, N_EV6_01D, "
            SqlIzraz = SqlIzraz & " N_EV6_02MAX, N_EV6_02PROS, N_EV6_02BODOVI, N_EV6_02A, N_EV6_02B,  "
            SqlIzraz = SqlIzraz & " N_EV6_03MAX, N_EV6_03PROS, N_EV6_03BODOVI, N_EV6_03A, N_EV6_03B, N_EV6_03C, N_EV6_03D, N_EV6_03E, "
            SqlIzraz = SqlIzraz & " N_EV6_04MAX, N_EV6_04PROS, N_EV6_04BODOVI, N_EV6_04A, N_EV6_04B, "
            SqlIzraz = SqlIzraz & " N_EV6_05MAX, N_EV6_05PROS, N_EV6_05BODOVI, N_EV6_05A, N_EV6_05B, N_EV6_05C, "
            SqlIzraz = SqlIzraz & " N_EV6_BODOVI, N_EV6_NAPOMENA, N_EV6_IME, "
            ' Block 7 starts at position 292, the last evaluator block.
            SqlIzraz = SqlIzraz & " N_EV7_01MAX, N_EV7_01PROS, N_EV7_01BODOVI, N_EV7_01A, N_EV7_01B, N_EV7_01C, N_EV7_01D, "
            SqlIzraz = SqlIzraz & " N_EV7_02MAX, N_EV7_02PROS, N_EV7_02BODOVI, N_EV7_02A, N_EV7_02B,  "
            SqlIzraz = SqlIzraz & " N_EV7_03MAX, N_EV7_03PROS, N_EV7_03BODOVI, N_EV7_03A, N_EV7_03B, N_EV7_03C, N_EV7_03D, N_EV7_03E, "
            SqlIzraz = SqlIzraz & " N_EV7_04MAX, N_EV7_04PROS, N_EV7_04BODOVI, N_EV7_04A, N_EV7_04B, "
            SqlIzraz = SqlIzraz & " N_EV7_05MAX, N_EV7_05PROS, N_EV7_05BODOVI, N_EV7_05A, N_EV7_05B, N_EV7_05C, "
            ' Block 7 ends here at position 325, which is also the last evaluator column in the
            ' list.
            SqlIzraz = SqlIzraz & " N_EV7_BODOVI, N_EV7_NAPOMENA, N_EV7_IME, "
            ' The director section's three criteria, each with MAX, KOEF and UKUPNO, take
            ' positions 326 to 334.
            SqlIzraz = SqlIzraz & " N_DIR_01MAX, N_DIR_01KOEF, N_DIR_01UKUPNO, N_DIR_02MAX, N_DIR_02KOEF, N_DIR_02UKUPNO, N_DIR_03MAX, N_DIR_03KOEF, N_DIR_03UKUPNO,   "
            ' The three totals and the two notes take positions 335 to 339.
            SqlIzraz = SqlIzraz & " N_DIR_UKUPNO, N_KOM_UKUPNO, N_UKUPNO, N_DIR_NAPOMENA, N_NAPOMENA2, "
            ' The last five columns take positions 340 to 344, so the list names 344 columns in
            ' all. This fragment ends without a trailing comma because the closing parenthesis
            ' follows directly, and a comma before that parenthesis would make the statement
            ' invalid.
            SqlIzraz = SqlIzraz & " N_PRE_17, N_PRE_17_NAZIV, N_PRE_18, N_PRE_18_NAZIV, N_PRE_NAPOMENA "
            ' This closes the column list. The VALUES clause is appended straight after it in the
            ' same string, separated only by the leading space of the next fragment.
            SqlIzraz = SqlIzraz & " )"
            ' This list must have exactly as many entries as the column list above, in the same
            ' order. Position decides which column each value fills; the placeholder names play no
            ' part in that.
            SqlIzraz = SqlIzraz & " VALUES (@Naziv, @ProjectID, @TenderID, @PartnerID, @RedniBroj, @BrojProtokola, @LokacijaID, @ListBr, @PRE_01, @PRE_02, @PRE_03,  "
            ' This fragment begins at @PRE_04, position 12, while the column list's second
            ' fragment begins at PRE_06A, position 15. This shows that the two lists break at
            ' different places.
            SqlIzraz = SqlIzraz & " @PRE_04, @PRE_05A, @PRE_05B, @PRE_06A, @PRE_06B, @PRE_07A, @PRE_07B, @PRE_08, @PRE_09, @PRE_10A, @PRE_10B, @PRE_11,  "
            ' This long fragment ends at @IzvorID, position 46. That lines up with the end of the
            ' third fragment of the column list.
            SqlIzraz = SqlIzraz & " @PRE_12, @PRE_13, @PRE_14, @PRE_C1, @PRE_C2, @PRE_C3, @PRE_C4, @PRE_C5, @PRE_C6, @PRE_C7, @VRIJEDNOST, @TRAZENO, @PRIJEDLOG, @PRE_12A, @PRE_12B, @ZAJEDNICKISTAV, @OPISPROJEKTA, @SUFINANSIRANJE, @KategorijaID, @NacinID, @DRUGIDONATORI, @KONTAKT, @IzvorID, "
            ' These placeholders cover positions 47 to 60, the same names in the same order as the
            ' fourth column fragment.
            SqlIzraz = SqlIzraz & " @PRE07N, @PRE08N, @PRE09N, @PRE10N, @PRE11N, @PRE12N, @KONTAKTA, @KONTAKTT, @KONTAKTM, @PRE14A, @PRE14T, @PRE14M, @DOD, @METODOLOGIJA, "
            ' From here on the VALUES fragments break at the same points as the column fragments,
            ' so each line can be checked against its counterpart above.
            SqlIzraz = SqlIzraz & " @N_PRE_01, @N_PRE_02, @N_PRE_03, @N_PRE_04, @N_PRE_05, @N_PRE_06, @N_PRE_07, @N_PRE_08, @N_PRE_09, "
            SqlIzraz = SqlIzraz & " @N_PRE_10A, @N_PRE_10B, @N_PRE_11, @N_PRE_12, @N_PRE_13A, @N_PRE_13B, @N_PRE_14, @N_PRE_15, @N_PRE_16, "
            ' The evaluator name and N_MIN placeholders, positions 79 to 87, repeat the irregular
            ' spacing of the column list, which SQL ignores.
            SqlIzraz = SqlIzraz & " @N_EVALUATOR1, @N_EVALUATOR2, @N_EVALUATOR3, @N_EVALUATOR4, @N_MIN_01, @N_MIN_02, @N_MIN_03,@N_MIN_04, @N_MIN_NAPOMENA, "
            ' Placeholders for evaluator block 1 begin here. Every placeholder is its column name
            ' with @ in front, so the two lists can be checked against each other name for name.
            SqlIzraz = SqlIzraz & " @N_EV1_01MAX, @N_EV1_01PROS, @N_EV1_01BODOVI, @N_EV1_01A, @N_EV1_01B, @N_EV1_01C, @N_EV1_01D, "
            SqlIzraz = SqlIzraz & " @N_EV1_02MAX, @N_EV1_02PROS, @N_EV1_02BODOVI, @N_EV1_02A, @N_EV1_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV1_03MAX, @N_EV1_03PROS, @N_EV1_03BODOVI, @N_EV1_03A, @N_EV1_03B, @N_EV1_03C, @N_EV1_03D, @N_EV1_03E, "
            SqlIzraz = SqlIzraz & " @N_EV1_04MAX, @N_EV1_04PROS, @N_EV1_04BODOVI, @N_EV1_04A, @N_EV1_04B, "
            SqlIzraz = SqlIzraz & " @N_EV1_05MAX, @N_EV1_05PROS, @N_EV1_05BODOVI, @N_EV1_05A, @N_EV1_05B, @N_EV1_05C, "
            SqlIzraz = SqlIzraz & " @N_EV1_BODOVI, @N_EV1_NAPOMENA, @N_EV1_IME, "
            ' Block 2 placeholders, positions 122 to 155.
            SqlIzraz = SqlIzraz & " @N_EV2_01MAX, @N_EV2_01PROS, @N_EV2_01BODOVI, @N_EV2_01A, @N_EV2_01B, @N_EV2_01C, @N_EV2_01D, "
            SqlIzraz = SqlIzraz & " @N_EV2_02MAX, @N_EV2_02PROS, @N_EV2_02BODOVI, @N_EV2_02A, @N_EV2_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV2_03MAX, @N_EV2_03PROS, @N_EV2_03BODOVI, @N_EV2_03A, @N_EV2_03B, @N_EV2_03C, @N_EV2_03D, @N_EV2_03E, "
            SqlIzraz = SqlIzraz & " @N_EV2_04MAX, @N_EV2_04PROS, @N_EV2_04BODOVI, @N_EV2_04A, @N_EV2_04B, "
            SqlIzraz = SqlIzraz & " @N_EV2_05MAX, @N_EV2_05PROS, @N_EV2_05BODOVI, @N_EV2_05A, @N_EV2_05B, @N_EV2_05C, "
            SqlIzraz = SqlIzraz & " @N_EV2_BODOVI, @N_EV2_NAPOMENA, @N_EV2_IME, "
            ' Block 3 placeholders, positions 156 to 189.
            SqlIzraz = SqlIzraz & " @N_EV3_01MAX, @N_EV3_01PROS, @N_EV3_01BODOVI, @N_EV3_01A, @N_EV3_01B, @N_EV3_01C, @N_EV3_01D, "
            SqlIzraz = SqlIzraz & " @N_EV3_02MAX, @N_EV3_02PROS, @N_EV3_02BODOVI, @N_EV3_02A, @N_EV3_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV3_03MAX, @N_EV3_03PROS, @N_EV3_03BODOVI, @N_EV3_03A, @N_EV3_03B, @N_EV3_03C, @N_EV3_03D, @N_EV3_03E, "
            SqlIzraz = SqlIzraz & " @N_EV3_04MAX, @N_EV3_04PROS, @N_EV3_04BODOVI, @N_EV3_04A, @N_EV3_04B, "
            SqlIzraz = SqlIzraz & " @N_EV3_05MAX, @N_EV3_05PROS, @N_EV3_05BODOVI, @N_EV3_05A, @N_EV3_05B, @N_EV3_05C, "
            SqlIzraz = SqlIzraz & " @N_EV3_BODOVI, @N_EV3_NAPOMENA, @N_EV3_IME, "
            ' Block 4 placeholders, positions 190 to 223.
            SqlIzraz = SqlIzraz & " @N_EV4_01MAX, @N_EV4_01PROS, @N_EV4_01BODOVI, @N_EV4_01A, @N_EV4_01B, @N_EV4_01C, @N_EV4_01D, "
            SqlIzraz = SqlIzraz & " @N_EV4_02MAX, @N_EV4_02PROS, @N_EV4_02BODOVI, @N_EV4_02A, @N_EV4_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV4_03MAX, @N_EV4_03PROS, @N_EV4_03BODOVI, @N_EV4_03A, @N_EV4_03B, @N_EV4_03C, @N_EV4_03D, @N_EV4_03E, "
            SqlIzraz = SqlIzraz & " @N_EV4_04MAX, @N_EV4_04PROS, @N_EV4_04BODOVI, @N_EV4_04A, @N_EV4_04B, "
            SqlIzraz = SqlIzraz & " @N_EV4_05MAX, @N_EV4_05PROS, @N_EV4_05BODOVI, @N_EV4_05A, @N_EV4_05B, @N_EV4_05C, "
            SqlIzraz = SqlIzraz & " @N_EV4_BODOVI, @N_EV4_NAPOMENA, @N_EV4_IME, "
            ' Block 5 placeholders, positions 224 to 257.
            SqlIzraz = SqlIzraz & " @N_EV5_01MAX, @N_EV5_01PROS, @N_EV5_01BODOVI, @N_EV5_01A, @N_EV5_01B, @N_EV5_01C, @N_EV5_01D, "
            SqlIzraz = SqlIzraz & " @N_EV5_02MAX, @N_EV5_02PROS, @N_EV5_02BODOVI, @N_EV5_02A, @N_EV5_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV5_03MAX, @N_EV5_03PROS, @N_EV5_03BODOVI, @N_EV5_03A, @N_EV5_03B, @N_EV5_03C, @N_EV5_03D, @N_EV5_03E, "
            SqlIzraz = SqlIzraz & " @N_EV5_04MAX, @N_EV5_04PROS, @N_EV5_04BODOVI, @N_EV5_04A, @N_EV5_04B, "
            SqlIzraz = SqlIzraz & " @N_EV5_05MAX, @N_EV5_05PROS, @N_EV5_05BODOVI, @N_EV5_05A, @N_EV5_05B, @N_EV5_05C, "
            SqlIzraz = SqlIzraz & " @N_EV5_BODOVI, @N_EV5_NAPOMENA, @N_EV5_IME, "
            ' Block 6 placeholders, positions 258 to 291.
            SqlIzraz = SqlIzraz & " @N_EV6_01MAX, @N_EV6_01PROS, @N_EV6_01BODOVI, @N_EV6_01A, @N_EV6_01B, @N_EV6_01C, @N_EV6_01D, "
            SqlIzraz = SqlIzraz & " @N_EV6_02MAX, @N_EV6_02PROS, @N_EV6_02BODOVI, @N_EV6_02A, @N_EV6_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV6_03MAX, @N_EV6_03PROS, @N_EV6_03BODOVI, @N_EV6_03A, @N_EV6_03B, @N_EV6_03C, @N_EV6_03D, @N_EV6_03E, "
            SqlIzraz = SqlIzraz & " @N_EV6_04MAX, @N_EV6_04PROS, @N_EV6_04BODOVI, @N_EV6_04A, @N_EV6_04B, "
            SqlIzraz = SqlIzraz & " @N_EV6_05MAX, @N_EV6_05PROS, @N_EV6_05BODOVI, @N_EV6_05A, @N_EV6_05B, @N_EV6_05C, "
            SqlIzraz = SqlIzraz & " @N_EV6_BODOVI, @N_EV6_NAPOMENA, @N_EV6_IME, "
            ' Block 7 placeholders, positions 292 to 325.
            SqlIzraz = SqlIzraz & " @N_EV7_01MAX, @N_EV7_01PROS, @N_EV7_01BODOVI, @N_EV7_01A, @N_EV7_01B, @N_EV7_01C, @N_EV7_01D, "
            SqlIzraz = SqlIzraz & " @N_EV7_02MAX, @N_EV7_02PROS, @N_EV7_02BODOVI, @N_EV7_02A, @N_EV7_02B,  "
            SqlIzraz = SqlIzraz & " @N_EV7_03MAX, @N_EV7_03PROS, @N_EV7_03BODOVI, @N_EV7_03A, @N_EV7_03B, @N_EV7_03C, @N_EV7_03D, @N_EV7_03E, "
            SqlIzraz = SqlIzraz & " @N_EV7_04MAX, @N_EV7_04PROS, @N_EV7_04BODOVI, @N_EV7_04A, @N_EV7_04B, "
            SqlIzraz = SqlIzraz & " @N_EV7_05MAX, @N_EV7_05PROS, @N_EV7_05BODOVI, @N_EV7_05A, @N_EV7_05B, @N_EV7_05C, "
            SqlIzraz = SqlIzraz & " @N_EV7_BODOVI, @N_EV7_NAPOMENA, @N_EV7_IME, "
            ' The director placeholders take positions 326 to 334, matching the director columns.
            SqlIzraz = SqlIzraz & " @N_DIR_01MAX, @N_DIR_01KOEF, @N_DIR_01UKUPNO, @N_DIR_02MAX, @N_DIR_02KOEF, @N_DIR_02UKUPNO, @N_DIR_03MAX, @N_DIR_03KOEF, @N_DIR_03UKUPNO,   "
            SqlIzraz = SqlIzraz & " @N_DIR_UKUPNO, @N_KOM_UKUPNO, @N_UKUPNO, @N_DIR_NAPOMENA, @N_NAPOMENA2, "
            ' The last five placeholders, positions 340 to 344, again end without a trailing comma
            ' before the closing parenthesis.
            SqlIzraz = SqlIzraz & " @N_PRE_17, @N_PRE_17_NAZIV, @N_PRE_18, @N_PRE_18_NAZIV, @N_PRE_NAPOMENA "
            ' This closes VALUES. The SELECT that follows is appended into the same string with
            ' its own leading space, so both statements travel as one batch.
            SqlIzraz = SqlIzraz & " )"
            ' This runs in the same batch as the INSERT, so the new key is placed into the @EVID
            ' output parameter before ExecuteNonQuery returns. The key is read back from the
            ' parameter after execution; no separate query is made.
            SqlIzraz = SqlIzraz & " SELECT @EVID=@@IDENTITY "
        Else
            ' Every column is assigned on each update, so each stored value is replaced by what
            ' the form shows now. A field left blank on the form overwrites whatever was stored
            ' before; nothing is kept from the old row.
            SqlIzraz = "UPDATE dbo.tblEvaluacija "
            ' Unlike the INSERT, each assignment here names its own column, so the order of
            ' assignments has no effect on which column gets which value. What must hold is that
            ' every placeholder name matches a parameter added below, and that the column list
            ' above stays in step for new records.
            SqlIzraz = SqlIzraz & "SET Naziv = @Naziv, ProjectID = @ProjectID, TenderID = @TenderID, PartnerID = @PartnerID, RedniBroj = @RedniBroj, BrojProtokola = @BrojProtokola,  "
            ' Missing or extra spaces around commas and equals signs in these fragments, as in
            ' "PRE_12A=@PRE_12A" or "N_EVALUATOR2= @N_EVALUATOR2" further down, are accepted by
            ' SQL Server.
            SqlIzraz = SqlIzraz & " LokacijaID = @LokacijaID, ListBr = @ListBr, PRE_01 = @PRE_01, PRE_02 = @PRE_02, PRE_03 = @PRE_03, PRE_04 = @PRE_04,  "
            SqlIzraz = SqlIzraz & " PRE_05A = @PRE_05A, PRE_05B = @PRE_05B, PRE_06A = @PRE_06A, PRE_06B = @PRE_06B, PRE_07A = @PRE_07A, PRE_07B = @PRE_07B,  "
            SqlIzraz = SqlIzraz & " PRE_08 = @PRE_08, PRE_09 = @PRE_09, PRE_10A = @PRE_10A, PRE_10B = @PRE_10B, PRE_11 = @PRE_11, PRE_12 = @PRE_12,  "
            SqlIzraz = SqlIzraz & " PRE_13 = @PRE_13, PRE_14 = @PRE_14, PRE_C1 = @PRE_C1, PRE_C2 = @PRE_C2, PRE_C3 = @PRE_C3, PRE_C4 = @PRE_C4,  "
            SqlIzraz = SqlIzraz & " PRE_C5 = @PRE_C5, PRE_C6 = @PRE_C6, PRE_C7 = @PRE_C7, VRIJEDNOST = @VRIJEDNOST, TRAZENO = @TRAZENO, PRIJEDLOG = @PRIJEDLOG, "
            ' PRE_12A and PRE_12B are assigned here, in the same place as in the column list, even
            ' though their parameters are added at different points further down.
            SqlIzraz = SqlIzraz & " PRE_12A=@PRE_12A, PRE_12B=@PRE_12B, ZAJEDNICKISTAV=@ZAJEDNICKISTAV, OPISPROJEKTA=@OPISPROJEKTA, SUFINANSIRANJE=@SUFINANSIRANJE, KategorijaID=@KategorijaID, NacinID=@NacinID, DRUGIDONATORI=@DRUGIDONATORI, KONTAKT=@KONTAKT, IzvorID=@IzvorID, "
            SqlIzraz = SqlIzraz & " PRE07N=@PRE07N, PRE08N=@PRE08N, PRE09N=@PRE09N, PRE10N=@PRE10N, PRE11N=@PRE11N, PRE12N=@PRE12N, "
            SqlIzraz = SqlIzraz & " KONTAKTA=@KONTAKTA, KONTAKTT=@KONTAKTT, KONTAKTM=@KONTAKTM, PRE14A=@PRE14A, PRE14T=@PRE14T, PRE14M=@PRE14M, DOD=@DOD, METODOLOGIJA=@METODOLOGIJA, "
            SqlIzraz = SqlIzraz & " N_PRE_01=@N_PRE_01,N_PRE_02=@N_PRE_02, N_PRE_03=@N_PRE_03, N_PRE_04=@N_PRE_04, N_PRE_05=@N_PRE_05, N_PRE_06=@N_PRE_06, N_PRE_07=@N_PRE_07, N_PRE_08=@N_PRE_08, N_PRE_09=@N_PRE_09, "
            SqlIzraz = SqlIzraz & " N_PRE_10A=@N_PRE_10A, N_PRE_10B=@N_PRE_10B,N_PRE_11=@N_PRE_11, N_PRE_12=@N_PRE_12, N_PRE_13A=@N_PRE_13A, N_PRE_13B=@N_PRE_13B, N_PRE_14=@N_PRE_14, N_PRE_15=@N_PRE_15, N_PRE_16=@N_PRE_16, "
            SqlIzraz = SqlIzraz & " N_EVALUATOR1=@N_EVALUATOR1, N_EVALUATOR2= @N_EVALUATOR2, N_EVALUATOR3=@N_EVALUATOR3, N_EVALUATOR4=@N_EVALUATOR4, "
            SqlIzraz = SqlIzraz & " N_MIN_01=@N_MIN_01, N_MIN_02=@N_MIN_02, N_MIN_03=@N_MIN_03,N_MIN_04=@N_MIN_04,N_MIN_NAPOMENA=@N_MIN_NAPOMENA, "
            ' The evaluator block 1 assignments start here. The seven EVn fragment groups differ
            ' only in the block number in each name.
            SqlIzraz = SqlIzraz & " N_EV1_01MAX=@N_EV1_01MAX, N_EV1_01PROS=@N_EV1_01PROS, N_EV1_01BODOVI=@N_EV1_01BODOVI, N_EV1_01A=@N_EV1_01A, N_EV1_01B=@N_EV1_01B, N_EV1_01C=@N_EV1_01C, N_EV1_01D=@N_EV1_01D, "
            SqlIzraz = SqlIzraz & " N_EV1_02MAX=@N_EV1_02MAX, N_EV1_02PROS=@N_EV1_02PROS, N_EV1_02BODOVI=@N_EV1_02BODOVI, N_EV1_02A=@N_EV1_02A, N_EV1_02B=@N_EV1_02B,  "
            SqlIzraz = SqlIzraz & " N_EV1_03MAX=@N_EV1_03MAX, N_EV1_03PROS=@N_EV1_03PROS, N_EV1_03BODOVI=@N_EV1_03BODOVI, N_EV1_03A=@N_EV1_03A, N_EV1_03B=@N_EV1_03B, N_EV1_03C=@N_EV1_03C, N_EV1_03D=@N_EV1_03D, N_EV1_03E=@N_EV1_03E, "
            SqlIzraz = SqlIzraz & " N_EV1_04MAX=@N_EV1_04MAX, N_EV1_04PROS=@N_EV1_04PROS, N_EV1_04BODOVI=@N_EV1_04BODOVI, N_EV1_04A=@N_EV1_04A, N_EV1_04B=@N_EV1_04B, "
            SqlIzraz = SqlIzraz & " N_EV1_05MAX=@N_EV1_05MAX, N_EV1_05PROS=@N_EV1_05PROS, N_EV1_05BODOVI=@N_EV1_05BODOVI, N_EV1_05A=@N_EV1_05A, N_EV1_05B=@N_EV1_05B, N_EV1_05C=@N_EV1_05C, "
            SqlIzraz = SqlIzraz & " N_EV1_BODOVI=@N_EV1_BODOVI, N_EV1_NAPOMENA=@N_EV1_NAPOMENA, N_EV1_IME=@N_EV1_IME, "
            ' Block 2 assignments, same shape as block 1.
            SqlIzraz = SqlIzraz & " N_EV2_01MAX=@N_EV2_01MAX, N_EV2_01PROS=@N_EV2_01PROS, N_EV2_01BODOVI=@N_EV2_01BODOVI, N_EV2_01A=@N_EV2_01A, N_EV2_01B=@N_EV2_01B, N_EV2_01C=@N_EV2_01C, N_EV2_01D=@N_EV2_01D, "
            SqlIzraz = SqlIzraz & " N_EV2_02MAX=@N_EV2_02MAX, N_EV2_02PROS=@N_EV2_02PROS, N_EV2_02BODOVI=@N_EV2_02BODOVI, N_EV2_02A=@N_EV2_02A, N_EV2_02B=@N_EV2_02B,  "
            SqlIzraz = SqlIzraz & " N_EV2_03MAX=@N_EV2_03MAX, N_EV2_03PROS=@N_EV2_03PROS, N_EV2_03BODOVI=@N_EV2_03BODOVI, N_EV2_03A=@N_EV2_03A, N_EV2_03B=@N_EV2_03B, N_EV2_03C=@N_EV2_03C, N_EV2_03D=@N_EV2_03D, N_EV2_03E=@N_EV2_03E, "
            SqlIzraz = SqlIzraz & " N_EV2_04MAX=@N_EV2_04MAX, N_EV2_04PROS=@N_EV2_04PROS, N_EV2_04BODOVI=@N_EV2_04BODOVI, N_EV2_04A=@N_EV2_04A, N_EV2_04B=@N_EV2_04B, "
            SqlIzraz = SqlIzraz & " N_EV2_05MAX=@N_EV2_05MAX, N_EV2_05PROS=@N_EV2_05PROS, N_EV2_05BODOVI=@N_EV2_05BODOVI, N_EV2_05A=@N_EV2_05A, N_EV2_05B=@N_EV2_05B, N_EV2_05C=@N_EV2_05C, "
            SqlIzraz = SqlIzraz & " N_EV2_BODOVI=@N_EV2_BODOVI, N_EV2_NAPOMENA=@N_EV2_NAPOMENA, N_EV2_IME=@N_EV2_IME, "
            ' Block 3 assignments.
            SqlIzraz = SqlIzraz & " N_EV3_01MAX=@N_EV3_01MAX, N_EV3_01PROS=@N_EV3_01PROS, N_EV3_01BODOVI=@N_EV3_01BODOVI, N_EV3_01A=@N_EV3_01A, N_EV3_01B=@N_EV3_01B, N_EV3_01C=@N_EV3_01C, N_EV3_01D=@N_EV3_01D, "
            SqlIzraz = SqlIzraz & " N_EV3_02MAX=@N_EV3_02MAX, N_EV3_02PROS=@N_EV3_02PROS, N_EV3_02BODOVI=@N_EV3_02BODOVI, N_EV3_02A=@N_EV3_02A, N_EV3_02B=@N_EV3_02B,  "
            SqlIzraz = SqlIzraz & " N_EV3_03MAX=@N_EV3_03MAX, N_EV3_03PROS=@N_EV3_03PROS, N_EV3_03BODOVI=@N_EV3_03BODOVI, N_EV3_03A=@N_EV3_03A, N_EV3_03B=@N_EV3_03B, N_EV3_03C=@N_EV3_03C, N_EV3_03D=@N_EV3_03D, N_EV3_03E=@N_EV3_03E, "
            SqlIzraz = SqlIzraz & " N_EV3_04MAX=@N_EV3_04MAX, N_EV3_04PROS=@N_EV3_04PROS, N_EV3_04BODOVI=@N_EV3_04BODOVI, N_EV3_04A=@N_EV3_04A, N_EV3_04B=@N_EV3_04B, "
            SqlIzraz = SqlIzraz & " N_EV3_05MAX=@N_EV3_05MAX, N_EV3_05PROS=@N_EV3_05PROS, N_EV3_05BODOVI=@N_EV3_05BODOVI, N_EV3_05A=@N_EV3_05A, N_EV3_05B=@N_EV3_05B, N_EV3_05C=@N_EV3_05C, "
            SqlIzraz = SqlIzraz & " N_EV3_BODOVI=@N_EV3_BODOVI, N_EV3_NAPOMENA=@N_EV3_NAPOMENA, N_EV3_IME=@N_EV3_IME, "
            ' Block 4 assignments.
            SqlIzraz = SqlIzraz & " N_EV4_01MAX=@N_EV4_01MAX, N_EV4_01PROS=@N_EV4_01PROS, N_EV4_01BODOVI=@N_EV4_01BODOVI, N_EV4_01A=@N_EV4_01A, N_EV4_01B=@N_EV4_01B, N_EV4_01C=@N_EV4_01C, N_EV4_01D=@N_EV4_01D, "
            SqlIzraz = SqlIzraz & " N_EV4_02MAX=@N_EV4_02MAX, N_EV4_02PROS=@N_EV4_02PROS, N_EV4_02BODOVI=@N_EV4_02BODOVI, N_EV4_02A=@N_EV4_02A, N_EV4_02B=@N_EV4_02B,  "
            SqlIzraz = SqlIzraz & " N_EV4_03MAX=@N_EV4_03MAX, N_EV4_03PROS=@N_EV4_03PROS, N_EV4_03BODOVI=@N_EV4_03BODOVI, N_EV4_03A=@N_EV4_03A, N_EV4_03B=@N_EV4_03B, N_EV4_03C=@N_EV4_03C, N_EV4_03D=@N_EV4_03D, N_EV4_03E=@N_EV4_03E, "
            SqlIzraz = SqlIzraz & " N_EV4_04MAX=@N_EV4_04MAX, N_EV4_04PROS=@N_EV4_04PROS, N_EV4_04BODOVI=@N_EV4_04BODOVI, N_EV4_04A=@N_EV4_04A, N_EV4_04B=@N_EV4_04B, "
            SqlIzraz = SqlIzraz & " N_EV4_05MAX=@N_EV4_05MAX, N_EV4_05PROS=@N_EV4_05PROS, N_EV4_05BODOVI=@N_EV4_05BODOVI, N_EV4_05A=@N_EV4_05A, N_EV4_05B=@N_EV4_05B, N_EV4_05C=@N_EV4_05C, "
            SqlIzraz = SqlIzraz & " N_EV4_BODOVI=@N_EV4_BODOVI, N_EV4_NAPOMENA=@N_EV4_NAPOMENA, N_EV4_IME=@N_EV4_IME, "
            ' Block 5 assignments.
            SqlIzraz = SqlIzraz & " N_EV5_01MAX=@N_EV5_01MAX, N_EV5_01PROS=@N_EV5_01PROS, N_EV5_01BODOVI=@N_EV5_01BODOVI, N_EV5_01A=@N_EV5_01A, N_EV5_01B=@N_EV5_01B, N_EV5_01C=@N_EV5_01C, N_EV5_01D=@N_EV5_01D, "
            SqlIzraz = SqlIzraz & " N_EV5_02MAX=@N_EV5_02MAX, N_EV5_02PROS=@N_EV5_02PROS, N_EV5_02BODOVI=@N_EV5_02BODOVI, N_EV5_02A=@N_EV5_02A, N_EV5_02B=@N_EV5_02B,  "
            SqlIzraz = SqlIzraz & " N_EV5_03MAX=@N_EV5_03MAX, N_EV5_03PROS=@N_EV5_03PROS, N_EV5_03BODOVI=@N_EV5_03BODOVI, N_EV5_03A=@N_EV5_03A, N_EV5_03B=@N_EV5_03B, N_EV5_03C=@N_EV5_03C, N_EV5_03D=@N_EV5_03D, N_EV5_03E=@N_EV5_03E, "
            SqlIzraz = SqlIzraz & " N_EV5_04MAX=@N_EV5_04MAX, N_EV5_04PROS=@N_EV5_04PROS, N_EV5_04BODOVI=@N_EV5_04BODOVI, N_EV5_04A=@N_EV5_04A, N_EV5_04B=@N_EV5_04B, "
            SqlIzraz = SqlIzraz & " N_EV5_05MAX=@N_EV5_05MAX, N_EV5_05PROS=@N_EV5_05PROS, N_EV5_05BODOVI=@N_EV5_05BODOVI, N_EV5_05A=@N_EV5_05A, N_EV5_05B=@N_EV5_05B, N_EV5_05C=@N_EV5_05C, "
            SqlIzraz = SqlIzraz & " N_EV5_BODOVI=@N_EV5_BODOVI, N_EV5_NAPOMENA=@N_EV5_NAPOMENA, N_EV5_IME=@N_EV5_IME, "
            ' Block 6 assignments.
            SqlIzraz = SqlIzraz & " N_EV6_01MAX=@N_EV6_01MAX, N_EV6_01PROS=@N_EV6_01PROS, N_EV6_01BODOVI=@N_EV6_01BODOVI, N_EV6_01A=@N_EV6_01A, N_EV6_01B=@N_EV6_01B, N_EV6_01C=@N_EV6_01C, N_EV6_01D=@N_EV6_01D, "
            SqlIzraz = SqlIzraz & " N_EV6_02MAX=@N_EV6_02MAX, N_EV6_02PROS=@N_EV6_02PROS, N_EV6_02BODOVI=@N_EV6_02BODOVI, N_EV6_02A=@N_EV6_02A, N_EV6_02B=@N_EV6_02B,  "
            SqlIzraz = SqlIzraz & " N_EV6_03MAX=@N_EV6_03MAX, N_EV6_03PROS=@N_EV6_03PROS, N_EV6_03BODOVI=@N_EV6_03BODOVI, N_EV6_03A=@N_EV6_03A, N_EV6_03B=@N_EV6_03B, N_EV6_03C=@N_EV6_03C, N_EV6_03D=@N_EV6_03D, N_EV6_03E=@N_EV6_03E, "
            SqlIzraz = SqlIzraz & " N_EV6_04MAX=@N_EV6_04MAX, N_EV6_04PROS=@N_EV6_04PROS, N_EV6_04BODOVI=@N_EV6_04BODOVI, N_EV6_04A=@N_EV6_04A, N_EV6_04B=@N_EV6_04B, "
            SqlIzraz = SqlIzraz & " N_EV6_05MAX=@N_EV6_05MAX, N_EV6_05PROS=@N_EV6_05PROS, N_EV6_05BODOVI=@N_EV6_05BODOVI, N_EV6_05A=@N_EV6_05A, N_EV6_05B=@N_EV6_05B, N_EV6_05C=@N_EV6_05C, "
            SqlIzraz = SqlIzraz & " N_EV6_BODOVI=@N_EV6_BODOVI, N_EV6_NAPOMENA=@N_EV6_NAPOMENA, N_EV6_IME=@N_EV6_IME, "
            ' Block 7 assignments, the last evaluator block.
            SqlIzraz = SqlIzraz & " N_EV7_01MAX=@N_EV7_01MAX, N_EV7_01PROS=@N_EV7_01PROS, N_EV7_01BODOVI=@N_EV7_01BODOVI, N_EV7_01A=@N_EV7_01A, N_EV7_01B=@N_EV7_01B, N_EV7_01C=@N_EV7_01C, N_EV7_01D=@N_EV7_01D, "
            SqlIzraz = SqlIzraz & " N_EV7_02MAX=@N_EV7_02MAX, N_EV7_02PROS=@N_EV7_02PROS, N_EV7_02BODOVI=@N_EV7_02BODOVI, N_EV7_02A=@N_EV7_02A, N_EV7_02B=@N_EV7_02B,  "
            SqlIzraz = SqlIzraz & " N_EV7_03MAX=@N_EV7_03MAX, N_EV7_03PROS=@N_EV7_03PROS, N_EV7_03BODOVI=@N_EV7_03BODOVI, N_EV7_03A=@N_EV7_03A, N_EV7_03B=@N_EV7_03B, N_EV7_03C=@N_EV7_03C, N_EV7_03D=@N_EV7_03D, N_EV7_03E=@N_EV7_03E, "
            SqlIzraz = SqlIzraz & " N_EV7_04MAX=@N_EV7_04MAX, N_EV7_04PROS=@N_EV7_04PROS, N_EV7_04BODOVI=@N_EV7_04BODOVI, N_EV7_04A=@N_EV7_04A, N_EV7_04B=@N_EV7_04B, "
            SqlIzraz = SqlIzraz & " N_EV7_05MAX=@N_EV7_05MAX, N_EV7_05PROS=@N_EV7_05PROS, N_EV7_05BODOVI=@N_EV7_05BODOVI, N_EV7_05A=@N_EV7_05A, N_EV7_05B=@N_EV7_05B, N_EV7_05C=@N_EV7_05C, "
            SqlIzraz = SqlIzraz & " N_EV7_BODOVI=@N_EV7_BODOVI, N_EV7_NAPOMENA=@N_EV7_NAPOMENA, N_EV7_IME=@N_EV7_IME, "
            ' The director assignments follow the same MAX, KOEF and UKUPNO pattern as the
            ' director columns in the INSERT.
            SqlIzraz = SqlIzraz & " N_DIR_01MAX=@N_DIR_01MAX, N_DIR_01KOEF=@N_DIR_01KOEF, N_DIR_01UKUPNO=@N_DIR_01UKUPNO, N_DIR_02MAX=@N_DIR_02MAX, N_DIR_02KOEF=@N_DIR_02KOEF, N_DIR_02UKUPNO=@N_DIR_02UKUPNO, N_DIR_03MAX=@N_DIR_03MAX, N_DIR_03KOEF=@N_DIR_03KOEF, N_DIR_03UKUPNO=@N_DIR_03UKUPNO,   "
            SqlIzraz = SqlIzraz & " N_DIR_UKUPNO=@N_DIR_UKUPNO, N_KOM_UKUPNO=@N_KOM_UKUPNO, N_UKUPNO=@N_UKUPNO, N_DIR_NAPOMENA=@N_DIR_NAPOMENA, N_NAPOMENA2=@N_NAPOMENA2, "
            ' The last assignment has no trailing comma because the WHERE clause follows. That
            ' clause is appended with a leading space.
            SqlIzraz = SqlIzraz & " N_PRE_17=@N_PRE_17, N_PRE_17_NAZIV=@N_PRE_17_NAZIV, N_PRE_18=@N_PRE_18, N_PRE_18_NAZIV=@N_PRE_18_NAZIV, N_PRE_NAPOMENA=@N_PRE_NAPOMENA "
            ' Only the row whose key is MyID is changed. If no such row exists, the UPDATE affects
            ' zero rows and raises no error, so the form still goes on to refresh the list and
            ' close.
            SqlIzraz = SqlIzraz & " WHERE (EvID = @EvID) "
        End If

        'make command object with parameters
        Dim cmd As New SqlCommand(SqlIzraz, AppGetDB)
        ' Text means the string is sent as an ad-hoc batch with the parameters attached; for a new
        ' record that batch holds two statements, the INSERT and the SELECT. ExecuteNonQuery below
        ' needs the connection returned by AppGetDB to be open, since nothing in this method opens
        ' or closes it.
        cmd.CommandType = CommandType.Text

        'primary key = ID
        Dim param As New SqlParameter("@EVID", SqlDbType.Int)
        ' A single @EVID parameter serves both statements. For an INSERT it is an output that
        ' receives the new key. For an UPDATE it is an input that carries MyID into the WHERE
        ' clause.
        If MyID = -1 Then
            ' An output parameter sends no value in. @EVID is also not declared anywhere in the
            ' SQL text: SqlClient declares it from this parameter, which gives the SELECT in the
            ' batch a variable to assign to. @@IDENTITY returns a numeric value, and assigning it
            ' to the int @EVID converts it.
            param.Direction = ParameterDirection.Output
        Else
            ' With the default Input direction, MyID is the value the UPDATE's WHERE clause
            ' compares EvID against, so it alone decides which row is overwritten.
            param.Value = MyID
        End If
        ' Parameters are matched to placeholders by name, not by the order of the Add calls. That
        ' is why @PRE_12B can be added after @PRE_13 while it sits elsewhere in the SQL. Each
        ' placeholder used in the SQL needs a parameter with the same name, or the statement fails
        ' at execution.
        cmd.Parameters.Add(param)

        ' Naziv is the only text box that the required checks cover. Every other text parameter
        ' below may carry an empty string, which is stored as an empty string and not as NULL.
        param = New SqlParameter("@Naziv", SqlDbType.NVarChar, 512)
        ' The title is sent as typed; it was already required to be non-empty above. Text longer
        ' than 512 characters is cut to that length.
        param.Value = txtNaziv.Text
        ' The variable param is reused from here on. Each New creates a fresh object, so the
        ' parameters already added to the command are not changed by the later assignments.
        cmd.Parameters.Add(param)

        ' Int accepts IDs from −2,147,483,648 to 2,147,483,647, a far wider range than the TinyInt
        ' and SmallInt parameters further down.
        param = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' The project, partner and city values come from the selected item's ID, read through late
        ' binding. The required checks above have already ensured that these combos' text is not
        ' empty.
        If cboProject.Text = "" Then param.Value = 0 Else param.Value = cboProject.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' TenderID is typed into a text box rather than chosen from a list, so no selected item is
        ' involved. The typed text is the only source of this value.
        param = New SqlParameter("@TenderID", SqlDbType.Int)
        ' An empty tender box is sent as 0. Any other text is converted to Int only when the
        ' command executes, so non-numeric text fails there and is reported by the catch below.
        If txtTenderID.Text = "" Then param.Value = 0 Else param.Value = txtTenderID.Text
        cmd.Parameters.Add(param)

        ' The partner ID is stored as Int, like the project and location IDs.
        param = New SqlParameter("@PartnerID", SqlDbType.Int)
        ' The ID is read from the selected item even though only the text was checked. A partner
        ' typed but not picked from the list leaves SelectedItem empty, and reading ID from it
        ' throws at this line, outside any Try.
        If cboPartner.Text = "" Then param.Value = 0 Else param.Value = cboPartner.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' SqlClient cuts string values longer than the declared size down to that size before
        ' sending them. A 20-character entry here reaches the database as its first 16 characters,
        ' and no error is raised.
        param = New SqlParameter("@RedniBroj", SqlDbType.NVarChar, 16)
        ' The ordinal number is stored as text, so a value such as 007 keeps its leading zeros and
        ' non-digit characters are kept as well.
        param.Value = txtRBR.Text
        cmd.Parameters.Add(param)

        ' The protocol number is free text with the same 16-character limit as the ordinal number.
        param = New SqlParameter("@BrojProtokola", SqlDbType.NVarChar, 16)
        param.Value = txtProtokol.Text
        cmd.Parameters.Add(param)

        ' The location parameter is filled from the city combo. Because the required check rejects
        ' empty city text, the ID branch below is the one taken.
        param = New SqlParameter("@LokacijaID", SqlDbType.Int)
        If cboGrad.Text = "" Then param.Value = 0 Else param.Value = cboGrad.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' ListBr is also free text limited to 16 characters, the third field sharing that limit.
        param = New SqlParameter("@ListBr", SqlDbType.NVarChar, 16)
        param.Value = txtListBroj.Text
        cmd.Parameters.Add(param)

        ' From here the PRE selections follow one pattern: a TinyInt parameter filled from the ID
        ' of the chosen item.
        param = New SqlParameter("@PRE_01", SqlDbType.TinyInt)
        ' These selection combos are not part of the required-field check above. Each one must
        ' have a selected item, because reading ID from an empty selection throws here, outside
        ' the Try below. The ID must also fit a TinyInt, 0 to 255; a value such as 300 fails when
        ' the command executes.
        param.Value = cboPRE01.SelectedItem.ID
        cmd.Parameters.Add(param)


        ' PRE_02 to PRE_13 follow the PRE_01 pattern. Only PRE_05B, PRE_10B and PRE_12A among them
        ' break it as free-text parameters.
        param = New SqlParameter("@PRE_02", SqlDbType.TinyInt)
        param.Value = cboPRE02.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_03", SqlDbType.TinyInt)
        param.Value = cboPRE03.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_04", SqlDbType.TinyInt)
        param.Value = cboPRE04.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_05A", SqlDbType.TinyInt)
        param.Value = cboPRE05A.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' PRE_05B is free text limited to 64 characters. That is shorter than the 200 characters
        ' allowed for PRE_10B and PRE_12A.
        param = New SqlParameter("@PRE_05B", SqlDbType.NVarChar, 64)
        param.Value = txtPRE05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_06A", SqlDbType.TinyInt)
        param.Value = cboPRE06A.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' PRE_06B is a selection, while PRE_05B above is text. An A or B suffix does not tell
        ' whether a field is a selection or text; only the parameter type here does.
        param = New SqlParameter("@PRE_06B", SqlDbType.TinyInt)
        param.Value = cboPRE06B.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_07A", SqlDbType.TinyInt)
        param.Value = cboPRE07A.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_07B", SqlDbType.TinyInt)
        param.Value = cboPRE07B.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_08", SqlDbType.TinyInt)
        param.Value = cboPRE08.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_09", SqlDbType.TinyInt)
        param.Value = cboPRE09.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_10A", SqlDbType.TinyInt)
        param.Value = cboPRE10A.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' PRE_10B is text of up to 200 characters, taken from a text box.
        param = New SqlParameter("@PRE_10B", SqlDbType.NVarChar, 200)
        param.Value = txtPRE10B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_11", SqlDbType.TinyInt)
        param.Value = cboPRE11.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_12", SqlDbType.TinyInt)
        param.Value = cboPRE12.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' PRE_12A is text, while PRE_12B, added after PRE_13, is a TinyInt selection. This is
        ' another case where the suffix does not decide the type.
        param = New SqlParameter("@PRE_12A", SqlDbType.NVarChar, 200)
        param.Value = txtPRE12A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_13", SqlDbType.TinyInt)
        param.Value = cboPRE13.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_12B", SqlDbType.TinyInt)
        param.Value = cboPRE12B.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' The long free-text fields are declared as NVarChar 4000. Anything longer is cut to the
        ' first 4000 characters without an error.
        param = New SqlParameter("@PRE_14", SqlDbType.NVarChar, 4000)
        param.Value = txtPRE14.Text
        cmd.Parameters.Add(param)

        ' PRE14A, PRE14T and PRE14M have no underscore after PRE and are separate columns from
        ' PRE_14. Mixing the two spellings in the SQL or here would leave a placeholder without a
        ' matching parameter.
        param = New SqlParameter("@PRE14A", SqlDbType.TinyInt)
        param.Value = cboPRE14A.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' PRE14T is text of up to 100 characters, set between two selections.
        param = New SqlParameter("@PRE14T", SqlDbType.NVarChar, 100)
        param.Value = txtPRE14T.Text
        cmd.Parameters.Add(param)

        ' PRE14M is a TinyInt selection like PRE14A. Both need a selected item when the save
        ' reaches them.
        param = New SqlParameter("@PRE14M", SqlDbType.TinyInt)
        param.Value = cboPRE14M.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' The seven PRE_C fields read txtPREC1 to txtPREC7. The parameter names carry an
        ' underscore that the control names lack, so searching by one spelling will not find the
        ' other.
        param = New SqlParameter("@PRE_C1", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC1.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_C2", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC2.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_C3", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC3.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_C4", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC4.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_C5", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC5.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_C6", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC6.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE_C7", SqlDbType.NVarChar, 4000)
        param.Value = txtPREC7.Text
        cmd.Parameters.Add(param)

        ' The amounts are sent as text into Float parameters and converted at execute time. The
        ' defaults set at the top guarantee each box holds at least a zero. Text that still cannot
        ' be converted makes the execute fail and is reported below.
        param = New SqlParameter("@VRIJEDNOST", SqlDbType.Float)
        param.Value = txtVrijednost.Text
        cmd.Parameters.Add(param)

        ' TRAZENO is filled from txtTrazenaVrijednost, and the parameter and control names differ
        ' here too.
        param = New SqlParameter("@TRAZENO", SqlDbType.Float)
        param.Value = txtTrazenaVrijednost.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRIJEDLOG", SqlDbType.Float)
        param.Value = txtPrijedlog.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@SUFINANSIRANJE", SqlDbType.Float)
        param.Value = txtSufinansiranje.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@DRUGIDONATORI", SqlDbType.Float)
        param.Value = txtDrugiDonatori.Text
        cmd.Parameters.Add(param)

        ' The joint-position and project-description texts share the 4000-character limit of the
        ' other long fields.
        param = New SqlParameter("@ZAJEDNICKISTAV", SqlDbType.NVarChar, 4000)
        param.Value = txtZajednickiStav.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@OPISPROJEKTA", SqlDbType.NVarChar, 4000)
        param.Value = txtOpisProjekta.Text
        cmd.Parameters.Add(param)

        ' KONTAKT allows 512 characters, the same limit as Naziv.
        param = New SqlParameter("@KONTAKT", SqlDbType.NVarChar, 512)
        param.Value = txtKontakt.Text
        cmd.Parameters.Add(param)

        ' KONTAKTA, KONTAKTT and KONTAKTM each allow 100 characters. They are separate from the
        ' 512-character KONTAKT above and are filled from their own text boxes.
        param = New SqlParameter("@KONTAKTA", SqlDbType.NVarChar, 100)
        param.Value = txtKontaktA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@KONTAKTT", SqlDbType.NVarChar, 100)
        param.Value = txtKontaktT.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@KONTAKTM", SqlDbType.NVarChar, 100)
        param.Value = txtKontaktM.Text
        cmd.Parameters.Add(param)

        ' KategorijaID and NacinID are SmallInt, so the selected ID must lie between -32768 and
        ' 32767. Neither combo is in the required check, so each must have a selection or reading
        ' ID throws here.
        param = New SqlParameter("@KategorijaID", SqlDbType.SmallInt)
        param.Value = cboKategorija.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@NacinID", SqlDbType.SmallInt)
        param.Value = cboNacin.SelectedItem.ID
        cmd.Parameters.Add(param)

        param = New SqlParameter("@IzvorID", SqlDbType.Int)
        ' The source ID saved here comes from the same item whose Naziv2 was matched against the
        ' project earlier in this method.
        param.Value = cboIzvor.SelectedItem.ID
        cmd.Parameters.Add(param)

        ' PRE07N to PRE12N are six free-text fields of up to 200 characters each, filled from
        ' txtPre07N to txtPre12N.
        param = New SqlParameter("@PRE07N", SqlDbType.NVarChar, 200)
        param.Value = txtPre07N.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE08N", SqlDbType.NVarChar, 200)
        param.Value = txtPre08N.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE09N", SqlDbType.NVarChar, 200)
        param.Value = txtPre09N.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE10N", SqlDbType.NVarChar, 200)
        param.Value = txtPre10N.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE11N", SqlDbType.NVarChar, 200)
        param.Value = txtPre11N.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@PRE12N", SqlDbType.NVarChar, 200)
        param.Value = txtPre12N.Text
        cmd.Parameters.Add(param)

        ' DOD is declared SmallInt, so the checkbox state is stored as a number.
        param = New SqlParameter("@DOD", SqlDbType.SmallInt)
        ' The checkbox is stored as 1 when ticked and 0 when not; no other value is written.
        If chkDOD.Checked Then param.Value = 1 Else param.Value = 0
        cmd.Parameters.Add(param)

        ' METODOLOGIJA is declared Int, which covers every SelectedIndex value including −1.
        param = New SqlParameter("@METODOLOGIJA", SqlDbType.Int)
        ' This stores the position of the selection in the list, not an item ID. The third entry
        ' is stored as 2, and no selection is stored as -1. Reordering or inserting entries in
        ' this combo changes what already-stored values refer to.
        param.Value = cboMetodologija.SelectedIndex
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_01", SqlDbType.NVarChar, 4)
        ' The displayed text of the combo is stored, not an item ID, and it is limited to 4
        ' characters. Changing the captions of these combos changes which values are written from
        ' then on. Rows saved earlier keep the old text.
        param.Value = cboN_PRE_01.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_02", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_02.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_03", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_03.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_04", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_04.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_05", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_05.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_06", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_06.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_07", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_07.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_08", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_08.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_09", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_09.Text
        cmd.Parameters.Add(param)

        ' Entries 10 and 13 are split into A and B parameters. No plain N_PRE_10 or N_PRE_13
        ' parameter exists.
        param = New SqlParameter("@N_PRE_10A", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_10A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_10B", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_10B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_11", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_11.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_12", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_12.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_13A", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_13A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_13B", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_13B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_14", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_14.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_15", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_15.Text
        cmd.Parameters.Add(param)

        ' N_PRE_16 ends this run. N_PRE_17 and N_PRE_18 are added at the end of the method, each
        ' followed by a name field.
        param = New SqlParameter("@N_PRE_16", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_16.Text
        cmd.Parameters.Add(param)

        ' The evaluator names are limited to 64 characters each, and longer names are cut to that
        ' length when sent.
        param = New SqlParameter("@N_EVALUATOR1", SqlDbType.NVarChar, 64)
        param.Value = txtN_EVALUATOR1.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EVALUATOR2", SqlDbType.NVarChar, 64)
        param.Value = txtN_EVALUATOR2.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EVALUATOR3", SqlDbType.NVarChar, 64)
        param.Value = txtN_EVALUATOR3.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EVALUATOR4", SqlDbType.NVarChar, 64)
        param.Value = txtN_EVALUATOR4.Text
        cmd.Parameters.Add(param)

        ' The four N_MIN values are also combo text of up to 4 characters, like the N_PRE entries,
        ' and not item IDs.
        param = New SqlParameter("@N_MIN_01", SqlDbType.NVarChar, 4)
        param.Value = cboN_MIN_01.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_MIN_02", SqlDbType.NVarChar, 4)
        param.Value = cboN_MIN_02.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_MIN_03", SqlDbType.NVarChar, 4)
        param.Value = cboN_MIN_03.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_MIN_04", SqlDbType.NVarChar, 4)
        param.Value = cboN_MIN_04.Text
        cmd.Parameters.Add(param)

        ' The N_MIN note shares the 4000-character limit of the other notes.
        param = New SqlParameter("@N_MIN_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_MIN_NAPOMENA.Text
        cmd.Parameters.Add(param)

        ' The score boxes pass their text straight into Decimal parameters, and the text is
        ' converted only when the command executes. Unlike the amount boxes above, they get no
        ' default, so an empty or non-numeric box makes ExecuteNonQuery throw. That error is shown
        ' by the catch below, nothing is saved and the form stays open.
        param = New SqlParameter("@N_EV1_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV1_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV1_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV1_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_01A", SqlDbType.Decimal)
        param.Value = txtN_EV1_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_01B", SqlDbType.Decimal)
        param.Value = txtN_EV1_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_01C", SqlDbType.Decimal)
        param.Value = txtN_EV1_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_01D", SqlDbType.Decimal)
        param.Value = txtN_EV1_01D.Text
        cmd.Parameters.Add(param)

        ' Criterion 02 of block 1 begins here. Its parameters follow the same Decimal pattern as
        ' criterion 01.
        param = New SqlParameter("@N_EV1_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV1_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV1_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV1_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_02A", SqlDbType.Decimal)
        param.Value = txtN_EV1_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_02B", SqlDbType.Decimal)
        param.Value = txtN_EV1_02B.Text
        cmd.Parameters.Add(param)

        ' Criterion 03 has the most sub-scores, A to E, so eight parameters follow for it.
        param = New SqlParameter("@N_EV1_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV1_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV1_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV1_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03A", SqlDbType.Decimal)
        param.Value = txtN_EV1_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03B", SqlDbType.Decimal)
        param.Value = txtN_EV1_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03C", SqlDbType.Decimal)
        param.Value = txtN_EV1_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03D", SqlDbType.Decimal)
        param.Value = txtN_EV1_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_03E", SqlDbType.Decimal)
        param.Value = txtN_EV1_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV1_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV1_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV1_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_04A", SqlDbType.Decimal)
        param.Value = txtN_EV1_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_04B", SqlDbType.Decimal)
        param.Value = txtN_EV1_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV1_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV1_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV1_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_05A", SqlDbType.Decimal)
        param.Value = txtN_EV1_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_05B", SqlDbType.Decimal)
        param.Value = txtN_EV1_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_05C", SqlDbType.Decimal)
        param.Value = txtN_EV1_05C.Text
        cmd.Parameters.Add(param)

        ' The block total is taken as typed. It is not checked here against the criterion BODOVI
        ' values above it.
        param = New SqlParameter("@N_EV1_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV1_BODOVI.Text
        cmd.Parameters.Add(param)

        ' Each evaluator block ends with a note of up to 4000 characters and a name of up to 64,
        ' the same limit as N_EVALUATOR1 to N_EVALUATOR4.
        param = New SqlParameter("@N_EV1_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV1_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV1_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV1_IME.Text
        cmd.Parameters.Add(param)

        ' Each of the seven evaluator blocks has the same layout: five criteria with MAX, PROS and
        ' BODOVI plus sub-scores lettered A to D, A to B, A to E, A to B and A to C. These are
        ' followed by a total, a note and a name. A change to one block's fields must be repeated
        ' in all seven blocks, in each of the three SQL lists and here.
        param = New SqlParameter("@N_EV2_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV2_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV2_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV2_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_01A", SqlDbType.Decimal)
        param.Value = txtN_EV2_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_01B", SqlDbType.Decimal)
        param.Value = txtN_EV2_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_01C", SqlDbType.Decimal)
        param.Value = txtN_EV2_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_01D", SqlDbType.Decimal)
        param.Value = txtN_EV2_01D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV2_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV2_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV2_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_02A", SqlDbType.Decimal)
        param.Value = txtN_EV2_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_02B", SqlDbType.Decimal)
        param.Value = txtN_EV2_02B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV2_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV2_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV2_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03A", SqlDbType.Decimal)
        param.Value = txtN_EV2_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03B", SqlDbType.Decimal)
        param.Value = txtN_EV2_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03C", SqlDbType.Decimal)
        param.Value = txtN_EV2_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03D", SqlDbType.Decimal)
        param.Value = txtN_EV2_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_03E", SqlDbType.Decimal)
        param.Value = txtN_EV2_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV2_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV2_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV2_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_04A", SqlDbType.Decimal)
        param.Value = txtN_EV2_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_04B", SqlDbType.Decimal)
        param.Value = txtN_EV2_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV2_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV2_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV2_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_05A", SqlDbType.Decimal)
        param.Value = txtN_EV2_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_05B", SqlDbType.Decimal)
        param.Value = txtN_EV2_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_05C", SqlDbType.Decimal)
        param.Value = txtN_EV2_05C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV2_BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV2_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV2_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV2_IME.Text
        cmd.Parameters.Add(param)

        ' Block 3 parameters start here. The text boxes are referenced directly by name, so a
        ' control renamed on the form makes these lines fail to compile rather than fail at run
        ' time.
        param = New SqlParameter("@N_EV3_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV3_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV3_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV3_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_01A", SqlDbType.Decimal)
        param.Value = txtN_EV3_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_01B", SqlDbType.Decimal)
        param.Value = txtN_EV3_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_01C", SqlDbType.Decimal)
        param.Value = txtN_EV3_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_01D", SqlDbType.Decimal)
        param.Value = txtN_EV3_01D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV3_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV3_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV3_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_02A", SqlDbType.Decimal)
        param.Value = txtN_EV3_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_02B", SqlDbType.Decimal)
        param.Value = txtN_EV3_02B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV3_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV3_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV3_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03A", SqlDbType.Decimal)
        param.Value = txtN_EV3_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03B", SqlDbType.Decimal)
        param.Value = txtN_EV3_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03C", SqlDbType.Decimal)
        param.Value = txtN_EV3_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03D", SqlDbType.Decimal)
        param.Value = txtN_EV3_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_03E", SqlDbType.Decimal)
        param.Value = txtN_EV3_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV3_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV3_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV3_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_04A", SqlDbType.Decimal)
        param.Value = txtN_EV3_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_04B", SqlDbType.Decimal)
        param.Value = txtN_EV3_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV3_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV3_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV3_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_05A", SqlDbType.Decimal)
        param.Value = txtN_EV3_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_05B", SqlDbType.Decimal)
        param.Value = txtN_EV3_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_05C", SqlDbType.Decimal)
        param.Value = txtN_EV3_05C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV3_BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV3_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV3_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV3_IME.Text
        cmd.Parameters.Add(param)

        ' Block 4 parameters, the same 34 entries as each other block.
        param = New SqlParameter("@N_EV4_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV4_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV4_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV4_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_01A", SqlDbType.Decimal)
        param.Value = txtN_EV4_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_01B", SqlDbType.Decimal)
        param.Value = txtN_EV4_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_01C", SqlDbType.Decimal)
        param.Value = txtN_EV4_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_01D", SqlDbType.Decimal)
        param.Value = txtN_EV4_01D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV4_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV4_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV4_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_02A", SqlDbType.Decimal)
        param.Value = txtN_EV4_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_02B", SqlDbType.Decimal)
        param.Value = txtN_EV4_02B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV4_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV4_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV4_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03A", SqlDbType.Decimal)
        param.Value = txtN_EV4_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03B", SqlDbType.Decimal)
        param.Value = txtN_EV4_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03C", SqlDbType.Decimal)
        param.Value = txtN_EV4_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03D", SqlDbType.Decimal)
        param.Value = txtN_EV4_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_03E", SqlDbType.Decimal)
        param.Value = txtN_EV4_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV4_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV4_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV4_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_04A", SqlDbType.Decimal)
        param.Value = txtN_EV4_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_04B", SqlDbType.Decimal)
        param.Value = txtN_EV4_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV4_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV4_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV4_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_05A", SqlDbType.Decimal)
        param.Value = txtN_EV4_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_05B", SqlDbType.Decimal)
        param.Value = txtN_EV4_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_05C", SqlDbType.Decimal)
        param.Value = txtN_EV4_05C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV4_BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV4_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV4_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV4_IME.Text
        cmd.Parameters.Add(param)

        ' Block 5 parameters, following the same order as the block 5 columns in the SQL.
        param = New SqlParameter("@N_EV5_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV5_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV5_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV5_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_01A", SqlDbType.Decimal)
        param.Value = txtN_EV5_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_01B", SqlDbType.Decimal)
        param.Value = txtN_EV5_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_01C", SqlDbType.Decimal)
        param.Value = txtN_EV5_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_01D", SqlDbType.Decimal)
        param.Value = txtN_EV5_01D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV5_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV5_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV5_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_02A", SqlDbType.Decimal)
        param.Value = txtN_EV5_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_02B", SqlDbType.Decimal)
        param.Value = txtN_EV5_02B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV5_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV5_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV5_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03A", SqlDbType.Decimal)
        param.Value = txtN_EV5_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03B", SqlDbType.Decimal)
        param.Value = txtN_EV5_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03C", SqlDbType.Decimal)
        param.Value = txtN_EV5_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03D", SqlDbType.Decimal)
        param.Value = txtN_EV5_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_03E", SqlDbType.Decimal)
        param.Value = txtN_EV5_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV5_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV5_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV5_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_04A", SqlDbType.Decimal)
        param.Value = txtN_EV5_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_04B", SqlDbType.Decimal)
        param.Value = txtN_EV5_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV5_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV5_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV5_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_05A", SqlDbType.Decimal)
        param.Value = txtN_EV5_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_05B", SqlDbType.Decimal)
        param.Value = txtN_EV5_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_05C", SqlDbType.Decimal)
        param.Value = txtN_EV5_05C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV5_BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV5_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV5_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV5_IME.Text
        cmd.Parameters.Add(param)

        ' Block 6 parameters.
        param = New SqlParameter("@N_EV6_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV6_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV6_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV6_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_01A", SqlDbType.Decimal)
        param.Value = txtN_EV6_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_01B", SqlDbType.Decimal)
        param.Value = txtN_EV6_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_01C", SqlDbType.Decimal)
        param.Value = txtN_EV6_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_01D", SqlDbType.Decimal)
        param.Value = txtN_EV6_01D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV6_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV6_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV6_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_02A", SqlDbType.Decimal)
        param.Value = txtN_EV6_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_02B", SqlDbType.Decimal)
        param.Value = txtN_EV6_02B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV6_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV6_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV6_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03A", SqlDbType.Decimal)
        param.Value = txtN_EV6_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03B", SqlDbType.Decimal)
        param.Value = txtN_EV6_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03C", SqlDbType.Decimal)
        param.Value = txtN_EV6_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03D", SqlDbType.Decimal)
        param.Value = txtN_EV6_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_03E", SqlDbType.Decimal)
        param.Value = txtN_EV6_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV6_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV6_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV6_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_04A", SqlDbType.Decimal)
        param.Value = txtN_EV6_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_04B", SqlDbType.Decimal)
        param.Value = txtN_EV6_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV6_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV6_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV6_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_05A", SqlDbType.Decimal)
        param.Value = txtN_EV6_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_05B", SqlDbType.Decimal)
        param.Value = txtN_EV6_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_05C", SqlDbType.Decimal)
        param.Value = txtN_EV6_05C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV6_BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV6_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV6_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV6_IME.Text
        cmd.Parameters.Add(param)

        ' Block 7 parameters, the last evaluator block.
        param = New SqlParameter("@N_EV7_01MAX", SqlDbType.Decimal)
        param.Value = txtN_EV7_01MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_01PROS", SqlDbType.Decimal)
        param.Value = txtN_EV7_01PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_01BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV7_01BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_01A", SqlDbType.Decimal)
        param.Value = txtN_EV7_01A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_01B", SqlDbType.Decimal)
        param.Value = txtN_EV7_01B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_01C", SqlDbType.Decimal)
        param.Value = txtN_EV7_01C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_01D", SqlDbType.Decimal)
        param.Value = txtN_EV7_01D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_02MAX", SqlDbType.Decimal)
        param.Value = txtN_EV7_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_02PROS", SqlDbType.Decimal)
        param.Value = txtN_EV7_02PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_02BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV7_02BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_02A", SqlDbType.Decimal)
        param.Value = txtN_EV7_02A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_02B", SqlDbType.Decimal)
        param.Value = txtN_EV7_02B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03MAX", SqlDbType.Decimal)
        param.Value = txtN_EV7_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03PROS", SqlDbType.Decimal)
        param.Value = txtN_EV7_03PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV7_03BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03A", SqlDbType.Decimal)
        param.Value = txtN_EV7_03A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03B", SqlDbType.Decimal)
        param.Value = txtN_EV7_03B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03C", SqlDbType.Decimal)
        param.Value = txtN_EV7_03C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03D", SqlDbType.Decimal)
        param.Value = txtN_EV7_03D.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_03E", SqlDbType.Decimal)
        param.Value = txtN_EV7_03E.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_04MAX", SqlDbType.Decimal)
        param.Value = txtN_EV7_04MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_04PROS", SqlDbType.Decimal)
        param.Value = txtN_EV7_04PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_04BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV7_04BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_04A", SqlDbType.Decimal)
        param.Value = txtN_EV7_04A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_04B", SqlDbType.Decimal)
        param.Value = txtN_EV7_04B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_05MAX", SqlDbType.Decimal)
        param.Value = txtN_EV7_05MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_05PROS", SqlDbType.Decimal)
        param.Value = txtN_EV7_05PROS.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_05BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV7_05BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_05A", SqlDbType.Decimal)
        param.Value = txtN_EV7_05A.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_05B", SqlDbType.Decimal)
        param.Value = txtN_EV7_05B.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_05C", SqlDbType.Decimal)
        param.Value = txtN_EV7_05C.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_BODOVI", SqlDbType.Decimal)
        param.Value = txtN_EV7_BODOVI.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_EV7_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_EV7_NAPOMENA.Text
        cmd.Parameters.Add(param)

        ' This name closes block 7. The director parameters follow, and no evaluator block beyond
        ' the seventh has parameters here.
        param = New SqlParameter("@N_EV7_IME", SqlDbType.NVarChar, 64)
        param.Value = txtN_EV7_IME.Text
        cmd.Parameters.Add(param)

        ' In the director block each of the three criteria has MAX, KOEF and UKUPNO, followed by
        ' overall totals. All are sent exactly as typed; nothing is recalculated here before
        ' saving.
        param = New SqlParameter("@N_DIR_01MAX", SqlDbType.Decimal)
        param.Value = txtN_DIR_01MAX.Text
        cmd.Parameters.Add(param)

        ' Each KOEF value is sent as typed and is not multiplied with MAX here.
        param = New SqlParameter("@N_DIR_01KOEF", SqlDbType.Decimal)
        param.Value = txtN_DIR_01KOEF.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_01UKUPNO", SqlDbType.Decimal)
        param.Value = txtN_DIR_01UKUPNO.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_02MAX", SqlDbType.Decimal)
        param.Value = txtN_DIR_02MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_02KOEF", SqlDbType.Decimal)
        param.Value = txtN_DIR_02KOEF.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_02UKUPNO", SqlDbType.Decimal)
        param.Value = txtN_DIR_02UKUPNO.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_03MAX", SqlDbType.Decimal)
        param.Value = txtN_DIR_03MAX.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_03KOEF", SqlDbType.Decimal)
        param.Value = txtN_DIR_03KOEF.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_DIR_03UKUPNO", SqlDbType.Decimal)
        param.Value = txtN_DIR_03UKUPNO.Text
        cmd.Parameters.Add(param)

        ' N_DIR_UKUPNO, N_KOM_UKUPNO and N_UKUPNO are three separate totals, each taken from its
        ' own box. None is derived from another in this method.
        param = New SqlParameter("@N_DIR_UKUPNO", SqlDbType.Decimal)
        param.Value = txtN_DIR_UKUPNO.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_KOM_UKUPNO", SqlDbType.Decimal)
        param.Value = txtN_KOM_UKUPNO.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_UKUPNO", SqlDbType.Decimal)
        param.Value = txtN_UKUPNO.Text
        cmd.Parameters.Add(param)

        ' The director note and the second general note each allow 4000 characters.
        param = New SqlParameter("@N_DIR_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_DIR_NAPOMENA.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_NAPOMENA2", SqlDbType.NVarChar, 4000)
        param.Value = txtN_NAPOMENA2.Text
        cmd.Parameters.Add(param)

        ' Like the other N_PRE values, the 17th and 18th entries store combo text of up to 4
        ' characters. Their accompanying names are limited to 50 characters.
        param = New SqlParameter("@N_PRE_17", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_17.Text
        cmd.Parameters.Add(param)

        ' The name for the 17th entry is free text of up to 50 characters, read from its own text
        ' box.
        param = New SqlParameter("@N_PRE_17_NAZIV", SqlDbType.NVarChar, 50)
        param.Value = txtN_PRE_17_NAZIV.Text
        cmd.Parameters.Add(param)

        param = New SqlParameter("@N_PRE_18", SqlDbType.NVarChar, 4)
        param.Value = cboN_PRE_18.Text
        cmd.Parameters.Add(param)

        ' The name for the 18th entry has the same 50-character limit.
        param = New SqlParameter("@N_PRE_18_NAZIV", SqlDbType.NVarChar, 50)
        param.Value = txtN_PRE_18_NAZIV.Text
        cmd.Parameters.Add(param)

        ' This is the last parameter added. Execution follows directly, so a parameter for any new
        ' column must be added before this point.
        param = New SqlParameter("@N_PRE_NAPOMENA", SqlDbType.NVarChar, 4000)
        param.Value = txtN_PRE_NAPOMENA.Text
        cmd.Parameters.Add(param)

        'execute
        Try
            ' The whole save is one statement. If it fails, no part of the row is written, and the
            ' entered data stays on the form for another attempt.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The full exception text is shown, and the method returns without refreshing the list
            ' or closing the form.
            MsgBox(ex.ToString)
            ' Returning here skips reading the key, DynamicEvaluators, the list refresh and the
            ' sound. Nothing beyond the failed statement has run.
            Exit Sub
        End Try

        ' ln starts at 0, and one of the two branches below always overwrites it before it is
        ' used.
        Dim ln As Integer = 0
        'retrieve identity
        If MyID = -1 Then
            ' For an insert, the key comes from the output parameter filled by the batch. The
            ' Object value is converted to Integer on assignment. MyID itself stays -1, so ln is
            ' the key used by everything from here on.
            ln = cmd.Parameters.Item("@EVID").Value
        Else
            ' For an update the key is already known, so the parameters are not read again.
            ln = MyID
        End If

        ' The command is disposed only after the output key has been read from its parameter.
        cmd.Dispose()

        ' This runs only after the main row exists, so it always receives a valid key, including
        ' the one just created by an insert. It runs outside the Try above, so an error in it is
        ' not caught by that handler.
        DynamicEvaluators(ln)

        ' The list is reloaded from the database first, so that a newly inserted record is present
        ' before the search below.
        EvaluacijaForm.PopulateLV()
        ' The loop runs from 0 to Count − 1, so an empty list gives 0 To −1 and the body never
        ' runs. Each row's text is compared with the Integer ln, and VB converts the string to a
        ' number for that comparison. For example, a row text of 042 matches key 42, while text
        ' that is not a number throws.
        For i = 0 To EvaluacijaForm.LV.Items.Count - 1
            ' The first column text of each row is compared with the saved key. The first matching
            ' row is selected, focused and scrolled into view, and the search then stops. If no
            ' row matches, this loop changes no selection.
            If EvaluacijaForm.LV.Items(i).Text = ln Then
                ' Only the matching row is set to selected. This loop does not clear other rows'
                ' selection.
                EvaluacijaForm.LV.Items(i).Selected = True
                ' Focused makes the matching row the list's focused item, so keyboard navigation
                ' continues from it.
                EvaluacijaForm.LV.Items(i).Focused = True
                ' EnsureVisible scrolls the list so that the row is in view. After the reload, a
                ' new record may lie below the visible area.
                EvaluacijaForm.LV.Items(i).EnsureVisible()
                ' The search stops at the first row whose text matches the key, so later rows are
                ' not examined.
                Exit For
            End If
        Next


        ' This is reached only after the row is saved and the list is refreshed, so it follows a
        ' successful save only.
        Sviraj("STAVKA")
        ' The form closes only on this path. Every validation failure and database error returns
        ' earlier and leaves the form open.
        Me.Close()

    End Sub


End Class
