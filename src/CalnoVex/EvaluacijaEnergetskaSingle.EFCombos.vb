' Fills the form's scoring combo boxes with label/score pairs and recalculates the EF result
' whenever a score combo or check box changes. Each scored populate method adds a blank item with
' RealniBroj 0 first, then options scored 1.0 down to 0.5 in steps of 0.1, and finally selects the
' blank item. The two yes/no combos get text-only items and are not wired to a recalculation
' handler here. Both event handlers share the MyLoading flag: while it is True, changes are
' ignored so the form can set controls without recomputing, and otherwise each change calls
' RacunajEF.
Partial Public Class EvaluacijaEnergetskaSingle
    Inherits System.Windows.Forms.Form

    Private Sub PopulatecboEF11_Adekvatnost()

        ' A fresh clsComboHolder is created for every entry, because each Items.Add stores its own
        ' object and reusing one instance would make several entries share the same values.
        Dim oItem As clsComboHolder

        ' Index 0 is the empty "nothing chosen" entry with score 0; the scored options therefore
        ' sit at indexes 1 to 6, so index 2 carries 0.9.
        oItem = New clsComboHolder
        oItem.RealniBroj = 0
        oItem.Naziv = ""
        cboEF11_Adekvatnost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 1
        oItem.Naziv = "1,0 - Upitnik popunjen u potpunosti"
        cboEF11_Adekvatnost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.9
        oItem.Naziv = "0,9 - Upitnik popunjen u najvećoj mjeri sa prilozima"
        cboEF11_Adekvatnost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.8
        oItem.Naziv = "0,8 - Upitnik popunjen u najvećoj mjeri bez priloga"
        cboEF11_Adekvatnost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.7
        oItem.Naziv = "0,7 - Upitnik popunjen u osnovi sa prilozima"
        cboEF11_Adekvatnost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.6
        oItem.Naziv = "0,6 - Upitnik popunjen u osnovi bez priloga"
        cboEF11_Adekvatnost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.5
        oItem.Naziv = "0,5 - Upitnik ne zodovoljava/sumlja u ispravnost"
        cboEF11_Adekvatnost.Items.Add(oItem)

        ' Selecting index 0 shows the blank entry. Changing SelectedIndex from -1 to 0 raises
        ' SelectedIndexChanged, which reaches RacunajEF through cboEF_OVI_SelectedIndexChanged
        ' unless MyLoading is True at that moment.
        cboEF11_Adekvatnost.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same layout as the adequacy combo: blank entry scored 0, then building purposes scored 1.0
    ''' down to 0.5, where a lower score goes with each later purpose in the list.
    ''' </summary>
    Private Sub PopulatecboEF12_Namjena()

        Dim oItem As clsComboHolder
        oItem = New clsComboHolder
        oItem.RealniBroj = 0
        oItem.Naziv = ""
        cboEF12_Namjena.Items.Add(oItem)
        oItem = New clsComboHolder
        oItem.RealniBroj = 1
        oItem.Naziv = "1,0 - Bolnice, ustanove sa cjelodnevnim boravkom"
        cboEF12_Namjena.Items.Add(oItem)
        oItem = New clsComboHolder
        oItem.RealniBroj = 0.9
        oItem.Naziv = "0,9 - Škole, vrtići"
        cboEF12_Namjena.Items.Add(oItem)
        oItem = New clsComboHolder
        oItem.RealniBroj = 0.8
        oItem.Naziv = "0,8 - Domovi zdravlja"
        cboEF12_Namjena.Items.Add(oItem)
        oItem = New clsComboHolder
        oItem.RealniBroj = 0.7
        oItem.Naziv = "0,7 - Administrativne/upravne zgrade"
        cboEF12_Namjena.Items.Add(oItem)
        oItem = New clsComboHolder
        oItem.RealniBroj = 0.6
        oItem.Naziv = "0,6 - Objekti za kulturno umjetničku djelatnost i zabavu, muzeji, biblioteke"
        cboEF12_Namjena.Items.Add(oItem)
        oItem = New clsComboHolder
        oItem.RealniBroj = 0.5
        oItem.Naziv = "0,5 - Ostali objekti"
        cboEF12_Namjena.Items.Add(oItem)

        ' Leaves the blank entry selected, so the score read from this combo stays 0 until the
        ' user picks a purpose.
        cboEF12_Namjena.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Yes/no combo with a blank first entry; only Naziv is set, so callers must compare the text,
    ''' and whatever RealniBroj holds is the clsComboHolder default.
    ''' </summary>
    Private Sub PopulatecboEF1A_PovrsinaDaNe()

        Dim oItem As clsComboHolder

        oItem = New clsComboHolder
        ' The blank entry at index 0 lets the form tell "not answered" apart from an explicit "Ne"
        ' at index 2.
        oItem.Naziv = ""
        cboEF1A_PovrsinaDaNe.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.Naziv = "Da"
        cboEF1A_PovrsinaDaNe.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.Naziv = "Ne"
        cboEF1A_PovrsinaDaNe.Items.Add(oItem)

        ' This combo is not listed in cboEF_OVI_SelectedIndexChanged, so changing it does not
        ' trigger RacunajEF.
        cboEF1A_PovrsinaDaNe.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same three-entry blank/Da/Ne layout as the area combo, and likewise outside the
    ''' recalculation handler.
    ''' </summary>
    Private Sub PopulatecboEF1B_VlasnistvoDaNe()

        Dim oItem As clsComboHolder

        oItem = New clsComboHolder
        oItem.Naziv = ""
        cboEF1B_VlasnistvoDaNe.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.Naziv = "Da"
        cboEF1B_VlasnistvoDaNe.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.Naziv = "Ne"
        cboEF1B_VlasnistvoDaNe.Items.Add(oItem)

        cboEF1B_VlasnistvoDaNe.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Insulation options follow the blank entry and run from no insulation anywhere at 1.0 down to
    ''' adequate insulation at 0.5, so poorer insulation gets the higher score.
    ''' </summary>
    Private Sub PopulatecboEF21_Primjenjenost()

        Dim oItem As clsComboHolder
        oItem = New clsComboHolder
        oItem.RealniBroj = 0
        oItem.Naziv = ""
        cboEF21_Primjenjenost.Items.Add(oItem)

        oItem = New clsComboHolder
        ' Written as 1.0 here but stored the same as the integer 1 used in the first two combos.
        oItem.RealniBroj = 1.0
        oItem.Naziv = "1,0 - Ne postoji nikakava primjenjena toplotna izolacija ni ja jednom građ.dijelu objekta - fasada, kroz, pod"
        cboEF21_Primjenjenost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.9
        oItem.Naziv = "0,9 - Ne postoji nikakava primjenjena toplotna izolacija na pojedinim građ. dijenlovima objekta - fasada, krov"
        cboEF21_Primjenjenost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.8
        oItem.Naziv = "0,8 - Ne postoji nikakava primjenjena toplotna izolacija na fasadi objekta"
        cboEF21_Primjenjenost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.7
        oItem.Naziv = "0,7 - Postoji primjenjena toplotna izolacija ali je vrlo skromna i nezadovoljavajuća na svim građ. djelovima objekta"
        cboEF21_Primjenjenost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.6
        oItem.Naziv = "0,6 - Postoji primjenjena određena toplotna izolacija ali nije u saglasnosti sa važećim tehničkim propisima"
        cboEF21_Primjenjenost.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.5
        oItem.Naziv = "0,5 - Na objektu je primjenjena adekvatna toplotna izolacija"
        cboEF21_Primjenjenost.Items.Add(oItem)

        ' Index 0 again, giving a score of 0 until a choice is made.
        cboEF21_Primjenjenost.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Age bands are ordered oldest first: more than 30 years scores 1.0 and under 5 years scores
    ''' 0.5, so older equipment gets a higher score.
    ''' </summary>
    Private Sub PopulatecboEF25_Stepen()

        Dim oItem As clsComboHolder
        oItem = New clsComboHolder
        oItem.RealniBroj = 0
        oItem.Naziv = ""
        cboEF25_Stepen.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 1.0
        oItem.Naziv = "1,0 - Stariji od 30 godina"
        cboEF25_Stepen.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.9
        oItem.Naziv = "0,9 - Od 20 do 30 godina"
        cboEF25_Stepen.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.8
        oItem.Naziv = "0,8 - Od 15 do 20 godina"
        cboEF25_Stepen.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.7
        oItem.Naziv = "0,7 - Od 10 do 15 godina"
        cboEF25_Stepen.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.6
        oItem.Naziv = "0,6 - Od 5 do 10 godina"
        cboEF25_Stepen.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.5
        oItem.Naziv = "0,5 - Manje od 5 godina i u slučaju sistema daljinskog grijanja"
        cboEF25_Stepen.Items.Add(oItem)

        ' Index 0 keeps the combo blank at start, so its score is 0 until an age band is chosen.
        cboEF25_Stepen.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Co-financing bands run from more than 40% at 1.0 down to 0% at 0.5; choosing "Od 10% do 20%"
    ''' selects index 4 and yields 0.7.
    ''' </summary>
    Private Sub PopulatecboEF31_Sufinansiranje()

        Dim oItem As clsComboHolder
        oItem = New clsComboHolder
        oItem.RealniBroj = 0
        oItem.Naziv = ""
        cboEF31_Sufinansiranje.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 1.0
        oItem.Naziv = "1,0 - Više od 40%"
        cboEF31_Sufinansiranje.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.9
        oItem.Naziv = "0,9 - Od 30% do 40%"
        cboEF31_Sufinansiranje.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.8
        oItem.Naziv = "0,8 - Od 20% do 30%"
        cboEF31_Sufinansiranje.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.7
        oItem.Naziv = "0,7 - Od 10% do 20%"
        cboEF31_Sufinansiranje.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.6
        oItem.Naziv = "0,6 - Od 0% do 10%"
        cboEF31_Sufinansiranje.Items.Add(oItem)

        oItem = New clsComboHolder
        oItem.RealniBroj = 0.5
        oItem.Naziv = "0,5 - 0%"
        cboEF31_Sufinansiranje.Items.Add(oItem)

        ' Index 0 leaves the co-financing combo blank and scored 0 until a band is picked.
        cboEF31_Sufinansiranje.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' One handler serves all five scored combos, because any change in a single score means the
    ''' whole EF result has to be recomputed.
    ''' </summary>
    Private Sub cboEF_OVI_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _
        cboEF11_Adekvatnost.SelectedIndexChanged, cboEF12_Namjena.SelectedIndexChanged, _
        cboEF21_Primjenjenost.SelectedIndexChanged, cboEF25_Stepen.SelectedIndexChanged, _
        cboEF31_Sufinansiranje.SelectedIndexChanged

        ' While MyLoading is True, events fired by code setting the combos are skipped, so
        ' RacunajEF does not run on half-filled controls.
        If MyLoading Then Exit Sub

        ' RacunajEF takes no arguments, so it reads the current state of the controls itself
        ' instead of relying on which combo changed.
        RacunajEF()

    End Sub
    ''' <summary>
    ''' Handles 36 check boxes, six each for groups EF22, EF23, EF24, EF26, EF27 and EF28 with
    ''' suffixes 05 to 10; EF25 is a combo, so it is handled by the combo handler instead.
    ''' </summary>
    Private Sub chkEF_OVI_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkEF22_05.CheckedChanged, chkEF22_06.CheckedChanged, chkEF22_07.CheckedChanged, _
        chkEF22_08.CheckedChanged, chkEF22_09.CheckedChanged, chkEF22_10.CheckedChanged, _
        chkEF23_05.CheckedChanged, chkEF23_06.CheckedChanged, chkEF23_07.CheckedChanged, _
        chkEF23_08.CheckedChanged, chkEF23_09.CheckedChanged, chkEF23_10.CheckedChanged, _
        chkEF24_05.CheckedChanged, chkEF24_06.CheckedChanged, chkEF24_07.CheckedChanged, _
        chkEF24_08.CheckedChanged, chkEF24_09.CheckedChanged, chkEF24_10.CheckedChanged, _
        chkEF26_05.CheckedChanged, chkEF26_06.CheckedChanged, chkEF26_07.CheckedChanged, _
        chkEF26_08.CheckedChanged, chkEF26_09.CheckedChanged, chkEF26_10.CheckedChanged, _
        chkEF27_05.CheckedChanged, chkEF27_06.CheckedChanged, chkEF27_07.CheckedChanged, _
        chkEF27_08.CheckedChanged, chkEF27_09.CheckedChanged, chkEF27_10.CheckedChanged, _
        chkEF28_05.CheckedChanged, chkEF28_06.CheckedChanged, chkEF28_07.CheckedChanged, _
        chkEF28_08.CheckedChanged, chkEF28_09.CheckedChanged, chkEF28_10.CheckedChanged


        ' Same MyLoading guard as the combo handler, so setting check boxes from code during
        ' loading does not recompute the result once per box.
        If MyLoading Then Exit Sub

        ' Every tick or untick triggers a full recalculation, and sender is ignored, so adding a
        ' new check box only requires listing it in the Handles clause.
        RacunajEF()

    End Sub

End Class
