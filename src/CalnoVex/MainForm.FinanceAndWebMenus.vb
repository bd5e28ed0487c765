' Opens MainForm's finance, payroll, technical-list and web windows from menu clicks, and every
' handler uses the same steps on a Visual Basic default form instance. First it closes the
' existing instance and ignores any exception. Because of this, the next reference to that form
' gets a fresh instance that carries no state from an earlier window. It then makes the form an
' MDI child of MainForm, gives it a mode string through SetPosiljalac or MyPosiljalac where
' needed, shows it and raises it. Several menu items share one form and differ only in that mode
' string, so opening one replaces any window another item opened. The payroll calculation item
' chooses between two forms by the company's Lokalizacija value, and the yearly payroll report
' opens as an owned window rather than as an MDI child.
Partial Public Class MainForm


    Private Sub FINTroskoviToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FINTroskoviToolStripMenuItem.Click
        Try
            ' Closing a window that was opened with Show disposes it, and the next use of the
            ' default instance then creates a new form. That is why each handler starts by
            ' closing. The empty Catch stops a failure in Close from blocking the reopen.
            UpitnaAllForm.Close()
        Catch ex As Exception

        End Try
        ' This is set on the fresh instance so that the form opens inside MainForm's MDI client
        ' area instead of as a separate top-level window.
        UpitnaAllForm.MdiParent = Me
        ' The mode string is passed before Show, so it is already set when the new instance's Load
        ' event runs on first display.
        UpitnaAllForm.SetPosiljalac("FINTroskovi")
        UpitnaAllForm.Show()
        ' BringToFront puts the child above any other MDI children that are already open.
        UpitnaAllForm.BringToFront()
    End Sub

    Private Sub DatumsiplateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DatumsiplateToolStripMenuItem.Click
        Try
            ' The DatumisplateNew item further down uses the same PlaceFBIHDatumIsplate with the
            ' mode "Novi". This item sets no mode, so it replaces a window opened by that item
            ' with a fresh instance that has no mode set.
            PlaceFBIHDatumIsplate.Close()
        Catch ex As Exception

        End Try
        PlaceFBIHDatumIsplate.MdiParent = Me
        PlaceFBIHDatumIsplate.Show()
        PlaceFBIHDatumIsplate.BringToFront()
    End Sub

    Private Sub ValuteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ValuteToolStripMenuItem.Click
        Try
            ValuteForm.Close()
        Catch ex As Exception

        End Try
        ValuteForm.MdiParent = Me
        ' "Sifrarnik" is the only mode this file ever gives ValuteForm.
        ValuteForm.SetPosiljalac("Sifrarnik")
        ValuteForm.Show()
        ValuteForm.BringToFront()
    End Sub

    Private Sub FMSTroskoviToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FMSTroskoviToolStripMenuItem.Click
        Try
            ' The FMRFakture item shares FMRTroskoviForm and passes "Fakture". Clicking either
            ' item closes any window the other one opened.
            FMRTroskoviForm.Close()
        Catch ex As Exception

        End Try
        FMRTroskoviForm.MdiParent = Me
        FMRTroskoviForm.SetPosiljalac("Troskovi")
        FMRTroskoviForm.Show()
        FMRTroskoviForm.BringToFront()
    End Sub

    Private Sub SOEOLDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SOEOLDToolStripMenuItem.Click
        Try
            ' Three items here share UpitnaDatumiFrom: "SOE", "TEH_ProcPlan" and
            ' "StalnaRekapitulacija". Only one of them can be open at a time, because each click
            ' closes the instance left open by the others.
            UpitnaDatumiFrom.Close()
        Catch ex As Exception

        End Try
        ' The old statement of expenditure is the "SOE" report of UpitnaDatumiFrom (one project,
        ' FMR_SOE); SOEForm is the new one.
        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("SOE")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub ObrjedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ObrjedToolStripMenuItem.Click
        Try
            ' There is no SetPosiljalac call here, so this menu always opens ObrJediniceForm in
            ' one fixed way.
            ObrJediniceForm.Close()
        Catch ex As Exception

        End Try
        ObrJediniceForm.MdiParent = Me
        ObrJediniceForm.Show()
        ObrJediniceForm.BringToFront()
    End Sub

    Private Sub PrekkontaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrekkontaToolStripMenuItem.Click
        Try
            ' The Konta and Partneri items both open PreknjizavanjeForm, and only the mode string
            ' tells them apart. Opening one closes a window opened by the other.
            PreknjizavanjeForm.Close()
        Catch ex As Exception

        End Try
        PreknjizavanjeForm.MdiParent = Me
        PreknjizavanjeForm.SetPosiljalac("Konta")
        PreknjizavanjeForm.Show()
        PreknjizavanjeForm.BringToFront()
    End Sub

    Private Sub PrekpartneriToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrekpartneriToolStripMenuItem.Click
        Try
            PreknjizavanjeForm.Close()
        Catch ex As Exception

        End Try
        PreknjizavanjeForm.MdiParent = Me
        PreknjizavanjeForm.SetPosiljalac("Partneri")
        PreknjizavanjeForm.Show()
        PreknjizavanjeForm.BringToFront()
    End Sub

    Private Sub ImportExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportExcelToolStripMenuItem.Click
        Try
            ImportExcelForm.Close()
        Catch ex As Exception

        End Try
        ImportExcelForm.MdiParent = Me
        ImportExcelForm.Show()
        ImportExcelForm.BringToFront()
    End Sub

    Private Sub ProcPlanToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProcPlanToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception

        End Try
        UpitnaDatumiFrom.MdiParent = Me
        ' This uses the same instance as the SOE item; only the mode "TEH_ProcPlan" differs.
        UpitnaDatumiFrom.SetPosiljalac("TEH_ProcPlan")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub TEHlisteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TEHlisteToolStripMenuItem.Click
        Try
            TEHListeForm.Close()
        Catch ex As Exception

        End Try
        TEHListeForm.MdiParent = Me
        TEHListeForm.Show()
        TEHListeForm.BringToFront()
    End Sub

    Private Sub PutninaloziToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PutninaloziToolStripMenuItem.Click
        Try
            PutniZaposleniForm.Close()
        Catch ex As Exception

        End Try
        PutniZaposleniForm.MdiParent = Me
        PutniZaposleniForm.Show()
        PutniZaposleniForm.BringToFront()
    End Sub

    Private Sub UgovoriListeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UgovoriListeToolStripMenuItem.Click
        Try
            ListaUgovoraForm.Close()
        Catch ex As Exception

        End Try
        ListaUgovoraForm.MdiParent = Me
        ListaUgovoraForm.Show()
        ListaUgovoraForm.BringToFront()
    End Sub

    Private Sub MjesnezajedniceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MjesnezajedniceToolStripMenuItem.Click
        Try
            MjesneZajedniceForm.Close()
        Catch ex As Exception

        End Try
        MjesneZajedniceForm.MdiParent = Me
        MjesneZajedniceForm.Show()
        MjesneZajedniceForm.BringToFront()
    End Sub

    Private Sub PlanToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlanToolStripMenuItem.Click
        Try
            PlanForm.Close()
        Catch ex As Exception

        End Try
        PlanForm.MdiParent = Me
        PlanForm.Show()
        PlanForm.BringToFront()
    End Sub

    Private Sub FINAktivnostiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FINAktivnostiToolStripMenuItem.Click
        Try
            UpitnaAktivnostForm.Close()
        Catch ex As Exception

        End Try
        UpitnaAktivnostForm.MdiParent = Me
        ' "FINAktivnosti" is the only mode this file gives UpitnaAktivnostForm.
        UpitnaAktivnostForm.SetPosiljalac("FINAktivnosti")
        UpitnaAktivnostForm.Show()
        UpitnaAktivnostForm.BringToFront()
    End Sub

    Private Sub PostavkeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PostavkeToolStripMenuItem.Click
        Try
            PlaceFBiHPostavke.Close()
        Catch ex As Exception

        End Try
        PlaceFBiHPostavke.MdiParent = Me
        PlaceFBiHPostavke.Show()
        PlaceFBiHPostavke.BringToFront()
    End Sub

    Private Sub PaymentOrdersMNToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PaymentOrdersMNToolStripMenuItem.Click
        Try
            PaymentOrders_MN.Close()
        Catch ex As Exception

        End Try
        PaymentOrders_MN.MdiParent = Me
        PaymentOrders_MN.Show()
        PaymentOrders_MN.BringToFront()
    End Sub

    Private Sub UgovoriODjeluMNToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UgovoriODjeluMNToolStripMenuItem.Click
        Try
            UgovoriODjelu_MN.Close()
        Catch ex As Exception

        End Try
        UgovoriODjelu_MN.MdiParent = Me
        UgovoriODjelu_MN.Show()
        UgovoriODjelu_MN.BringToFront()
    End Sub

    Private Sub FMRFaktureToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FMRFaktureToolStripMenuItem.Click
        Try
            FMRTroskoviForm.Close()
        Catch ex As Exception

        End Try
        FMRTroskoviForm.MdiParent = Me
        ' This uses the same instance as the FMSTroskovi item; passing "Fakture" instead of
        ' "Troskovi" is the only difference.
        FMRTroskoviForm.SetPosiljalac("Fakture")
        FMRTroskoviForm.Show()
        FMRTroskoviForm.BringToFront()
    End Sub

    Private Sub FMRGKToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FMRGKToolStripMenuItem.Click
        Try
            GKPregledForm.Close()
        Catch ex As Exception

        End Try
        GKPregledForm.MdiParent = Me
        GKPregledForm.Show()
        GKPregledForm.BringToFront()
    End Sub

    Private Sub BudgetmasterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BudgetmasterToolStripMenuItem.Click
        Try
            BudgetMasterForm.Close()
        Catch ex As Exception

        End Try
        BudgetMasterForm.MdiParent = Me
        BudgetMasterForm.Show()
        BudgetMasterForm.BringToFront()
    End Sub

    Private Sub ReconsiliationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReconsiliationToolStripMenuItem.Click
        Try
            ReconsiliationForm.Close()
        Catch ex As Exception

        End Try
        ReconsiliationForm.MdiParent = Me
        ReconsiliationForm.Show()
        ReconsiliationForm.BringToFront()
    End Sub

    Private Sub ToolStripMenuItemStatementOfWithdrawal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStatementOfWithdrawal.Click
        Try
            StatementOfWithdrawal.Close()
        Catch

        End Try
        StatementOfWithdrawal.MdiParent = Me
        StatementOfWithdrawal.Show()
        StatementOfWithdrawal.BringToFront()
    End Sub

    Private Sub ReportcreatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReportcreatorToolStripMenuItem.Click
        Try
            ReportCreatorForm.Close()
        Catch ex As Exception

        End Try
        ReportCreatorForm.MdiParent = Me
        ReportCreatorForm.Show()
        ReportCreatorForm.BringToFront()
    End Sub

    Private Sub ProtokolToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProtokolToolStripMenuItem.Click
        Try
            ProtokolForm.Close()
        Catch ex As Exception

        End Try
        ProtokolForm.MdiParent = Me
        ProtokolForm.Show()
        ProtokolForm.BringToFront()
    End Sub

    Private Sub WebrazmjenaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebrazmjenaToolStripMenuItem.Click
        Try
            ' The Web items from here down use the same close-then-reopen steps, and none of them
            ' passes a mode.
            WebRazmjenaForm.Close()
        Catch ex As Exception

        End Try
        WebRazmjenaForm.MdiParent = Me
        WebRazmjenaForm.Show()
        WebRazmjenaForm.BringToFront()
    End Sub

    Private Sub WebpostavkeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebpostavkeToolStripMenuItem.Click
        Try
            WebPostavkeForm.Close()
        Catch ex As Exception

        End Try
        WebPostavkeForm.MdiParent = Me
        WebPostavkeForm.Show()
        WebPostavkeForm.BringToFront()
    End Sub

    Private Sub WebnewsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebnewsToolStripMenuItem.Click
        Try
            WebNewsForm.Close()
        Catch ex As Exception

        End Try
        WebNewsForm.MdiParent = Me
        WebNewsForm.Show()
        WebNewsForm.BringToFront()
    End Sub

    Private Sub WebprojektiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebprojektiToolStripMenuItem.Click
        Try
            WebProjects.Close()
        Catch ex As Exception

        End Try
        WebProjects.MdiParent = Me
        WebProjects.Show()
        WebProjects.BringToFront()
    End Sub

    Private Sub WeborganizationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WeborganizationToolStripMenuItem.Click
        Try
            WebOrganization.Close()
        Catch ex As Exception

        End Try
        WebOrganization.MdiParent = Me
        WebOrganization.Show()
        WebOrganization.BringToFront()
    End Sub

    Private Sub WeblinksToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WeblinksToolStripMenuItem.Click
        Try
            WebLinksForm.Close()
        Catch ex As Exception

        End Try
        WebLinksForm.MdiParent = Me
        WebLinksForm.Show()
        WebLinksForm.BringToFront()
    End Sub

    Private Sub WebreportsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebreportsToolStripMenuItem.Click
        Try
            WebReportsForm.Close()
        Catch ex As Exception

        End Try
        WebReportsForm.MdiParent = Me
        WebReportsForm.Show()
        WebReportsForm.BringToFront()
    End Sub

    Private Sub WeboglasiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WeboglasiToolStripMenuItem.Click
        Try
            WebOglasiForm.Close()
        Catch ex As Exception

        End Try
        WebOglasiForm.MdiParent = Me
        WebOglasiForm.Show()
        WebOglasiForm.BringToFront()
    End Sub

    Private Sub UpdatenowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdatenowToolStripMenuItem.Click
        ' Unlike the other items, this one opens no window of its own. It only passes the calling
        ' form's name to UpdateNow.
        Call UpdateNow("MainForm")
    End Sub

    Private Sub BudgetIzvrsenjeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BudgetIzvrsenjeToolStripMenuItem.Click
        Try
            ' The name is qualified by the CalnoVex namespace here, but it still refers to the
            ' same default instance used unqualified on the lines below.
            CalnoVex.UpitnaBudget.Close()
        Catch ex As Exception

        End Try
        UpitnaBudget.MdiParent = Me
        ' UpitnaBudget receives its mode through the MyPosiljalac property instead of a
        ' SetPosiljalac call. As with the others, it is set before Show so the mode is in place
        ' when Load runs.
        UpitnaBudget.MyPosiljalac = "Izvrsenje"
        UpitnaBudget.Show()
        UpitnaBudget.BringToFront()
    End Sub

    Private Sub FarekapitulacijaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FarekapitulacijaToolStripMenuItem.Click
        Try
            CalnoVex.UpitnaDatumiFrom.Close()
        Catch ex As Exception

        End Try
        UpitnaDatumiFrom.MdiParent = Me
        ' This is the third user of UpitnaDatumiFrom, so it closes any SOE or TEH_ProcPlan window
        ' that is open.
        UpitnaDatumiFrom.SetPosiljalac("StalnaRekapitulacija")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub StatusiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatusiToolStripMenuItem.Click
        Try
            CalnoVex.Statusi.Close()
        Catch ex As Exception

        End Try
        Statusi.MdiParent = Me
        Statusi.Show()
        Statusi.BringToFront()
    End Sub

    Private Sub RSIzvjestaj1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RSIzvjestaj1ToolStripMenuItem.Click
        Try
            CalnoVex.RSFormUpitna1.Close()
        Catch ex As Exception

        End Try
        RSFormUpitna1.MdiParent = Me
        RSFormUpitna1.Show()
        RSFormUpitna1.BringToFront()
    End Sub

    Private Sub ObracunNoviToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ObracunNoviToolStripMenuItem.Click
        ' Lokalizacija decides which payroll form opens: 1 opens NewPlaceFBIH and 3 opens
        ' NewPlaceRS. Any other value, such as 2, goes to Case Else and the click does nothing.
        Select Case SinglesStuff.MojaFirma.Lokalizacija
            Case 1
                Try
                    NewPlaceFBIH.Close()
                Catch ex As Exception

                End Try
                ' Each branch uses the same close-then-reopen steps as the other handlers, each on
                ' its own form.
                NewPlaceFBIH.MdiParent = Me
                NewPlaceFBIH.Show()
                NewPlaceFBIH.BringToFront()

                Exit Sub
            Case 3
                Try
                    NewPlaceRS.Close()
                Catch ex As Exception

                End Try
                NewPlaceRS.MdiParent = Me
                NewPlaceRS.Show()
                NewPlaceRS.BringToFront()

                Exit Sub
            Case Else

        End Select
    End Sub

    Private Sub DatumisplateNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatumisplateNewToolStripMenuItem.Click
        Try
            PlaceFBIHDatumIsplate.Close()
        Catch ex As Exception

        End Try
        PlaceFBIHDatumIsplate.MdiParent = Me
        ' This is the same instance as the older Datumsiplate item, now opened with the mode
        ' "Novi". Clicking either item replaces the other's window.
        PlaceFBIHDatumIsplate.SetPosiljalac("Novi")
        PlaceFBIHDatumIsplate.Show()
        PlaceFBIHDatumIsplate.BringToFront()
    End Sub

    Private Sub PlacenewreportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlacenewreportsToolStripMenuItem.Click
        Try
            PlaceFBIHGodisnji.Close()
        Catch ex As Exception

        End Try
        ' Owner is used here instead of MdiParent. The window opens outside the MDI client area as
        ' a top-level form that stays in front of MainForm and is minimized and closed along with
        ' it.
        PlaceFBIHGodisnji.Owner = Me
        ' "PlaceGodisnjiNew" is the only mode this file gives PlaceFBIHGodisnji, and it is set
        ' before Show like the others.
        PlaceFBIHGodisnji.SetPosiljalac("PlaceGodisnjiNew")
        PlaceFBIHGodisnji.Show()
        PlaceFBIHGodisnji.BringToFront()
    End Sub

End Class
