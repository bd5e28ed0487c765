' Handles a group of main-window menu clicks, each of which opens a tool or report window inside
' this MDI main form. Most handlers follow the same three steps: close whatever default instance
' of the target form exists and ignore any error, then parent the form to this window, show it and
' bring it to the front. Several handlers share one target form and differ only in a value set on
' it before it is shown, such as a sender key or a type number, so the form can tell which menu
' item opened it. Two handlers branch on the current company's short name. One of those fills a
' DataSet from a stored procedure and passes it to the report viewer instead of opening a form.
Imports CalnoVex.SinglesStuff
Imports CalnoVex.SharedCode
Imports CalnoVex.SharedCodeShipments
Imports System.Data.SqlClient
Imports CalnoVex.ReportsShipments
Imports CalnoVex.SharedReports
Imports CalnoVex.ReportsArt
Imports CalnoVex.MakeImportReports
Imports CalnoVex.modDatabase
Imports CalnoVex.CommonReports
Imports CalnoVex.modCommon
Imports CalnoVex.modReports
Imports CalnoVex.ReportsEvaluacija
Imports CalnoVex.ReportsEUUgovor

Partial Public Class MainForm
    Inherits Form
#Region "Doc stuff"

    ''' <summary>
    ''' Closing first means a second click does not stack a duplicate window. With Visual Basic
    ''' default form instances, a closed and disposed form is replaced by a new instance the next
    ''' time its name is used. The window therefore reopens with fresh fields and controls instead
    ''' of keeping earlier state.
    ''' </summary>
    Private Sub PodsjetnikToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PodsjetnikToolStripMenuItem.Click
        Try
            ' Any exception from Close is swallowed, so the opening steps below still run even
            ' when the previous instance cannot be closed cleanly.
            InfoForm.Close()

        Catch ex As Exception

        End Try

        ' MdiParent is set before Show so the form appears as a child inside this window's MDI
        ' client area rather than as a separate top-level window.
        InfoForm.MdiParent = Me
        InfoForm.Show()
        ' BringToFront raises the new child above any other MDI children that are already open.
        InfoForm.BringToFront()
    End Sub



    Private Sub CopypasteNalogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopypasteNalogToolStripMenuItem.Click
        Try
            CopyPasteForm.Close()

        Catch ex As Exception

        End Try

        CopyPasteForm.MdiParent = Me
        CopyPasteForm.Show()
        CopyPasteForm.BringToFront()
    End Sub


    Private Sub TenderikupciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TenderikupciToolStripMenuItem.Click
    End Sub


    Private Sub UgovorikupciunosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UgovorikupciunosToolStripMenuItem.Click
        ' Companies whose short name is not BRITENEX get the customer contract entry form. BRITENEX gets its
        ' own contract form instead, and the review menu below makes the same split.
        If MojaFirma.ShortName <> "BRITENEX" Then
            ' Only the form chosen by the company check is reset here. The other contract form, if
            ' open, is left as it is.
            Try
                UgovoriKupci.Close()

            Catch ex As Exception

            End Try

            UgovoriKupci.MdiParent = Me
            UgovoriKupci.Show()
            UgovoriKupci.BringToFront()
        Else
            Try
                UgovoriKupcizagadjivaci.Close()

            Catch ex As Exception

            End Try

            UgovoriKupcizagadjivaci.MdiParent = Me
            UgovoriKupcizagadjivaci.Show()
            UgovoriKupcizagadjivaci.BringToFront()
        End If
    End Sub

    Private Sub UgovorikupcipregledToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UgovorikupcipregledToolStripMenuItem.Click
        ' The DataSet is filled only on the report branch. It gets one table for each result set
        ' the procedure returns, and it is disposed once OpenReport has returned.
        Dim aNewDataSet As New DataSet()
        Dim sSQLString As String

        ' The wait cursor covers the database round trip and report load below, which run on the
        ' UI thread.
        Cursor.Current = Cursors.WaitCursor


        ' For companies other than BRITENEX, the review prints the customer-tender report straight from
        ' the database. BRITENEX instead opens a wizard window.
        If MojaFirma.ShortName <> "BRITENEX" Then


            ' The command runs as a stored procedure with no parameters added, so the procedure
            ' alone decides which rows come back.
            sSQLString = "TenderiKupciPrint"
            ' AppGetDB supplies the connection. The command and adapter are disposed in this
            ' method, but the connection is neither closed nor disposed here.
            Dim aCMD3 As New SqlCommand(sSQLString, AppGetDB())
            aCMD3.CommandType = CommandType.StoredProcedure
            Dim adapter As New SqlDataAdapter
            adapter.SelectCommand = aCMD3
            ' Fill opens the connection itself if it is closed and returns it to its earlier state
            ' afterwards.
            adapter.Fill(aNewDataSet)
            adapter.Dispose()
            aCMD3.Dispose()
            ' The report key matches the procedure name. The remaining arguments are all strings:
            ' the company short name, the literal "False", the working year gGodina converted to
            ' text, and an empty string.
            OpenReport("TenderiKupciPrint", aNewDataSet, MojaFirma.ShortName, "False", CStr(gGodina), "")
            aNewDataSet.Dispose()
        Else

            ' This branch opens the wizard and leaves without using the DataSet, so no database
            ' call is made for this company.
            Try
                ZagadjivaciWizard.Close()

            Catch ex As Exception

            End Try

            ZagadjivaciWizard.MdiParent = Me
            ZagadjivaciWizard.Show()
            ZagadjivaciWizard.BringToFront()
            Exit Sub


        End If


    End Sub

    ''' <summary>
    ''' Unlike the two contract items above, this item and every one after it opens the same form
    ''' whatever the company short name is.
    ''' </summary>
    Private Sub AmbalazaPregledToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmbalazaPregledToolStripMenuItem.Click
        Try
            AmbazalaWizard.Close()

        Catch ex As Exception

        End Try

        AmbazalaWizard.MdiParent = Me
        AmbazalaWizard.Show()
        AmbazalaWizard.BringToFront()
    End Sub




    Private Sub AmbalazaEECarinaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmbalazaEECarinaToolStripMenuItem.Click
        Try
            CarinaEEImportForm.Close()

        Catch ex As Exception

        End Try

        CarinaEEImportForm.MdiParent = Me
        CarinaEEImportForm.Show()
        CarinaEEImportForm.BringToFront()
    End Sub

    Private Sub GlavnaPrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlavnaPrintToolStripMenuItem.Click
        Try
            GKPrintForm.Close()

        Catch ex As Exception

        End Try

        GKPrintForm.MdiParent = Me
        GKPrintForm.Show()
        GKPrintForm.BringToFront()
    End Sub

    Private Sub PlaceXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlaceXMLToolStripMenuItem.Click
        Try
            PlaceXMLForm.Close()

        Catch ex As Exception

        End Try

        PlaceXMLForm.MdiParent = Me
        PlaceXMLForm.Show()
        PlaceXMLForm.BringToFront()
    End Sub


    ''' <summary>
    ''' Unlike the rest, this item opens no form here and hands the work entirely to
    ''' PLRZ_Izvjestajne_Grupe.
    ''' </summary>
    Private Sub OstaloListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OstaloListeToolStripMenuItem.Click
        PLRZ_Izvjestajne_Grupe()
    End Sub


    Private Sub TelefoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TelefoniToolStripMenuItem.Click
        Try
            TelefoniForm.Close()

        Catch ex As Exception

        End Try

        TelefoniForm.MdiParent = Me
        TelefoniForm.Show()
        TelefoniForm.BringToFront()
    End Sub


    Private Sub JournalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JournalToolStripMenuItem.Click
        Try
            JournalForm.Close()

        Catch ex As Exception

        End Try

        JournalForm.MdiParent = Me
        JournalForm.Show()
        JournalForm.BringToFront()
    End Sub

    'kredit

    Private Sub KreditiobracunToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KreditiobracunToolStripMenuItem.Click
        Try
            KreditiObavezePotrazivanjaForm.Close()

        Catch ex As Exception

        End Try

        KreditiObavezePotrazivanjaForm.MdiParent = Me
        KreditiObavezePotrazivanjaForm.Show()
        KreditiObavezePotrazivanjaForm.BringToFront()
    End Sub

    Private Sub KreditiIzvjestajObavPotrToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KreditiIzvjestajObavPotrToolStripMenuItem.Click
        Try
            OptionsKrediti.Close()

        Catch ex As Exception

        End Try

        OptionsKrediti.MdiParent = Me
        OptionsKrediti.Show()
        OptionsKrediti.BringToFront()
    End Sub



    Private Sub PivotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PivotToolStripMenuItem.Click
        Try
            PivotForm.Close()

        Catch ex As Exception

        End Try

        PivotForm.MdiParent = Me
        PivotForm.Show()
        PivotForm.BringToFront()
    End Sub

    Private Sub PivotTotalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PivotTotalToolStripMenuItem.Click
        Try
            PivotTotal.Close()

        Catch ex As Exception

        End Try

        PivotTotal.MdiParent = Me
        PivotTotal.Show()
        PivotTotal.BringToFront()
    End Sub


    Private Sub PivotIzvoriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PivotIzvoriToolStripMenuItem.Click
        Try
            PivotIzvoriForm.Close()

        Catch ex As Exception

        End Try

        PivotIzvoriForm.MdiParent = Me
        PivotIzvoriForm.Show()
        PivotIzvoriForm.BringToFront()
    End Sub


    ''' <summary>
    ''' The A, B and C items share PivotSMEFrom and differ only in the letter assigned to
    ''' MyPosiljalac. Opening one of them replaces any of the three that is already open.
    ''' </summary>
    Private Sub AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AToolStripMenuItem.Click
        Try
            PivotSMEFrom.Close()

        Catch ex As Exception

        End Try

        PivotSMEFrom.MdiParent = Me
        ' The letter is assigned after the Close so it lands on the instance that is then shown.
        ' It is assigned before Show so it is already set when Show raises the form's Load.
        PivotSMEFrom.MyPosiljalac = "A"
        PivotSMEFrom.Show()
        PivotSMEFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' Same steps as the A item, with sender letter B. The fresh instance means no letter carries
    ''' over from an earlier click.
    ''' </summary>
    Private Sub BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BToolStripMenuItem.Click
        Try
            PivotSMEFrom.Close()

        Catch ex As Exception

        End Try

        PivotSMEFrom.MdiParent = Me
        PivotSMEFrom.MyPosiljalac = "B"
        PivotSMEFrom.Show()
        PivotSMEFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' Same steps with sender letter C.
    ''' </summary>
    Private Sub CToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CToolStripMenuItem.Click
        Try
            PivotSMEFrom.Close()

        Catch ex As Exception

        End Try

        PivotSMEFrom.MdiParent = Me
        PivotSMEFrom.MyPosiljalac = "C"
        PivotSMEFrom.Show()
        PivotSMEFrom.BringToFront()
    End Sub


    ''' <summary>
    ''' UpitnaDatumiFrom is shared by this item and the credit and Raspored items further down. Each
    ''' passes its own key through SetPosiljalac, here SME, and the key is the only thing that
    ''' differs between them.
    ''' </summary>
    Private Sub OstaloSME1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OstaloSME1ToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()

        Catch ex As Exception

        End Try

        UpitnaDatumiFrom.MdiParent = Me
        ' The key is passed before Show, so it is in place before the form's Load runs.
        UpitnaDatumiFrom.SetPosiljalac("SME")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub BudzobrasciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BudzobrasciToolStripMenuItem.Click
        Try
            BGForm.Close()

        Catch ex As Exception

        End Try

        BGForm.MdiParent = Me
        BGForm.Show()
        BGForm.BringToFront()
    End Sub

    Private Sub UgovoriODjeluToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UgovoriODjeluToolStripMenuItem.Click
        Try
            UgovoriODForm.Close()

        Catch ex As Exception

        End Try

        UgovoriODForm.MdiParent = Me
        UgovoriODForm.Show()
        UgovoriODForm.BringToFront()
    End Sub

    Private Sub UgovoriODGodisnjiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UgovoriODGodisnjiToolStripMenuItem.Click
        Try
            PlaceFBIHGodisnji.Close()

        Catch ex As Exception

        End Try

        ' Owner is used here instead of MdiParent. The form therefore opens as a separate
        ' top-level window that stays above the main form and is minimized and closed with it,
        ' instead of living inside the MDI area.
        PlaceFBIHGodisnji.Owner = Me
        ' The key Ugovori_Godisnji is passed to the new instance before it is shown.
        PlaceFBIHGodisnji.SetPosiljalac("Ugovori_Godisnji")
        PlaceFBIHGodisnji.Show()
        PlaceFBIHGodisnji.BringToFront()
    End Sub

    Private Sub IFADSOEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IFADSOEToolStripMenuItem.Click
        Try
            IFADSOEForm.Close()

        Catch ex As Exception

        End Try

        IFADSOEForm.MdiParent = Me
        IFADSOEForm.Show()
        IFADSOEForm.BringToFront()
    End Sub

    Private Sub EvaluacijeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EvaluacijeToolStripMenuItem.Click
        Try
            EvaluacijaForm.Close()

        Catch ex As Exception

        End Try

        EvaluacijaForm.MdiParent = Me
        EvaluacijaForm.Show()
        EvaluacijaForm.BringToFront()
    End Sub

    ''' <summary>
    ''' This item and the next share EvidencijaPrebacivanjeForm. MyTip is 1 here and 2 there, and
    ''' that value is the only difference between the two handlers.
    ''' </summary>
    Private Sub EvaluacijaPrebacivanjeToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles EvaluacijaPrebacivanjeToolStripMenuItem39.Click
        Try
            EvidencijaPrebacivanjeForm.Close()

        Catch ex As Exception

        End Try

        ' MyTip is set before MdiParent and Show, so the value is already in place when the form
        ' loads.
        EvidencijaPrebacivanjeForm.MyTip = 1
        EvidencijaPrebacivanjeForm.MdiParent = Me
        EvidencijaPrebacivanjeForm.Show()
        EvidencijaPrebacivanjeForm.BringToFront()
    End Sub

    Private Sub Evaluacija2prebacivanjeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Evaluacija2prebacivanjeToolStripMenuItem.Click
        Try
            EvidencijaPrebacivanjeForm.Close()

        Catch ex As Exception

        End Try

        ' Type 2 is assigned to the new instance, so a window already open from the type 1 item is
        ' replaced rather than changed in place.
        EvidencijaPrebacivanjeForm.MyTip = 2
        EvidencijaPrebacivanjeForm.MdiParent = Me
        EvidencijaPrebacivanjeForm.Show()
        EvidencijaPrebacivanjeForm.BringToFront()
    End Sub

    Private Sub evaluacija2wizardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles evaluacija2wizardToolStripMenuItem.Click
        Try
            Evaluacija2Wizard.Close()

        Catch ex As Exception

        End Try

        Evaluacija2Wizard.MdiParent = Me
        Evaluacija2Wizard.Show()
        Evaluacija2Wizard.BringToFront()
    End Sub

    Private Sub Evaluacije2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Evaluacije2ToolStripMenuItem.Click
        Try
            Evaluacija2.Close()

        Catch ex As Exception

        End Try

        Evaluacija2.MdiParent = Me
        Evaluacija2.Show()
        Evaluacija2.BringToFront()
    End Sub

    Private Sub EnergetskaunosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnergetskaunosToolStripMenuItem.Click
        Try
            EvaluacijaEnergetska.Close()

        Catch ex As Exception

        End Try

        EvaluacijaEnergetska.MdiParent = Me
        EvaluacijaEnergetska.Show()
        EvaluacijaEnergetska.BringToFront()
    End Sub

    Private Sub EnergetkaWizardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnergetkaWizardToolStripMenuItem.Click
        Try
            EvaluacijaEnegetskaWizard.Close()

        Catch ex As Exception

        End Try

        EvaluacijaEnegetskaWizard.MdiParent = Me
        EvaluacijaEnegetskaWizard.Show()
        EvaluacijaEnegetskaWizard.BringToFront()
    End Sub

    Private Sub EnergetskajavnaWizardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnergetskajavnaWizardToolStripMenuItem.Click
        Try
            EvaluacijaEnergetskaJRWizard.Close()

        Catch ex As Exception

        End Try

        EvaluacijaEnergetskaJRWizard.MdiParent = Me
        EvaluacijaEnergetskaJRWizard.Show()
        EvaluacijaEnergetskaJRWizard.BringToFront()
    End Sub

    Private Sub FifoCalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FifoCalculatorToolStripMenuItem.Click
        Try
            FifoCalcFrom.Close()

        Catch ex As Exception

        End Try

        FifoCalcFrom.MdiParent = Me
        FifoCalcFrom.Show()
        FifoCalcFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' This item and the next three reuse UpitnaDatumiFrom with the keys Krediti1,
    ''' KreditiStanjeNaDan, KreditiFMF and Raspored. Because they share one default instance,
    ''' opening any of them closes whichever date form is open, including one opened with the SME
    ''' key.
    ''' </summary>
    Private Sub PregledkreditaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PregledkreditaToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()

        Catch ex As Exception

        End Try

        UpitnaDatumiFrom.MdiParent = Me
        ' The key Krediti1 is passed before Show, in the same order as the SME item.
        UpitnaDatumiFrom.SetPosiljalac("Krediti1")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub StanjenaDanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StanjenaDanToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()

        Catch ex As Exception

        End Try

        UpitnaDatumiFrom.MdiParent = Me
        ' The key KreditiStanjeNaDan is passed to the fresh instance before Show.
        UpitnaDatumiFrom.SetPosiljalac("KreditiStanjeNaDan")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub FMFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FMFToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()

        Catch ex As Exception

        End Try

        UpitnaDatumiFrom.MdiParent = Me
        ' The key KreditiFMF is passed to the fresh instance before Show.
        UpitnaDatumiFrom.SetPosiljalac("KreditiFMF")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub RasporedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RasporedToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()

        Catch ex As Exception

        End Try

        UpitnaDatumiFrom.MdiParent = Me
        ' Raspored is the last key this group uses with UpitnaDatumiFrom. Like the others, it
        ' replaces any date form that is already open.
        UpitnaDatumiFrom.SetPosiljalac("Raspored")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub EUReportsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EUReportsToolStripMenuItem1.Click
        Try
            EUForms.Close()

        Catch ex As Exception

        End Try

        EUForms.MdiParent = Me
        EUForms.Show()
        EUForms.BringToFront()
    End Sub

    Private Sub EUBudzetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EUBudzetToolStripMenuItem.Click
        Try
            BudgetEUForm.Close()

        Catch ex As Exception

        End Try

        BudgetEUForm.MdiParent = Me
        BudgetEUForm.Show()
        BudgetEUForm.BringToFront()
    End Sub


    ''' <summary>
    ''' PivotPartneri is opened only from this handler, and it always gets the same sender key.
    ''' </summary>
    Private Sub PivotToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PivotToolStripMenuItem1.Click
        Try
            PivotPartneri.Close()

        Catch ex As Exception

        End Try

        PivotPartneri.MdiParent = Me
        ' The key Dobavljaci is assigned after the Close and before Show, so it is set on the
        ' instance that loads and is shown.
        PivotPartneri.MyPosiljalac = "Dobavljaci"
        PivotPartneri.Show()
        PivotPartneri.BringToFront()

    End Sub

#End Region

End Class
