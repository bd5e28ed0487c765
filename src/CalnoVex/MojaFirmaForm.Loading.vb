' Sets up the company-settings dialog: on load it hides tabs by locale and licence, labels every
' control from localized resources, fills the choice lists, then copies each value of the global
' MojaFirma record into its control. Form_Load fixes the call order. The combo boxes must be
' filled before LoadFields, because LoadFields selects entries by matching item IDs against stored
' values. Saving goes through Snimi, and closing goes through cmdExit, which is also the form's
' Esc key. The only database access here is the project count in Resursi, which decides whether
' the credit tab stays.
Imports System.Data.SqlClient

Partial Public Class MojaFirmaForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes tabs before anything is filled, so hidden pages are already gone when LoadFields
    ''' writes their controls. Tab removal happens only here and in Resursi.
    ''' </summary>
    Private Sub UsersForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TabPage6 is removed when MozelKreditModul returns False. Resursi can also remove it
        ' later, so the tab stays only if both checks pass.
        If MozelKreditModul(0, 2) = False Then TabControl1.TabPages.Remove(TabPage6)

        ' Keeps the tab that matches the locale. For example, 2 keeps TabPage5 and drops TabPage4,
        ' while 1 and 3 keep TabPage4 and drop TabPage5. The value 0 drops both. Any other value
        ' matches no case, so both stay.
        Select Case MojaFirma.Lokalizacija
            Case 0 ' SVE
                TabControl1.TabPages.Remove(TabPage4)
                TabControl1.TabPages.Remove(TabPage5)
            Case 1 ' BOSNA I HERCEGOVINA
                TabControl1.TabPages.Remove(TabPage5)
            Case 2 ' CRNA GORA
                TabControl1.TabPages.Remove(TabPage4)
            Case 3 ' REPUBLIKA SRPSKA
                TabControl1.TabPages.Remove(TabPage5)
        End Select

        Resursi()
        PopulateCBOLokalizacija()
        PopulateCBOSistem()
        PopulateCBOCurrencyAutoConvert()
        PopulatecboKonta()
        PopulateCboVN()
        LoadFields()

        txtName.Focus()

    End Sub

    ''' <summary>
    ''' With the focus on a child control, this runs only if the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then CallHelp(316, Me)
    End Sub

    ''' <summary>
    ''' Sets every caption from localized resource IDs, except a few fixed English strings. Setting
    ''' CancelButton to cmdExit makes Esc run cmdExit_Click.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(24, -1)
        Me.CancelButton = cmdExit

        TabPage1.Text = LoadRes(249, -1)
        TabPage2.Text = LoadRes(555, -1)
        TabPage3.Text = LoadRes(567, -1)
        TabPage4.Text = "FederacijaBH/RS"
        TabPage5.Text = "Montenegro"
        TabPage6.Text = LoadRes(838, -1)

        lblName.Text = LoadRes(71, -1) & ":"
        lblShortName.Text = LoadRes(61, -1) & ":"
        lblAddress.Text = LoadRes(72, -1) & ":"
        lblCity.Text = LoadRes(73, -1) & ":"
        lblCountry.Text = LoadRes(74, -1) & ":"
        lblPhone.Text = LoadRes(75, -1) & ":"
        lblFax.Text = LoadRes(76, -1) & ":"
        lblEMail.Text = LoadRes(77, -1) & ":"
        lblWWW.Text = LoadRes(78, -1) & ":"
        lblDirector.Text = LoadRes(79, -1) & ":"
        lblLokalizacija.Text = LoadRes(367, -1) & ":"
        lblCurrency.Text = LoadRes(240, -1) & ":"
        lblJIB.Text = LoadRes(248, -1) & ":"

        lblSistem.Text = LoadRes(368, -1) & ":"

        lblBank.Text = LoadRes(251, -1) & ":"
        lblAccount.Text = LoadRes(253, -1) & ":"

        ' TabPage2
        lblSistem.Text = "System:"
        chkImportExcel.Text = "Import Excel"
        chkTestKey.Text = LoadRes(556, -1)
        lblOnLineFirma.Text = "OnLine Account:"
        chkFMRFakture.Text = LoadRes(649, -1)
        chkObaveznoProtukonto.Text = LoadRes(692, -1)
        chkAbsIznos.Text = LoadRes(714, -1)
        chkUseAutoConvert.Text = LoadRes(741, -1)
        chkVrstaUnosa.Text = LoadRes(771, -1)
        chkOstaviKonto.Text = LoadRes(926, -1)
        chkDodOpis.Text = "Dodani Opis"


        lblOsnovica.Text = LoadRes(414, -1) & ":"
        lblPLACE_FIRMA.Text = LoadRes(71, -1) & ":"
        lblPLACE_FIRMA_SIFOPCINE.Text = LoadRes(637, -1) & ":"
        lblPLACE_FIRMA_STARIBROJ.Text = LoadRes(670, -1) & ":"

        lblVirmanVisina.Text = LoadRes(198, -1) & " Height:"
        lblVirmanPF.Text = LoadRes(198, -1) & " Page Footer:"

        lblSifraDjelatnosti.Text = LoadRes(903, -1) & ":"

        lblPL_MN_PIO.Text = LoadRes(253, -1) & " " & LoadRes(416, -1) & ":"
        lblPL_MN_POREZ.Text = LoadRes(253, -1) & " " & LoadRes(418, -1) & ":"
        lblPL_MN_PRIREZ.Text = LoadRes(253, -1) & " " & LoadRes(668, -1) & ":"
        lblObaveze.Text = LoadRes(671, -1) & ":"
        lblTroskovi.Text = LoadRes(68, -1) & ":"

        lblKontoPIO.Text = LoadRes(85, -1) & " " & LoadRes(416, -1) & ":"
        lblKontoPorez.Text = LoadRes(85, -1) & " " & LoadRes(418, -1) & ":"
        lblKontoPrirez.Text = LoadRes(85, -1) & " " & LoadRes(668, -1) & ":"
        lblKontoNeto.Text = LoadRes(85, -1) & " " & LoadRes(411, -1) & ":"

        cmdSave.Text = LoadRes(55, 0)
        cmdExit.Text = LoadRes(22, 0)
        cbServerManager.Text = LoadRes(563, -1)
        cbAutoLogIn.Text = LoadRes(568, -1)

        lblKontoObav.Text = LoadRes(839, -1) & ":"
        lblKontoPotGla.Text = LoadRes(840, -1) & ":"
        lblKontoPotKam.Text = LoadRes(841, -1) & ":"
        lblKontoPrihKam.Text = LoadRes(860, -1) & ":"
        lblKontoDugKred.Text = LoadRes(861, -1) & ":"
        lblVrstaNalogaObaveze.Text = LoadRes(865, -1) & ":"
        lblVrstaNalogaPotrazivanja.Text = LoadRes(866, -1) & ":"
        lblKontoKNSPot.Text = LoadRes(895, -1) & ":"
        lblKontoKNSPrih.Text = LoadRes(896, -1) & ":"
        lblKNS.Text = LoadRes(897, -1) & " %:"
        lblKNSDani.Text = LoadRes(898, -1) & ":"


        ' COUNT always returns exactly one row, so ExecuteScalar gives the number of projects with
        ' a nonzero Krediti flag. Zero projects hides the credit tab even when the module check in
        ' Form_Load passed.
        Dim mySQL As String = "SELECT Count(ProjectID) AS iCount FROM dbo.tblProjects WHERE Krediti<>0"

        Dim myCmd As SqlCommand
        Dim iCount As Integer = 0

        ' Runs on the shared connection from AppGetDB, so that connection has to be open before
        ' the form loads.
        myCmd = New SqlCommand(mySQL, AppGetDB)
        myCmd.CommandType = CommandType.Text

        iCount = NullToNula(myCmd.ExecuteScalar)

        myCmd.Dispose()

        If iCount = 0 Then
            TabControl1.TabPages.Remove(TabPage6)
        End If


    End Sub

    ''' <summary>
    ''' A one-way copy from MojaFirma into the controls; nothing here writes back. Null-prone
    ''' numbers pass through NullToNula, and string keys pass through NullToPrazno, before they are
    ''' formatted or compared.
    ''' </summary>
    Private Sub LoadFields()

        txtName.Text = MojaFirma.Name
        txtShortName.Text = MojaFirma.ShortName
        txtAddress.Text = MojaFirma.Address
        txtCity.Text = MojaFirma.City
        txtCountry.Text = MojaFirma.Country
        txtPhone.Text = MojaFirma.Phone
        txtFax.Text = MojaFirma.Fax
        txtEMail.Text = MojaFirma.EMail
        txtWWW.Text = MojaFirma.WWW
        txtDirector.Text = MojaFirma.Director
        txtCurrency.Text = MojaFirma.Currency
        txtJIB.Text = MojaFirma.JIB
        txtBank.Text = MojaFirma.Bank
        txtAccount.Text = MojaFirma.Account

        txtOnLineFirma.Text = MojaFirma.OnLineFirma

        ' FormatNumber with 2 decimals shows a stored 1234.5 as 1234.50, with grouping taken from
        ' the current culture. Null is shown as 0.00.
        txtOsnovica.Text = FormatNumber(NullToNula(MojaFirma.Osnovica), 2)

        txtPLACE_FIRMA.Text = MojaFirma.PLACE_FIRMA
        txtPLACE_FIRMA_SIFOPCINE.Text = MojaFirma.PLACE_FIRMA_SIFOPCINE
        txtPLACE_FIRMA_STARIBROJ.Text = MojaFirma.PLACE_FIRMA_STARIBROJ
        txtPL_MN_PIO.Text = MojaFirma.PL_MN_PIO
        txtPL_MN_POREZ.Text = MojaFirma.PL_MN_POREZ
        txtPL_MN_PRIREZ.Text = MojaFirma.PL_MN_PRIREZ
        txtPL_MN_OB_PIO.Text = MojaFirma.PL_MN_OB_PIO
        txtPL_MN_TR_PIO.Text = MojaFirma.PL_MN_TR_PIO
        txtPL_MN_OB_POREZ.Text = MojaFirma.PL_MN_OB_POREZ
        txtPL_MN_TR_POREZ.Text = MojaFirma.PL_MN_TR_POREZ
        txtPL_MN_OB_PRIREZ.Text = MojaFirma.PL_MN_OB_PRIREZ
        txtPL_MN_TR_PRIREZ.Text = MojaFirma.PL_MN_TR_PRIREZ
        txtPL_MN_OB_NETO.Text = MojaFirma.PL_MN_OB_NETO
        txtPL_MN_TR_NETO.Text = MojaFirma.PL_MN_TR_NETO

        txtVirmanVisina.Text = MojaFirma.Virmani_Visina
        txtVirmanPF.Text = MojaFirma.Virmani_PF

        txtKNS.Text = FormatNumber(NullToNula(MojaFirma.KR_KNS), 2)
        ' The day count uses 0 decimals, so a stored 30 displays as "30".
        txtKNSDani.Text = FormatNumber(NullToNula(MojaFirma.KR_KNSDani), 0)

        txtSifraDjelatnosti.Text = MojaFirma.SIF_DJELAT

        txtNadleznoMinistarstvo.Text = MojaFirma.NadleznoMinistarstvo
        txtPotrosackaJedinica.Text = MojaFirma.PotrosackaJedinica
        txtSjedistePotrosackeJedinice.Text = MojaFirma.SjedistePotrosackeJedinice
        txtOrganizacijskiKod.Text = MojaFirma.OrganizacijskiKod
        txtFunkcionalniKod.Text = MojaFirma.FunkcionalniKod

        txtODKonto.Text = MojaFirma.ODKonto
        txtODKontoTrosak.Text = MojaFirma.ODKontoTrosak

        txtODKontoZDRO.Text = MojaFirma.ODKontoZDRO
        txtODKontoZDRT.Text = MojaFirma.ODKontoZDRT
        txtODKontoPIOO.Text = MojaFirma.ODKontoPIOO
        txtODKontoPIOT.Text = MojaFirma.ODKontoPIOT
        txtODKontoPorezO.Text = MojaFirma.ODKontoPorezO
        txtODKontoPorezT.Text = MojaFirma.ODKontoPorezT
        txtODKontoPORNO.Text = MojaFirma.ODKontoPORNO
        txtODKontoPORNT.Text = MojaFirma.ODKontoPORNT

        txtODKontoPORVO.Text = MojaFirma.ODKontoPORVO
        txtODKontoPORVT.Text = MojaFirma.ODKontoPORVT

        ' Any nonzero stored value checks the box. For example, 1, -1 and 2 all display as
        ' checked, and only 0 leaves it clear.
        If MojaFirma.ImportExcel = 0 Then chkImportExcel.Checked = False Else chkImportExcel.Checked = True
        If MojaFirma.TestKey = 0 Then chkTestKey.Checked = False Else chkTestKey.Checked = True
        If MojaFirma.FMRFakture = 0 Then chkFMRFakture.Checked = False Else chkFMRFakture.Checked = True
        If MojaFirma.ObaveznoProtukonto = 0 Then chkObaveznoProtukonto.Checked = False Else chkObaveznoProtukonto.Checked = True
        If MojaFirma.ABSIznos = 0 Then chkAbsIznos.Checked = False Else chkAbsIznos.Checked = True
        If MojaFirma.UseAutoConvert = 0 Then chkUseAutoConvert.Checked = False Else chkUseAutoConvert.Checked = True
        If MojaFirma.VrstaUnosa = 0 Then chkVrstaUnosa.Checked = False Else chkVrstaUnosa.Checked = True
        If MojaFirma.OstaviKonto = 0 Then chkOstaviKonto.Checked = False Else chkOstaviKonto.Checked = True
        If MojaFirma.DodOpis = 0 Then chkDodOpis.Checked = False Else chkDodOpis.Checked = True

        Dim i As Integer

        ' This loop and the next two have no Exit For, so they scan every item. If several items
        ' share the ID, the last one wins. If none matches, the index 0 set by the populate
        ' routine stays.
        For i = 0 To cboLokalizacija.Items.Count - 1
            If cboLokalizacija.Items(i).ID = NullToNula(MojaFirma.Lokalizacija) Then
                cboLokalizacija.SelectedIndex = i
            End If
        Next i

        For i = 0 To cboSistem.Items.Count - 1
            If cboSistem.Items(i).ID = NullToNula(MojaFirma.Sistem) Then
                cboSistem.SelectedIndex = i
            End If
        Next i

        For i = 0 To cboCurrencyAutoConvert.Items.Count - 1
            ' Matched as a string through NullToPrazno, unlike the numeric locale and system IDs
            ' above.
            If cboCurrencyAutoConvert.Items(i).ID = NullToPrazno(MojaFirma.CurrencyAutoConvert) Then
                cboCurrencyAutoConvert.SelectedIndex = i
            End If
        Next i
        ' Comes from global settings rather than MojaFirma. Only the exact value 1 checks the box.
        If gUseManager = 1 Then
            cbServerManager.Checked = True
        Else
            cbServerManager.Checked = False
        End If
        If gAutoLogIn = 1 Then
            cbAutoLogIn.Checked = True
        Else
            cbAutoLogIn.Checked = False
        End If

        ' The credit account and order-type loops stop at the first matching ID. If no ID matches,
        ' the combo keeps whatever selection it had after being filled.
        For i = 0 To cboKontoObav.Items.Count - 1
            If cboKontoObav.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoObav) Then
                cboKontoObav.SelectedIndex = i
                Exit For
            End If
        Next i

        For i = 0 To cboKontoPotGla.Items.Count - 1
            If cboKontoPotGla.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoPotGla) Then
                cboKontoPotGla.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboKontoPotKam.Items.Count - 1
            If cboKontoPotKam.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoPotKam) Then
                cboKontoPotKam.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboKontoPrihKam.Items.Count - 1
            If cboKontoPrihKam.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoPrihKam) Then
                cboKontoPrihKam.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboKontoDugKred.Items.Count - 1
            If cboKontoDugKred.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoDugKred) Then
                cboKontoDugKred.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboVrstaNalogaObaveze.Items.Count - 1
            If cboVrstaNalogaObaveze.Items(i).ID = NullToPrazno(MojaFirma.KR_VNObaveze) Then
                cboVrstaNalogaObaveze.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboVrstaNalogaPotrazivanja.Items.Count - 1
            If cboVrstaNalogaPotrazivanja.Items(i).ID = NullToPrazno(MojaFirma.KR_VNPotrazivanja) Then
                cboVrstaNalogaPotrazivanja.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboKontoKNSPot.Items.Count - 1
            If cboKontoKNSPot.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoKNSPot) Then
                cboKontoKNSPot.SelectedIndex = i

                Exit For
            End If
        Next i

        For i = 0 To cboKontoKNSPrih.Items.Count - 1
            If cboKontoKNSPrih.Items(i).ID = NullToPrazno(MojaFirma.KR_KontoKNSPrih) Then
                cboKontoKNSPrih.SelectedIndex = i

                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Clicking the button only calls Snimi; this file does not close the form or reload it after a
    ''' save.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    ''' <summary>
    ''' Plays the exit sound, then closes. Pressing Esc also lands here, through the CancelButton
    ''' setting in Resursi.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The IDs 0–3 are the same locale codes that Form_Load's Select Case tests, so a new locale
    ''' needs an entry here and a case there.
    ''' </summary>
    Private Sub PopulateCBOLokalizacija()
        cboLokalizacija.Items.Clear()

        Dim holder As New clsComboHolder

        holder.ID = 0
        holder.Naziv = LoadRes(507, -1)

        cboLokalizacija.Items.Add(holder)
        ' Setting holder to Nothing only drops the local reference. The added item stays in the
        ' combo, and a fresh clsComboHolder is created for the next entry.
        holder = Nothing

        holder = New clsComboHolder
        holder.ID = 1
        holder.Naziv = "Bosnia and Herzegovina"
        cboLokalizacija.Items.Add(holder)
        holder = Nothing

        holder = New clsComboHolder
        holder.ID = 2
        holder.Naziv = "Montenegro"
        cboLokalizacija.Items.Add(holder)
        holder = Nothing

        holder = New clsComboHolder
        holder.ID = 3
        holder.Naziv = "Republic Serpska"
        cboLokalizacija.Items.Add(holder)
        holder = Nothing


        ' Index 0 is the fallback when LoadFields finds no item matching MojaFirma.Lokalizacija.
        cboLokalizacija.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Two fixed entries, with IDs 0 and 1, are matched against MojaFirma.Sistem in LoadFields.
    ''' </summary>
    Private Sub PopulateCBOSistem()
        cboSistem.Items.Clear()

        Dim holder As New clsComboHolder

        holder.ID = 0
        holder.Naziv = "Segregated"

        cboSistem.Items.Add(holder)
        holder = Nothing

        holder = New clsComboHolder
        holder.ID = 1
        holder.Naziv = "Pooled"
        cboSistem.Items.Add(holder)
        holder = Nothing

        ' Defaults to the ID 0 entry, which stays selected when the stored Sistem matches neither
        ' item.
        cboSistem.SelectedIndex = 0
    End Sub


End Class
