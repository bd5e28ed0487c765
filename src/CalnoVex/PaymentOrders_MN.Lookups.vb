' Handles lookups for the payment-order form: link labels open a browse window for contracts,
' documents, cost accounts, cost items and activities. Leaving a code text box checks the typed
' code with a Check function and shows the result in the matching name label. When that result is
' an empty string, the matching browse window opens so the user can pick an entry. Each opening
' follows one order: close any earlier instance while ignoring errors, set this form as Owner,
' call SetPosiljalac with a "POMN_" key, then Show and BringToFront.
Imports System.Data.SqlClient

Partial Public Class PaymentOrders_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the contract browser and copies this form's partner and project selections into its
    ''' filter combos, so the list starts at what this order already names.
    ''' </summary>
    Private Sub lblUgovor_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblUgovor.LinkClicked
        Dim Idx As Integer = 0

        Try
            ' Closing first drops any browser left open by an earlier lookup; the empty Catch lets
            ' the reopen go ahead even if Close throws.
            BrowseTenderi.Close()
        Catch ex As Exception

        End Try

        ' Owner ties the browser to this form; the key string passed next differs for each lookup
        ' that opens this browser.
        BrowseTenderi.Owner = Me
        BrowseTenderi.SetPosiljalac("POMN_Ugovor")
        BrowseTenderi.Show()
        BrowseTenderi.BringToFront()

        ' ako je odabran partner, odaberemo ga kao default
        If cboPartner.Text <> "" Then
            ' Linear search by ID over the browser's partner items, read late-bound from each
            ' item; the first match is selected and the loop exits. Example: for partner ID 42 and
            ' browser items with IDs 10, 7, 42, SelectedIndex becomes 2. With no match the
            ' browser's selection stays as it was.
            For Idx = 0 To BrowseTenderi.cboPartner.Items.Count - 1
                If cboPartner.SelectedItem.ID = BrowseTenderi.cboPartner.Items(Idx).ID Then
                    BrowseTenderi.cboPartner.SelectedIndex = Idx
                    Exit For
                End If
            Next
        End If
        ' Ako je odabran projekat, odaberemo ga kao default
        If cboProject.Text <> "" Then
            ' Same search for the project, run whether or not a partner was matched.
            For Idx = 0 To BrowseTenderi.cboProject.Items.Count - 1
                If cboProject.SelectedItem.ID = BrowseTenderi.cboProject.Items(Idx).ID Then
                    BrowseTenderi.cboProject.SelectedIndex = Idx
                    Exit For
                End If
            Next
        End If
    End Sub
    Private Sub lblDok_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblDok.LinkClicked
        Try
            BrowseFakture.Close()
        Catch ex As Exception

        End Try

        BrowseFakture.Owner = Me
        ' The document browser gets the "POMN_Fakture" key and one extra "%" argument.
        BrowseFakture.SetPosiljalac("POMN_Fakture", "%")
        BrowseFakture.Show()
        BrowseFakture.BringToFront()
    End Sub
    Private Sub lblKontoTroska_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblKontoTroska.LinkClicked
        Try
            BrowseKonta.Close()
        Catch ex As Exception

        End Try

        BrowseKonta.Owner = Me
        ' Same call that txtKontoTroska_Leave makes when its code is not found, so the link and
        ' the box open the browser alike.
        BrowseKonta.SetPosiljalac("POMN_KontoTroska", "%", "%")
        BrowseKonta.Show()
        BrowseKonta.BringToFront()
    End Sub


    Private Sub lblTrosak_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblTrosak.LinkClicked
        Try
            BrowseFMR.Close()
        Catch ex As Exception

        End Try

        BrowseFMR.Owner = Me
        ' Cost item and activity links share BrowseFMR and differ only in the key, so opening one
        ' closes the other first.
        BrowseFMR.SetPosiljalac("POMN_Trosak", "%")
        BrowseFMR.Show()
        BrowseFMR.BringToFront()
    End Sub
    Private Sub lblAktivnost_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblAktivnost.LinkClicked
        Try
            BrowseFMR.Close()
        Catch ex As Exception

        End Try

        BrowseFMR.Owner = Me
        BrowseFMR.SetPosiljalac("POMN_Aktivnost", "%")
        BrowseFMR.Show()
        BrowseFMR.BringToFront()
    End Sub
    ''' <summary>
    ''' CheckKonto's result becomes the label text, and an empty result opens the account browser. A
    ''' blank box clears the label, so no name stays beside a blank code.
    ''' </summary>
    Private Sub txtKonto_Leave(sender As Object, e As EventArgs) Handles txtKonto.Leave
        If txtKonto.Text <> "" Then
            lbnKonto.Text = CheckKonto(txtKonto.Text)

            If lbnKonto.Text = "" Then
                Try
                    BrowseKonta.Close()
                Catch ex As Exception

                End Try

                BrowseKonta.Owner = Me
                ' Passes 3 where txtProtu_Leave passes 2; the key and this number are the only
                ' differences between the two account lookups.
                BrowseKonta.SetPosiljalac("POMN_Konto", 3, "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        Else
            lbnKonto.Text = ""
        End If
    End Sub

    Private Sub txtProtu_Leave(sender As Object, e As EventArgs) Handles txtProtu.Leave
        If txtProtu.Text <> "" Then
            lbnProtu.Text = CheckKonto(txtProtu.Text)

            If lbnProtu.Text = "" Then
                Try
                    BrowseKonta.Close()
                Catch ex As Exception

                End Try

                BrowseKonta.Owner = Me
                ' Counter-account version of txtKonto_Leave: "POMN_Protu" with 2.
                BrowseKonta.SetPosiljalac("POMN_Protu", 2, "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        Else
            lbnProtu.Text = ""
        End If
    End Sub
    Private Sub txtKontoTroska_Leave(sender As Object, e As EventArgs) Handles txtKontoTroska.Leave
        If txtKontoTroska.Text <> "" Then
            lbnKontoTroska.Text = CheckKonto(txtKontoTroska.Text)

            If lbnKontoTroska.Text = "" Then
                Try
                    BrowseKonta.Close()
                Catch ex As Exception

                End Try

                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac("POMN_KontoTroska", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        Else
            lbnKontoTroska.Text = ""
        End If
    End Sub
    Private Sub txtTrosak_Leave(sender As Object, e As EventArgs) Handles txtTrosak.Leave

        If txtTrosak.Text <> "" Then
            ' A cost item code not found by CheckTrosak opens BrowseForm, not the BrowseFMR used
            ' by lblTrosak_LinkClicked, though both pass "POMN_Trosak".
            lbnTrosak.Text = CheckTrosak(txtTrosak.Text)

            If lbnTrosak.Text = "" Then
                Try
                    BrowseForm.Close()
                Catch ex As Exception

                End Try
                BrowseForm.Owner = Me
                BrowseForm.SetPosiljalac("POMN_Trosak", "%")
                BrowseForm.Show()
                BrowseForm.BringToFront()
            End If
        Else
            lbnTrosak.Text = ""
        End If
    End Sub
    Private Sub txtAktivnost_Leave(sender As Object, e As EventArgs) Handles txtAktivnost.Leave

        If txtAktivnost.Text <> "" Then
            ' An activity code not found by CheckAktivnost opens BrowseForm with "POMN_Aktivnost".
            lbnAktivnost.Text = CheckAktivnost(txtAktivnost.Text)

            If lbnAktivnost.Text = "" Then
                Try
                    BrowseForm.Close()
                Catch ex As Exception

                End Try
                BrowseForm.Owner = Me
                BrowseForm.SetPosiljalac("POMN_Aktivnost", "%")
                BrowseForm.Show()
                BrowseForm.BringToFront()
            End If
        Else
            lbnAktivnost.Text = ""
        End If
    End Sub

    Private Sub txtUgovor_Leave(sender As Object, e As EventArgs) Handles txtUgovor.Leave
        If txtUgovor.Text <> "" Then
            ' CheckTender gets False as its second argument. Only an empty result opens the
            ' contract browser, with the same partner and project preselection as
            ' lblUgovor_LinkClicked.
            lbnUgovor.Text = CheckTender(txtUgovor.Text, False)

            If lbnUgovor.Text = "" Then
                Dim Idx As Integer = 0

                Try
                    BrowseTenderi.Close()
                Catch ex As Exception

                End Try

                BrowseTenderi.Owner = Me
                BrowseTenderi.SetPosiljalac("POMN_Ugovor")
                BrowseTenderi.Show()
                BrowseTenderi.BringToFront()

                ' ako je odabran partner, odaberemo ga kao default
                If cboPartner.Text <> "" Then
                    For Idx = 0 To BrowseTenderi.cboPartner.Items.Count - 1
                        If cboPartner.SelectedItem.ID = BrowseTenderi.cboPartner.Items(Idx).ID Then
                            BrowseTenderi.cboPartner.SelectedIndex = Idx
                            Exit For
                        End If
                    Next
                End If
                ' Ako je odabran projekat, odaberemo ga kao default
                If cboProject.Text <> "" Then
                    For Idx = 0 To BrowseTenderi.cboProject.Items.Count - 1
                        If cboProject.SelectedItem.ID = BrowseTenderi.cboProject.Items(Idx).ID Then
                            BrowseTenderi.cboProject.SelectedIndex = Idx
                            Exit For
                        End If
                    Next
                End If
            End If
        Else
            lbnUgovor.Text = ""
        End If
    End Sub
End Class
