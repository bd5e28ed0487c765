' Saves one evaluation record from this form's controls into dbo.tblEvaluacijaEfikasnost, either
' as a new row or as an update of an existing one. Snimi first checks the form's MyReadOnly flag,
' fills in defaults and checks the required fields. It then builds one INSERT or UPDATE statement
' depending on the form's MyID, binds every control value as a named SqlParameter and runs the
' command. After a successful run it refreshes the list on the EvaluacijaEnergetska form, selects
' the saved row there and closes this form. Any failure leaves the form open with its data intact.
Imports System.Data.SqlClient

Partial Public Class EvaluacijaEnergetskaSingle
    Inherits Form

    ''' <summary>
    ''' Save routine with three possible endings: silent exit when read-only, a message and exit
    ''' when validation or execution fails, or save, refresh and close. Only the last path changes
    ''' the database or closes the form, so the user can correct input and try again after either
    ''' error path.
    ''' </summary>
    Private Sub Snimi()
        ' Nothing is validated or written in read-only mode, and the form stays open.
        If MyReadOnly Then Exit Sub
        ' Holds the whole SQL batch; the INSERT and UPDATE branches each build it from scratch.
        Dim tempstring As String
        Dim i As Integer
        ' Ends up as the row ID to select in the list: the identity returned by an insert, or MyID
        ' on update.
        Dim tempid As Integer = 0

        ' Area and floor count go to Decimal parameters, so an empty box is replaced with zero
        ' here to give them convertible text. The value is written back into the textbox, so the
        ' user sees the default if the save fails later. FormatNumber(0, 2) produces zero with two
        ' decimals in the current culture's format.
        If txtPovrsina.Text = "" Then
            txtPovrsina.Text = FormatNumber(0, 2)
        End If
        ' Same defaulting for the floor count, using a plain "0".
        If txtSpratnost.Text = "" Then
            txtSpratnost.Text = "0"
        End If


        ' Collects one fragment per missing required field, so the user gets a single message
        ' listing every gap rather than one message per field.
        Dim t As String = ""
        ' Name, project, city and partner are the required fields. The combos are checked by their
        ' Text, not by whether an item is selected.
        If txtNaziv.Text = "" Then
            t = t & MM(lblNaziv.Text)
        End If
        If cboProject.Text = "" Then
            t = t & MM(lblProject.Text)
        End If
        If cboGrad.Text = "" Then
            t = t & MM(lblGrad.Text)
        End If
        If cboPartner.Text = "" Then
            t = t & MM(lblPartner.Text)
        End If
        ' Any missing field aborts the save before a command is created, so nothing reaches the
        ' database.
        If t <> "" Then
            MsgBox(MME(t))
            Exit Sub
        End If

        ' MyID of -1 marks a record that is not yet in the table; any other value is the ID of the
        ' row to update.
        If MyID = -1 Then
            ' SQL pairs this column list with the VALUES list by position, so both lists must keep
            ' the same order and count. Adding a column means adding it in both places, in the
            ' UPDATE branch, and as a parameter below.
            tempstring = "INSERT INTO dbo.tblEvaluacijaEfikasnost ( " & vbCrLf
            tempstring &= "TenderID,EvalID,TIP,ProjectID, " & vbCrLf
            tempstring &= "RedniBroj,Protokol,DatumMaila,Link,Naziv, " & vbCrLf
            tempstring &= "PartnerID,LokacijaID,Kontakt,Tel,Fax, " & vbCrLf
            tempstring &= "EMail,Povrsina,Spratnost,TipVlasnistva,GodinaIzgradnje, " & vbCrLf
            tempstring &= "GodinaPoslje,GodinaPosljeOpis,EF11_Adekvatnost,EF12_Namjena,EF1A_PovrsinaDaNe, " & vbCrLf
            tempstring &= "EF1B_VlasnistvoDaNe,EF21_Primjenjensot,EF22_Svojstva10,EF22_Svojstva09,EF22_Svojstva08, " & vbCrLf
            tempstring &= "EF22_Svojstva07,EF22_Svojstva06,EF22_Svojstva05,EF23_Izvor10,EF23_Izvor09, " & vbCrLf
            tempstring &= "EF23_Izvor08,EF23_Izvor07,EF23_Izvor06,EF23_Izvor05,EF24_Nacin10, " & vbCrLf
            tempstring &= "EF24_Nacin09,EF24_Nacin08,EF24_Nacin07,EF24_Nacin06,EF24_Nacin05, " & vbCrLf
            tempstring &= "EF25_Stepen,EF26_Topla10,EF26_Topla09,EF26_Topla08,EF26_Topla07, " & vbCrLf
            tempstring &= "EF26_Topla06,EF26_Topla05,EF27_Hladjenje10,EF27_Hladjenje09,EF27_Hladjenje08, " & vbCrLf
            tempstring &= "EF27_Hladjenje07,EF27_Hladjenje06,EF27_Hladjenje05,EF28_Rasvjeta10,EF28_Rasvjeta09, " & vbCrLf
            tempstring &= "EF28_Rasvjeta08,EF28_Rasvjeta07,EF28_Rasvjeta06,EF28_Rasvjeta05,EF31_Sufinansiranje, " & vbCrLf
            tempstring &= "EF_Napomena,EF11_PO,EF12_PO,EF1A_PO,EF1B_PO, " & vbCrLf
            tempstring &= "EF1_PO,EF21_PO,EF22_PO,EF23_PO,EF24_PO, " & vbCrLf
            tempstring &= "EF25_PO,EF26_PO,EF27_PO,EF28_PO,EF2_PO, " & vbCrLf
            tempstring &= "EF31_PO,EF3_PO,EF11_BB,EF12_BB,EF1A_BB, " & vbCrLf
            tempstring &= "EF1B_BB,EF1_BB,EF21_BB,EF22_BB,EF23_BB, " & vbCrLf
            tempstring &= "EF24_BB,EF25_BB,EF26_BB,EF27_BB,EF28_BB, " & vbCrLf
            tempstring &= "EF2_BB,EF31_BB,EF3_BB,EFU_PO,EFU_BB, " & vbCrLf
            tempstring &= "TipVlasnistvaJR,Opsrkbljivac, " & vbCrLf
            tempstring &= "JR11_Adekvatnost,JR12_Namjena10,JR12_Namjena09, " & vbCrLf
            tempstring &= "JR12_Namjena08,JR12_Namjena07,JR12_Namjena06,JR21_Tip10, " & vbCrLf
            tempstring &= "JR21_Tip09,JR21_Tip08,JR21_Tip07,JR21_Tip06, " & vbCrLf
            tempstring &= "JP11_PO,JP12_PO,JP1_PO,JP21_PO, JP2_PO, JP31_PO, JP3_PO,  " & vbCrLf
            tempstring &= "JP11_BB, " & vbCrLf
            tempstring &= "JP12_BB,JP1_BB, JP21_BB, JP2_BB, JP31_BB, " & vbCrLf
            tempstring &= "JP3_BB,JPU_PO, " & vbCrLf
            tempstring &= "JPU_BB, " & vbCrLf
            ' This line and a few below omit vbCrLf. The trailing comma and space still keep the
            ' next fragment separated from this one.
            tempstring &= "JP_TroskoviElEnergije, JP_PotrosnjaElEnergije, JP_EmisijaCO2, "
            tempstring &= "JP41_PO,JP4_PO,JP51_PO, JP5_PO,  JP41_BB, JP4_BB, JP51_BB, JP5_BB, " & vbCrLf
            tempstring &= "JR31_OcekivaniVijek,JR41_PrimjenjenaRasvjeta,JR51_Spremnost, " & vbCrLf
            tempstring &= " VrijednostProjekta, PredvidjenaUsteda, PeriodPovrata, UcesceKorisnika, PrijedlogDirektora, Link2 " & vbCrLf
            tempstring &= " ) " & vbCrLf

            ' The placeholders follow the column order above one to one. The parameter names are
            ' bound by name, so the order of the Add calls further down does not matter.
            tempstring &= " VALUES ( " & vbCrLf

            tempstring &= "@TenderID,@EvalID,@TIP,@ProjectID, " & vbCrLf
            tempstring &= "@RedniBroj,@Protokol,@DatumMaila,@Link,@Naziv, " & vbCrLf
            tempstring &= "@PartnerID,@LokacijaID,@Kontakt,@Tel,@Fax, " & vbCrLf
            tempstring &= "@EMail,@Povrsina,@Spratnost,@TipVlasnistva,@GodinaIzgradnje, " & vbCrLf
            tempstring &= "@GodinaPoslje,@GodinaPosljeOpis,@EF11_Adekvatnost,@EF12_Namjena,@EF1A_PovrsinaDaNe, " & vbCrLf
            tempstring &= "@EF1B_VlasnistvoDaNe,@EF21_Primjenjensot,@EF22_Svojstva10,@EF22_Svojstva09,@EF22_Svojstva08, " & vbCrLf
            tempstring &= "@EF22_Svojstva07,@EF22_Svojstva06,@EF22_Svojstva05,@EF23_Izvor10,@EF23_Izvor09, " & vbCrLf
            tempstring &= "@EF23_Izvor08,@EF23_Izvor07,@EF23_Izvor06,@EF23_Izvor05,@EF24_Nacin10, " & vbCrLf
            tempstring &= "@EF24_Nacin09,@EF24_Nacin08,@EF24_Nacin07,@EF24_Nacin06,@EF24_Nacin05, " & vbCrLf
            tempstring &= "@EF25_Stepen,@EF26_Topla10,@EF26_Topla09,@EF26_Topla08,@EF26_Topla07, " & vbCrLf
            tempstring &= "@EF26_Topla06,@EF26_Topla05,@EF27_Hladjenje10,@EF27_Hladjenje09,@EF27_Hladjenje08, " & vbCrLf
            tempstring &= "@EF27_Hladjenje07,@EF27_Hladjenje06,@EF27_Hladjenje05,@EF28_Rasvjeta10,@EF28_Rasvjeta09, " & vbCrLf
            tempstring &= "@EF28_Rasvjeta08,@EF28_Rasvjeta07,@EF28_Rasvjeta06,@EF28_Rasvjeta05,@EF31_Sufinansiranje, " & vbCrLf
            tempstring &= "@EF_Napomena,@EF11_PO,@EF12_PO,@EF1A_PO,@EF1B_PO, " & vbCrLf
            tempstring &= "@EF1_PO,@EF21_PO,@EF22_PO,@EF23_PO,@EF24_PO, " & vbCrLf
            tempstring &= "@EF25_PO,@EF26_PO,@EF27_PO,@EF28_PO,@EF2_PO, " & vbCrLf
            tempstring &= "@EF31_PO,@EF3_PO,@EF11_BB,@EF12_BB,@EF1A_BB, " & vbCrLf
            tempstring &= "@EF1B_BB,@EF1_BB,@EF21_BB,@EF22_BB,@EF23_BB, " & vbCrLf
            tempstring &= "@EF24_BB,@EF25_BB,@EF26_BB,@EF27_BB,@EF28_BB, " & vbCrLf
            tempstring &= "@EF2_BB,@EF31_BB,@EF3_BB,@EFU_PO,@EFU_BB, " & vbCrLf
            tempstring &= "@TipVlasnistvaJR,@Opsrkbljivac, " & vbCrLf
            tempstring &= "@JR11_Adekvatnost,@JR12_Namjena10,@JR12_Namjena09, " & vbCrLf
            tempstring &= "@JR12_Namjena08,@JR12_Namjena07,@JR12_Namjena06,@JR21_Tip10, " & vbCrLf
            tempstring &= "@JR21_Tip09,@JR21_Tip08,@JR21_Tip07,@JR21_Tip06, " & vbCrLf
            tempstring &= "@JP11_PO, " & vbCrLf
            tempstring &= "@JP12_PO,@JP1_PO,@JP21_PO, " & vbCrLf
            tempstring &= "@JP2_PO,@JP31_PO,@JP3_PO,@JP11_BB, " & vbCrLf
            tempstring &= "@JP12_BB,@JP1_BB,@JP21_BB, " & vbCrLf
            tempstring &= "@JP2_BB,@JP31_BB,@JP3_BB,@JPU_PO, " & vbCrLf
            tempstring &= "@JPU_BB, " & vbCrLf
            ' Trailing spaces here stand in for the missing line breaks, so concatenated names do
            ' not run together.
            tempstring &= "@JP_TroskoviElEnergije, @JP_PotrosnjaElEnergije, @JP_EmisijaCO2,  "
            tempstring &= "@JP41_PO, @JP4_PO, @JP51_PO, @JP5_PO, @JP41_BB, @JP4_BB, @JP51_BB, @JP5_BB,  "
            tempstring &= "@JR31_OcekivaniVijek,@JR41_PrimjenjenaRasvjeta,@JR51_Spremnost,   "
            tempstring &= " @VrijednostProjekta, @PredvidjenaUsteda, @PeriodPovrata, @UcesceKorisnika, @PrijedlogDirektora, @Link2 " & vbCrLf
            tempstring &= " ) " & vbCrLf

            ' Runs in the same batch right after the insert and copies the new identity into the
            ' @ID output parameter, which is read back after ExecuteNonQuery.
            tempstring &= "SELECT @ID=@@IDENTITY " & vbCrLf
        Else
            ' Update path: every column is overwritten with the current control values, not only
            ' the ones the user changed.
            tempstring = "UPDATE dbo.tblEvaluacijaEfikasnost SET  " & vbCrLf
            tempstring &= "TenderID=@TenderID,EvalID=@EvalID, " & vbCrLf
            tempstring &= "TIP=@TIP,ProjectID=@ProjectID,RedniBroj=@RedniBroj, " & vbCrLf
            tempstring &= "Protokol=@Protokol,DatumMaila=@DatumMaila,Link=@Link, " & vbCrLf
            tempstring &= "Naziv=@Naziv,PartnerID=@PartnerID,LokacijaID=@LokacijaID, " & vbCrLf
            tempstring &= "Kontakt=@Kontakt,Tel=@Tel,Fax=@Fax, " & vbCrLf
            tempstring &= "EMail=@EMail,Povrsina=@Povrsina,Spratnost=@Spratnost, " & vbCrLf
            tempstring &= "TipVlasnistva=@TipVlasnistva,GodinaIzgradnje=@GodinaIzgradnje,GodinaPoslje=@GodinaPoslje, " & vbCrLf
            tempstring &= "GodinaPosljeOpis=@GodinaPosljeOpis,EF11_Adekvatnost=@EF11_Adekvatnost,EF12_Namjena=@EF12_Namjena, " & vbCrLf
            tempstring &= "EF1A_PovrsinaDaNe=@EF1A_PovrsinaDaNe,EF1B_VlasnistvoDaNe=@EF1B_VlasnistvoDaNe,EF21_Primjenjensot=@EF21_Primjenjensot, " & vbCrLf
            tempstring &= "EF22_Svojstva10=@EF22_Svojstva10,EF22_Svojstva09=@EF22_Svojstva09,EF22_Svojstva08=@EF22_Svojstva08, " & vbCrLf
            tempstring &= "EF22_Svojstva07=@EF22_Svojstva07,EF22_Svojstva06=@EF22_Svojstva06,EF22_Svojstva05=@EF22_Svojstva05, " & vbCrLf
            tempstring &= "EF23_Izvor10=@EF23_Izvor10,EF23_Izvor09=@EF23_Izvor09,EF23_Izvor08=@EF23_Izvor08, " & vbCrLf
            tempstring &= "EF23_Izvor07=@EF23_Izvor07,EF23_Izvor06=@EF23_Izvor06,EF23_Izvor05=@EF23_Izvor05, " & vbCrLf
            tempstring &= "EF24_Nacin10=@EF24_Nacin10,EF24_Nacin09=@EF24_Nacin09,EF24_Nacin08=@EF24_Nacin08, " & vbCrLf
            tempstring &= "EF24_Nacin07=@EF24_Nacin07,EF24_Nacin06=@EF24_Nacin06,EF24_Nacin05=@EF24_Nacin05, " & vbCrLf
            tempstring &= "EF25_Stepen=@EF25_Stepen,EF26_Topla10=@EF26_Topla10,EF26_Topla09=@EF26_Topla09, " & vbCrLf
            tempstring &= "EF26_Topla08=@EF26_Topla08,EF26_Topla07=@EF26_Topla07,EF26_Topla06=@EF26_Topla06, " & vbCrLf
            tempstring &= "EF26_Topla05=@EF26_Topla05,EF27_Hladjenje10=@EF27_Hladjenje10,EF27_Hladjenje09=@EF27_Hladjenje09, " & vbCrLf
            tempstring &= "EF27_Hladjenje08=@EF27_Hladjenje08,EF27_Hladjenje07=@EF27_Hladjenje07,EF27_Hladjenje06=@EF27_Hladjenje06, " & vbCrLf
            tempstring &= "EF27_Hladjenje05=@EF27_Hladjenje05,EF28_Rasvjeta10=@EF28_Rasvjeta10,EF28_Rasvjeta09=@EF28_Rasvjeta09, " & vbCrLf
            tempstring &= "EF28_Rasvjeta08=@EF28_Rasvjeta08,EF28_Rasvjeta07=@EF28_Rasvjeta07,EF28_Rasvjeta06=@EF28_Rasvjeta06, " & vbCrLf
            tempstring &= "EF28_Rasvjeta05=@EF28_Rasvjeta05,EF31_Sufinansiranje=@EF31_Sufinansiranje,EF_Napomena=@EF_Napomena, " & vbCrLf
            tempstring &= "EF11_PO=@EF11_PO,EF12_PO=@EF12_PO,EF1A_PO=@EF1A_PO, " & vbCrLf
            tempstring &= "EF1B_PO=@EF1B_PO,EF1_PO=@EF1_PO,EF21_PO=@EF21_PO, " & vbCrLf
            tempstring &= "EF22_PO=@EF22_PO,EF23_PO=@EF23_PO,EF24_PO=@EF24_PO, " & vbCrLf
            tempstring &= "EF25_PO=@EF25_PO,EF26_PO=@EF26_PO,EF27_PO=@EF27_PO, " & vbCrLf
            tempstring &= "EF28_PO=@EF28_PO,EF2_PO=@EF2_PO,EF31_PO=@EF31_PO, " & vbCrLf
            tempstring &= "EF3_PO=@EF3_PO,EF11_BB=@EF11_BB,EF12_BB=@EF12_BB, " & vbCrLf
            tempstring &= "EF1A_BB=@EF1A_BB,EF1B_BB=@EF1B_BB,EF1_BB=@EF1_BB, " & vbCrLf
            tempstring &= "EF21_BB=@EF21_BB,EF22_BB=@EF22_BB,EF23_BB=@EF23_BB, " & vbCrLf
            tempstring &= "EF24_BB=@EF24_BB,EF25_BB=@EF25_BB,EF26_BB=@EF26_BB, " & vbCrLf
            tempstring &= "EF27_BB=@EF27_BB,EF28_BB=@EF28_BB,EF2_BB=@EF2_BB, " & vbCrLf
            tempstring &= "EF31_BB=@EF31_BB,EF3_BB=@EF3_BB,EFU_PO=@EFU_PO, " & vbCrLf
            tempstring &= "EFU_BB=@EFU_BB, " & vbCrLf
            tempstring &= "TipVlasnistvaJR=@TipVlasnistvaJR,Opsrkbljivac=@Opsrkbljivac, " & vbCrLf
            tempstring &= "JR11_Adekvatnost=@JR11_Adekvatnost,JR12_Namjena10=@JR12_Namjena10,JR12_Namjena09=@JR12_Namjena09, " & vbCrLf
            tempstring &= "JR12_Namjena08=@JR12_Namjena08,JR12_Namjena07=@JR12_Namjena07,JR12_Namjena06=@JR12_Namjena06, " & vbCrLf
            tempstring &= "JR21_Tip10=@JR21_Tip10,JR21_Tip09=@JR21_Tip09, " & vbCrLf
            tempstring &= "JR21_Tip08=@JR21_Tip08,JR21_Tip07=@JR21_Tip07,JR21_Tip06=@JR21_Tip06, " & vbCrLf
            tempstring &= "JP11_PO=@JP11_PO,JP12_PO=@JP12_PO,JP1_PO=@JP1_PO, " & vbCrLf
            tempstring &= "JP21_PO=@JP21_PO, " & vbCrLf
            tempstring &= "JP2_PO=@JP2_PO,JP31_PO=@JP31_PO, " & vbCrLf
            tempstring &= "JP3_PO=@JP3_PO,JP11_BB=@JP11_BB,JP12_BB=@JP12_BB, " & vbCrLf
            tempstring &= "JP1_BB=@JP1_BB,JP21_BB=@JP21_BB, " & vbCrLf
            tempstring &= "JP2_BB=@JP2_BB,JP31_BB=@JP31_BB, " & vbCrLf
            tempstring &= "JP3_BB=@JP3_BB,JPU_PO=@JPU_PO, " & vbCrLf
            tempstring &= "JPU_BB=@JPU_BB, " & vbCrLf
            tempstring &= "JP_TroskoviElEnergije=@JP_TroskoviElEnergije, JP_PotrosnjaElEnergije=@JP_PotrosnjaElEnergije, JP_EmisijaCO2=@JP_EmisijaCO2, " & vbCrLf
            tempstring &= "JP41_PO=@JP41_PO,JP4_PO=@JP4_PO,JP51_PO=@JP51_PO, JP5_PO=@JP5_PO, "
            tempstring &= "JP41_BB=@JP41_BB, JP4_BB=@JP4_BB,JP51_BB=@JP51_BB,JP5_BB=@JP5_BB,  "
            tempstring &= "JR31_OcekivaniVijek=@JR31_OcekivaniVijek,JR41_PrimjenjenaRasvjeta=@JR41_PrimjenjenaRasvjeta, "
            tempstring &= "JR51_Spremnost=@JR51_Spremnost,   "
            tempstring &= " VrijednostProjekta=@VrijednostProjekta, PredvidjenaUsteda=@PredvidjenaUsteda, "
            tempstring &= " PeriodPovrata=@PeriodPovrata, UcesceKorisnika=@UcesceKorisnika, "
            tempstring &= " PrijedlogDirektora=@PrijedlogDirektora, Link2=@Link2 " & vbCrLf
            ' Limits the update to the row whose ID is the form's MyID, passed through @ID as an
            ' input value.
            tempstring &= "WHERE ID=@ID " & vbCrLf
        End If
        ' Uses the shared connection from AppGetDB. ExecuteNonQuery needs that connection to be
        ' open, and this method neither opens nor closes it.
        Dim temp As New SqlCommand(tempstring, AppGetDB)
        temp.CommandType = CommandType.Text

        ' One variable is reused for every parameter; each New creates a separate object, which is
        ' added to the command before the variable is reassigned.
        Dim tempparam As SqlParameter

        ' @ID serves both statement forms. On insert it is an output that receives @@IDENTITY. On
        ' update it is an input holding MyID for the WHERE clause.
        tempparam = New SqlParameter("@ID", SqlDbType.Int)
        If MyID = -1 Then
            tempparam.Direction = ParameterDirection.Output
        Else
            tempparam.Value = MyID
        End If
        temp.Parameters.Add(tempparam)

        ' TenderID is always written as 0 from this form, on insert and on update alike.
        tempparam = New SqlParameter("@TenderID", SqlDbType.Int)
        tempparam.Value = 0
        temp.Parameters.Add(tempparam)

        ' SelectedItem is typed Object, so .ID is resolved at run time. The selected item must
        ' expose an ID member, and a combo with no selected item fails here, before the command
        ' runs.
        tempparam = New SqlParameter("@EvalID", SqlDbType.Int)
        tempparam.Value = cboEvaluacijaID.SelectedItem.ID
        temp.Parameters.Add(tempparam)

        ' The type is stored as the combo's display text; the note field further down switches on
        ' this combo's index.
        tempparam = New SqlParameter("@TIP", SqlDbType.NVarChar, 50)
        tempparam.Value = cboTip.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@ProjectID", SqlDbType.Int)
        tempparam.Value = cboProject.SelectedItem.ID
        temp.Parameters.Add(tempparam)

        ' Strings are passed as they are; the size argument sets the declared NVarChar length sent
        ' with the parameter.
        tempparam = New SqlParameter("@RedniBroj", SqlDbType.NVarChar, 20)
        tempparam.Value = txtRBR.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Protokol", SqlDbType.NVarChar, 20)
        tempparam.Value = txtProtokol.Text
        temp.Parameters.Add(tempparam)

        ' An empty date box becomes SQL NULL. Otherwise the text is passed as it is and converted
        ' to SmallDateTime when the command executes. Text that does not parse fails there and is
        ' reported by the Catch block.
        tempparam = New SqlParameter("@DatumMaila", SqlDbType.SmallDateTime)
        If txtDatumMaila.Text = "" Then tempparam.Value = DBNull.Value Else tempparam.Value = txtDatumMaila.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Link", SqlDbType.NVarChar, 200)
        tempparam.Value = txtLink.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Naziv", SqlDbType.NVarChar, 100)
        tempparam.Value = txtNaziv.Text
        temp.Parameters.Add(tempparam)

        ' Partner and city IDs come from the selected items in the same late-bound way as EvalID;
        ' the validation above ensured only that the combos' Text is non-empty.
        tempparam = New SqlParameter("@PartnerID", SqlDbType.Int)
        tempparam.Value = cboPartner.SelectedItem.ID
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@LokacijaID", SqlDbType.Int)
        tempparam.Value = cboGrad.SelectedItem.ID
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Kontakt", SqlDbType.NVarChar, 50)
        tempparam.Value = txtKontakt.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Tel", SqlDbType.NVarChar, 50)
        tempparam.Value = txtTel.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Fax", SqlDbType.NVarChar, 50)
        tempparam.Value = txtFax.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EMail", SqlDbType.NVarChar, 50)
        tempparam.Value = txtEMail.Text
        temp.Parameters.Add(tempparam)

        ' The area text, possibly defaulted to zero above, is converted to Decimal only at
        ' execution time.
        tempparam = New SqlParameter("@Povrsina", SqlDbType.Decimal)
        tempparam.Value = txtPovrsina.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Spratnost", SqlDbType.Decimal)
        tempparam.Value = txtSpratnost.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@TipVlasnistva", SqlDbType.NVarChar, 20)
        tempparam.Value = cboTipVlasnistva.Text
        temp.Parameters.Add(tempparam)

        ' The year fields are optional: empty or non-numeric text becomes NULL instead of failing.
        ' For example, "abc" is stored as NULL and "1985" as 1985.
        tempparam = New SqlParameter("@GodinaIzgradnje", SqlDbType.SmallInt)
        If txtGodinaIzgradnje.Text = "" OrElse Not IsNumeric(txtGodinaIzgradnje.Text) Then tempparam.Value = DBNull.Value Else tempparam.Value = txtGodinaIzgradnje.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@GodinaPoslje", SqlDbType.SmallInt)
        If txtGodinaPoslje.Text = "" OrElse Not IsNumeric(txtGodinaPoslje.Text) Then tempparam.Value = DBNull.Value Else tempparam.Value = txtGodinaPoslje.Text
        temp.Parameters.Add(tempparam)

        ' The column named GodinaPosljeOpis is filled from the txtKratakOpis box.
        tempparam = New SqlParameter("@GodinaPosljeOpis", SqlDbType.NVarChar, 1000)
        tempparam.Value = txtKratakOpis.Text
        temp.Parameters.Add(tempparam)

        ' Single-choice answers are stored as the combo's SelectedIndex, so the order of the
        ' combo's items defines the stored codes. The third item, for example, is saved as 2.
        ' Reordering the items changes what existing codes mean when the record is read back.
        tempparam = New SqlParameter("@EF11_Adekvatnost", SqlDbType.TinyInt)
        tempparam.Value = cboEF11_Adekvatnost.SelectedIndex
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF12_Namjena", SqlDbType.TinyInt)
        tempparam.Value = cboEF12_Namjena.SelectedIndex
        temp.Parameters.Add(tempparam)

        ' These two yes/no fields are stored as the combo's display text in an NVarChar(2) column,
        ' not as an index.
        tempparam = New SqlParameter("@EF1A_PovrsinaDaNe", SqlDbType.NVarChar, 2)
        tempparam.Value = cboEF1A_PovrsinaDaNe.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1B_VlasnistvoDaNe", SqlDbType.NVarChar, 2)
        tempparam.Value = cboEF1B_VlasnistvoDaNe.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF21_Primjenjensot", SqlDbType.TinyInt)
        tempparam.Value = cboEF21_Primjenjenost.SelectedIndex
        temp.Parameters.Add(tempparam)

        ' Each checkbox in the EF22 to EF28 groups, suffixes 10 down to 05, maps to its own
        ' TinyInt column through BoolToTiny, which receives the box's Checked state.
        tempparam = New SqlParameter("@EF22_Svojstva10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF22_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_Svojstva09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF22_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_Svojstva08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF22_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_Svojstva07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF22_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_Svojstva06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF22_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_Svojstva05", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF22_05.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_Izvor10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF23_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_Izvor09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF23_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_Izvor08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF23_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_Izvor07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF23_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_Izvor06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF23_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_Izvor05", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF23_05.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_Nacin10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF24_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_Nacin09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF24_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_Nacin08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF24_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_Nacin07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF24_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_Nacin06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF24_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_Nacin05", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF24_05.Checked)
        temp.Parameters.Add(tempparam)

        ' EF25 is a single choice within the checkbox run, so it is stored by index like the other
        ' combos.
        tempparam = New SqlParameter("@EF25_Stepen", SqlDbType.TinyInt)
        tempparam.Value = cboEF25_Stepen.SelectedIndex
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_Topla10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF26_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_Topla09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF26_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_Topla08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF26_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_Topla07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF26_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_Topla06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF26_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_Topla05", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF26_05.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_Hladjenje10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF27_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_Hladjenje09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF27_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_Hladjenje08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF27_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_Hladjenje07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF27_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_Hladjenje06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF27_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_Hladjenje05", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF27_05.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_Rasvjeta10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF28_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_Rasvjeta09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF28_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_Rasvjeta08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF28_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_Rasvjeta07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF28_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_Rasvjeta06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF28_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_Rasvjeta05", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkEF28_05.Checked)
        temp.Parameters.Add(tempparam)

        ' Co-financing answer, stored as a combo index.
        tempparam = New SqlParameter("@EF31_Sufinansiranje", SqlDbType.TinyInt)
        tempparam.Value = cboEF31_Sufinansiranje.SelectedIndex
        temp.Parameters.Add(tempparam)

        ' One note column is shared by both record types. Type index 0 saves txtNapomena and any
        ' other type saves txtNapomenaJR, so only the note box for the current type is written.
        tempparam = New SqlParameter("@EF_Napomena", SqlDbType.NVarChar, 4000)
        If cboTip.SelectedIndex = 0 Then
            tempparam.Value = txtNapomena.Text
        Else
            tempparam.Value = txtNapomenaJR.Text
        End If
        temp.Parameters.Add(tempparam)

        ' The EF PO boxes each pass their text to a Decimal column. The boxes need numeric text:
        ' an empty or non-numeric box fails conversion at execution and is reported by the Catch
        ' block.
        tempparam = New SqlParameter("@EF11_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF11_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF12_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF12_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1A_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF1A_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1B_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF1B_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF1_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF21_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF21_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF22_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF23_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF24_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF25_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF25_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF26_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF27_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF28_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF2_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF2_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF31_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF31_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF3_PO", SqlDbType.Decimal)
        tempparam.Value = txtEF3_PO.Text
        temp.Parameters.Add(tempparam)

        ' The BB boxes follow the same pattern and have the same numeric-text requirement as the
        ' PO boxes above.
        tempparam = New SqlParameter("@EF11_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF11_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF12_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF12_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1A_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF1A_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1B_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF1B_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF1_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF1_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF21_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF21_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF22_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF22_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF23_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF23_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF24_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF24_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF25_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF25_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF26_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF26_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF27_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF27_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF28_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF28_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF2_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF2_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF31_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF31_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EF3_BB", SqlDbType.Decimal)
        tempparam.Value = txtEF3_BB.Text
        temp.Parameters.Add(tempparam)

        ' EFU PO and BB close the EF section and are passed as Decimal in the same way.
        tempparam = New SqlParameter("@EFU_PO", SqlDbType.Decimal)
        tempparam.Value = txtEFU_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@EFU_BB", SqlDbType.Decimal)
        tempparam.Value = txtEFU_BB.Text
        temp.Parameters.Add(tempparam)

        ' Ownership type for the JR section, stored as display text in a column separate from
        ' TipVlasnistva.
        tempparam = New SqlParameter("@TipVlasnistvaJR", SqlDbType.NVarChar, 20)
        tempparam.Value = cboTipVlasnistvaJR.Text
        temp.Parameters.Add(tempparam)

        ' The parameter and column keep the spelling Opsrkbljivac while the control is
        ' cboOpskrbljivac. The name in the SQL text and the parameter name must match exactly.
        tempparam = New SqlParameter("@Opsrkbljivac", SqlDbType.NVarChar, 20)
        tempparam.Value = cboOpskrbljivac.Text
        temp.Parameters.Add(tempparam)

        ' JR adequacy answer, stored as a combo index.
        tempparam = New SqlParameter("@JR11_Adekvatnost", SqlDbType.TinyInt)
        tempparam.Value = cboJR11_Adekvatnost.SelectedIndex
        temp.Parameters.Add(tempparam)

        ' JR12 and JR21 columns take their values from checkboxes named chkJP_12 and chkJP_21,
        ' again one TinyInt per box.
        tempparam = New SqlParameter("@JR12_Namjena10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_12_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR12_Namjena09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_12_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR12_Namjena08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_12_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR12_Namjena07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_12_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR12_Namjena06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_12_06.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR21_Tip10", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_21_10.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR21_Tip09", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_21_09.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR21_Tip08", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_21_08.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR21_Tip07", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_21_07.Checked)
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR21_Tip06", SqlDbType.TinyInt)
        tempparam.Value = BoolToTiny(chkJP_21_06.Checked)
        temp.Parameters.Add(tempparam)

        ' The JP columns and parameters are filled from textboxes prefixed txtJR, such as
        ' txtJR11_PO for JP11_PO. Any rename must keep this mapping intact.
        tempparam = New SqlParameter("@JP11_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR11_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP12_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR12_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP1_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR1_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP21_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR21_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP2_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR2_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP31_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR31_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP3_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR3_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP11_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR11_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP12_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR12_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP1_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR1_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP21_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR21_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP2_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR2_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP31_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR31_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP3_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR3_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JPU_PO", SqlDbType.Decimal)
        tempparam.Value = txtJRU_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JPU_BB", SqlDbType.Decimal)
        tempparam.Value = txtJRU_BB.Text
        temp.Parameters.Add(tempparam)

        ' Electricity cost, consumption and CO2 values are passed as Decimal text with the same
        ' numeric requirement as the PO and BB boxes.
        tempparam = New SqlParameter("@JP_TroskoviElEnergije", SqlDbType.Decimal)
        tempparam.Value = txtTroskoviElEnergije.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP_PotrosnjaElEnergije", SqlDbType.Decimal)
        tempparam.Value = txtPotrosnjaElEnergije.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP_EmisijaCO2", SqlDbType.Decimal)
        tempparam.Value = txtEmisijaCO2.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP41_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR41_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP4_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR4_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP51_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR51_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP5_PO", SqlDbType.Decimal)
        tempparam.Value = txtJR5_PO.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP41_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR41_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP4_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR4_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP51_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR51_BB.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JP5_BB", SqlDbType.Decimal)
        tempparam.Value = txtJR5_BB.Text
        temp.Parameters.Add(tempparam)

        ' These three JR answers are stored by index, in the same way as the EF combos.
        tempparam = New SqlParameter("@JR31_OcekivaniVijek", SqlDbType.TinyInt)
        tempparam.Value = cboJR31_OcekivaniVijek.SelectedIndex
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR41_PrimjenjenaRasvjeta", SqlDbType.TinyInt)
        tempparam.Value = cboJR41_PrimjenjenaRasvjeta.SelectedIndex
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@JR51_Spremnost", SqlDbType.TinyInt)
        tempparam.Value = cboJR51_Spremnost.SelectedIndex
        temp.Parameters.Add(tempparam)

        ' Project value, savings, payback period, user share and the director's proposal are all
        ' Decimal text; the Link2 string closes the parameter list.
        tempparam = New SqlParameter("@VrijednostProjekta", SqlDbType.Decimal)
        tempparam.Value = txtVrijednostProjekta.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@PredvidjenaUsteda", SqlDbType.Decimal)
        tempparam.Value = txtPredvidjenaUsteda.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@PeriodPovrata", SqlDbType.Decimal)
        tempparam.Value = txtPeriodPovrata.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@UcesceKorisnika", SqlDbType.Decimal)
        tempparam.Value = txtUcesceKorisnika.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@PrijedlogDirektora", SqlDbType.Decimal)
        tempparam.Value = txtPrijedlogDirektora.Text
        temp.Parameters.Add(tempparam)

        tempparam = New SqlParameter("@Link2", SqlDbType.NVarChar, 200)
        tempparam.Value = txtLink2.Text
        temp.Parameters.Add(tempparam)


        ' Any error from the database or from parameter conversion is caught here. The form stays
        ' open so the user can correct the input and save again.
        Try
            temp.ExecuteNonQuery()
        Catch ex As Exception
            ' Shows the full exception text, including the stack trace, rather than only the
            ' message.
            MsgBox(ex.ToString)
            temp.Dispose()
            Exit Sub
        End Try

        ' For an insert, the output parameter holds the identity set by the batch's SELECT; it is
        ' converted implicitly from Object to Integer. For an update, the ID is already known.
        If MyID = -1 Then
            tempid = temp.Parameters("@ID").Value
        Else
            tempid = MyID
        End If
        ' The command is disposed only after the output parameter has been read.
        temp.Dispose()

        ' Reloads the list on the EvaluacijaEnergetska form so that it includes the saved values,
        ' then searches it for the saved row.
        EvaluacijaEnergetska.PopulateLV()
        For i = 0 To EvaluacijaEnergetska.LV.Items.Count - 1
            ' Compares each item's text with the integer ID; with late conversion, text "15"
            ' matches ID 15. The first match is selected, focused and scrolled into view. If no
            ' item matches, nothing is selected.
            If EvaluacijaEnergetska.LV.Items(i).Text = tempid Then
                EvaluacijaEnergetska.LV.Items(i).Selected = True
                EvaluacijaEnergetska.LV.Items(i).Focused = True
                EvaluacijaEnergetska.LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        ' Runs only after a successful save and list refresh.
        Sviraj("STAVKA")

        ' Closing the form is the final step and happens only on success, so an error or failed
        ' validation keeps the user's input on screen.
        Me.Close()
    End Sub


End Class
