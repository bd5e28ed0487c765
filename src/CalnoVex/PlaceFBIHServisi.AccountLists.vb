' Fills the form's account-mapping list and account picker from the database. The two list
' builders each read every row of dbo.tblSingles and, for each row, add one ListViewItem per named
' column. Each item shows a localized caption, the stored value and its CheckKonto result, and
' keeps the column name in Tag. The FBIH builder emits a larger column set with suffixed captions,
' and the RS builder emits a shorter set in a different order; both clear LVKonta first and select
' its first item, so whichever runs last decides the list. The combo builder loads tblKonta sorted
' by account, puts a blank entry first, and labels each entry in English or the local language
' depending on the current user.
Imports System.Data.SqlClient
Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    'INFO: populate listview with accounting info for FBIH
    Private Sub PopulateLVKontaFBIH()
        ' The command, adapter and table are local to this call, and the only state it leaves
        ' behind is the contents of LVKonta.
        Dim SQLCommand As New SqlCommand
        Dim Adapter As SqlDataAdapter
        Dim Tabela As DataTable

        Dim li As ListViewItem
        Dim strValueMember As String = ""
        Dim lngHeaderLocID As Integer = 0

        ' All columns of all rows are fetched, but the loop reads 21 fixed column names, so each
        ' of them must exist in tblSingles or the DataRow indexer throws an ArgumentException.
        SQLCommand.CommandText = "SELECT * FROM dbo.tblSingles"
        ' Fill opens the connection itself when it is closed and restores its prior state, so no
        ' explicit Open is needed; only the command and adapter are disposed here, not the
        ' connection from AppGetDB.
        SQLCommand.Connection = modDatabase.AppGetDB()
        SQLCommand.CommandType = CommandType.Text

        Adapter = New SqlDataAdapter(SQLCommand)
        Tabela = New DataTable

        Adapter.Fill(Tabela)
        ' The command and adapter are disposed only after Fill has copied every row into Tabela,
        ' which stays readable on its own.
        SQLCommand.Dispose()
        Adapter.Dispose()

        ' Clearing first means a repeated call, or a call after PopulateLVKontaRS, replaces the
        ' list instead of appending to it.
        LVKonta.Items.Clear()

        ' Every row of tblSingles yields the same block of 21 items, so two rows would show every
        ' column twice and zero rows leave the list empty. Each item follows one pattern: caption
        ' from LoadRes, subitem 1 is the column value passed through NullToPrazno, subitem 2 is
        ' CheckKonto of that value, and Tag is the column name.
        For i As Integer = 0 To Tabela.Rows.Count - 1
            strValueMember = "NetoOB"
            lngHeaderLocID = 442
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            ' CheckKonto receives exactly the value shown in subitem 1, so the two subitems always
            ' describe the same stored account.
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            ' Tag is the only per-item link back to the tblSingles column, because several
            ' captions repeat across items.
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "NetoTR"
            lngHeaderLocID = 443
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "ObustaveOB"
            lngHeaderLocID = 445
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            ' From here through NezTR, the captions get resource 680 appended after a space, for
            ' example caption 446 followed by " " and resource 680.
            strValueMember = "PioOB"
            lngHeaderLocID = 446
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(680, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PioTR"
            lngHeaderLocID = 447
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(680, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "ZdrOB"
            lngHeaderLocID = 448
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(680, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "ZdrTR"
            lngHeaderLocID = 449
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(680, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "NezOB"
            lngHeaderLocID = 450
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(680, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "NezTR"
            lngHeaderLocID = 451
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(680, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            ' The Por captions, including the PorN and PorV pairs below, take no suffix.
            strValueMember = "PorOB"
            lngHeaderLocID = 452
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorTR"
            lngHeaderLocID = 453
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorNOB"
            lngHeaderLocID = 454
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorNTR"
            lngHeaderLocID = 455
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            ' PorVOB and PorVTR both use caption 629, so these two items show identical text and
            ' differ only by Tag and position.
            strValueMember = "PorVOB"
            lngHeaderLocID = 629
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorVTR"
            lngHeaderLocID = 629
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            ' The second set, Pio2OB to Nez2TR, reuses base captions 446 to 451 from the first set
            ' in the same OB/TR pairs but appends resource 928 instead of 680. The suffix is
            ' therefore the only visible difference from the matching first-set item.
            strValueMember = "Pio2OB"
            lngHeaderLocID = 446
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(928, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "Pio2TR"
            lngHeaderLocID = 447
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(928, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "Zdr2OB"
            lngHeaderLocID = 448
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(928, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "Zdr2TR"
            lngHeaderLocID = 449
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(928, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "Nez2OB"
            lngHeaderLocID = 450
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(928, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "Nez2TR"
            lngHeaderLocID = 451
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1) & " " & LoadRes(928, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)
        Next

        ' The items keep no reference to Tabela, so it can be released once the loop has finished.
        Tabela.Dispose()

        ' The count check keeps an empty table from selecting index 0 of an empty collection,
        ' which would throw.
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items(0).Selected = True
        End If
    End Sub

    'INFO: populate listview with accounting info for RS
    Private Sub PopulateLVKontaRS()
        ' Same fetch, fill and clear sequence as PopulateLVKontaFBIH, but each row produces a
        ' shorter block of items.
        Dim SQLCommand As New SqlCommand
        Dim Adapter As SqlDataAdapter
        Dim Tabela As DataTable

        Dim li As ListViewItem
        Dim strValueMember As String = ""
        Dim lngHeaderLocID As Integer = 0

        SQLCommand.CommandText = "SELECT * FROM dbo.tblSingles"
        SQLCommand.Connection = modDatabase.AppGetDB()
        SQLCommand.CommandType = CommandType.Text

        Adapter = New SqlDataAdapter(SQLCommand)
        Tabela = New DataTable

        Adapter.Fill(Tabela)
        SQLCommand.Dispose()
        Adapter.Dispose()

        LVKonta.Items.Clear()

        ' Each row gives 13 items. There are no PorN or second-set columns and no 680 or 928
        ' suffixes, and ObustaveOB moves from third to last, so only the 13 columns named here
        ' must exist in tblSingles.
        For i As Integer = 0 To Tabela.Rows.Count - 1
            strValueMember = "NetoOB"
            lngHeaderLocID = 442
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "NetoTR"
            lngHeaderLocID = 443
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PioOB"
            lngHeaderLocID = 446
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PioTR"
            lngHeaderLocID = 447
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "ZdrOB"
            lngHeaderLocID = 448
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "ZdrTR"
            lngHeaderLocID = 449
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "NezOB"
            lngHeaderLocID = 450
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "NezTR"
            lngHeaderLocID = 451
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorOB"
            lngHeaderLocID = 452
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorTR"
            lngHeaderLocID = 453
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            ' Unlike the FBIH list, PorVOB and PorVTR here get distinct captions, 681 and 682.
            strValueMember = "PorVOB"
            lngHeaderLocID = 681
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            strValueMember = "PorVTR"
            lngHeaderLocID = 682
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)

            ' Because ObustaveOB comes last here but third in the FBIH list, an item's index in
            ' LVKonta depends on which builder ran. Tag holds the same column name in both lists.
            strValueMember = "ObustaveOB"
            lngHeaderLocID = 445
            li = New ListViewItem
            li.Text = LoadRes(lngHeaderLocID, -1)
            li.SubItems.Add(NullToPrazno(Tabela.Rows(i)(strValueMember)))
            li.SubItems.Add(CheckKonto(NullToPrazno(Tabela.Rows(i)(strValueMember))))
            li.Tag = strValueMember
            LVKonta.Items.Add(li)
        Next

        ' Released after the loop, as in the FBIH builder.
        Tabela.Dispose()

        ' The same guard as in the FBIH builder keeps an empty table from selecting a missing
        ' first item.
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items(0).Selected = True
        End If
    End Sub

    'INFO: populate combo box with accounts
    Private Sub PopulateCBOKonta()
        ' Unlike Fill, ExecuteReader does not open the connection, so this method needs AppGetDB
        ' to return an already open connection.
        Dim myCommand As New SqlCommand With {.CommandType = CommandType.Text}
        ' Rows arrive ordered by Konto, and they are added to the combo in that order after the
        ' blank entry.
        myCommand.CommandText = "SELECT * FROM dbo.tblKonta ORDER BY Konto"
        myCommand.Connection = modDatabase.AppGetDB()
        Dim objResults As SqlDataReader
        objResults = myCommand.ExecuteReader()
        myCommand.Dispose()

        ' Clearing first makes repeated calls rebuild the combo instead of duplicating entries.
        cboKonto.Items.Clear()

        'add empty first
        Dim objHolder As New clsComboHolder
        ' The blank holder, with ID and Naziv both empty, is always index 0, ahead of every
        ' account.
        objHolder.ID = ""
        objHolder.Naziv = ""
        cboKonto.Items.Add(objHolder)

        While objResults.Read()
            objHolder = New clsComboHolder
            ' The raw KONTO value becomes the holder ID; a DBNull KONTO would make CStr throw an
            ' InvalidCastException, so that column must be non-null.
            objHolder.ID = CStr(objResults("KONTO"))
            ' Only a Language value equal to "English" selects KontoEng, and any other value falls
            ' back to KontoLoc. For example, KONTO 2100 with KontoEng "Cash" gives Naziv "2100 -
            ' Cash" for an English user.
            If UserStuff.CurrentUser.Language = "English" Then
                ' The account code leads the display text, so entries read in the same Konto order
                ' as the query returns them.
                objHolder.Naziv = CStr(objResults("KONTO") & " - " & NullToPrazno(objResults("KontoEng")))
            Else
                objHolder.Naziv = CStr(objResults("KONTO") & " - " & NullToPrazno(objResults("KontoLoc")))
            End If

            cboKonto.Items.Add(objHolder)
        End While

        ' Closing the reader frees the connection, which cannot run another command while this
        ' reader is open unless multiple active result sets are enabled.
        objResults.Close()
    End Sub

End Class
