' Sets up and saves the header of a pay run on this form, and switches which controls can be used
' while the header or an item is being edited. ClearZag fills the header with default rates.
' LockZag and LockSta lock and unlock controls around the pnlZag and pnlSta panels. SaveZag sends
' a header with lblCodeZag of "-1" down the new-run path and any other header to PostojeciObracun.
' PostojeciObracun fills in blank fields and sends the header to a stored procedure. It then
' reselects the saved row in LB and recalculates and saves every row in LV against that header ID.
Imports System.Data.SqlClient

Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the header inputs to fixed defaults: rates use three decimals, amounts two and fund
    ''' hours none, and the base is taken from MojaFirma.Osnovica.
    ''' </summary>
    Private Sub ClearZag()

        Me.txtFondSati.Text = FormatNumber(160, 0)
        Me.txtOsnovica.Text = FormatNumber(MojaFirma.Osnovica, 2)

        Me.txtPIOR.Text = FormatNumber(17, 3)
        Me.txtZDRR.Text = FormatNumber(12.5, 3)
        Me.txtNEZR.Text = FormatNumber(1.5, 3)
        Me.txtPIOF.Text = FormatNumber(6, 3)
        Me.txtZDRF.Text = FormatNumber(4, 3)
        Me.txtNEZF.Text = FormatNumber(0.5, 3)
        'GPZ Federacija
        Me.txtPorez.Text = FormatNumber(10, 3)
        Me.txtPorezN.Text = FormatNumber(0.5, 3)
        'Vanjski "Stop".
        Me.txtPorezV.Text = FormatNumber(0.5, 3)
        Me.txtLicniOdbitak.Text = FormatNumber(300, 2)

    End Sub

    ''' <summary>
    ''' Ulaz True opens the header for editing: pnlZag grows to 452 high and the navigation and list
    ''' controls are disabled. Ulaz False shrinks it back to 103 and reloads the header. Novi only
    ''' matters when Ulaz is True.
    ''' </summary>
    Private Sub LockZag(ByVal Ulaz As Boolean, ByVal Novi As Boolean)
        If Ulaz = True Then
            Me.pnlZag.Enabled = True
            Me.pnlZag.Size = New System.Drawing.Size(497, 452)
            Me.pnlZag.BringToFront()
            Me.cmdExit.Enabled = False
            Me.cmdPrint.Enabled = False
            Me.cmdNewZag.Enabled = False
            Me.cmdModifyZag.Enabled = False
            Me.LB.Enabled = False
            Me.LV.Enabled = False
            ' The item buttons are relabelled while editing, and cmdModifySta becomes the form's
            ' CancelButton, so Escape triggers it.
            Me.cmdNewSta.Text = LoadRes(55, 0)
            Me.cmdModifySta.Text = LoadRes(45, 0)
            Me.CancelButton = Me.cmdModifySta
            ' Year, month and part can be chosen only for a new header, so an existing run keeps
            ' its period.
            If Novi = True Then
                Me.cboGodina.Enabled = True
                Me.cboMjesec.Enabled = True
                Me.cboDio.Enabled = True
            Else
                Me.cboGodina.Enabled = False
                Me.cboMjesec.Enabled = False
                Me.cboDio.Enabled = False
            End If
        Else
            Me.pnlZag.Enabled = False
            Me.pnlZag.Size = New System.Drawing.Size(497, 103)
            Me.cmdExit.Enabled = True
            Me.cmdPrint.Enabled = True
            Me.cmdNewZag.Enabled = True
            Me.cmdModifyZag.Enabled = True
            Me.LB.Enabled = True
            Me.LV.Enabled = True
            Me.cmdNewSta.Text = LoadRes(218, 0)
            Me.cmdModifySta.Text = LoadRes(42, 0)
            Me.CancelButton = Me.cmdExit
            Me.cboGodina.Enabled = True
            Me.cboMjesec.Enabled = True
            Me.cboDio.Enabled = True
            ' Reloading here puts the stored values back in the header fields, so any unsaved
            ' edits are dropped when editing ends.
            LoadZag()

        End If
    End Sub

    ''' <summary>
    ''' Uses the same lock pattern as LockZag but swaps the panels' visibility instead of resizing.
    ''' It leaves the period combos alone and does not reload the header.
    ''' </summary>
    Private Sub LockSta(ByVal Ulaz As Boolean)

        If Ulaz = True Then
            Me.pnlZag.Visible = False
            Me.pnlSta.Location = New System.Drawing.Point(225, 12)
            Me.pnlSta.Visible = True
            Me.cmdExit.Enabled = False
            Me.cmdPrint.Enabled = False
            Me.cmdNewZag.Enabled = False
            Me.cmdModifyZag.Enabled = False
            Me.LB.Enabled = False
            Me.LV.Enabled = False
            Me.cmdNewSta.Text = LoadRes(55, 0)
            Me.cmdModifySta.Text = LoadRes(45, 0)
            Me.CancelButton = Me.cmdModifySta
        Else
            Me.pnlZag.Visible = True
            Me.pnlSta.Visible = False
            Me.cmdExit.Enabled = True
            Me.cmdPrint.Enabled = True
            Me.cmdNewZag.Enabled = True
            Me.cmdModifyZag.Enabled = True
            Me.LB.Enabled = True
            Me.LV.Enabled = True
            Me.cmdNewSta.Text = LoadRes(218, 0)
            Me.cmdModifySta.Text = LoadRes(42, 0)
            Me.CancelButton = Me.cmdExit
        End If

    End Sub

    Private Sub SaveZag()

        ' "-1" in lblCodeZag marks a header that has not been stored yet.
        If lblCodeZag.Text = "-1" Then
            'Add new

            'Cek da li ima obracuna za tekuci mjesec.
            If ImeObracun() = True Then
                MsgBox(LoadRes(431, -1))
                ' A run already exists for the chosen period, so the form stays in edit mode and
                ' nothing is saved.
                Exit Sub
            Else
                NoviObracun()
                Sviraj("STAVKA")
                LockZag(False, False)
            End If
        Else
            ' When the user declines the confirmation, edit mode stays open so the header can
            ' still be changed or cancelled.
            If PostojeciObracun() = True Then
            Sviraj("STAVKA")
            LockZag(False, False)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the user declines the confirmation; every other path returns True.
    ''' Conversion or database errors are not caught here and reach the caller.
    ''' </summary>
    Private Function PostojeciObracun() As Boolean
        ' The confirmation appears only when items exist, because those items are all recalculated
        ' and saved again further down.
        If Me.LV.Items.Count > 0 Then
            If MsgBox(LoadRes(493, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' Blank fields are filled before any conversion, so CInt, CDbl and the Float parameters
        ' never get empty text.
        If Me.txtFondSati.Text = "" Then
            Me.txtFondSati.Text = FormatNumber(0, 0)
        End If
        If Me.txtOsnovica.Text = "" Then
            Me.txtOsnovica.Text = FormatNumber(1, 2)
        End If
        ' A base of zero is replaced by 1, just like a blank one; for example "0.00" becomes
        ' "1.00".
        If CDbl(Me.txtOsnovica.Text) = 0 Then
            Me.txtOsnovica.Text = FormatNumber(1, 2)
        End If

        If Me.txtPIOR.Text = "" Then
            Me.txtPIOR.Text = FormatNumber(0, 3)
        End If
        If Me.txtPIOF.Text = "" Then
            Me.txtPIOF.Text = FormatNumber(0, 3)
        End If
        If Me.txtZDRR.Text = "" Then
            Me.txtZDRR.Text = FormatNumber(0, 3)
        End If
        If Me.txtZDRF.Text = "" Then
            Me.txtZDRF.Text = FormatNumber(0, 3)
        End If
        If Me.txtNEZR.Text = "" Then
            Me.txtNEZR.Text = FormatNumber(0, 3)
        End If
        If Me.txtNEZF.Text = "" Then
            Me.txtNEZF.Text = FormatNumber(0, 3)
        End If

        If Me.txtPorez.Text = "" Then
            Me.txtPorez.Text = FormatNumber(0, 3)
        End If
        If Me.txtPorezN.Text = "" Then
            Me.txtPorezN.Text = FormatNumber(0, 3)
        End If
        If Me.txtPorezV.Text = "" Then
            Me.txtPorezV.Text = FormatNumber(0, 3)
        End If

        If Me.txtLicniOdbitak.Text = "" Then
            Me.txtLicniOdbitak.Text = FormatNumber(0, 2)
        End If

        Dim MySQL As String = ""
        Dim MyPar As SqlParameter

        ' lblCodeZag must hold an integer, because CInt raises an error on any other text.
        Dim PLZID As Integer = CInt(lblCodeZag.Text)
        Dim PreviousID As Integer = 0

        'UPDATE main table
        MySQL = "NewPlaceFBIH_ModifyZag"
        Dim cmd1 As SqlCommand = New SqlCommand(MySQL, AppGetDB())
        cmd1.CommandType = CommandType.StoredProcedure

        'Send ID value
        MyPar = New SqlParameter("@PLZID", SqlDbType.Int)
        MyPar.Value = PLZID
        cmd1.Parameters.Add(MyPar)

        'Send Year for data insert
        MyPar = New SqlParameter("@Godina", SqlDbType.Int)
        ' The ID is read late-bound from the selected item, so each of the three combos needs a
        ' selection before saving.
        MyPar.Value = Me.cboGodina.SelectedItem.ID
        cmd1.Parameters.Add(MyPar)

        'Send Month for data insert
        MyPar = New SqlParameter("@Mjesec", SqlDbType.Int)
        MyPar.Value = Me.cboMjesec.SelectedItem.ID
        cmd1.Parameters.Add(MyPar)

        'Send Set for data insert
        MyPar = New SqlParameter("@Dio", SqlDbType.Int)
        MyPar.Value = Me.cboDio.SelectedItem.ID
        cmd1.Parameters.Add(MyPar)

        'Send FOND for data insert
        MyPar = New SqlParameter("@FOND", SqlDbType.Float)
        ' The value stays a string and is turned into a Float only when the command runs, so the
        ' text must parse as a number.
        MyPar.Value = Me.txtFondSati.Text
        cmd1.Parameters.Add(MyPar)

        'Send OSNOV for data insert
        MyPar = New SqlParameter("@OSNOV", SqlDbType.Float)
        MyPar.Value = Me.txtOsnovica.Text
        cmd1.Parameters.Add(MyPar)

        'Send LICNIODBITAK for data insert
        MyPar = New SqlParameter("@LICNIODBITAK", SqlDbType.Float)
        MyPar.Value = Me.txtLicniOdbitak.Text
        cmd1.Parameters.Add(MyPar)

        'Send ZDR_R for data insert
        MyPar = New SqlParameter("@ZDRR_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtZDRR.Text
        cmd1.Parameters.Add(MyPar)

        'Send ZDR_F for data insert
        MyPar = New SqlParameter("@ZDRF_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtZDRF.Text
        cmd1.Parameters.Add(MyPar)

        'Send PIO_R for data insert
        MyPar = New SqlParameter("@PIOR_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtPIOR.Text
        cmd1.Parameters.Add(MyPar)

        'Send PIO_F for data insert
        MyPar = New SqlParameter("@PIOF_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtPIOF.Text
        cmd1.Parameters.Add(MyPar)

        'Send NEZ_R for data insert
        MyPar = New SqlParameter("@NEZR_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtNEZR.Text
        cmd1.Parameters.Add(MyPar)

        'Send NEZ_F for data insert
        MyPar = New SqlParameter("@NEZF_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtNEZF.Text
        cmd1.Parameters.Add(MyPar)

        'Send Porez for data insert
        MyPar = New SqlParameter("@POREZ_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtPorez.Text
        cmd1.Parameters.Add(MyPar)

        'Send Porez_N for data insert
        MyPar = New SqlParameter("@POREZN_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtPorezN.Text
        cmd1.Parameters.Add(MyPar)

        'Send Porez_V for data insert
        MyPar = New SqlParameter("@POREZV_POSTO", SqlDbType.Float)
        MyPar.Value = Me.txtPorezV.Text
        cmd1.Parameters.Add(MyPar)

        'Execute query
        cmd1.ExecuteNonQuery()
        ' PLZID is taken from the command's @PLZID parameter and is used below for the reselection
        ' and the item saves.
        PLZID = CInt(cmd1.Parameters("@PLZID").Value)
        'Release variable.
        cmd1.Dispose()

        ' After LB is refilled, the first row whose text equals PLZID is selected, focused and
        ' scrolled into view; for PLZID 42, the row "42" is chosen.
        PopulateLB()
        For PreviousID = 0 To Me.LB.Items.Count - 1
            If CDbl(Me.LB.Items(PreviousID).Text) = PLZID Then
                Me.LB.Items(PreviousID).Selected = True
                Me.LB.Items(PreviousID).Focused = True
                Me.LB.Items(PreviousID).EnsureVisible()
                Exit For
            End If
        Next
        ' Each item is cleared, loaded by the code in its LV text, recalculated by Preracun and
        ' saved under PLZID, so every item picks up the new header values.
        For PreviousID = 0 To Me.LV.Items.Count - 1
            ClearSta()
            Me.lblCodeSta.Text = Me.LV.Items(PreviousID).Text
            LoadSta(Me.LV.Items(PreviousID).Text)
            Preracun()
            SaveSta(PLZID, False)
        Next
        ' LV is refilled only after the loop, so the loop reads the rows that were listed before
        ' the save.
        PopulateLV()

        Return True
    End Function

End Class
