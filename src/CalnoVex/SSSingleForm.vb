''' <summary>
''' Edits one row of tblSSMaster. lblCode holds "-1" for a new entry, or else the SSID of an
''' existing row, and that value picks the captions, whether Load reads a row, which stored
''' procedure Save calls and what happens after saving. On Load the form sets its captions, applies
''' the user's rights and clears the tab stops, then clears the fields and, in edit mode, fills them
''' from the database. Code fields are checked when focus leaves them; an empty lookup result opens
''' BrowseForm with a sender key. Save checks the required fields, sends them as parameters, then
''' refreshes and reselects rows in SSDnevni's LB and LV lists.
''' </summary>
Public Class SSSingleForm
    ''' <summary>
    ''' Set only by UserRights, when CurrentUser.FA is 1. Save returns at once while this is True,
    ''' so hiding cmdSave is not the only guard.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    ''' <summary>
    ''' Nothing in this class writes lblCode, so its "-1" or SSID text must be in place before Load
    ''' runs. Resursi, LoadFields and every later mode check read it.
    ''' </summary>
    Private Sub SSSingleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UserRights()
        OverWriteTabIndex()
        ' New mode starts with empty fields and focus on txtVN. Edit mode clears the fields, loads
        ' the stored row and focuses txtSifra.
        If lblCode.Text = "-1" Then
            ClearFields()
            txtVN.Focus()
            txtVN.Select()
        Else
            ClearFields()
            LoadFields(CInt(lblCode.Text))
            txtSifra.Focus()
            txtSifra.Select()
        End If
    End Sub

    ''' <summary>
    ''' Sets captions from LoadRes resource numbers. Several labels join two resource strings with
    ''' "/", and both description labels reuse resource 91 with a "(Local)" or "(English)" suffix.
    ''' </summary>
    Private Sub Resursi()
        Me.CancelButton = cmdCancel

        ' The lblNalog tooltip differs by mode because clicking lblNalog only does anything in new
        ' mode.
        If lblCode.Text = "-1" Then
            Me.Text = LoadRes(41, -1)
            txtVN.Focus()
            TT.SetToolTip(lblNalog, LoadRes(123, -1))
        Else
            Me.Text = LoadRes(42, -1)
            txtSifra.Focus()
            TT.SetToolTip(lblNalog, LoadRes(124, -1))
        End If

        lblVN.Text = LoadRes(83, -1) & ":"
        lblNalog.Text = LoadRes(84, -1) & "/" & LoadRes(90, -1) & ":"
        lblSifra.Text = LoadRes(118, -1) & ":"
        lblPartner.Text = LoadRes(86, -1) & ":"
        lblDok.Text = LoadRes(87, -1) & "/" & LoadRes(90, -1) & ":"
        lblDuguje.Text = LoadRes(88, -1) & ":"
        lblPotrazuje.Text = LoadRes(89, -1) & ":"
        lblOpisLoc.Text = LoadRes(91, -1) & " (Local):"
        lblProtu.Text = LoadRes(216, -1) & ":"

        lblOpisEng.Text = LoadRes(91, -1) & " (English):"

        lblPDVDa.Text = LoadRes(100, -1) & ":"
        lblPDVNe.Text = LoadRes(101, -1) & ":"

        cmdCancel.Text = LoadRes(45, -1)
        cmdSave.Text = LoadRes(55, -1)
    End Sub

    ''' <summary>
    ''' Only switches read-only on. Any FA value other than 1 leaves MyReadOnly False and cmdSave
    ''' visible.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.FA = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clears TabStop on the listed link labels so that Tab moves between the input boxes rather
    ''' than landing on the labels.
    ''' </summary>
    Private Sub OverWriteTabIndex()
        lblVN.TabStop = False
        lblNalog.TabStop = False
        lblSifra.TabStop = False
        lblPartner.TabStop = False
        lblDuguje.TabStop = False
        lblPotrazuje.TabStop = False
        lblProtu.TabStop = False
        lblOpisLoc.TabStop = False
        lblOpisEng.TabStop = False
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Amount boxes reset to zero formatted with two decimals rather than to empty text, so CDbl in
    ''' Save and in the label click handlers gets a number. The lbn name labels are blanked along
    ''' with the codes.
    ''' </summary>
    Private Sub ClearFields()
        txtVN.Text = ""
        lbnVN.Text = ""
        txtNalog.Text = ""
        txtDatNalog.Text = ""
        txtSifra.Text = ""
        lbnSifra.Text = ""
        txtPartner.Text = ""
        lbnPartner.Text = ""
        txtDok.Text = ""
        txtDatDok.Text = ""
        txtDuguje.Text = FormatNumber(0, 2)
        txtPotrazuje.Text = FormatNumber(0, 2)
        txtPDVDa.Text = FormatNumber(0, 2)
        txtPDVNe.Text = FormatNumber(0, 2)
        txtOpisLoc.Text = ""
        txtProtu.Text = ""
        lbnProtu.Text = ""
        txtOpisEng.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the fields from the tblSSMaster row whose SSID equals ID. If no row matches, the loop
    ''' never runs and the cleared fields stay. If several rows matched, the last one read would
    ''' win.
    ''' </summary>
    Private Sub LoadFields(ByVal ID As Integer)
        Dim Sql As String = "SELECT * FROM tblSSMaster WHERE SSID=@SSID"
        Dim SelektCommand As New SqlClient.SqlCommand(Sql, AppGetDB)
        SelektCommand.CommandType = CommandType.Text
        SelektCommand.Parameters.AddWithValue("@SSID", ID)

        Dim rs As SqlClient.SqlDataReader = SelektCommand.ExecuteReader
        SelektCommand.Dispose()
        While rs.Read
            txtVN.Text = NullToPrazno(rs("VNID"))
            txtNalog.Text = NullToPrazno(rs("NALOG"))
            txtDatNalog.Text = NullToPrazno(rs("DATNALOG"))
            txtSifra.Text = NullToPrazno(rs("Sifra"))
            ' A PartnerID of 0 is shown as an empty box, which mirrors Save sending 0 when
            ' txtPartner is empty.
            If NullToNula(rs("PartnerID")) = 0 Then
                txtPartner.Text = ""
            Else
                txtPartner.Text = NullToPrazno(rs("PartnerID"))
            End If
            txtDok.Text = NullToPrazno(rs("DOK"))
            txtDatDok.Text = NullToPrazno(rs("DATDOK"))
            txtDuguje.Text = FormatNumber(NullToNula(rs("DUGUJE")), 2)
            txtPotrazuje.Text = FormatNumber(NullToNula(rs("POTRAZUJE")), 2)
            txtPDVDa.Text = FormatNumber(NullToNula(rs("PDVDA")), 2)
            txtPDVNe.Text = FormatNumber(NullToNula(rs("PDVNE")), 2)
            txtOpisLoc.Text = NullToPrazno(rs("OPISLOC"))
            txtProtu.Text = NullToPrazno(rs("PROTUKONTO"))
            txtOpisEng.Text = NullToPrazno(rs("OPISENG"))

        End While
        rs.Close()
        ' After the reader is closed, the name labels are filled by looking up the codes just
        ' loaded.
        lbnVN.Text = CheckVN(txtVN.Text)
        lbnSifra.Text = CheckSS(txtSifra.Text)
        lbnPartner.Text = CheckPartner(txtPartner.Text)
        lbnProtu.Text = CheckKonto(txtProtu.Text)
    End Sub

    ''' <summary>
    ''' Copies the row selected in SSDnevni.LV into the form, reading the SSID from the first
    ''' column's text. lblCode is untouched, so in new mode a later Save still inserts a separate
    ''' row. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub DajPodatkeOdZadnjeStavke()
        Dim ID As Integer = 0

        If SSDnevni.LV.SelectedItems.Count > 0 Then
            ID = SSDnevni.LV.SelectedItems(0).Text
            ClearFields()
            LoadFields(ID)
        End If
    End Sub

    ''' <summary>
    ''' Suggests the next order number for the current VNID as the largest stored NALOG plus one;
    ''' for example, a maximum of 17 gives 18, and a read value of 0 gives 1. It also sets the order
    ''' date to today as a short date.
    ''' </summary>
    Private Sub PredloziSljedeciBrojNaloga()
        Dim Sql As String = ""

        Sql = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblSSMaster WHERE VNID=@VNID"

        Dim PredlozeniBroj As Integer = 0
        Dim SelektCommand As New SqlClient.SqlCommand(Sql, AppGetDB)
        SelektCommand.CommandType = CommandType.Text
        SelektCommand.Parameters.AddWithValue("@VNID", txtVN.Text)

        Dim rs As SqlClient.SqlDataReader = SelektCommand.ExecuteReader
        SelektCommand.Dispose()
        While rs.Read
            PredlozeniBroj = NullToNula(rs(0))
        End While
        rs.Close()

        PredlozeniBroj = PredlozeniBroj + 1
        txtNalog.Text = PredlozeniBroj
        txtDatNalog.Text = FormatDateTime(Now, DateFormat.ShortDate)

    End Sub

    ''' <summary>
    ''' Closes any open BrowseForm first, ignoring errors from Close, then reopens it owned by this
    ''' form. Posiljalac names which lookup to browse and DodFilter defaults to "%". The keys passed
    ''' by the handlers below must match what SetPosiljalac accepts.
    ''' </summary>
    Private Sub Skakanje(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%")
        Try
            BrowseForm.Close()
        Catch ex As Exception

        End Try

        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac(Posiljalac, DodFilter)
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub lblVN_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVN.LinkClicked
        Skakanje("SSVrsteNaloga")
    End Sub

    Private Sub lblNalog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNalog.LinkClicked
        ' Only acts in new mode. With an empty VN it copies the row selected in the daily list;
        ' otherwise it proposes the next order number and moves focus to the order date.
        If lblCode.Text = "-1" Then
            If txtVN.Text = "" Then
                DajPodatkeOdZadnjeStavke()
                txtSifra.Focus()
            Else
                PredloziSljedeciBrojNaloga()
                txtDatNalog.Focus()
            End If
        End If
    End Sub

    Private Sub lblSifra_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSifra.LinkClicked
        Skakanje("SSSifra")
    End Sub

    Private Sub lblPartner_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        Skakanje("SSPartners")
    End Sub

    Private Sub lblOpisLoc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpisLoc.LinkClicked
        Skakanje("SSOpisiLoc")
    End Sub
    Private Sub lblOpisEng_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpisEng.LinkClicked
        Skakanje("SSOpisiEng")
    End Sub

    Private Sub lblProtu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblProtu.LinkClicked
        Skakanje("SSProtu")
    End Sub

    ''' <summary>
    ''' Multiplies the current amount by MojaFirma.Kurs and rounds the display to two decimals; for
    ''' example, 100 with Kurs 7.5 becomes 750.00. A Kurs of 0 is treated as 1, leaving the amount
    ''' unchanged. Each further click multiplies again.
    ''' </summary>
    Private Sub lblDuguje_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDuguje.LinkClicked
        If txtDuguje.Text = "" Then
            txtDuguje.Text = FormatNumber(0, 2)
        End If
        Dim Kurs As Double = MojaFirma.Kurs
        Dim Pomocni As Double = 0

        If Kurs = 0 Then Kurs = 1

        Pomocni = CDbl(txtDuguje.Text) * Kurs

        txtDuguje.Text = FormatNumber(Pomocni, 2)
    End Sub

    ''' <summary>
    ''' Same conversion as lblDuguje_LinkClicked, applied to txtPotrazuje.
    ''' </summary>
    Private Sub lblPotrazuje_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPotrazuje.LinkClicked
        If txtPotrazuje.Text = "" Then
            txtPotrazuje.Text = FormatNumber(0, 2)
        End If
        Dim Kurs As Double = MojaFirma.Kurs
        Dim Pomocni As Double = 0

        If Kurs = 0 Then Kurs = 1

        Pomocni = CDbl(txtPotrazuje.Text) * Kurs

        txtPotrazuje.Text = FormatNumber(Pomocni, 2)
    End Sub

    ''' <summary>
    ''' An empty code is left alone. Otherwise the name label is refreshed, and an empty name means
    ''' the lookup found nothing, so the matching browse list opens. The next three handlers follow
    ''' the same pattern with their own lookups and keys.
    ''' </summary>
    Private Sub txtVN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVN.Leave
        If txtVN.Text = "" Then

        Else
            lbnVN.Text = CheckVN(txtVN.Text)
            If lbnVN.Text = "" Then
                Skakanje("SSVrsteNaloga")
            End If
        End If
    End Sub

    Private Sub txtSifra_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Leave
        If txtSifra.Text = "" Then

        Else
            lbnSifra.Text = CheckSS(txtSifra.Text)
            If lbnSifra.Text = "" Then
                Skakanje("SSSifra")
            End If
        End If
    End Sub

    Private Sub txtPartner_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.Leave
        If txtPartner.Text = "" Then

        Else
            lbnPartner.Text = CheckPartner(txtPartner.Text)
            If lbnPartner.Text = "" Then
                Skakanje("SSPartners")
            End If
        End If
    End Sub

    Private Sub txtProtu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProtu.Leave
        If txtProtu.Text = "" Then

        Else
            lbnProtu.Text = CheckKonto(txtProtu.Text)
            If lbnProtu.Text = "" Then
                Skakanje("SSProtu")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the amount box from being left empty, so later CDbl calls always get a number.
    ''' </summary>
    Private Sub txtDuguje_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDuguje.Leave
        If txtDuguje.Text = "" Then
            txtDuguje.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub txtPotrazuje_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPotrazuje.Leave
        If txtPotrazuje.Text = "" Then
            txtPotrazuje.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Order matters: read-only guard, default amounts to zero, check required fields, call the
    ''' stored procedure, refresh SSDnevni, then reset or close. Any early exit leaves the database
    ''' untouched.
    ''' </summary>
    Private Sub Save()
        Dim KomandniTekst As String
        Dim i As Integer

        Dim pID As Integer = 0

        If MyReadOnly = True Then
            Exit Sub
        End If

        If txtDuguje.Text = "" Then
            txtDuguje.Text = FormatNumber(0, 2)
        End If
        If txtPotrazuje.Text = "" Then
            txtPotrazuje.Text = FormatNumber(0, 2)
        End If
        If txtPDVDa.Text = "" Then
            txtPDVDa.Text = FormatNumber(0, 2)
        End If
        If txtPDVNe.Text = "" Then
            txtPDVNe.Text = FormatNumber(0, 2)
        End If

        ' Collects a message entry from MM for each missing field. A missing order number or order
        ' date both report lblNalog, and a missing document number or date both report lblDok. A
        ' counter account is required only when a partner is entered.
        Dim Poruka As String = ""
        If txtVN.Text = "" Then Poruka = Poruka & MM(lblVN.Text)
        If txtNalog.Text = "" Then Poruka = Poruka & MM(lblNalog.Text)
        If txtDatNalog.Text = "" Then Poruka = Poruka & MM(lblNalog.Text)

        If txtSifra.Text = "" Then Poruka = Poruka & MM(lblSifra.Text)

        If txtDok.Text = "" Then Poruka = Poruka & MM(lblDok.Text)
        If txtDatDok.Text = "" Then Poruka = Poruka & MM(lblDok.Text)

        If txtPartner.Text <> "" Then
            If txtProtu.Text = "" Then Poruka = Poruka & MM(lblProtu.Text)
        End If

        If Poruka <> "" Then
            MsgBox(MME(Poruka))
            Exit Sub
        End If

        ' New mode calls SSMasterNew with @SSID as an output parameter. Edit mode calls
        ' SSMasterModify with @SSID carrying the lblCode value.
        If lblCode.Text = "-1" Then
            KomandniTekst = "SSMasterNew"
        Else
            KomandniTekst = "SSMasterModify"
        End If

        Dim MyCommand As New SqlClient.SqlCommand(KomandniTekst, AppGetDB)

        MyCommand.CommandType = CommandType.StoredProcedure

        Dim MyParam As SqlClient.SqlParameter


        MyParam = New SqlClient.SqlParameter("@SSID", SqlDbType.Int)

        If lblCode.Text = "-1" Then
            MyParam.Direction = ParameterDirection.Output
        Else
            MyParam.Value = lblCode.Text
        End If

        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        MyParam.Value = txtVN.Text
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        MyParam.Value = txtNalog.Text
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        MyParam.Value = CDate(txtDatNalog.Text)
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@Sifra", SqlDbType.Int)
        MyParam.Value = txtSifra.Text
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        MyParam.Value = txtDok.Text
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        MyParam.Value = CDate(txtDatDok.Text)
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        ' Amounts are rounded to two decimals before being passed, matching what the boxes
        ' display.
        MyParam.Value = FormatNumber(CDbl(txtDuguje.Text), 2)
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        MyParam.Value = FormatNumber(CDbl(txtPotrazuje.Text), 2)
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        MyParam.Value = txtOpisLoc.Text
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        MyParam.Value = txtOpisEng.Text
        MyCommand.Parameters.Add(MyParam)

        ' An empty partner is sent as 0, the same value LoadFields turns back into an empty box.
        MyParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        If txtPartner.Text = "" Then
            MyParam.Value = 0
        Else
            MyParam.Value = txtPartner.Text
        End If
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        MyParam.Value = txtProtu.Text
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        MyParam.Value = FormatNumber(CDbl(txtPDVDa.Text), 2)
        MyCommand.Parameters.Add(MyParam)

        MyParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        MyParam.Value = FormatNumber(CDbl(txtPDVNe.Text), 2)
        MyCommand.Parameters.Add(MyParam)

        ' @Knjizeno is sent as 0 on both insert and modify.
        MyParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        MyParam.Value = 0
        MyCommand.Parameters.Add(MyParam)


        MyCommand.ExecuteNonQuery()
        ' For a new row the generated SSID is read back from the output parameter, so it is only
        ' available after ExecuteNonQuery.
        If lblCode.Text = "-1" Then
            pID = CInt(MyCommand.Parameters("@SSID").Value)
        Else
            pID = CInt(lblCode.Text)
        End If
        MyCommand.Dispose()

        ' Rebuilds LB and selects the first entry whose first column equals the VN and whose
        ' second column equals the order number, then rebuilds LV and selects the row whose text
        ' equals pID.
        SSDnevni.PopulateLB()
        For i = 0 To SSDnevni.LB.Items.Count - 1
            If CStr(SSDnevni.LB.Items.Item(i).Text) = txtVN.Text And _
                CStr(SSDnevni.LB.Items.Item(i).SubItems.Item(1).Text) = txtNalog.Text Then
                SSDnevni.LB.Items.Item(i).Selected = True
                SSDnevni.LB.Items.Item(i).Focused = True
                SSDnevni.LB.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next i

        SSDnevni.PopulateLV()
        For i = 0 To SSDnevni.LV.Items.Count - 1
            If SSDnevni.LV.Items.Item(i).Text = pID Then
                SSDnevni.LV.Items.Item(i).Selected = True
                SSDnevni.LV.Items.Item(i).Focused = True
                SSDnevni.LV.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next i

        Sviraj("STAVKA")
        ' In new mode the form stays open for the next entry of the same order. VN, order, dates,
        ' document, partner, counter account and descriptions are kept, while the code and all
        ' amounts are reset. Edit mode closes the form.
        If lblCode.Text = "-1" Then
            txtSifra.Text = ""
            lbnSifra.Text = ""
            txtDuguje.Text = FormatNumber(0, 2)
            txtPotrazuje.Text = FormatNumber(0, 2)
            txtPDVDa.Text = FormatNumber(0, 2)
            txtPDVNe.Text = FormatNumber(0, 2)

            txtSifra.Focus()
        Else
            Me.Close()
        End If
    End Sub

End Class
