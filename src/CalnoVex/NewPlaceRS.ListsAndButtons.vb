' Lists per-user rows for the entry selected in LB, fills the year, month and part combo boxes,
' and switches the form between browsing and two edit states. cmdNewSta and cmdModifySta serve
' several roles: while pnlZag is enabled they save or cancel the header; while pnlSta is visible
' they save or cancel the item; otherwise they open PlaceFBIHServisi or modify the selected LV
' row. LockZag and LockSta enable or disable the same controls, swap button captions through
' LoadRes and reassign CancelButton. Each call that enters an edit state therefore needs a
' matching call with False to restore browsing. SaveZag treats lblCodeZag "-1" as the marker for a
' header that has not been saved yet.
Imports System.Data.SqlClient
Imports vb = Microsoft.VisualBasic

Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With nothing selected in LB the list is emptied and no query runs. Otherwise it loads the
    ''' rows whose PLZID matches the first selected LB item, joined to tblUsers for names and sorted
    ''' by user name, through the shared AppGetDB connection, which must already be open for
    ''' ExecuteReader.
    ''' </summary>
    Friend Sub PopulateLV()
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Return
        End If

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim StrSQL As String

        StrSQL = "SELECT dbo.tblNewPlaSta_RS.PLSID, dbo.tblUsers.UserName, dbo.tblNewPlaSta_RS.SATI, dbo.tblNewPlaSta_RS.NETO, dbo.tblNewPlaSta_RS.CASH,  "
        StrSQL &= " dbo.tblNewPlaSta_RS.BRUTO "
        StrSQL &= "FROM dbo.tblNewPlaSta_RS INNER JOIN "
        StrSQL &= " dbo.tblUsers ON dbo.tblNewPlaSta_RS.ZaposleniID = dbo.tblUsers.UserID "
        StrSQL &= "WHERE     (dbo.tblNewPlaSta_RS.PLZID = @PLZID) "
        StrSQL &= "ORDER BY dbo.tblUsers.UserName "

        Dim cmdTemp As SqlCommand = New SqlCommand(StrSQL, AppGetDB)
        cmdTemp.CommandType = CommandType.Text


        Dim prmTemp As SqlParameter = New SqlParameter("@PLZID", SqlDbType.Int)
        ' The item text is passed to an Int parameter, so it is converted when the command
        ' executes and must hold an integer.
        prmTemp.Value = LB.SelectedItems(0).Text
        cmdTemp.Parameters.Add(prmTemp)

        Dim rdrData As SqlDataReader
        Dim LI As ListViewItem

        rdrData = cmdTemp.ExecuteReader
        ' The reader, not the command, holds the result set, so it is read to the end and closed
        ' explicitly after the loop.
        cmdTemp.Dispose()

        LV.Items.Clear()

        While rdrData.Read
            LI = New ListViewItem
            ' Column order here must match the LV columns: ID, user name, hours with 0 decimals,
            ' then net and cash with 2 decimals.
            LI.Text = CStr(rdrData("PLSID"))
            LI.SubItems.Add(NullToPrazno(rdrData("UserName")))
            LI.SubItems.Add(FormatNumber(NullToNula(rdrData("Sati")), 0))
            LI.SubItems.Add(FormatNumber(NullToNula(rdrData("Neto")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(rdrData("Cash")), 2))
            LV.Items.Add(LI)
        End While
        rdrData.Close()

        ' Preselecting the first row gives cmdModifySta_Click a target in LV.SelectedItems without
        ' an extra click.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds 23 years, 2003 through 2025 inclusive, each with the year as both ID and display text.
    ''' </summary>
    Private Sub PopulateCBOGodine()
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        cboGodina.Items.Clear()

        Dim I As Integer
        Dim CB As clsComboHolder

        For I = 2003 To 2025
            CB = New clsComboHolder
            CB.ID = I
            CB.Naziv = I
            cboGodina.Items.Add(CB)
        Next I

        Dim CurYear As Integer
        CurYear = Now.Year
        ' A current year outside the list falls back to 2025, so 2026 and 2002 both select 2025
        ' and the search below always finds a match.
        If Not (CurYear >= 2003 And CurYear <= 2025) Then CurYear = 2025

        For I = 0 To cboGodina.Items.Count - 1
            If cboGodina.Items(I).id <> "%" Then
                If cboGodina.Items(I).id = CurYear Then
                    cboGodina.SelectedIndex = I
                    Exit For
                End If
            End If
        Next I

        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds the months 1 to 12 with display names from Mjesec and starts on the first month.
    ''' </summary>
    Private Sub PopulateCBOMjesec()
        cboMjesec.Items.Clear()

        Dim I As Integer
        Dim CB As clsComboHolder

        For I = 1 To 12
            CB = New clsComboHolder
            CB.ID = I
            CB.Naziv = Mjesec(I)
            cboMjesec.Items.Add(CB)
        Next I

        cboMjesec.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds the part numbers 1 to 9 and starts on part 1.
    ''' </summary>
    Private Sub PopulateCBODio()
        cboDio.Items.Clear()

        Dim I As Integer
        Dim CB As clsComboHolder

        For I = 1 To 9
            CB = New clsComboHolder
            CB.ID = I
            CB.Naziv = I
            cboDio.Items.Add(CB)
        Next I

        cboDio.SelectedIndex = 0
    End Sub

#Region " Button Evens"
    ''' <summary>
    ''' Ignored while a header edit is already open. Otherwise it starts a new header with the
    ''' period combos unlocked and the default values filled in.
    ''' </summary>
    Private Sub cmdNewZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewZag.Click
        If pnlZag.Enabled = True Then Return

        ' "-1" is the value SaveZag checks to choose insert over update.
        lblCodeZag.Text = "-1"
        LockZag(True, True)
        ClearZag()
        cboGodina.Focus()
    End Sub

    Private Sub cmdModifyZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifyZag.Click
        If pnlZag.Enabled = True Then Return
        If LB.SelectedItems.Count = 0 Then Return

        ' Only entries after the first in LB ask for confirmation. After one Yes, StariObracuni
        ' stays True and later modifies of older entries skip the prompt.
        If LB.SelectedItems(0).Index > 0 Then
            If StariObracuni = False Then
                If MsgBox(LoadRes(818, -1), vb.MsgBoxStyle.YesNo) = vb.MsgBoxResult.No Then Return
                StariObracuni = True
            End If
        End If


        ' Novi False keeps year, month and part locked, so an existing header's period cannot
        ' change during the edit.
        LockZag(True, False)



        txtFondSati.Focus()
    End Sub

    Private Sub cmdNewSta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewSta.Click
        ' While a header edit is open, this button saves it.
        If pnlZag.Enabled = True Then
            SaveZag()
            Exit Sub
        End If

        If pnlSta.Visible Then
            ' While the item panel is shown, this button saves the item for the entry selected in
            ' LB.
            SaveSta(LB.SelectedItems(0).Text, True)
            Exit Sub
        End If

        If LB.SelectedItems.Count = 0 Then Exit Sub

        ' Any exception from closing the other form is swallowed, so a form that is not open does
        ' not stop the reopen below.
        Try
            PlaceFBIHServisi.Close()
        Catch Ex As Exception

        End Try

        ' Making this form the owner keeps the opened form above it and minimizes it along with
        ' it.
        PlaceFBIHServisi.Owner = Me
        PlaceFBIHServisi.SetPosiljalac("Novi")
        PlaceFBIHServisi.Show()
        PlaceFBIHServisi.BringToFront()
    End Sub

    Private Sub cmdModifySta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifySta.Click
        ' In an edit state this button cancels: LockZag(False, False) also calls LoadZag, which
        ' restores the header fields from the selected entry.
        If pnlZag.Enabled = True Then
            LockZag(False, False)
            Sviraj("OTKAZ")
            Exit Sub
        End If

        If pnlSta.Visible = True Then
            LockSta(False)
            Exit Sub
        End If

        If LV.SelectedItems.Count = 0 Then Exit Sub

        ModifySta(LV.SelectedItems(0).Text)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If LB.SelectedItems.Count = 0 Then Return
        Print()
    End Sub
#End Region

    ''' <summary>
    ''' Resets every item field. The regular rate starts at 100, while all other rates and amounts
    ''' start at 0 and the text fields start empty.
    ''' </summary>
    Friend Sub ClearSta()
        txtRedSati.Text = FormatNumber(0, 0)
        txtRedStopa.Text = FormatNumber(100, 2)
        txtRedIznos.Text = FormatNumber(0, 2)
        txtVanSati.Text = FormatNumber(0, 0)
        txtVanStopa.Text = FormatNumber(0, 2)
        txtVanIznos.Text = FormatNumber(0, 2)
        txtBolSati.Text = FormatNumber(0, 0)
        txtBolStopa.Text = FormatNumber(0, 2)
        txtBolIznos.Text = FormatNumber(0, 2)
        txtOstNaziv.Text = ""
        txtOstSati.Text = FormatNumber(0, 0)
        txtOstStopa.Text = ""
        txtOstIznos.Text = FormatNumber(0, 2)
        txtSATI.Text = FormatNumber(0, 0)
        txtNETO.Text = FormatNumber(0, 2)
        txtPIOSta.Text = FormatNumber(0, 2)
        txtZDRSta.Text = FormatNumber(0, 2)
        txtNEZSta.Text = FormatNumber(0, 2)
        txtPORSta.Text = FormatNumber(0, 2)
        txtDJESta.Text = FormatNumber(0, 2)
        txtBruto.Text = FormatNumber(0, 2)
        txtBrutoII.Text = FormatNumber(0, 2)
        txtOB1Naziv.Text = ""
        txtOB1Iznos.Text = FormatNumber(0, 2)
        txtOB1Banka.Text = ""
        txtOB1Racun.Text = ""
        txtOB1PNB.Text = ""
        txtOB2Naziv.Text = ""
        txtOB2Iznos.Text = FormatNumber(0, 2)
        txtOB2Banka.Text = ""
        txtOB2Racun.Text = ""
        txtOB2PNB.Text = ""
        txtOB3Naziv.Text = ""
        txtOB3Iznos.Text = FormatNumber(0, 2)
        txtOB3Banka.Text = ""
        txtOB3Racun.Text = ""
        txtOB3PNB.Text = ""
        txtDOD1Naziv.Text = ""
        txtDOD1Iznos.Text = FormatNumber(0, 2)
        txtDOD2Naziv.Text = ""
        txtDOD2Iznos.Text = FormatNumber(0, 2)
        txtMasa.Text = FormatNumber(0, 2)
        txtCash.Text = FormatNumber(0, 2)
    End Sub

    ''' <summary>
    ''' Fills header defaults: 160 fund hours, base 1, and rates shown with three decimals.
    ''' </summary>
    Private Sub ClearZag()
        txtFondSati.Text = FormatNumber(160, 0)
        txtOsnovica.Text = FormatNumber(1, 2)
        txtPIO.Text = FormatNumber(18.5, 3)
        txtZDR.Text = FormatNumber(12, 3)
        txtNEZ.Text = FormatNumber(0.6, 3)
        txtPOR.Text = FormatNumber(10, 3)
        txtDJE.Text = FormatNumber(1.7, 3)
        txtLicniOdbitak.Text = FormatNumber(0, 2)
        ' For 2018 and later, NEZ and DJE are set again to 0.6 and 1.7. A year text that CInt
        ' cannot convert throws, and the exception is swallowed, so the defaults above remain.
        Try
            If CInt(cboGodina.Text) >= 2018 Then
                txtNEZ.Text = FormatNumber(0.6D, 3)
                txtDJE.Text = FormatNumber(1.7, 3)
            End If
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ulaz True opens the header panel for editing and grows it from 103 to 452 pixels high. The
    ''' Novi flag decides whether the period combos can be changed. Ulaz False shrinks the panel,
    ''' re-enables browsing and reloads the header through LoadZag.
    ''' </summary>
    Private Sub LockZag(ByVal Ulaz As Boolean, ByVal Novi As Boolean)
        If Ulaz Then
            pnlZag.Enabled = True
            pnlZag.Size = New System.Drawing.Size(497, 452)
            cmdExit.Enabled = False
            cmdPrint.Enabled = False
            cmdNewZag.Enabled = False
            cmdModifyZag.Enabled = False
            LB.Enabled = False
            LV.Enabled = False
            cmdNewSta.Text = LoadRes(55, 0)
            cmdModifySta.Text = LoadRes(45, 0)
            ' Escape then triggers cmdModifySta, which cancels while editing.
            Me.CancelButton = cmdModifySta
            If Novi Then
                cboGodina.Enabled = True
                cboMjesec.Enabled = True
                cboDio.Enabled = True
            Else
                cboGodina.Enabled = False
                cboMjesec.Enabled = False
                cboDio.Enabled = False
            End If
        Else
            pnlZag.Enabled = False
            pnlZag.Size = New System.Drawing.Size(497, 103)
            cmdExit.Enabled = True
            cmdPrint.Enabled = True
            cmdNewZag.Enabled = True
            cmdModifyZag.Enabled = True
            LB.Enabled = True
            LV.Enabled = True
            cmdNewSta.Text = LoadRes(218, 0)
            cmdModifySta.Text = LoadRes(42, 0)
            Me.CancelButton = cmdExit
            cboGodina.Enabled = True
            cboMjesec.Enabled = True
            cboDio.Enabled = True
            LoadZag()
        End If
    End Sub

    ''' <summary>
    ''' Swaps the panels: the item panel is shown at a fixed position in place of the hidden header
    ''' panel, and the browsing controls are disabled until LockSta(False) runs.
    ''' </summary>
    Private Sub LockSta(ByVal Ulaz As Boolean)
        If Ulaz Then
            pnlZag.Visible = False
            pnlSta.Location = New System.Drawing.Point(225, 12)
            pnlSta.Visible = True
            cmdExit.Enabled = False
            cmdPrint.Enabled = False
            cmdNewZag.Enabled = False
            cmdModifyZag.Enabled = False
            LB.Enabled = False
            LV.Enabled = False
            cmdNewSta.Text = LoadRes(55, 0)
            cmdModifySta.Text = LoadRes(45, 0)
            Me.CancelButton = cmdModifySta
        Else
            pnlZag.Visible = True
            pnlSta.Visible = False
            cmdExit.Enabled = True
            cmdPrint.Enabled = True
            cmdNewZag.Enabled = True
            cmdModifyZag.Enabled = True
            LB.Enabled = True
            LV.Enabled = True
            cmdNewSta.Text = LoadRes(218, 0)
            cmdModifySta.Text = LoadRes(42, 0)
            Me.CancelButton = cmdExit
        End If
    End Sub

    Private Sub SaveZag()
        ' New header. When ImeObracun returns True, message 431 is shown and the form stays in
        ' edit mode.
        If lblCodeZag.Text = "-1" Then '***** Nov broj *****
            If ImeObracun() = True Then
                MsgBox(LoadRes(431, -1))
                Exit Sub
            End If
            ' NoviObracun returns no result here, so after it runs the form always leaves edit
            ' mode.
            NoviObracun()
            Sviraj("STAVKA")
            LockZag(False, False)
        Else
            ' An existing header leaves edit mode only when PostojeciObracun returns True;
            ' otherwise the panel stays open for correction.
            If PostojeciObracun() Then
                Sviraj("STAVKA")
                LockZag(False, False)
            End If
        End If
    End Sub
End Class
