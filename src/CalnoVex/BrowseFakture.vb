' Shows a searchable list of invoice ledger rows or suppliers, and copies the chosen row into a
' payment or transfer form. The caller sets the mode with SetPosiljalac before the form loads.
' Resursi and PopulateLV both branch on that mode. The accept handler then sends the selected row
' to one of four transfer routines, each of which fills another form's controls and closes this
' one.
Imports System.Data.SqlClient

Public Class BrowseFakture

  Dim MyPosiljalac As String = ""
  Private lvwColumnSorter As ListViewColumnSorter
  ''' <summary>
  ''' Stays True during Load, so the search box's TextChanged handler does not reload the list while
  ''' the form is being set up.
  ''' </summary>
  Dim myLoading As Boolean = True

  ''' <summary>
  ''' MyPosiljalac must already be set, because the captions and the query both depend on it.
  ''' </summary>
  Private Sub BrowseFakture_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    myLoading = True
    Call Resursi()
    Call PopulateLV()

    ' The sorter is created after the first PopulateLV, so that first fill ends with no sorter
    ' attached; later fills reattach this instance.
    lvwColumnSorter = New ListViewColumnSorter()
    LV.ListViewItemSorter = lvwColumnSorter

    myLoading = False
  End Sub

  Friend Sub SetPosiljalac(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%")
    MyPosiljalac = Posiljalac
  End Sub

  Private Sub Resursi()
    Me.Text = LoadRes(340, -1)
    Me.CancelButton = cmdExit
    cmdExit.Text = LoadRes(22, 0)
    cmdPrihvati.Text = LoadRes(116, 0)

    ' In supplier mode the columns carry partner data under the same aliases as invoice mode, so
    ' fixed captions replace the resource texts.
    If MyPosiljalac = "VirmaniSamoDobavljac" Then
      Me.Text = "Dobavljači"
      Me.ColumnHeader1.Text = "ID"
      Me.ColumnHeader2.Text = "Grad"
      Me.ColumnHeader3.Text = "Adresa"
      Me.ColumnHeader4.Text = "Zip"
      Me.ColumnHeader5.Text = "Dobavljač"
      Me.ColumnHeader6.Text = "Iznos"
      Me.ColumnHeader7.Text = "Račun"
    Else
      Me.ColumnHeader1.Text = "ID"
      Me.ColumnHeader2.Text = LoadRes(53, -1)
      Me.ColumnHeader3.Text = LoadRes(113, -1)
      Me.ColumnHeader4.Text = LoadRes(115, -1)
      Me.ColumnHeader5.Text = LoadRes(312, -1)
      Me.ColumnHeader6.Text = LoadRes(295, -1)
      Me.ColumnHeader7.Text = LoadRes(91, -1)
    End If

  End Sub

  Private Sub PopulateLV()
    Dim SQL As String = ""
    LV.Items.Clear()

    Select Case MyPosiljalac
      ' The three invoice modes share one query; they differ only in which transfer routine runs
      ' on accept.
      Case "PO_Fakture", "Virmani", "POMN_Fakture"
        SQL = "SELECT dbo.tblGkMaster.ID AS ID, dbo.tblProjects.ProjectShortName AS Project, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK,  " & vbCrLf
        SQL += " dbo.tblPartners.PartnerName AS Partner, dbo.tblGkMaster.POTRAZUJE AS Iznos, dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.OPISENG " & vbCrLf
        SQL += " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQL += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        SQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        SQL += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        ' Keeps only rows whose account has KontoTypeID 2 and whose POTRAZUJE amount is non-zero.
        SQL += " WHERE (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster.POTRAZUJE <> 0) " & vbCrLf
        If Me.txfTrazi.Text <> "" Then
          ' A contains-match on partner name, e.g. "ab" matches "Kabel". ISNULL makes a missing
          ' name compare as an empty string.
          SQL += " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE '%' + @Trazi + '%' "
        End If
        SQL += " ORDER BY dbo.tblGkMaster.DATDOK DESC " & vbCrLf

      Case "VirmaniSamoDobavljac"
        ' Partner fields are aliased to the invoice column names so the single fill loop below
        ' works: city becomes Project, address becomes DOK, zip becomes DATDOK, and the amount is
        ' a constant 0.00.
        SQL = "SELECT dbo.tblPartners.PartnerID AS ID, dbo.tblGradovi.GradNaziv AS Project, dbo.tblPartners.PartnerAddress AS DOK, dbo.tblPartners.PartnerZip AS DATDOK,  " & vbCrLf
        ' Both description aliases hold the bank account, so the language choice in the fill loop
        ' shows the account either way.
        SQL += " dbo.tblPartners.PartnerName AS Partner, 0.00 AS Iznos, dbo.tblPartners.PartnerBankAccount1 AS OPISENG,  dbo.tblPartners.PartnerBankAccount1 AS OPISLOC " & vbCrLf
        SQL += " FROM dbo.tblPartners " & vbCrLf
        SQL += " INNER JOIN dbo.tblGradovi ON dbo.tblPartners.PartnerCityID=dbo.tblGradovi.GradID "

        SQL += " WHERE (1=1) " & vbCrLf
        If Me.txfTrazi.Text <> "" Then
          SQL += " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE '%' + @Trazi + '%' "
        End If
        SQL += " ORDER BY dbo.tblPartners.PartnerName ASC " & vbCrLf
    End Select

    Dim cmd = New SqlCommand(SQL, AppGetDB)
    cmd.CommandType = CommandType.Text
    ' The parameter is added even when the typed text is empty and the query does not reference
    ' it.
    cmd.Parameters.AddWithValue("@Trazi", txfTrazi.Text)
    Dim dr As SqlDataReader = cmd.ExecuteReader()
    cmd.Dispose()

    Dim Myitm As ListViewItem
    LV.BeginUpdate()
    LV.Items.Clear()
    ' Detaching the sorter avoids re-sorting after every added item during the fill.
    LV.ListViewItemSorter = Nothing

    Do While dr.Read
      Myitm = New ListViewItem
      Myitm.Text = dr("ID")
      Myitm.SubItems.Add(NullToPrazno(dr("PROJECT")))
      Myitm.SubItems.Add(NullToPrazno(dr("DOK")))
      Myitm.SubItems.Add(NullToPrazno(dr("DATDOK")))
      Myitm.SubItems.Add(NullToPrazno(dr("PARTNER")))
      ' The amount is formatted with two decimals, e.g. 1234.5 becomes 1,234.50 under a culture
      ' that uses comma grouping.
      Myitm.SubItems.Add(FormatNumber(NullToNula(dr("IZNOS")), 2))
      ' The last column takes the English or the local description, depending on the current
      ' user's language.
      If UserStuff.CurrentUser.Language = "English" Then
        Myitm.SubItems.Add(NullToPrazno(dr("OPISENG")))
      Else
        Myitm.SubItems.Add(NullToPrazno(dr("OPISLOC")))
      End If


      LV.Items.Add(Myitm)
    Loop
    dr.Close()
        LV.ListViewItemSorter = lvwColumnSorter
        LV.EndUpdate()
        Cursor.Current = Cursors.Default 'normal
        ' Preselecting the first row lets Enter or the accept button work without a click.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

  End Sub

  ''' <summary>
  ''' The current mode decides which form receives the selected row.
  ''' </summary>
  Private Sub cmdPrihvati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrihvati.Click

    Select Case MyPosiljalac
      Case "PO_Fakture"
        Call Prenesi_PO()
      Case "Virmani"
        Call Prenesi_Virman()
      Case "POMN_Fakture"
        Call Prenesi_POMN()
      Case "VirmaniSamoDobavljac"
        Call Prenesi_Virman_Samo_Dobavljac()
    End Select
  End Sub

  Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
    Sviraj("OTKAZ")
    Me.Close()
  End Sub

  Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
    If LV.SelectedItems.Count = 0 Then Exit Sub
    ' Reuses the accept logic, so a double-click behaves like pressing the accept button.
    Call cmdPrihvati_Click(cmdPrihvati, New System.EventArgs)
  End Sub

  Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
    If LV.SelectedItems.Count = 0 Then Exit Sub
    If e.KeyCode = Keys.Enter Then
      Call cmdPrihvati_Click(cmdPrihvati, New System.EventArgs)
    End If
  End Sub

  Private Sub txtTrazi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txfTrazi.TextChanged
    If myLoading Then Exit Sub
    Call PopulateLV()
  End Sub

  Private Sub Prenesi_Virman()
    If LV.SelectedItems.Count = 0 Then Exit Sub

    ' The stored procedure is called with the ledger ID taken from the selected item's first
    ' column.
    Dim SQL As String = "Virmani_Faktura"
    Dim cmd = New SqlCommand(SQL, AppGetDB) With {.CommandType = CommandType.StoredProcedure}

    Dim PID As New SqlParameter("@ID", SqlDbType.Int)
    PID.Value = LV.SelectedItems.Item(0).Text
    cmd.Parameters.Add(PID)

    Dim DR As SqlDataReader = cmd.ExecuteReader
    cmd.Dispose()

    Dim Primalac As String = ""
    Dim Svrha As String = ""

    ' If several rows come back, each one overwrites the fields, so the last row's values remain
    ' in the transfer form.
    Do While DR.Read
      Try
        'Primalac
        Primalac = NullToPrazno(DR("PartnerName")) & vbCrLf
        Primalac += NullToPrazno(DR("PartnerAddress"))
        VirmaniForm.txtPrimalac.Text = Primalac

        'Račun primaoca
        VirmaniForm.txtRac2.Text = NullToPrazno(DR("PartnerBankAccount1"))

        'Iznos uplate
        VirmaniForm.txtIznos.Text = FormatNumber(NullToNula(DR("POTRAZUJE")), 2)

        'Svrha doznake
        Svrha = LoadRes(369, -1) & " " & NullToPrazno(DR("DOK"))
        VirmaniForm.txtSvrha.Text = Svrha

      Catch ex As Exception
      End Try
    Loop
    DR.Close()

    Sviraj("OTKAZ")
    Me.Close()
  End Sub

  Private Sub Prenesi_PO()
    If LV.SelectedItems.Count = 0 Then Exit Sub

    Dim ID As String = ""
    Dim TenderID As Integer = 0
    Dim PartnerID As Integer = 0

    ' The whole ledger row is read again to get PartnerID and UgovorID, which the list does not
    ' display.
    ID = "SELECT * FROM dbo.tblGKMaster WHERE ID=@ID"

    Dim cmd As New SqlCommand(ID, AppGetDB)
    cmd.CommandType = CommandType.Text
    cmd.Parameters.AddWithValue("@ID", LV.SelectedItems.Item(0).Text)

    Dim DR As SqlDataReader = cmd.ExecuteReader
    cmd.Dispose()


    Do While DR.Read
      Try
        PaymentOrderForm.txtIznos.Text = FormatNumber(NullToNula(DR("POTRAZUJE")), 2)
        PartnerID = NullToNula(DR("PartnerID"))
        TenderID = NullToNula(DR("UgovorID"))
      Catch ex As Exception
      End Try
    Loop
    DR.Close()

    ' Partner and contract fields are filled only when a non-zero ID was read; otherwise the
    ' payment form keeps its existing values.
    If PartnerID <> 0 Then
      PaymentOrderForm.txtPartner.Text = PartnerID
      PaymentOrderForm.lbnPartner.Text = CheckPartner(PartnerID)
    End If

    If TenderID <> 0 Then PaymentOrderForm.txtDetails.Text = CheckTender(TenderID, False)


    ' The date is set to today's short date and the currency to the company's currency, whatever
    ' row was picked.
    PaymentOrderForm.txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
    PaymentOrderForm.txtValuta.Text = MojaFirma.Currency

    Sviraj("OTKAZ")
    Me.Close()
  End Sub

  Private Sub Prenesi_POMN()
    If LV.SelectedItems.Count = 0 Then Exit Sub

    ' Subitem 2 is the DOK column and subitem 3 is DATDOK, because subitem 0 is the item's own ID
    ' text.
    PaymentOrders_MN.txtDOK.Text = LV.SelectedItems.Item(0).SubItems(2).Text
    PaymentOrders_MN.txtDatDok.Text = LV.SelectedItems.Item(0).SubItems(3).Text
    Sviraj("OTKAZ")
    Me.Close()
  End Sub

  Private Sub Prenesi_Virman_Samo_Dobavljac()
    If LV.SelectedItems.Count = 0 Then Exit Sub

    Dim Primalac As String = ""
    'Dobavljac
    Primalac = LV.SelectedItems.Item(0).SubItems(4).Text & vbCrLf

    Primalac += LV.SelectedItems.Item(0).SubItems(2).Text & " " & LV.SelectedItems.Item(0).SubItems(3).Text & vbCrLf

    Primalac += LV.SelectedItems.Item(0).SubItems(1).Text
    VirmaniForm.txtPrimalac.Text = Primalac

    'Račun primaoca
    VirmaniForm.txtRac2.Text = LV.SelectedItems.Item(0).SubItems(6).Text

    'Iznos uplate
    VirmaniForm.txtIznos.Text = FormatNumber(0, 2)


    VirmaniForm.txtSvrha.Text = "Uplata računa br. "


    Sviraj("OTKAZ")
    Me.Close()
  End Sub


End Class
