' Computes the energy-efficiency (EF) evaluation scores on this form, and sets up the option lists
' and change handlers for the JR criteria. RacunajEF reads each EF criterion from a combo item's
' RealniBroj or from a group of weighted check boxes. It writes a two-decimal score (PO) and a
' weighted points value (BB) into text boxes, then rolls those up into group totals and an overall
' total. The text boxes are the only state carried between steps, because later sums parse the
' already formatted text back to Decimal, so every line must run after the lines that fill its
' inputs. The Populate methods fill the JR combos with a blank zero-valued entry followed by
' graded entries, and the two handlers rerun RacunajJR on a JR change unless MyLoading is True.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports DevExpress.XtraReports.UI


Partial Public Class EvaluacijaEnergetskaSingle
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds every EF text box from scratch on each call, so nothing builds up between calls.
    ''' Each PO is rounded to two decimals before it is multiplied by its weight, which makes BB the
    ''' weight times the displayed score rather than the unrounded one.
    ''' </summary>
    Private Sub RacunajEF()
        ' DStep sums the weights of the ticked boxes in one group and BSelected counts them; both
        ' are reset to zero before each check-box group.
        Dim DStep As Decimal
        DStep = 0
        Dim BSelected As Integer = 0

        ' EF11 and EF12 carry weight 5, and the multiplication reads back the formatted PO text,
        ' so a PO of 0.80 gives BB 4.00.
        Me.txtEF11_PO.Text = FormatNumber((Me.cboEF11_Adekvatnost.SelectedItem.RealniBroj), 2)
        Me.txtEF11_BB.Text = FormatNumber((CType(Me.txtEF11_PO.Text, Decimal) * 5), 2)

        Me.txtEF12_PO.Text = FormatNumber((Me.cboEF12_Namjena.SelectedItem.RealniBroj), 2)
        Me.txtEF12_BB.Text = FormatNumber((CType(Me.txtEF12_PO.Text, Decimal) * 5), 2)

        ' EF1A and EF1B are always written as zero and are left out of the EF1 totals below.
        Me.txtEF1A_PO.Text = FormatNumber(0, 2)
        Me.txtEF1A_BB.Text = FormatNumber(0, 2)
        Me.txtEF1B_PO.Text = FormatNumber(0, 2)
        Me.txtEF1B_BB.Text = FormatNumber(0, 2)
        ' The group score is the plain average of its two criteria, while group points add the
        ' weighted points. For example, PO 0.8 and 0.6 give an EF1 PO of 0.70 and an EF1 BB of
        ' 4.00 + 3.00 = 7.00.
        Me.txtEF1_PO.Text = FormatNumber(((CType(Me.txtEF11_PO.Text, Decimal) + CType(Me.txtEF12_PO.Text, Decimal)) / 2), 2)
        Me.txtEF1_BB.Text = FormatNumber(((CType(Me.txtEF11_BB.Text, Decimal) + CType(Me.txtEF12_BB.Text, Decimal))), 2)

        ' EF21 comes straight from its combo's RealniBroj and carries weight 10.
        Me.txtEF21_PO.Text = FormatNumber((Me.cboEF21_Primjenjenost.SelectedItem.RealniBroj), 2)
        Me.txtEF21_BB.Text = FormatNumber((CType(Me.txtEF21_PO.Text, Decimal) * 10), 2)

        DStep = 0
        BSelected = 0
        ' Each box has a fixed weight from 1.0 down to 0.5, and several may be ticked at once; the
        ' score is the mean of the ticked weights. Ticking 0.9, 0.8 and 0.6 gives 2.3 / 3 =
        ' 0.7666…, which is shown as 0.77, so BB becomes 7.70 rather than 7.67.
        If chkEF22_10.Checked = True Then
            DStep = DStep + 1
            BSelected = BSelected + 1
        End If
        If chkEF22_09.Checked = True Then
            DStep = DStep + 0.9
            BSelected = BSelected + 1
        End If
        If chkEF22_08.Checked = True Then
            DStep = DStep + 0.8
            BSelected = BSelected + 1
        End If
        If chkEF22_07.Checked = True Then
            DStep = DStep + 0.7
            BSelected = BSelected + 1
        End If
        If chkEF22_06.Checked = True Then
            DStep = DStep + 0.6
            BSelected = BSelected + 1
        End If
        If chkEF22_05.Checked = True Then
            DStep = DStep + 0.5
            BSelected = BSelected + 1
        End If
        ' With no box ticked the score is 0, and the division is skipped, so it never divides by
        ' zero.
        If BSelected = 0 Then
            Me.txtEF22_PO.Text = FormatNumber(0, 2)
        Else
            Me.txtEF22_PO.Text = FormatNumber((DStep / BSelected), 2)
        End If
        ' EF22 points use weight 10.
        Me.txtEF22_BB.Text = FormatNumber((CType(Me.txtEF22_PO.Text, Decimal) * 10), 2)

        DStep = 0
        BSelected = 0
        ' EF23 uses the same mean-of-ticked-weights rule over its own six boxes, with weight 10.
        If chkEF23_10.Checked = True Then
            DStep = DStep + 1
            BSelected = BSelected + 1
        End If
        If chkEF23_09.Checked = True Then
            DStep = DStep + 0.9
            BSelected = BSelected + 1
        End If
        If chkEF23_08.Checked = True Then
            DStep = DStep + 0.8
            BSelected = BSelected + 1
        End If
        If chkEF23_07.Checked = True Then
            DStep = DStep + 0.7
            BSelected = BSelected + 1
        End If
        If chkEF23_06.Checked = True Then
            DStep = DStep + 0.6
            BSelected = BSelected + 1
        End If
        If chkEF23_05.Checked = True Then
            DStep = DStep + 0.5
            BSelected = BSelected + 1
        End If
        If BSelected = 0 Then
            Me.txtEF23_PO.Text = FormatNumber(0, 2)
        Else
            Me.txtEF23_PO.Text = FormatNumber((DStep / BSelected), 2)
        End If
        Me.txtEF23_BB.Text = FormatNumber((CType(Me.txtEF23_PO.Text, Decimal) * 10), 2)

        DStep = 0
        BSelected = 0
        ' EF24 repeats the same averaging over its boxes, again with weight 10.
        If chkEF24_10.Checked = True Then
            DStep = DStep + 1
            BSelected = BSelected + 1
        End If
        If chkEF24_09.Checked = True Then
            DStep = DStep + 0.9
            BSelected = BSelected + 1
        End If
        If chkEF24_08.Checked = True Then
            DStep = DStep + 0.8
            BSelected = BSelected + 1
        End If
        If chkEF24_07.Checked = True Then
            DStep = DStep + 0.7
            BSelected = BSelected + 1
        End If
        If chkEF24_06.Checked = True Then
            DStep = DStep + 0.6
            BSelected = BSelected + 1
        End If
        If chkEF24_05.Checked = True Then
            DStep = DStep + 0.5
            BSelected = BSelected + 1
        End If
        If BSelected = 0 Then
            Me.txtEF24_PO.Text = FormatNumber(0, 2)
        Else
            Me.txtEF24_PO.Text = FormatNumber((DStep / BSelected), 2)
        End If
        Me.txtEF24_BB.Text = FormatNumber((CType(Me.txtEF24_PO.Text, Decimal) * 10), 2)

        ' EF25 is taken from its combo rather than from check boxes, with weight 10.
        Me.txtEF25_PO.Text = FormatNumber((Me.cboEF25_Stepen.SelectedItem.RealniBroj), 2)
        Me.txtEF25_BB.Text = FormatNumber((CType(Me.txtEF25_PO.Text, Decimal) * 10), 2)

        DStep = 0
        BSelected = 0
        ' EF26 averages its ticked boxes the same way, with weight 10.
        If chkEF26_10.Checked = True Then
            DStep = DStep + 1
            BSelected = BSelected + 1
        End If
        If chkEF26_09.Checked = True Then
            DStep = DStep + 0.9
            BSelected = BSelected + 1
        End If
        If chkEF26_08.Checked = True Then
            DStep = DStep + 0.8
            BSelected = BSelected + 1
        End If
        If chkEF26_07.Checked = True Then
            DStep = DStep + 0.7
            BSelected = BSelected + 1
        End If
        If chkEF26_06.Checked = True Then
            DStep = DStep + 0.6
            BSelected = BSelected + 1
        End If
        If chkEF26_05.Checked = True Then
            DStep = DStep + 0.5
            BSelected = BSelected + 1
        End If
        If BSelected = 0 Then
            Me.txtEF26_PO.Text = FormatNumber(0, 2)
        Else
            Me.txtEF26_PO.Text = FormatNumber((DStep / BSelected), 2)
        End If
        Me.txtEF26_BB.Text = FormatNumber((CType(Me.txtEF26_PO.Text, Decimal) * 10), 2)

        DStep = 0
        BSelected = 0
        ' EF27 averages its ticked boxes the same way, but its points on the BB line use weight 5
        ' instead of 10.
        If chkEF27_10.Checked = True Then
            DStep = DStep + 1
            BSelected = BSelected + 1
        End If
        If chkEF27_09.Checked = True Then
            DStep = DStep + 0.9
            BSelected = BSelected + 1
        End If
        If chkEF27_08.Checked = True Then
            DStep = DStep + 0.8
            BSelected = BSelected + 1
        End If
        If chkEF27_07.Checked = True Then
            DStep = DStep + 0.7
            BSelected = BSelected + 1
        End If
        If chkEF27_06.Checked = True Then
            DStep = DStep + 0.6
            BSelected = BSelected + 1
        End If
        If chkEF27_05.Checked = True Then
            DStep = DStep + 0.5
            BSelected = BSelected + 1
        End If
        If BSelected = 0 Then
            Me.txtEF27_PO.Text = FormatNumber(0, 2)
        Else
            Me.txtEF27_PO.Text = FormatNumber((DStep / BSelected), 2)
        End If
        Me.txtEF27_BB.Text = FormatNumber((CType(Me.txtEF27_PO.Text, Decimal) * 5), 2)

        DStep = 0
        BSelected = 0
        ' EF28 also averages its ticked boxes and uses weight 5.
        If chkEF28_10.Checked = True Then
            DStep = DStep + 1
            BSelected = BSelected + 1
        End If
        If chkEF28_09.Checked = True Then
            DStep = DStep + 0.9
            BSelected = BSelected + 1
        End If
        If chkEF28_08.Checked = True Then
            DStep = DStep + 0.8
            BSelected = BSelected + 1
        End If
        If chkEF28_07.Checked = True Then
            DStep = DStep + 0.7
            BSelected = BSelected + 1
        End If
        If chkEF28_06.Checked = True Then
            DStep = DStep + 0.6
            BSelected = BSelected + 1
        End If
        If chkEF28_05.Checked = True Then
            DStep = DStep + 0.5
            BSelected = BSelected + 1
        End If
        If BSelected = 0 Then
            Me.txtEF28_PO.Text = FormatNumber(0, 2)
        Else
            Me.txtEF28_PO.Text = FormatNumber((DStep / BSelected), 2)
        End If
        Me.txtEF28_BB.Text = FormatNumber((CType(Me.txtEF28_PO.Text, Decimal) * 5), 2)

        ' This always divides by 8, whatever number of criteria were filled in, so an untouched
        ' check-box group or the blank combo entry counts as 0 and lowers the average. With all
        ' eight scores at 1.00, PO is 1.00 and BB is 6 × 10 + 2 × 5 = 70.00.
        Me.txtEF2_PO.Text = FormatNumber(((CType(Me.txtEF21_PO.Text, Decimal) + CType(Me.txtEF22_PO.Text, Decimal) + CType(Me.txtEF23_PO.Text, Decimal) + CType(Me.txtEF24_PO.Text, Decimal) + CType(Me.txtEF25_PO.Text, Decimal) + CType(Me.txtEF26_PO.Text, Decimal) + CType(Me.txtEF27_PO.Text, Decimal) + CType(Me.txtEF28_PO.Text, Decimal)) / 8), 2)
        Me.txtEF2_BB.Text = FormatNumber((CType(Me.txtEF21_BB.Text, Decimal) + CType(Me.txtEF22_BB.Text, Decimal) + CType(Me.txtEF23_BB.Text, Decimal) + CType(Me.txtEF24_BB.Text, Decimal) + CType(Me.txtEF25_BB.Text, Decimal) + CType(Me.txtEF26_BB.Text, Decimal) + CType(Me.txtEF27_BB.Text, Decimal) + CType(Me.txtEF28_BB.Text, Decimal)), 2)

        ' EF31 is the only criterion in group 3 and carries weight 20, so its PO and BB are copied
        ' unchanged into the group totals.
        Me.txtEF31_PO.Text = FormatNumber((Me.cboEF31_Sufinansiranje.SelectedItem.RealniBroj), 2)
        Me.txtEF31_BB.Text = FormatNumber((CType(Me.txtEF31_PO.Text, Decimal) * 20), 2)
        Me.txtEF3_PO.Text = Me.txtEF31_PO.Text
        Me.txtEF3_BB.Text = Me.txtEF31_BB.Text


        ' The overall score averages the three group scores with equal weight, however many
        ' criteria each group has; overall points add the group points. If every score is 1, the
        ' points come to 10 + 70 + 20 = 100, while the overall PO is 1.00.
        Me.txtEFU_PO.Text = FormatNumber(((CType(Me.txtEF1_PO.Text, Decimal) + CType(Me.txtEF2_PO.Text, Decimal) + CType(Me.txtEF3_PO.Text, Decimal)) / 3), 2)
        Me.txtEFU_BB.Text = FormatNumber((CType(Me.txtEF1_BB.Text, Decimal) + CType(Me.txtEF2_BB.Text, Decimal) + CType(Me.txtEF3_BB.Text, Decimal)), 2)


    End Sub

    ''' <summary>
    ''' Fills the JR11 combo with a blank entry worth 0, then graded entries from 1.0 down to 0.5.
    ''' The number leading each label matches that item's RealniBroj.
    ''' </summary>
    Private Sub PopulatecboJR11_Adekvatnost()
        Dim My As New clsComboHolder

        ' The blank first item lets the form start with no grade chosen while still giving
        ' RacunajJR a numeric 0 to read.
        My.RealniBroj = 0
        My.Naziv = ""
        Me.cboJR11_Adekvatnost.Items.Add(My)

        ' A new clsComboHolder is created for every entry, because the combo keeps each added
        ' object as its own item.
        My = New clsComboHolder
        My.RealniBroj = 1.0
        My.Naziv = "1,0 - Upitnik popunjen u potpunosti, izuzetno i bez sumlje u neki od navedenih podataka, sa dostavljenim prilozima"
        Me.cboJR11_Adekvatnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.9
        My.Naziv = "0,9 - Dostavljeni upitnik u najvećoj vjeri popunjen, dostavljeni prilozi"
        Me.cboJR11_Adekvatnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.8
        My.Naziv = "0,8 - Dostavljeni upitnik u najvećoj vjeri popunjen, nedostaju prilozi"
        Me.cboJR11_Adekvatnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.7
        My.Naziv = "0,7 - Dostavljeni upitnik popunjen u osnovi, prilozi dostavljeni"
        Me.cboJR11_Adekvatnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.6
        My.Naziv = "0,6 - Dostavljeni upitnik popunjen samo u osnovi, bez dostavljenih priloga"
        Me.cboJR11_Adekvatnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.5
        My.Naziv = "0,5 - Dostavljeni upitnik ne zadovoljava u potpunosti/postoji sumnja u ispravnost pojedinih navedenih podataka"
        Me.cboJR11_Adekvatnost.Items.Add(My)


        ' Index 0 makes the blank, zero-valued entry the default. Assigning it can raise
        ' SelectedIndexChanged, which the handler below ignores while MyLoading is True.
        Me.cboJR11_Adekvatnost.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Grades expected service life. The shortest range, 5,000 to 10,000 hours, gets 1.0, and each
    ''' longer range gets 0.1 less, down to 0.6 for 41,000 hours and more.
    ''' </summary>
    Private Sub PopulatecboJR31_OcekivaniVijek()
        Dim My As New clsComboHolder

        My.RealniBroj = 0
        My.Naziv = ""
        Me.cboJR31_OcekivaniVijek.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 1.0
        My.Naziv = "1,0 - 5.000 do 10.000 sati"
        Me.cboJR31_OcekivaniVijek.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.9
        My.Naziv = "0,9 - 11.000 do 20.000 sati"
        Me.cboJR31_OcekivaniVijek.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.8
        My.Naziv = "0,8 - 21.000 do 30.000 sati"
        Me.cboJR31_OcekivaniVijek.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.7
        My.Naziv = "0,7 - 31.000 do 40.000 sati"
        Me.cboJR31_OcekivaniVijek.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.6
        My.Naziv = "0,6 - 41.000 sati i više"
        Me.cboJR31_OcekivaniVijek.Items.Add(My)

        ' Starts on the blank entry, so the criterion counts as 0 until a range is chosen.
        Me.cboJR31_OcekivaniVijek.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Ranks lighting mixes by the kind of lamp that makes up at least 70%, from 1.0 down to 0.6.
    ''' There is no 0.5 entry here.
    ''' </summary>
    Private Sub PopulatecboJR41_PrimjenjenaRasvjeta()
        Dim My As New clsComboHolder

        My.RealniBroj = 0
        My.Naziv = ""
        Me.cboJR41_PrimjenjenaRasvjeta.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 1.0
        My.Naziv = "1,0 - visokotlačne živine sijalice ili kombinacija više vrsta rasvjetnih tijela sa učešćem visokotlačnih živinih sijalica najmanje 70%"
        Me.cboJR41_PrimjenjenaRasvjeta.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.9
        My.Naziv = "0,9 - CFL sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem CFL sijalica najmanje 70%"
        Me.cboJR41_PrimjenjenaRasvjeta.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.8
        My.Naziv = "0,8 - Metalhalogene sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem metalhalogenih najmanje 70%"
        Me.cboJR41_PrimjenjenaRasvjeta.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.7
        My.Naziv = "0,7 - viskotlačne natrijeve sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem visokotlačnih natrijevih sijalica najmanje 70%"
        Me.cboJR41_PrimjenjenaRasvjeta.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.6
        My.Naziv = "0,6 - LED rasvjeta ili kombinacija različitih vrsta sa učešćem LED najmanje 70%"
        Me.cboJR41_PrimjenjenaRasvjeta.Items.Add(My)

        ' Defaults to the blank zero-valued entry, in the same way as the other JR combos.
        Me.cboJR41_PrimjenjenaRasvjeta.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Grades a percentage share in bands. More than 40% scores 1.0, each lower band 0.1 less, and
    ''' exactly 0% scores 0.5.
    ''' </summary>
    Private Sub PopulatecboJR51_Spremnost()
        Dim My As New clsComboHolder

        My.RealniBroj = 0
        My.Naziv = ""
        Me.cboJR51_Spremnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 1.0
        My.Naziv = "1,0 - Više od 40%"
        Me.cboJR51_Spremnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.9
        My.Naziv = "0,9 - Od 30 - 40 %"
        Me.cboJR51_Spremnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.8
        My.Naziv = "0,8 - Od 20 - 30 %"
        Me.cboJR51_Spremnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.7
        My.Naziv = "0,7 - Od 10 - 20 %"
        Me.cboJR51_Spremnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.6
        My.Naziv = "0,6 - Od 0 - 10 %"
        Me.cboJR51_Spremnost.Items.Add(My)

        My = New clsComboHolder
        My.RealniBroj = 0.5
        My.Naziv = "0,5 - 0 %"
        Me.cboJR51_Spremnost.Items.Add(My)

        ' Defaults to the blank entry, worth 0.
        Me.cboJR51_Spremnost.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' All four JR combos share this handler, so any selection change recomputes the JR results
    ''' through RacunajJR.
    ''' </summary>
    Private Sub cboJR_OVI__SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJR11_Adekvatnost.SelectedIndexChanged, cboJR31_OcekivaniVijek.SelectedIndexChanged, cboJR41_PrimjenjenaRasvjeta.SelectedIndexChanged, cboJR51_Spremnost.SelectedIndexChanged
        ' While MyLoading is True, selection changes (including those from the Populate methods)
        ' return without recalculating.
        If MyLoading = True Then Return

        RacunajJR()

    End Sub

    ''' <summary>
    ''' Ticking or clearing any of the listed JP check boxes also triggers a full RacunajJR
    ''' recalculation.
    ''' </summary>
    Private Sub chkJP_OVI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkJP_21_09.CheckedChanged, chkJP_21_08.CheckedChanged, chkJP_21_07.CheckedChanged, chkJP_21_06.CheckedChanged, chkJP_21_10.CheckedChanged, chkJP_12_09.CheckedChanged, chkJP_12_08.CheckedChanged, chkJP_12_07.CheckedChanged, chkJP_12_06.CheckedChanged, chkJP_12_10.CheckedChanged
        ' The same MyLoading guard keeps check-box changes made during loading from triggering a
        ' recalculation.
        If MyLoading = True Then Return

        RacunajJR()

    End Sub


End Class
