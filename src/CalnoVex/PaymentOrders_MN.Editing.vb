' Drives the editing side of the payment orders form, where a header (Zag) panel and an item (Sta)
' panel open over the lists, get filled with defaults or loaded from the database, and close
' again. Picking an entry in LB refreshes the header list and then the item list, and picking a
' header refreshes its items. While a panel is open, the lists and main buttons are hidden,
' cmdNewSta calls SaveZag or SaveSta, and cmdModifySta closes the panel, so only one edit is
' active at a time. lblCodeZag and lblCodeSta hold -1 for a new record or the loaded row's ID, and
' MyReadonly blocks modifying.
Option Explicit On

Imports System.Data.SqlClient

Partial Public Class PaymentOrders_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True hides LB, both lists and the main buttons, retitles cmdNewSta and cmdModifySta through
    ''' LoadRes, and shows PNZag; False undoes all of it. LockSta must mirror these steps, because
    ''' cmdNewSta_Click and cmdModifySta_Click decide what to do only from which panel is visible.
    ''' </summary>
    Private Sub LockZag(ByVal Ulaz As Boolean)
        'prikazuje ili gasi ona polja u tabueli Zaglavlje kada se radi unos novog ili modificira vec postojeće.

        If Ulaz Then
            LB.Visible = False
            LVZag.Visible = False
            LVSta.Visible = False

            cmdExit.Visible = False
            cmdPost.Visible = False
            cmdPrint.Visible = False
            cmdNewZag.Visible = False
            cmdModifyZag.Visible = False

            ' Escape now presses cmdModifySta, whose handler sees PNZag visible and calls
            ' LockZag(False), so Escape abandons the edit instead of closing the form.
            Me.CancelButton = cmdModifySta
            cmdNewSta.Text = LoadRes(55, -1)
            cmdModifySta.Text = LoadRes(45, -1)

            ' The panel is placed at a fixed spot over the hidden lists, the same spot LockSta
            ' uses for PNSta.
            PNZag.Location = New System.Drawing.Point(123, 12)
            PNZag.Visible = True
        Else

            LB.Visible = True
            LVZag.Visible = True
            LVSta.Visible = True

            cmdExit.Visible = True
            cmdPost.Visible = True
            cmdPrint.Visible = True
            cmdNewZag.Visible = True
            cmdModifyZag.Visible = True

            ' Escape goes back to cmdExit once no panel is open.
            Me.CancelButton = cmdExit
            cmdNewSta.Text = LoadRes(41, -1)
            cmdModifySta.Text = LoadRes(42, -1)

            PNZag.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Combos go to -1, so when LoadZag finds no matching item the combo stays empty instead of
    ''' keeping the previous record's choice; MyKnjizeno is reset to 0 as well.
    ''' </summary>
    Private Sub ClearZag()
        'povratak na početna polja 

        Me.txtBroj.Text = ""
        Me.txtDatum.Text = ""
        Me.txtTestKey.Text = ""
        Me.cboProject.SelectedIndex = -1
        Me.cboPartner.SelectedIndex = -1
        Me.txtUgovor.Text = ""
        Me.lbnUgovor.Text = ""
        Me.cboPripremio.SelectedIndex = -1
        Me.cboOvjerio.SelectedIndex = -1
        Me.cboVN.SelectedIndex = -1
        Me.cboIzvor1.SelectedIndex = -1
        Me.cboIzvor2.SelectedIndex = -1
        Me.txtIssued.Text = ""
        Me.txtSigned.Text = ""
        Me.txtPaid.Text = ""
        Me.txtDetalji.Text = ""
        Me.MyKnjizeno = 0

        Me.txtDOK.Text = ""
        Me.txtDatDok.Text = ""

    End Sub
    Private Sub ClearSta()
        'povratak na početna polja 

        Me.cboPartnerSta.SelectedIndex = -1
        ' The amount is reset to a formatted zero with two decimals, so the field always shows a
        ' number.
        Me.txtUkupno.Text = FormatNumber(0, 2)
        Me.txtKonto.Text = ""
        Me.txtProtu.Text = ""
        Me.cbDC.Checked = False
        Me.txtKontoTroska.Text = ""
        Me.txtTrosak.Text = ""
        Me.txtAktivnost.Text = ""
        Me.lbnKonto.Text = ""
        Me.lbnProtu.Text = ""
        Me.lbnKontoTroska.Text = ""
        Me.lbnTrosak.Text = ""
        Me.lbnAktivnost.Text = ""

    End Sub
    ''' <summary>
    ''' Works like LockZag but for PNSta, and keeps the same button titles and Escape handling so
    ''' both panels behave alike.
    ''' </summary>
    Private Sub LockSta(ByVal Ulaz As Boolean)
        'prikazuje ili gasi ona polja u tabueli stavke kada se radi unos novog ili modificira vec postojeće.

        If Ulaz Then
            LB.Visible = False
            LVZag.Visible = False
            LVSta.Visible = False

            cmdExit.Visible = False
            cmdPost.Visible = False
            cmdPrint.Visible = False
            cmdNewZag.Visible = False
            cmdModifyZag.Visible = False

            Me.CancelButton = cmdModifySta
            cmdNewSta.Text = LoadRes(55, -1)
            cmdModifySta.Text = LoadRes(45, -1)
            PNSta.Location = New System.Drawing.Point(123, 12)

            PNSta.Visible = True

        Else
            LB.Visible = True
            LVZag.Visible = True
            LVSta.Visible = True

            cmdExit.Visible = True
            cmdPost.Visible = True
            cmdPrint.Visible = True
            cmdNewZag.Visible = True
            cmdModifyZag.Visible = True

            Me.CancelButton = cmdExit
            cmdNewSta.Text = LoadRes(41, -1)
            cmdModifySta.Text = LoadRes(42, -1)

            PNSta.Visible = False

        End If
    End Sub

    Private Sub cmdNewZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewZag.Click

        ' Defaults are applied after clearing so they are not wiped; each default leaves its field
        ' empty when it finds no match.
        Call ClearZag()
        Call DefaultProject()
        Call DefaultPripremio()
        Call DefaultDatum()
        ' -1 marks the header as new, whereas LoadZag writes the real ZagID here.
        Me.lblCodeZag.Text = "-1"
        Call LockZag(True)

        Me.txtDatum.Focus()

    End Sub
    Private Sub cmdModifyZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifyZag.Click

        Call ModifyZag()

    End Sub
    ''' <summary>
    ''' Three roles: while a panel is open this button saves it; otherwise it starts a new item with
    ''' the selected header's partner preselected.
    ''' </summary>
    Private Sub cmdNewSta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewSta.Click

        If PNZag.Visible Then
            Call SaveZag()
        ElseIf PNSta.Visible Then
            Call SaveSta()
        Else

            Call ClearSta()
            Call DefaultPartner()
            Me.lblCodeSta.Text = "-1"
            Call LockSta(True)

            Me.cboPartnerSta.Focus()

        End If
    End Sub
    ''' <summary>
    ''' While a panel is open this only hides it, so unsaved input is dropped; otherwise it opens
    ''' the selected item for editing.
    ''' </summary>
    Private Sub cmdModifySta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifySta.Click

        If PNZag.Visible Then
            Call LockZag(False)
        ElseIf PNSta.Visible Then
            Call LockSta(False)
        Else
            Call ModifySta()
        End If
    End Sub
    Private Sub cmdPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPost.Click
        Call Knjizi()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Call Printaj()

    End Sub
    ''' <summary>
    ''' Read-only mode or no selected header makes this do nothing; clearing before loading keeps
    ''' values from an earlier record from surviving in fields the load does not set.
    ''' </summary>
    Private Sub ModifyZag()

        If Me.MyReadonly = True Then Exit Sub
        If LVZag.SelectedItems.Count = 0 Then Exit Sub

        Call ClearZag()
        Call LoadZag()
        Call LockZag(True)

        Me.txtDatum.Focus()

    End Sub
    Private Sub ModifySta()

        If Me.MyReadonly = True Then Exit Sub
        If LVSta.SelectedItems.Count = 0 Then Exit Sub

        Call ClearSta()
        Call LoadSta()
        Call LockSta(True)

        Me.cboPartnerSta.Focus()

    End Sub
    ''' <summary>
    ''' Headers are refreshed before items so the item list follows the new header list.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        Call PopulateLVZag()
        Call PopulateLVSta()
    End Sub
    Private Sub LVZag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVZag.SelectedIndexChanged

        Call PopulateLVSta()

    End Sub
    ''' <summary>
    ''' The text of the selected LB entry is compared with each project item's ID, and the first
    ''' match is selected; with no LB selection or no match the combo stays as ClearZag left it.
    ''' </summary>
    Private Sub DefaultProject()
        'default project

        Dim i As Integer

        If LB.SelectedItems.Count = 0 Then Exit Sub
        For i = 0 To Me.cboProject.Items.Count - 1
            If Me.cboProject.Items(i).ID = LB.SelectedItems(0).Text Then
                Me.cboProject.SelectedIndex = i
                Exit Sub
            End If
        Next i

    End Sub
    Private Sub DefaultPripremio()
        'default Pripremio

        Dim i As Integer

        For i = 0 To Me.cboPripremio.Items.Count - 1
            ' The current user, gUserID, becomes the default preparer.
            If Me.cboPripremio.Items(i).ID = gUserID Then
                Me.cboPripremio.SelectedIndex = i
                Exit Sub
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Both the date and the issued date become today's date in the current culture's short date
    ''' format.
    ''' </summary>
    Private Sub DefaultDatum()
        'default Datum, ako se promijeni treba dodati pozivanje ove poceUre.

        Me.txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Me.txtIssued.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub

    Private Sub DefaultPartner()
        'default Partner

        Dim i As Integer

        If Me.LVZag.SelectedItems.Count = 0 Then Exit Sub
        For i = 0 To Me.cboPartnerSta.Items.Count - 1
            ' The selected header's Tag is taken as the partner ID; without a selected header the
            ' item partner stays empty.
            If Me.cboPartnerSta.Items(i).ID = Me.LVZag.SelectedItems(0).Tag Then
                Me.cboPartnerSta.SelectedIndex = i
                Exit Sub
            End If
        Next i

    End Sub

    Private Sub LVZag_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVZag.DoubleClick
        If LVZag.SelectedItems.Count = 0 Then Exit Sub

        Call ModifyZag()

    End Sub

    Private Sub LVzag_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVZag.KeyDown

        If LVZag.SelectedItems.Count = 0 Then Exit Sub

        ' Enter opens the selected header for editing and Delete calls DeleteZag; other keys are
        ' ignored.
        If e.KeyCode = Keys.Enter Then
            Call ModifyZag()
        ElseIf e.KeyCode = Keys.Delete Then
            Call DeleteZag()
        End If

    End Sub
    Private Sub LVSta_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVSta.DoubleClick
        If LVSta.SelectedItems.Count = 0 Then Exit Sub

        Call ModifySta()

    End Sub
    Private Sub LVSta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVSta.KeyDown

        If LVSta.SelectedItems.Count = 0 Then Exit Sub

        ' Same key handling for items: Enter edits, Delete calls DeleteSta.
        If e.KeyCode = Keys.Enter Then
            Call ModifySta()
        ElseIf e.KeyCode = Keys.Delete Then
            Call DeleteSta()
        End If

    End Sub
    Private Sub lbnUgovor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbnUgovor.LinkClicked

        ' No contract number means there is nothing to open.
        If Me.txtUgovor.Text = "" Then Exit Sub

        ' Any open instance is closed first and errors are ignored, so the form is then shown for
        ' this contract.
        Try
            TenderSingleForm.Close()
        Catch ex As Exception
        End Try

        TenderSingleForm.Owner = Me
        TenderSingleForm.SetID(Me.txtUgovor.Text)
        ' The fixed sender name "GKSingle" is passed through SetPosiljalac as it stands.
        TenderSingleForm.SetPosiljalac("GKSingle")
        TenderSingleForm.Show()
        TenderSingleForm.BringToFront()

    End Sub

    ''' <summary>
    ''' Fills the header panel from the row whose ZagID equals the selected header's text; without a
    ''' selection or in read-only mode the fields stay as ClearZag left them.
    ''' </summary>
    Private Sub LoadZag()

        If Me.LVZag.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub

        Dim strSql As String = "SELECT * FROM dbo.tblPaymentOrdersZag_MN WHERE ZagID=@ZagID"
        Dim cmd As New SqlCommand(strSql, AppGetDB), rst As SqlDataReader
        Dim i As Integer
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ZagID", Me.LVZag.SelectedItems(0).Text)
        rst = cmd.ExecuteReader
        cmd.Dispose()

        While rst.Read
            Me.lblCodeZag.Text = CStr(rst("ZagID"))

            Me.txtBroj.Text = CStr(rst("ZagID"))
            Me.txtDatum.Text = NullToPrazno(rst("Datum"))
            Me.txtTestKey.Text = NullToPrazno(rst("TestKey"))
            ' A zero contract ID is shown as an empty field, so CheckTender at the end gets an
            ' empty string.
            If NullToNula(rst("UgovorID")) = 0 Then
                Me.txtUgovor.Text = ""
            Else
                Me.txtUgovor.Text = NullToPrazno(rst("UgovorID"))
            End If
            Me.txtIssued.Text = NullToPrazno(rst("Issued"))
            Me.txtSigned.Text = NullToPrazno(rst("Signed"))
            Me.txtPaid.Text = NullToPrazno(rst("Paid"))
            Me.txtDetalji.Text = NullToPrazno(rst("Details"))
            Me.txtDOK.Text = NullToPrazno(rst("DOK"))
            Me.txtDatDok.Text = NullToPrazno(rst("DatDok"))

            ' Each combo is matched by comparing item IDs with the column value, numerically for
            ' project, partner and people, and as text for VNID and both sources; an unmatched
            ' value leaves the combo at -1.
            For i = 0 To Me.cboProject.Items.Count - 1
                If Me.cboProject.Items(i).ID = NullToNula(rst("ProjectID")) Then
                    Me.cboProject.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To Me.cboPartner.Items.Count - 1
                If Me.cboPartner.Items(i).ID = NullToNula(rst("PartnerID")) Then
                    Me.cboPartner.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To Me.cboPripremio.Items.Count - 1
                If Me.cboPripremio.Items(i).ID = NullToNula(rst("Pripremio")) Then
                    Me.cboPripremio.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To Me.cboOvjerio.Items.Count - 1
                If Me.cboOvjerio.Items(i).ID = NullToNula(rst("Ovjerio")) Then
                    Me.cboOvjerio.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To Me.cboVN.Items.Count - 1
                If Me.cboVN.Items(i).ID = NullToPrazno(rst("VNID")) Then
                    Me.cboVN.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To Me.cboIzvor1.Items.Count - 1
                If Me.cboIzvor1.Items(i).ID = NullToPrazno(rst("IzvorID1")) Then
                    Me.cboIzvor1.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To Me.cboIzvor2.Items.Count - 1
                If Me.cboIzvor2.Items(i).ID = NullToPrazno(rst("IzvorID2")) Then
                    Me.cboIzvor2.SelectedIndex = i
                    Exit For
                End If
            Next i
            ' MyKnjizeno keeps the knjizeno flag of the loaded header for the rest of the form to
            ' use.
            Me.MyKnjizeno = CInt(NullToNula(rst("knjizeno")))

        End While
        rst.Close()

        ' The contract link label is filled only after the reader is closed, from the number just
        ' loaded.
        Me.lbnUgovor.Text = CheckTender(Me.txtUgovor.Text, False)

    End Sub
    ''' <summary>
    ''' Fills the item panel from the row whose StaID equals the selected item's text, with the same
    ''' guards as LoadZag.
    ''' </summary>
    Private Sub LoadSta()
        If Me.LVSta.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub

        Dim strSql As String = "SELECT * FROM dbo.tblPaymentOrdersSta_MN WHERE StaID=@StaID"
        Dim cmd As New SqlCommand(strSql, AppGetDB), rst As SqlDataReader
        Dim i As Integer
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@StaID", Me.LVSta.SelectedItems(0).Text)

        rst = cmd.ExecuteReader
        cmd.Dispose()

        While rst.Read

            Me.lblCodeSta.Text = CStr(rst("StaID"))

            ' The amount is shown with two decimals, e.g. 12.5 becomes 12.50, with separators from
            ' the regional settings.
            Me.txtUkupno.Text = FormatNumber(NullToNula(rst("Ukupno")), 2)
            Me.txtKonto.Text = NullToPrazno(rst("Konto"))
            Me.txtProtu.Text = NullToPrazno(rst("Protukonto"))
            Me.txtKontoTroska.Text = NullToPrazno(rst("KontoTroska"))
            ' A zero cost or activity ID is shown as an empty field rather than 0.
            If NullToNula(rst("TrosakID")) = 0 Then
                Me.txtTrosak.Text = ""
            Else
                Me.txtTrosak.Text = NullToPrazno(rst("TrosakID"))
            End If
            If NullToNula(rst("AktivnostID")) = 0 Then
                Me.txtAktivnost.Text = ""
            Else
                Me.txtAktivnost.Text = NullToPrazno(rst("AktivnostID"))
            End If

            ' Any nonzero DC value checks the box; only 0 leaves it unchecked.
            If NullToNula(rst("DC")) = 0 Then
                Me.cbDC.Checked = False
            Else
                cbDC.Checked = True
            End If

            For i = 0 To Me.cboPartnerSta.Items.Count - 1
                If Me.cboPartnerSta.Items(i).ID = NullToNula(rst("PartnerID")) Then
                    Me.cboPartnerSta.SelectedIndex = i
                    Exit For
                End If
            Next i
        End While
        rst.Close()

        ' The name labels are filled after the reader is closed, from the codes just placed in the
        ' text boxes.
        Me.lbnKonto.Text = CheckKonto(Me.txtKonto.Text)
        Me.lbnProtu.Text = CheckKonto(Me.txtProtu.Text)
        Me.lbnKontoTroska.Text = CheckKonto(Me.txtKontoTroska.Text)
        Me.lbnTrosak.Text = CheckTrosak(Me.txtTrosak.Text)
        Me.lbnAktivnost.Text = CheckAktivnost(Me.txtAktivnost.Text)

    End Sub

End Class
