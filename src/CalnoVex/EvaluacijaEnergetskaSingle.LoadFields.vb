Partial Public Class EvaluacijaEnergetskaSingle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tonnes of CO2 per kWh of electricity from the grid, used to work out the yearly emission of
    ''' the lighting from its yearly consumption.
    ''' </summary>
    Private Const EmisijaPoKWh As Decimal = 0.0009D

    ''' <summary>
    ''' Fills the form from row MyID of tblEvaluacijaEfikasnost, reading back what Snimi writes:
    ''' lists saved by position get that position, lists saved by text the item with that text, the
    ''' ticks and the stored ratings and points go into the controls of the same name.
    ''' </summary>
    Private Sub LoadFields()
        Dim Cmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblEvaluacijaEfikasnost WHERE ID=@ID", AppGetDB)
        Cmd.CommandType = CommandType.Text
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = MyID
        Dim DR As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Cmd.Dispose()

        Dim i As Integer
        Dim Kolona As String
        Dim Polja() As Control
        Dim M As System.Text.RegularExpressions.Match
        While DR.Read
            lblID.Text = DR("ID")
            SelectText(cboTip, DR("TIP"))
            SelectID(cboEvaluacijaID, DR("EvalID"))
            SelectID(cboProject, DR("ProjectID"))
            SelectID(cboPartner, DR("PartnerID"))
            SelectID(cboGrad, DR("LokacijaID"))
            SelectText(cboTipVlasnistva, DR("TipVlasnistva"))
            SelectText(cboTipVlasnistvaJR, DR("TipVlasnistvaJR"))
            SelectText(cboOpskrbljivac, DR("Opsrkbljivac"))
            SelectText(cboEF1A_PovrsinaDaNe, DR("EF1A_PovrsinaDaNe"))
            SelectText(cboEF1B_VlasnistvoDaNe, DR("EF1B_VlasnistvoDaNe"))
            SelectIndex(cboEF11_Adekvatnost, DR("EF11_Adekvatnost"))
            SelectIndex(cboEF12_Namjena, DR("EF12_Namjena"))
            SelectIndex(cboEF21_Primjenjenost, DR("EF21_Primjenjensot"))
            SelectIndex(cboEF25_Stepen, DR("EF25_Stepen"))
            SelectIndex(cboEF31_Sufinansiranje, DR("EF31_Sufinansiranje"))
            SelectIndex(cboJR11_Adekvatnost, DR("JR11_Adekvatnost"))
            SelectIndex(cboJR31_OcekivaniVijek, DR("JR31_OcekivaniVijek"))
            SelectIndex(cboJR41_PrimjenjenaRasvjeta, DR("JR41_PrimjenjenaRasvjeta"))
            SelectIndex(cboJR51_Spremnost, DR("JR51_Spremnost"))

            txtRBR.Text = NullToPrazno(DR("RedniBroj"))
            txtProtokol.Text = NullToPrazno(DR("Protokol"))
            If IsDBNull(DR("DatumMaila")) Then txtDatumMaila.Text = "" Else txtDatumMaila.Text = FormatDateTime(DR("DatumMaila"), DateFormat.ShortDate)
            txtLink.Text = NullToPrazno(DR("Link"))
            txtLink2.Text = NullToPrazno(DR("Link2"))
            txtNaziv.Text = NullToPrazno(DR("Naziv"))
            txtKontakt.Text = NullToPrazno(DR("Kontakt"))
            txtTel.Text = NullToPrazno(DR("Tel"))
            txtFax.Text = NullToPrazno(DR("Fax"))
            txtEMail.Text = NullToPrazno(DR("EMail"))
            txtPovrsina.Text = FormatNumber(NullToNula(DR("Povrsina")), 2)
            txtSpratnost.Text = NullToPrazno(DR("Spratnost"))
            txtGodinaIzgradnje.Text = NullToPrazno(DR("GodinaIzgradnje"))
            txtGodinaPoslje.Text = NullToPrazno(DR("GodinaPoslje"))
            txtKratakOpis.Text = NullToPrazno(DR("GodinaPosljeOpis"))
            If cboTip.SelectedIndex = 0 Then txtNapomena.Text = NullToPrazno(DR("EF_Napomena")) Else txtNapomenaJR.Text = NullToPrazno(DR("EF_Napomena"))
            txtVrijednostProjekta.Text = FormatNumber(NullToNula(DR("VrijednostProjekta")), 2)
            txtPredvidjenaUsteda.Text = FormatNumber(NullToNula(DR("PredvidjenaUsteda")), 2)
            txtPeriodPovrata.Text = FormatNumber(NullToNula(DR("PeriodPovrata")), 2)
            txtUcesceKorisnika.Text = FormatNumber(NullToNula(DR("UcesceKorisnika")), 2)
            txtPrijedlogDirektora.Text = FormatNumber(NullToNula(DR("PrijedlogDirektora")), 2)

            For i = 0 To DR.FieldCount - 1
                Kolona = DR.GetName(i)
                ' Ticks: EF22_Svojstva10 is chkEF22_10, JR12_Namjena10 is chkJP_12_10.
                M = System.Text.RegularExpressions.Regex.Match(Kolona, "^(EF|JR)(\d\d)_[A-Za-z]+(\d\d)$")
                If M.Success Then
                    If M.Groups(1).Value = "EF" Then
                        Polja = Me.Controls.Find("chkEF" & M.Groups(2).Value & "_" & M.Groups(3).Value, True)
                    Else
                        Polja = Me.Controls.Find("chkJP_" & M.Groups(2).Value & "_" & M.Groups(3).Value, True)
                    End If
                    If Polja.Length > 0 Then CType(Polja(0), CheckBox).Checked = TinyToBool(NullToNula(DR(i)))
                    Continue For
                End If
                ' Ratings and points: EF11_PO is txtEF11_PO, JP11_PO is txtJR11_PO, JPU_BB is
                ' txtJRU_BB; JP_EmisijaCO2 and the other JP_ amounts go into txtEmisijaCO2 and so on.
                If Kolona.EndsWith("_PO") Or Kolona.EndsWith("_BB") Or Kolona.StartsWith("JP_") Then
                    If Kolona.StartsWith("JP_") Then
                        Polja = Me.Controls.Find("txt" & Kolona.Substring(3), True)
                    ElseIf Kolona.StartsWith("JP") Then
                        Polja = Me.Controls.Find("txtJR" & Kolona.Substring(2), True)
                    Else
                        Polja = Me.Controls.Find("txt" & Kolona, True)
                    End If
                    If Polja.Length > 0 Then Polja(0).Text = FormatNumber(NullToNula(DR(i)), 2)
                End If
            Next
        End While
        DR.Close()
    End Sub

    Private Sub SelectID(ByVal CBO As ComboBox, ByVal ID As Object)
        Dim i As Integer
        For i = 0 To CBO.Items.Count - 1
            If CBO.Items(i).ID = NullToNula(ID) Then
                CBO.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub SelectText(ByVal CBO As ComboBox, ByVal Tekst As Object)
        Dim i As Integer = CBO.FindStringExact(NullToPrazno(Tekst))
        If i >= 0 Then CBO.SelectedIndex = i
    End Sub

    Private Sub SelectIndex(ByVal CBO As ComboBox, ByVal Index As Object)
        Dim i As Integer = NullToNula(Index)
        If i >= 0 And i < CBO.Items.Count Then CBO.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' The average of the ticked values of one group, 0 when nothing is ticked: ticking 1.0 and 0.8
    ''' gives 0.9.
    ''' </summary>
    Private Function ProsjekGrupe(ByVal Grupa As String) As Decimal
        Dim DStep As Decimal = 0
        Dim BSelected As Integer = 0
        Dim Vrijednost As Integer
        For Vrijednost = 6 To 10
            Dim Polja() As Control = Me.Controls.Find("chkJP_" & Grupa & "_" & Format(Vrijednost, "00"), True)
            If Polja.Length > 0 AndAlso CType(Polja(0), CheckBox).Checked Then
                DStep = DStep + Vrijednost / 10
                BSelected = BSelected + 1
            End If
        Next
        If BSelected = 0 Then Return 0
        Return DStep / BSelected
    End Function

    ''' <summary>
    ''' Recomputes every JR rating (PO, 0 to 1) and its points (BB = PO × weight), then the section
    ''' and overall totals, as RacunajEF does for the EF tab. The weights follow the captions: 5 for
    ''' JR11 and JR12, 50 for JR21, 20 for JR31, 10 for JR41 and JR51, so the points total at most 100.
    ''' </summary>
    Private Sub RacunajJR()
        Me.txtJR11_PO.Text = FormatNumber(Me.cboJR11_Adekvatnost.SelectedItem.RealniBroj, 2)
        Me.txtJR11_BB.Text = FormatNumber(CType(Me.txtJR11_PO.Text, Decimal) * 5, 2)
        Me.txtJR12_PO.Text = FormatNumber(ProsjekGrupe("12"), 2)
        Me.txtJR12_BB.Text = FormatNumber(CType(Me.txtJR12_PO.Text, Decimal) * 5, 2)
        Me.txtJR1_PO.Text = FormatNumber((CType(Me.txtJR11_PO.Text, Decimal) + CType(Me.txtJR12_PO.Text, Decimal)) / 2, 2)
        Me.txtJR1_BB.Text = FormatNumber(CType(Me.txtJR11_BB.Text, Decimal) + CType(Me.txtJR12_BB.Text, Decimal), 2)

        Me.txtJR21_PO.Text = FormatNumber(ProsjekGrupe("21"), 2)
        Me.txtJR21_BB.Text = FormatNumber(CType(Me.txtJR21_PO.Text, Decimal) * 50, 2)
        Me.txtJR2_PO.Text = Me.txtJR21_PO.Text
        Me.txtJR2_BB.Text = Me.txtJR21_BB.Text

        Me.txtJR31_PO.Text = FormatNumber(Me.cboJR31_OcekivaniVijek.SelectedItem.RealniBroj, 2)
        Me.txtJR31_BB.Text = FormatNumber(CType(Me.txtJR31_PO.Text, Decimal) * 20, 2)
        Me.txtJR3_PO.Text = Me.txtJR31_PO.Text
        Me.txtJR3_BB.Text = Me.txtJR31_BB.Text

        Me.txtJR41_PO.Text = FormatNumber(Me.cboJR41_PrimjenjenaRasvjeta.SelectedItem.RealniBroj, 2)
        Me.txtJR41_BB.Text = FormatNumber(CType(Me.txtJR41_PO.Text, Decimal) * 10, 2)
        Me.txtJR4_PO.Text = Me.txtJR41_PO.Text
        Me.txtJR4_BB.Text = Me.txtJR41_BB.Text

        Me.txtJR51_PO.Text = FormatNumber(Me.cboJR51_Spremnost.SelectedItem.RealniBroj, 2)
        Me.txtJR51_BB.Text = FormatNumber(CType(Me.txtJR51_PO.Text, Decimal) * 10, 2)
        Me.txtJR5_PO.Text = Me.txtJR51_PO.Text
        Me.txtJR5_BB.Text = Me.txtJR51_BB.Text

        Me.txtJRU_PO.Text = FormatNumber((CType(Me.txtJR1_PO.Text, Decimal) + CType(Me.txtJR2_PO.Text, Decimal) + CType(Me.txtJR3_PO.Text, Decimal) + CType(Me.txtJR4_PO.Text, Decimal) + CType(Me.txtJR5_PO.Text, Decimal)) / 5, 2)
        Me.txtJRU_BB.Text = FormatNumber(CType(Me.txtJR1_BB.Text, Decimal) + CType(Me.txtJR2_BB.Text, Decimal) + CType(Me.txtJR3_BB.Text, Decimal) + CType(Me.txtJR4_BB.Text, Decimal) + CType(Me.txtJR5_BB.Text, Decimal), 2)
    End Sub

    ''' <summary>
    ''' Shows the scoring tab of the chosen type only: Nestambeni Objekti (cboTip 0) or Javna
    ''' Rasvjeta (cboTip 1). Ulaz True also brings the first tab to the front.
    ''' </summary>
    Private Sub PostavkeTabova(ByVal Ulaz As Boolean)
        PN.TabPages.Remove(TabPage2)
        PN.TabPages.Remove(TabPage3)
        If cboTip.SelectedIndex = 1 Then
            PN.TabPages.Add(TabPage3)
        Else
            PN.TabPages.Add(TabPage2)
        End If
        If Ulaz Then PN.SelectedIndex = 0
    End Sub

    Private Sub cboTip_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTip.SelectedIndexChanged
        If MyLoading Then Return
        PostavkeTabova(False)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The yearly CO2 emission follows the yearly consumption of electricity.
    ''' </summary>
    Private Sub txtElEnergija_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTroskoviElEnergije.LostFocus, txtPotrosnjaElEnergije.LostFocus, txtEmisijaCO2.LostFocus
        If IsNumeric(txtPotrosnjaElEnergije.Text) Then
            txtEmisijaCO2.Text = FormatNumber(CDec(txtPotrosnjaElEnergije.Text) * EmisijaPoKWh, 2)
        Else
            txtEmisijaCO2.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' The ">" buttons pick the document that the link beside them points to, the "X" buttons clear
    ''' it, and a click on a filled link opens its document.
    ''' </summary>
    Private Sub cmdLinkDozvole2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLinkDozvole2.Click
        If ofd.ShowDialog(Me) = DialogResult.OK Then txtLink.Text = ofd.FileName
    End Sub

    Private Sub cmdLinkDelete2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLinkDelete2.Click
        txtLink.Text = ""
    End Sub

    Private Sub cmdLink2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLink2.Click
        If ofd.ShowDialog(Me) = DialogResult.OK Then txtLink2.Text = ofd.FileName
    End Sub

    Private Sub cmdLinkDeleteObrazac2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLinkDeleteObrazac2.Click
        txtLink2.Text = ""
    End Sub

    Private Sub txtLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLink.Click, txtLink2.Click
        If CType(sender, Control).Text = "" Then Return
        Try
            System.Diagnostics.Process.Start(CType(sender, Control).Text)
        Catch ex As Exception
            MsgBox("No File. " & ex.Message)
        End Try
    End Sub

End Class
