' Resolves the codes typed into the form's lookup boxes, opens browse windows for picking values,
' and saves the edited entry. When focus leaves a code box, a Check function turns the code into a
' name label, and an empty result opens the matching browse window. Link labels open the same
' windows directly. Save checks required fields and which transactions suit the account type and
' debit/credit side, then calls stored procedure FMRTroskoviModify. RepopulateItem then reloads
' that single row into LV in place and selects it, so lblID must hold the row ID and LV should
' contain that row.
Imports CalnoVex.modDatabase
Imports CalnoVex.modLog
Imports CalnoVex.UserStuff
Imports CalnoVex.JeziciStuff
Imports System.Data.SqlClient
Imports CalnoVex.modPomocneFunkcije

Partial Public Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the cost browse window filtered by the typed project. A blank project becomes "%", the
    ''' same value Skakanje uses when no filter is given. For example, project "" sends "%" and
    ''' project "P12" sends "P12".
    ''' </summary>
    Private Sub lblTrosak_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTrosak.LinkClicked
        Dim DodFilter As String = ""
        If txtProject.Text = "" Then
            DodFilter = "%"
        Else
            DodFilter = txtProject.Text
        End If
        Skakanje("TroskoviFMR", DodFilter)
    End Sub

    ''' <summary>
    ''' Same project-filter rule as the cost link, but routed to the activities browse window.
    ''' </summary>
    Private Sub lblAktivnost_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAktivnost.LinkClicked
        Dim DodFilter As String = ""
        If txtProject.Text = "" Then
            DodFilter = "%"
        Else
            DodFilter = txtProject.Text
        End If
        Skakanje("AktivnostiFMR", DodFilter)
    End Sub

    ''' <summary>
    ''' No filter is passed, so Skakanje falls back to its default "%".
    ''' </summary>
    Private Sub lblObrJed_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblObrJed.LinkClicked
        Skakanje("ObrJedFMR")
    End Sub

    ''' <summary>
    ''' The value returned by CheckProject becomes the name label, and an empty result opens the
    ''' project browser so the user can pick a code. Clearing the box also clears the label, so no
    ''' stale name remains beside an empty code.
    ''' </summary>
    Private Sub txtProject_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProject.Leave
        If txtProject.Text <> "" Then
            lbnProject.Text = CheckProject(txtProject.Text)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnProject.Text = "" Then Skakanje("ProjectsFMR")
        Else
            lbnProject.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern for the transaction code; the transaction browser gets no project
    ''' filter, so its default "%" applies.
    ''' </summary>
    Private Sub txtTransakcija_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTransakcija.Leave
        If txtTransakcija.Text <> "" Then
            lbnTransakcija.Text = CheckTransakcija(txtTransakcija.Text)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnTransakcija.Text = "" Then Skakanje("TransakcijeFMR")
        Else
            lbnTransakcija.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The source lookup falls back to a browser filtered by the current project, using the same
    ''' blank-to-"%" rule as the link labels.
    ''' </summary>
    Private Sub txtIzvor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIzvor.Leave
        If txtIzvor.Text <> "" Then
            lbnIzvor.Text = CheckIzvor(txtIzvor.Text)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnIzvor.Text = "" Then
                Dim DodFilter As String = ""
                If txtProject.Text = "" Then
                    DodFilter = "%"
                Else
                    DodFilter = txtProject.Text
                End If
                Skakanje("IzvoriFMR", DodFilter)
            End If
        Else
            lbnIzvor.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The contract code is checked through CheckTender with False as its second argument. The
    ''' fallback goes through SkakanjeUgovori, which also preselects partner and project in the
    ''' tender browser.
    ''' </summary>
    Private Sub txtUgovor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUgovor.Leave
        If txtUgovor.Text <> "" Then
            lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnUgovor.Text = "" Then
                SkakanjeUgovori("UgovoriFMR")
            End If
        Else
            lbnUgovor.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Unlike the cost link label, this fallback passes no project filter, so the cost browser
    ''' opens with "%".
    ''' </summary>
    Private Sub txtTrosak_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTrosak.Leave
        If txtTrosak.Text <> "" Then
            lbnTrosak.Text = CheckTrosak(txtTrosak.Text)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnTrosak.Text = "" Then Skakanje("TroskoviFMR")
        Else
            lbnTrosak.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Organisational unit lookup; the fallback browser has no filter argument.
    ''' </summary>
    Private Sub txtObrJed_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObrJed.Leave
        If txtObrJed.Text <> "" Then
            lbnObrJed.Text = CheckObrJed(txtObrJed.Text)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnObrJed.Text = "" Then Skakanje("ObrJedFMR")
        Else
            lbnObrJed.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Activity lookup; its fallback is filtered by project in the same way as the activity link
    ''' label.
    ''' </summary>
    Private Sub txtAktivnost_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAktivnost.Leave
        If txtAktivnost.Text <> "" Then
            lbnAktivnost.Text = CheckAktivnost(txtAktivnost.Text)
            ' Samo skakanje ako je pogresan unos
            ' ako je prazno znaci da ga je previse - nije pogreska
            If lbnAktivnost.Text = "" Then
                Dim DodFilter As String = ""
                If txtProject.Text = "" Then
                    DodFilter = "%"
                Else
                    DodFilter = txtProject.Text
                End If
                Skakanje("AktivnostiFMR", DodFilter)
            End If
        Else
            lbnAktivnost.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Routes by sender name: costs and activities go to BrowseFMR and every other sender goes to
    ''' BrowseForm. The chosen window is closed first, then owned by this form, given the sender and
    ''' filter, and shown in front. A window left open for another field is therefore reconfigured
    ''' for the new sender.
    ''' </summary>
    Private Sub Skakanje(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%")
        Select Case Posiljalac
            Case "TroskoviFMR", "AktivnostiFMR"
                ' Any exception from Close is swallowed so the reconfigure-and-show steps below
                ' still run.
                Try
                    BrowseFMR.Close()
                Catch ex As Exception
                End Try
                BrowseFMR.Owner = Me
                BrowseFMR.SetPosiljalac(Posiljalac, DodFilter)
                BrowseFMR.Show()
                BrowseFMR.BringToFront()
            Case Else
                Try
                    BrowseForm.Close()
                Catch ex As Exception
                End Try
                BrowseForm.Owner = Me
                BrowseForm.SetPosiljalac(Posiljalac, DodFilter)
                BrowseForm.Show()
                BrowseForm.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the tender browser for the given sender, then preselects its partner and project
    ''' combos to match this form's partner and project text. Each combo item's ID is compared in
    ''' turn and the first match is selected. With no match or a blank box, that combo keeps its
    ''' current selection.
    ''' </summary>
    Private Sub SkakanjeUgovori(ByVal Posiljalac As String)
        Dim I As Integer = 0
        Try
            BrowseTenderi.Close()
        Catch ex As Exception
        End Try
        BrowseTenderi.Owner = Me
        BrowseTenderi.SetPosiljalac(Posiljalac)
        BrowseTenderi.Show()
        BrowseTenderi.BringToFront()
        ' Items(I).ID is read by late binding on the combo items, so each item must expose an ID
        ' member.
        If txtPartner.Text <> "" Then
            For I = 0 To BrowseTenderi.cboPartner.Items.Count - 1
                If txtPartner.Text = BrowseTenderi.cboPartner.Items(I).ID Then
                    BrowseTenderi.cboPartner.SelectedIndex = I
                    Exit For
                End If
            Next I
        End If
        If txtProject.Text <> "" Then
            For I = 0 To BrowseTenderi.cboProject.Items.Count - 1
                If txtProject.Text = BrowseTenderi.cboProject.Items(I).ID Then
                    BrowseTenderi.cboProject.SelectedIndex = I
                    Exit For
                End If
            Next I
        End If
    End Sub

    ''' <summary>
    ''' Validates and stores the current entry, doing nothing while MyReadOnly is set. Every check
    ''' that fails shows a message and leaves before any database call. As a result, a failed
    ''' validation changes neither the database nor the list.
    ''' </summary>
    Private Sub Save()
        Dim MyStr As String = ""
        Dim Upit As String = ""
        Dim MySQLCmd As SqlClient.SqlCommand
        Dim parPreduzece As SqlParameter
        Dim d As Integer

        ' Project, unit and source are always required. Each missing field's label caption is
        ' appended through MM and all of them are reported in one MME message. For example, blank
        ' project and source give a single message naming both.
        If Not MyReadOnly Then
            'check for NULL
            ' ovo dole se mora provjeravati - mora uvijek biti upisan orginalni interni broj
            If txtProject.Text = "" Then
                MyStr = MyStr & MM(lblProject.Text)
            End If

            If txtObrJed.Text = "" Then
                MyStr = MyStr & MM(lblObrJed.Text)
            End If

            If txtIzvor.Text = "" Then
                MyStr = MyStr & MM(lblIzvor.Text)
            End If

            If MyStr <> "" Then
                MsgBox(MME(MyStr))
                Exit Sub
            Else
                MyStr = ""
            End If

            ' Transaction checks apply only to account types 3 and 4 returned by CheckKontoType.
            ' Entries on other account types go straight to saving without them.
            d = CheckKontoType(txtKonto.Text)
            If d = 3 Or d = 4 Then
                If txtTransakcija.Text = "" Then
                    MyStr = MyStr & MM(lblTransakcija.Text)
                End If

                If MyStr <> "" Then
                    MsgBox(MME(MyStr))
                    Exit Sub
                Else
                    ' Transaction 5 or 55 requires both cost and activity; 1 or 11 requires a
                    ' source. Other transaction codes need no extra fields here.
                    If txtTransakcija.Text = "5" Or txtTransakcija.Text = "55" Then
                        ' ako je na konto uzet trosak
                        If txtTrosak.Text = "" Then
                            MyStr = MyStr & MM(lblTrosak.Text)
                        End If

                        If txtAktivnost.Text = "" Then
                            MyStr = MyStr & MM(lblAktivnost.Text)
                        End If

                        If MyStr <> "" Then
                            MsgBox(MME(MyStr))
                            Exit Sub
                        End If

                    ElseIf txtTransakcija.Text = "1" Or txtTransakcija.Text = "11" Then
                        ' ako je izvor prihoda
                        If txtIzvor.Text = "" Then
                            MyStr = MyStr & MM(lblIzvor.Text)
                        End If

                        If MyStr <> "" Then
                            MsgBox(MME(MyStr))
                            Exit Sub
                        End If
                    Else
                        ' ako je nesto drugo

                    End If
                    ' Side check: a non-zero debit is allowed only with transaction 1, 11 or 3.
                    ' For example, transaction 5 with a debit of 100 sets StatusOK to False and
                    ' shows resource message 125.
                    Dim StatusOK As Boolean = True

                    ' The text is compared with a number, so the debit box is converted implicitly
                    ' to a numeric value before the check.
                    If txtDuguje.Text <> 0 Then
                        Select Case txtTransakcija.Text
                            Case 1, 11, 3
                                ' 1,11 - izvor prihoda
                                ' 3 - nabavka osnovnog sredstva
                                StatusOK = True
                            Case Else
                                StatusOK = False
                        End Select
                    End If

                    If Not StatusOK Then
                        MsgBox(LoadRes(125, -1))
                        Exit Sub
                    End If

                    StatusOK = True
                    ' 5,55,7 - trosak
                    If txtPotrazuje.Text <> 0 Then
                        Select Case txtTransakcija.Text
                            Case 5, 55, 7
                                StatusOK = True
                            Case Else
                                StatusOK = False
                        End Select
                    End If

                    If Not StatusOK Then
                        MsgBox(LoadRes(126, -1))
                        Exit Sub
                    End If
                End If
            End If

            ' FMRTroskoviModify receives the row ID and every lookup value. A blank optional code
            ' is sent as 0, and a blank unit is sent as 1. Project is sent as typed, since it was
            ' required above.
            Upit = "FMRTroskoviModify"
            MySQLCmd = New SqlClient.SqlCommand(Upit, AppGetDB)
            MySQLCmd.CommandType = CommandType.StoredProcedure

            ' @ID comes from lblID and picks the row the procedure changes; the same value later
            ' finds the list row to refresh.
            parPreduzece = New SqlParameter("@ID", SqlDbType.Int)
            parPreduzece.Value = lblID.Text
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@TRANS", SqlDbType.Int)
            If txtTransakcija.Text = "" Then
                parPreduzece.Value = 0
            Else
                parPreduzece.Value = txtTransakcija.Text
            End If
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@IzvorID", SqlDbType.Int)
            If txtIzvor.Text = "" Then
                parPreduzece.Value = 0
            Else
                parPreduzece.Value = txtIzvor.Text
            End If
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@TrosakID", SqlDbType.Int)
            If txtTrosak.Text = "" Then
                parPreduzece.Value = 0
            Else
                parPreduzece.Value = txtTrosak.Text
            End If
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@AktivnostID", SqlDbType.Int)
            If txtAktivnost.Text = "" Then
                parPreduzece.Value = 0
            Else
                parPreduzece.Value = txtAktivnost.Text
            End If
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@UgovorID", SqlDbType.Int)
            If txtUgovor.Text = "" Then
                parPreduzece.Value = 0
            Else
                parPreduzece.Value = txtUgovor.Text
            End If
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@ProjectID", SqlDbType.Int)
            parPreduzece.Value = txtProject.Text
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@SOE", SqlDbType.Int)
            ' The combo index itself is stored. RepopulateItem shows index 0 as "SOE" and any
            ' other index as "SS".
            parPreduzece.Value = cboSOE.SelectedIndex
            MySQLCmd.Parameters.Add(parPreduzece)

            parPreduzece = New SqlParameter("@ObrJedID", SqlDbType.Int)
            If txtObrJed.Text = "" Then
                parPreduzece.Value = 1
            Else
                parPreduzece.Value = txtObrJed.Text
            End If
            MySQLCmd.Parameters.Add(parPreduzece)

            ' The description parameter is declared as NVarChar of 64 characters.
            parPreduzece = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            parPreduzece.Value = txtOpisEng.Text
            MySQLCmd.Parameters.Add(parPreduzece)

            ' After the update, the row is reloaded from the database, so the list shows the
            ' stored values with their joined names rather than the raw form contents.
            MySQLCmd.ExecuteNonQuery()
            MySQLCmd.Dispose()

            ' resavanje - da se refreshaju /azuriraju - samo
            RepopulateItem(CInt(lblID.Text))
            Sviraj("STAVKA")
            Lock(False)
        End If
    End Sub

    ''' <summary>
    ''' Reloads one entry through FMRTroskoviLVSingle and rebuilds its ListViewItem, using the
    ''' list's column order, in place of the existing row. The user's language picks the English or
    ''' local name columns. Subitems tagged "Broj" or "Datum" mark number and date columns.
    ''' </summary>
    Private Sub RepopulateItem(ByVal ID As Integer)
        Dim I As Integer
        Dim Red As Integer = 0
        Dim Upit As String
        Dim MyStr As String = ""
        Dim MySQLCmd As SqlClient.SqlCommand
        Dim parPreduzece As SqlParameter
        Dim readerPreduzece As SqlClient.SqlDataReader
        Dim MyObj As ListViewItem

        ' nadji koja je
        For I = 0 To LV.Items.Count - 1
            If LV.Items(I).Text = ID Then
                Red = I
                Exit For
            End If
        Next

        Upit = "FMRTroskoviLVSingle"
        MySQLCmd = New SqlClient.SqlCommand(Upit, AppGetDB)
        MySQLCmd.CommandType = CommandType.StoredProcedure

        parPreduzece = New SqlParameter("@ID", SqlDbType.Int)
        ' The entry is read by the ID that was passed in.
        parPreduzece.Value = ID
        MySQLCmd.Parameters.Add(parPreduzece)


        readerPreduzece = MySQLCmd.ExecuteReader
        MySQLCmd.Dispose()

        ' If the procedure returns no row, nothing is replaced, but row Red is still selected
        ' below.
        While readerPreduzece.Read
            MyObj = New ListViewItem
            MyObj.Text = readerPreduzece.Item("ID")
            MyObj.SubItems.Add(readerPreduzece.Item("VNID"))
            MyObj.SubItems.Add(readerPreduzece.Item("NALOG")).Tag = "Broj"
            MyObj.SubItems.Add(readerPreduzece.Item("DATNALOG")).Tag = "Datum"

            MyStr = NullToPrazno(readerPreduzece.Item("KONTO"))
            If UserStuff.CurrentUser.Language = "English" Then
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("KontoEng"))
            Else
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("KontoLoc"))
            End If
            MyObj.SubItems.Add(MyStr)

            ' An ID of "0" is shown blank, so a missing partner displays as " - " followed by the
            ' name. The same rule applies to source, cost, activity and unit.
            MyStr = NullToPrazno(readerPreduzece.Item("PartnerID"))
            If MyStr = "0" Then MyStr = ""
            MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("PartnerName"))
            MyObj.SubItems.Add(MyStr)

            MyObj.SubItems.Add(NullToPrazno(readerPreduzece.Item("DOK")))
            MyObj.SubItems.Add(NullToPrazno(readerPreduzece.Item("DATDOK"))).Tag = "Datum"
            MyObj.SubItems.Add(FormatNumber(NullToNula(readerPreduzece.Item("DUGUJE")), 2)).Tag = "Broj"
            MyObj.SubItems.Add(FormatNumber(NullToNula(readerPreduzece.Item("POTRAZUJE")), 2)).Tag = "Broj"
            If UserStuff.CurrentUser.Language = "English" Then
                MyObj.SubItems.Add(NullToPrazno(readerPreduzece.Item("OPISENG")))
            Else
                MyObj.SubItems.Add(NullToPrazno(readerPreduzece.Item("OPISLOC")))
            End If
            MyObj.SubItems.Add(NullToNula(readerPreduzece.Item("TRANS")))

            MyStr = NullToPrazno(readerPreduzece.Item("IzvorID"))

            If MyStr = "0" Then MyStr = ""
            If UserStuff.CurrentUser.Language = "English" Then
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("IzvorNazivEng"))
            Else
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("IzvorNazivLoc"))
            End If

            MyObj.SubItems.Add(MyStr)

            ' A contract ID of "0" shows only the name, with no prefix. Otherwise the text is "ID
            ' - WBCODE - name"; for example, ID 7 with code A1 gives "7 - A1 - " followed by the
            ' name.
            MyStr = NullToPrazno(readerPreduzece.Item("UgovorID"))
            If MyStr = "0" Then
                MyStr = ""
            Else
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("WBCODE")) & " - "
            End If

            If UserStuff.CurrentUser.Language = "English" Then
                MyStr = MyStr & NullToPrazno(readerPreduzece.Item("NazivEng"))
            Else
                MyStr = MyStr & NullToPrazno(readerPreduzece.Item("NazivLoc"))
            End If

            MyObj.SubItems.Add(MyStr)

            MyStr = NullToPrazno(readerPreduzece.Item("TrosakID"))
            If MyStr = "0" Then MyStr = ""
            If UserStuff.CurrentUser.Language = "English" Then
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("TrosakNazivEng"))
            Else
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("TrosakNazivLoc"))
            End If
            MyObj.SubItems.Add(MyStr)

            MyStr = NullToPrazno(readerPreduzece.Item("AktivnostID"))
            If MyStr = "0" Then MyStr = ""
            If UserStuff.CurrentUser.Language = "English" Then
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("SubAktivnostNazivEng"))
            Else
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("SubAktivnostNazivLoc"))
            End If
            MyObj.SubItems.Add(MyStr)
            MyObj.SubItems.Add(NullToPrazno(readerPreduzece.Item("ProjectID")))
            ' The SOE/SS column comes from the form's current combo selection, not from the
            ' reader.
            If cboSOE.SelectedIndex = 0 Then
                MyObj.SubItems.Add("SOE")
            Else
                MyObj.SubItems.Add("SS")
            End If

            MyStr = NullToPrazno(readerPreduzece.Item("ObrJedID"))
            If MyStr = "0" Then MyStr = ""
            If UserStuff.CurrentUser.Language = "English" Then
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("ObrJedEng"))
            Else
                MyStr = MyStr & " - " & NullToPrazno(readerPreduzece.Item("ObrJedLoc"))
            End If
            MyObj.SubItems.Add(MyStr)
            MyObj.SubItems.Add(NullToPrazno(readerPreduzece.Item("OPISENG")))
            ' Assigning by index swaps the whole item, so every column is rebuilt rather than
            ' updated one subitem at a time.
            LV.Items(Red) = MyObj
        End While
        readerPreduzece.Close()
        ' Focus moves to the list and the refreshed row is selected, focused and scrolled into
        ' view.
        LV.Focus()
        LV.Items(Red).Selected = True
        LV.Items(Red).Focused = True
        LV.Items(Red).EnsureVisible()
    End Sub
End Class
