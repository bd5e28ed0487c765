' Fills the currency, account (konto) and order-type (VN) combo boxes from SQL Server and saves
' the company settings through the MojaFirmaModify stored procedure. The populate methods must run
' before Snimi, because Snimi reads the ID of each combo's selected clsComboHolder. Snimi fills
' defaults into empty numeric boxes, maps every control to a named parameter and runs the
' procedure. Only on success does it store two flags in globals and the registry, refresh the main
' form and close. The Leave handlers check a typed account code and open the BrowseKonta form when
' CheckKonto returns an empty string.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class MojaFirmaForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the currency list from GetValute. Clear runs first, so calling it again replaces
    ''' the list instead of appending to it.
    ''' </summary>
    Private Sub PopulateCBOCurrencyAutoConvert()

        cboCurrencyAutoConvert.Items.Clear()

        Dim i As Int16
        Dim oDataTable As New DataTable
        Dim item1 As clsComboHolder

        oDataTable = GetValute()
        ' A blank holder goes in first so that no currency can be chosen. Selecting index 0 below
        ' picks this blank entry, and Snimi then sends an empty @CurrencyAutoConvert.
        item1 = New clsComboHolder
        item1.ID = ""
        item1.Naziv = ""
        cboCurrencyAutoConvert.Items.Add(item1)
        ' With an empty table the upper bound is -1, so the loop body never runs and only the
        ' blank entry remains.
        For i = CShort(0) To CShort(oDataTable.Rows.Count - 1)
            item1 = New clsComboHolder
            ' ID and Naziv both hold ValutaID, so the shown text is the code itself. Snimi relies
            ' on this because it saves cboCurrencyAutoConvert.Text, not the ID.
            item1.ID = oDataTable.Rows(i).Item("ValutaID")
            item1.Naziv = oDataTable.Rows(i).Item("ValutaID")
            cboCurrencyAutoConvert.Items.Add(item1)
        Next

        oDataTable.Dispose()
        ' This test is always true here because the blank item was already added. The selection
        ' just moves to that first entry.
        If cboCurrencyAutoConvert.Items.Count > CShort(0) Then
            cboCurrencyAutoConvert.SelectedIndex = CShort(0)
        End If


    End Sub

    ''' <summary>
    ''' Loads every row of tblKonta in KONTO order into seven account combos in one reader pass.
    ''' There is no Clear, so a second call appends duplicate entries to all seven.
    ''' </summary>
    Private Sub PopulatecboKonta()

        Dim item As clsComboHolder
        Dim nextKeyReader As SqlDataReader
        Dim sql As String = "SELECT * FROM dbo.tblKonta ORDER BY KONTO"

        Dim nextKeyCmd As SqlCommand

        ' AppGetDB supplies the SqlConnection that the command runs on.
        nextKeyCmd = New SqlCommand(sql, AppGetDB())
        nextKeyCmd.CommandType = CommandType.Text
        nextKeyReader = nextKeyCmd.ExecuteReader
        nextKeyCmd.Dispose()
        ' The wait cursor is set only after ExecuteReader has returned, so it covers the read loop
        ' and not the query itself.
        Cursor.Current = Cursors.WaitCursor
        Do While nextKeyReader.Read() = True
            item = New clsComboHolder

            ' ID keeps the bare account code that Snimi saves. Naziv is the display text, for
            ' example Konto "2110" with KontoLoc "Kupci" gives "2110 - Kupci". KontoLoc is passed
            ' through NullToPrazno before it is joined.
            item.ID = nextKeyReader.Item("Konto")
            item.Naziv = nextKeyReader.Item("Konto") & " - " & NullToPrazno(nextKeyReader.Item("KontoLoc"))

            ' The same holder instance is added to all seven combos, so they share item objects
            ' while keeping separate selections.
            cboKontoObav.Items.Add(item)
            cboKontoPotGla.Items.Add(item)
            cboKontoPotKam.Items.Add(item)
            cboKontoPrihKam.Items.Add(item)
            cboKontoDugKred.Items.Add(item)
            cboKontoKNSPot.Items.Add(item)
            cboKontoKNSPrih.Items.Add(item)
        Loop
        nextKeyReader.Close()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern as PopulatecboKonta for tblVrsteNaloga, ordered by VNID. It feeds only the two
    ''' order-type combos and does not clear them first.
    ''' </summary>
    Private Sub PopulateCboVN()

        Dim item As clsComboHolder
        Dim nextKeyReader As SqlDataReader
        Dim sql As String = "SELECT * FROM dbo.tblVrsteNaloga ORDER BY VNID"

        Dim nextKeyCmd As SqlCommand

        nextKeyCmd = New SqlCommand(sql, AppGetDB())
        nextKeyCmd.CommandType = CommandType.Text
        nextKeyReader = nextKeyCmd.ExecuteReader
        nextKeyCmd.Dispose()
        Cursor.Current = Cursors.WaitCursor
        Do While nextKeyReader.Read() = True
            item = New clsComboHolder

            item.ID = nextKeyReader.Item("VNID")
            ' The display text is "VNID - VNLOC". ID keeps the bare VNID, which Snimi sends in a
            ' 4-character parameter.
            item.Naziv = nextKeyReader.Item("VNID") & " - " & NullToPrazno(nextKeyReader.Item("VNLOC"))

            cboVrstaNalogaObaveze.Items.Add(item)
            cboVrstaNalogaPotrazivanja.Items.Add(item)
        Loop
        nextKeyReader.Close()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves the form's settings in one stored-procedure call, then applies the local options. Any
    ''' exception from the call ends the method early, so nothing after the Try runs and the form
    ''' stays open.
    ''' </summary>
    Private Sub Snimi()

        Dim cmd As SqlCommand
        Dim parameter As SqlParameter

        ' Empty numeric boxes get defaults before the parameters are built, because their text
        ' goes straight into Int or Float parameters. The integer literal is converted to the
        ' string "5395" in the box.
        If txtVirmanVisina.Text = "" Then
            txtVirmanVisina.Text = 5395
        End If

        If txtVirmanPF.Text = "" Then
            txtVirmanPF.Text = 0
        End If

        If txtKNS.Text = "" Then
            ' FormatNumber follows the current culture, so the default shows as 0 with two
            ' decimals in the local separator.
            txtKNS.Text = FormatNumber(0, 2)
        End If

        If txtKNSDani.Text = "" Then
            txtKNSDani.Text = FormatNumber(0, 0)
        End If

        ' Parameters are added by name with CommandType.StoredProcedure. Each name must match one
        ' that MojaFirmaModify declares, and the sizes limit how much text is sent.
        cmd = New SqlCommand("MojaFirmaModify", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure

        parameter = New SqlParameter("@Name", SqlDbType.NVarChar, 1024)
        parameter.Value = txtName.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@ShortName", SqlDbType.NVarChar, 32)
        parameter.Value = txtShortName.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Address", SqlDbType.NVarChar, 64)
        parameter.Value = txtAddress.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@City", SqlDbType.NVarChar, 64)
        parameter.Value = txtCity.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Country", SqlDbType.NVarChar, 64)
        parameter.Value = txtCountry.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Phone", SqlDbType.NVarChar, 32)
        parameter.Value = txtPhone.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Fax", SqlDbType.NVarChar, 32)
        parameter.Value = txtFax.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@EMail", SqlDbType.NVarChar, 32)
        parameter.Value = txtEMail.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@WWW", SqlDbType.NVarChar, 32)
        parameter.Value = txtWWW.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Director", SqlDbType.NVarChar, 64)
        parameter.Value = txtDirector.Text
        cmd.Parameters.Add(parameter)

        ' The admin password is always sent as an empty string. Nothing on the form supplies it.
        parameter = New SqlParameter("@AdminPassword", SqlDbType.NVarChar, 256)
        parameter.Value = ""
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Kurs", SqlDbType.Float)
        ' The rate is always 1, formatted to five decimals. That string is converted to the Float
        ' type when the command runs.
        parameter.Value = FormatNumber(1, 5)
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Currency", SqlDbType.NVarChar, 4)
        parameter.Value = txtCurrency.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@JIB", SqlDbType.NVarChar, 16)
        parameter.Value = txtJIB.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Lokalizacija", SqlDbType.Int)
        ' SelectedItem is an Object, so .ID is late bound. This line and the @Sistem line need an
        ' item selected in cboLokalizacija and cboSistem, because unlike the konto combos they
        ' have no SelectedIndex check.
        parameter.Value = cboLokalizacija.SelectedItem.ID
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Bank", SqlDbType.NVarChar, 32)
        parameter.Value = txtBank.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Account", SqlDbType.NVarChar, 32)
        parameter.Value = txtAccount.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Sistem", SqlDbType.Int)
        parameter.Value = cboSistem.SelectedItem.ID
        cmd.Parameters.Add(parameter)

        ' Every checkbox flag in this method follows the same rule: checked sends 1, unchecked
        ' sends 0.
        parameter = New SqlParameter("@ImportExcel", SqlDbType.Int)
        If chkImportExcel.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@TestKey", SqlDbType.Int)
        If chkTestKey.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@OnLineFirma", SqlDbType.NVarChar, 100)
        parameter.Value = txtOnLineFirma.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@Osnovica", SqlDbType.Float)
        ' The text is assigned as is, so a blank or non-numeric value fails only inside the Try
        ' below.
        parameter.Value = txtOsnovica.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PLACE_FIRMA", SqlDbType.NVarChar, 128)
        parameter.Value = txtPLACE_FIRMA.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PLACE_FIRMA_SIFOPCINE", SqlDbType.NVarChar, 8)
        parameter.Value = txtPLACE_FIRMA_SIFOPCINE.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PLACE_FIRMA_STARIBROJ", SqlDbType.NVarChar, 32)
        parameter.Value = txtPLACE_FIRMA_STARIBROJ.Text
        cmd.Parameters.Add(parameter)

        ' The PL_MN fields are sent as plain text, not as numbers, with sizes of 32 or 16
        ' characters.
        parameter = New SqlParameter("@PL_MN_PIO", SqlDbType.NVarChar, 32)
        parameter.Value = txtPL_MN_PIO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_Porez", SqlDbType.NVarChar, 32)
        parameter.Value = txtPL_MN_POREZ.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_Prirez", SqlDbType.NVarChar, 32)
        parameter.Value = txtPL_MN_PRIREZ.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_OB_PIO", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_OB_PIO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_TR_PIO", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_TR_PIO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_OB_POREZ", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_OB_POREZ.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_TR_POREZ", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_TR_POREZ.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_OB_PRIREZ", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_OB_PRIREZ.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_TR_PRIREZ", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_TR_PRIREZ.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_OB_NETO", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_OB_NETO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PL_MN_TR_NETO", SqlDbType.NVarChar, 16)
        parameter.Value = txtPL_MN_TR_NETO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@FMRFakture", SqlDbType.Int)
        If chkFMRFakture.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)


        parameter = New SqlParameter("@VIRMAN_VISINA", SqlDbType.Int)
        ' After the defaults above these two boxes are never empty, but any other text still has
        ' to convert to Int when the command runs.
        parameter.Value = txtVirmanVisina.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@VIRMAN_PF", SqlDbType.Int)
        parameter.Value = txtVirmanPF.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@ObaveznoProtukonto", SqlDbType.Int)
        If chkObaveznoProtukonto.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@ABS_IZNOS", SqlDbType.Int)
        If chkAbsIznos.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UseAutoConvert", SqlDbType.Int)
        If chkUseAutoConvert.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@CurrencyAutoConvert", SqlDbType.NVarChar, 3)
        ' This is the combo's Text, not SelectedItem.ID. With the blank entry chosen it sends an
        ' empty string.
        parameter.Value = cboCurrencyAutoConvert.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@VrstaUnosa", SqlDbType.Int)
        If chkVrstaUnosa.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        ' When a combo has no selection, the procedure receives an empty string rather than
        ' DBNull. The same pattern repeats for the other konto and VN combos below.
        parameter = New SqlParameter("@KR_KontoObav", SqlDbType.NVarChar, 16)
        If cboKontoObav.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoObav.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KontoPotGla", SqlDbType.NVarChar, 16)
        If cboKontoPotGla.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoPotGla.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KontoPotKam", SqlDbType.NVarChar, 16)
        If cboKontoPotKam.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoPotKam.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KontoPrihKam", SqlDbType.NVarChar, 16)
        If cboKontoPrihKam.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoPrihKam.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KontoDugKred", SqlDbType.NVarChar, 16)
        If cboKontoDugKred.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoDugKred.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        ' The order-type IDs go into 4-character parameters, while the account codes get 16
        ' characters.
        parameter = New SqlParameter("@KR_VNObaveze", SqlDbType.NVarChar, 4)
        If cboVrstaNalogaObaveze.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboVrstaNalogaObaveze.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_VNPotrazivanja", SqlDbType.NVarChar, 4)
        If cboVrstaNalogaPotrazivanja.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboVrstaNalogaPotrazivanja.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KontoKNSPot", SqlDbType.NVarChar, 16)
        If cboKontoKNSPot.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoKNSPot.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KontoKNSPrih", SqlDbType.NVarChar, 16)
        If cboKontoKNSPrih.SelectedIndex = -1 Then
            parameter.Value = ""
        Else
            parameter.Value = cboKontoKNSPrih.SelectedItem.ID
        End If
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KNS", SqlDbType.Float)
        ' These boxes were defaulted to 0 above. Their text converts to Float and Int when the
        ' command runs.
        parameter.Value = txtKNS.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@KR_KNSDani", SqlDbType.Int)
        parameter.Value = txtKNSDani.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@SIF_DJELAT", SqlDbType.NVarChar, 20)
        parameter.Value = txtSifraDjelatnosti.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@NadleznoMinistarstvo", SqlDbType.NVarChar, 64)
        parameter.Value = txtNadleznoMinistarstvo.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@PotrosackaJedinica", SqlDbType.NVarChar, 64)
        parameter.Value = txtPotrosackaJedinica.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@SjedistePotrosackeJedinice", SqlDbType.NVarChar, 64)
        parameter.Value = txtSjedistePotrosackeJedinice.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@OrganizacijskiKod", SqlDbType.NVarChar, 16)
        parameter.Value = txtOrganizacijskiKod.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@FunkcionalniKod", SqlDbType.NVarChar, 16)
        parameter.Value = txtFunkcionalniKod.Text
        cmd.Parameters.Add(parameter)

        ' The txtOD* boxes feed the @UDKonto* parameters in pairs: txtODKonto goes to @UDKonto,
        ' txtODKontoTrosak to @UDKontoTrosak, and so on down to PORVT.
        parameter = New SqlParameter("@UDKonto", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKonto.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoTrosak", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoTrosak.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoZDRO", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoZDRO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoZDRT", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoZDRT.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPIOO", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPIOO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPIOT", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPIOT.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPorezO", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPorezO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPorezT", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPorezT.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPORNO", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPORNO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPORNT", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPORNT.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPORVO", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPORVO.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@UDKontoPORVT", SqlDbType.NVarChar, 16)
        parameter.Value = txtODKontoPORVT.Text
        cmd.Parameters.Add(parameter)

        parameter = New SqlParameter("@OstaviKonto", SqlDbType.Int)
        If chkOstaviKonto.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        ' This flag is sent as SmallInt, unlike the other checkbox flags, which use Int.
        parameter = New SqlParameter("@DodOpis", SqlDbType.SmallInt)
        If chkDodOpis.Checked = True Then
            parameter.Value = 1
        Else
            parameter.Value = 0
        End If
        cmd.Parameters.Add(parameter)

        Dim cRegistryPath As RegistryKey

        Try
            ' A failed save, including text that will not convert to a parameter's Int or Float
            ' type, shows the exception text. The method then returns: the registry
            ' options are not written and the form stays open.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        Finally
            ' Finally disposes the command on both paths, including the early Exit Sub in the
            ' Catch.
            cmd.Dispose()
        End Try

        ' These two options are not part of the stored procedure. They go into the globals first
        ' and then into the current user's registry.
        If cbServerManager.Checked = True Then
            gUseManager = 1
        Else
            gUseManager = 0
        End If

        If cbAutoLogIn.Checked = True Then
            gAutoLogIn = 1
        Else
            gAutoLogIn = 0
        End If

        ' OpenSubKey with True opens the key for writing and returns Nothing when the key does not
        ' exist. In that case the values are not saved, but the globals above have already
        ' changed.
        cRegistryPath = Registry.CurrentUser.OpenSubKey(gRegistryName, True)
        If cRegistryPath IsNot Nothing Then
            cRegistryPath.SetValue("UseManager", gUseManager)
            cRegistryPath.SetValue("AutoLogIn", gAutoLogIn)
            cRegistryPath.Close()
        End If

        ' These calls run only after the stored procedure succeeded.
        RefreshMojaFirma()
        ' The main form's title and user rights are rebuilt from the data that was just saved.
        MainForm.TitleMainForme()
        MainForm.UserRights()

        ' The sound plays and the form closes last, so the form only closes after everything above
        ' has finished without an exception.
        Sviraj("STAVKA")
        Close()
    End Sub

    ''' <summary>
    ''' An empty box is accepted without a check. When CheckKonto returns an empty string for the
    ''' typed code, the account browser opens so a valid account can be picked.
    ''' </summary>
    Private Sub txtODKonto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtODKonto.Leave

        If txtODKonto.Text = "" Then Exit Sub
        If CheckKonto(txtODKonto.Text) = "" Then

            ' Any open BrowseKonta is closed first and any error from that is ignored, so the
            ' browser is set up fresh for this box.
            Try
                BrowseKonta.Close()
            Catch ex As Exception

            End Try

            ' Setting Owner keeps the browser above this form. Show is not modal, so the Leave
            ' event ends at once and focus moves on while the browser stays open.
            BrowseKonta.Owner = Me
            ' The first argument is different in each handler and matches this box's name. The two
            ' "%" arguments are the same in all three handlers.
            BrowseKonta.SetPosiljalac("MojaFirma_txtODKonto", "%", "%")
            BrowseKonta.Show()
            BrowseKonta.BringToFront()

        End If
    End Sub

    ''' <summary>
    ''' Same check-and-browse flow as txtODKonto_Leave, with its own first argument to
    ''' SetPosiljalac.
    ''' </summary>
    Private Sub txtODKontoTrosak_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtODKontoTrosak.Leave

        If txtODKontoTrosak.Text = "" Then Exit Sub
        If CheckKonto(txtODKontoTrosak.Text) = "" Then

            Try
                BrowseKonta.Close()
            Catch ex As Exception

            End Try

            BrowseKonta.Owner = Me
            BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoTrosak", "%", "%")
            BrowseKonta.Show()
            BrowseKonta.BringToFront()

        End If

    End Sub

    ''' <summary>
    ''' Same flow again for txtODKontoZDRO. An empty box skips the check, and an unknown code opens
    ''' the browser with this box's argument.
    ''' </summary>
    Private Sub txtODKontoZDRO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtODKontoZDRO.Leave

        If txtODKontoZDRO.Text = "" Then Exit Sub
        If CheckKonto(txtODKontoZDRO.Text) = "" Then

            Try
                BrowseKonta.Close()
            Catch ex As Exception

            End Try

            BrowseKonta.Owner = Me
            BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoZDRO", "%", "%")
            BrowseKonta.Show()
            BrowseKonta.BringToFront()

        End If

    End Sub

End Class
