' Checks account codes typed into five account text boxes when focus leaves each one. Each Leave
' handler skips an empty box. Otherwise it asks CheckKonto about the code. If CheckKonto returns
' an empty string, it reopens the shared BrowseKonta window. That window gets a sender tag naming
' the field, so the chosen account can be routed back to that box. All five handlers reuse one
' BrowseKonta window, so only the most recent lookup stays open.
Partial Public Class MojaFirmaForm
    Inherits System.Windows.Forms.Form

    Private Sub txtODKontoZDRT_Leave(sender As Object, e As System.EventArgs) Handles txtODKontoZDRT.Leave
        ' An empty box is accepted without a lookup, so clearing a field never opens the browser.
        If txtODKontoZDRT.Text <> "" Then
            If CheckKonto(txtODKontoZDRT.Text) = "" Then
                ' Closes any earlier lookup, which may have come from another field, and ignores
                ' any exception so the steps below always run.
                Try : BrowseKonta.Close() : Catch ex As Exception : End Try
                ' Setting this form as owner keeps the browser tied to it rather than floating
                ' independently.
                BrowseKonta.Owner = Me
                ' The tag string is unique per field and identifies which box started the lookup.
                BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoZDRT", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the ZDRT handler, tagged for the PIOO box.
    ''' </summary>
    Private Sub txtODKontoPIOO_Leave(sender As Object, e As System.EventArgs) Handles txtODKontoPIOO.Leave
        If txtODKontoPIOO.Text <> "" Then
            If CheckKonto(txtODKontoPIOO.Text) = "" Then
                Try : BrowseKonta.Close() : Catch ex As Exception : End Try
                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoPIOO", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow, tagged for the PIOT box.
    ''' </summary>
    Private Sub txtODKontoPIOT_Leave(sender As Object, e As System.EventArgs) Handles txtODKontoPIOT.Leave
        If txtODKontoPIOT.Text <> "" Then
            If CheckKonto(txtODKontoPIOT.Text) = "" Then
                Try : BrowseKonta.Close() : Catch ex As Exception : End Try
                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoPIOT", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow, tagged for the PorezO box.
    ''' </summary>
    Private Sub txtODKontoPorezO_Leave(sender As Object, e As System.EventArgs) Handles txtODKontoPorezO.Leave
        If txtODKontoPorezO.Text <> "" Then
            If CheckKonto(txtODKontoPorezO.Text) = "" Then
                Try : BrowseKonta.Close() : Catch ex As Exception : End Try
                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoPorezO", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow, tagged for the PorezT box.
    ''' </summary>
    Private Sub txtODKontoPorezT_Leave(sender As Object, e As System.EventArgs) Handles txtODKontoPorezT.Leave
        If txtODKontoPorezT.Text <> "" Then
            If CheckKonto(txtODKontoPorezT.Text) = "" Then
                Try : BrowseKonta.Close() : Catch ex As Exception : End Try
                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac("MojaFirma_txtODKontoPorezT", "%", "%")
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            End If
        End If
    End Sub

End Class
