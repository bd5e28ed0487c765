' Menu click handlers for the main MDI window. Nearly every handler opens a form through its
' Visual Basic default instance in the same order: close any copy already open so that a new one
' is built, attach it to the main form, optionally pass a mode string through SetPosiljalac, show
' it and raise it. Several menu items share one form and differ only in that string, so
' PovratNalogaForm, UpitnaDatumiFrom and OptionsForm can each show one mode at a time, and picking
' another mode replaces the open window. The Facards item instead fills a data set from a stored
' procedure, swaps in localized columns for non-English users and hands it to OpenReport. The
' Obracun item picks its form from MojaFirma.Lokalizacija.
Option Explicit On
Imports CalnoVex.DataSetStuff
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing a shown default instance disposes it, and the next reference to PovratNalogaForm
    ''' creates a fresh form. Any error from the close is swallowed, so the handler goes on whether
    ''' or not a copy was open.
    ''' </summary>
    Private Sub FajournalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FajournalToolStripMenuItem.Click
        Try
            PovratNalogaForm.Close()
        Catch ex As Exception
        End Try

        PovratNalogaForm.MdiParent = Me
        ' The mode is set on the new instance before Show, so the form is already in "BrziNalogSS"
        ' mode when it appears. The PovratSS and Journals items reuse this same form with other
        ' strings.
        PovratNalogaForm.SetPosiljalac("BrziNalogSS")
        PovratNalogaForm.Show()
        PovratNalogaForm.BringToFront()
    End Sub

    Private Sub FalistsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FalistsToolStripMenuItem.Click
        Try
            OptionsForm.Close()
        Catch ex As Exception
        End Try
        ' Unlike most items, OptionsForm is attached through Owner rather than MdiParent. It
        ' therefore opens as a separate window that stays above the main form instead of inside
        ' its client area. The Daily and Pregledi items reuse this same form as an MDI child.
        OptionsForm.Owner = Me
        ' The second argument is 0 in all three OptionsForm calls in this file; only the first
        ' string varies.
        OptionsForm.SetPosiljalac("ListeStalnih", 0)
        OptionsForm.Show()
        OptionsForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Builds the Stalna_Plocice report straight from the stored procedure of the same name rather
    ''' than opening a form.
    ''' </summary>
    Private Sub FacardsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacardsToolStripMenuItem.Click
        Dim ds As New DataSet
        ' The wait cursor is not reset here; WinForms restores the normal cursor once control
        ' returns to the message loop.
        Cursor.Current = Cursors.WaitCursor

        Dim msg As String = "Stalna_Plocice"
        ' Runs as a stored procedure with no parameters on the shared AppGetDB connection. If that
        ' connection is closed, Fill opens and closes it itself, and the first result set lands in
        ' Tables(0).
        Dim cmdFaCardsList As New SqlCommand(msg, AppGetDB)
        cmdFaCardsList.CommandType = CommandType.StoredProcedure
        Dim daCardsList As New SqlDataAdapter(cmdFaCardsList)
        daCardsList.Fill(ds)
        daCardsList.Dispose()

        ' For any language value other than exactly "English", each row's B and C columns are
        ' overwritten with BLoc and CLoc passed through NullToPrazno. The report then reads
        ' localized text from the same columns it uses for English. With zero rows the loop does
        ' nothing.
        If CurrentUser.Language <> "English" Then
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ds.Tables(0).Rows(i)("B") = NullToPrazno(ds.Tables(0).Rows(i)("BLoc"))
                ds.Tables(0).Rows(i)("C") = NullToPrazno(ds.Tables(0).Rows(i)("CLoc"))
            Next
        End If

        ' Only the data set and the report name carry information; every remaining string argument
        ' is empty.
        OpenReport("Stalna_Plocice", ds, "", "", "", "", "", "", "", "", "", "", "")


        ' The data set is released only after OpenReport has returned.
        ds.Dispose()


    End Sub

    ''' <summary>
    ''' Same close-and-reopen pattern with no mode string, so each click replaces any open SitniForm
    ''' with a new one inside the main window.
    ''' </summary>
    Private Sub SmallinventoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallinventoryToolStripMenuItem.Click
        Try
            SitniForm.Close()
        Catch ex As Exception
        End Try

        SitniForm.MdiParent = Me
        SitniForm.Show()
        SitniForm.BringToFront()
    End Sub

    ''' <summary>
    ''' PovratSS mode of the shared PovratNalogaForm. Choosing it while the BrziNalogSS or Journals
    ''' mode is open closes that window first.
    ''' </summary>
    Private Sub PovratSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PovratSSToolStripMenuItem.Click
        Try
            PovratNalogaForm.Close()
        Catch ex As Exception
        End Try

        PovratNalogaForm.MdiParent = Me
        PovratNalogaForm.SetPosiljalac("PovratSS")
        PovratNalogaForm.Show()
        PovratNalogaForm.BringToFront()
    End Sub

    ''' <summary>
    ''' No mode is passed, so BudgetFrom always opens in its default state as a fresh MDI child.
    ''' </summary>
    Private Sub BudgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BudgetToolStripMenuItem.Click
        Try
            BudgetFrom.Close()
        Catch ex As Exception
        End Try

        BudgetFrom.MdiParent = Me
        BudgetFrom.Show()
        BudgetFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' Reopening discards any open UpitnaAccountForm, so the statement form starts new on every
    ''' click.
    ''' </summary>
    Private Sub FFAccountStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFAccountStatementToolStripMenuItem.Click
        Try
            UpitnaAccountForm.Close()
        Catch ex As Exception
        End Try

        UpitnaAccountForm.MdiParent = Me
        UpitnaAccountForm.Show()
        UpitnaAccountForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Journals mode of PovratNalogaForm, the third string this form is opened with.
    ''' </summary>
    Private Sub FFJournalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFJournalToolStripMenuItem.Click
        Try
            PovratNalogaForm.Close()
        Catch ex As Exception
        End Try

        PovratNalogaForm.MdiParent = Me
        PovratNalogaForm.SetPosiljalac("Journals")
        PovratNalogaForm.Show()
        PovratNalogaForm.BringToFront()
    End Sub

    Private Sub FFAnualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFAnualToolStripMenuItem.Click
        Try
            AnnualForm.Close()
        Catch ex As Exception
        End Try

        AnnualForm.MdiParent = Me
        AnnualForm.Show()
        AnnualForm.BringToFront()
    End Sub

    ''' <summary>
    ''' UpitnaDatumiFrom serves four items: BalanceSheet, SourcesAndUsesOfFunds, Contracts and
    ''' TEHAktivnosti. Only the SetPosiljalac string differs, so opening one of them closes
    ''' whichever is showing.
    ''' </summary>
    Private Sub FFBalanceSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFBalanceSheetToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception
        End Try

        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("BalanceSheet")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' SourcesAndUsesOfFunds mode of the shared UpitnaDatumiFrom; the steps match the balance sheet
    ''' item exactly.
    ''' </summary>
    Private Sub FFUsesOfFundsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFUsesOfFundsToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception
        End Try

        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("SourcesAndUsesOfFunds")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' SOEForm takes no mode and is not shared with any other item in this file.
    ''' </summary>
    Private Sub SOEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SOEToolStripMenuItem.Click
        Try
            SOEForm.Close()
        Catch ex As Exception
        End Try

        SOEForm.MdiParent = Me
        SOEForm.Show()
        SOEForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Contracts mode of UpitnaDatumiFrom.
    ''' </summary>
    Private Sub FFContractsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFContractsToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception
        End Try

        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("Contracts")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of TenderiForm as an MDI child.
    ''' </summary>
    Private Sub TendersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TendersToolStripMenuItem.Click
        Try
            TenderiForm.Close()
        Catch ex As Exception
        End Try

        TenderiForm.MdiParent = Me
        TenderiForm.Show()
        TenderiForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of AdminForm; no mode or owner setting beyond MdiParent.
    ''' </summary>
    Private Sub AdminmanagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdminmanagerToolStripMenuItem.Click
        Try
            AdminForm.Close()
        Catch ex As Exception
        End Try

        AdminForm.MdiParent = Me
        AdminForm.Show()
        AdminForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Same OptionsForm as the Falists item, but docked as an MDI child here and set to Daily mode.
    ''' </summary>
    Private Sub DailyStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyStatementToolStripMenuItem.Click
        Try
            OptionsForm.Close()
        Catch ex As Exception
        End Try

        OptionsForm.MdiParent = Me
        OptionsForm.SetPosiljalac("Daily", 0)
        OptionsForm.Show()
        OptionsForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Pregledi mode of OptionsForm; opening it closes a Daily or ListeStalnih window that is
    ''' already open.
    ''' </summary>
    Private Sub OverviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverviewToolStripMenuItem.Click
        Try
            OptionsForm.Close()
        Catch ex As Exception
        End Try


        OptionsForm.MdiParent = Me
        OptionsForm.SetPosiljalac("Pregledi", 0)
        OptionsForm.Show()
        OptionsForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens help through CallHelp with the main form passed in. No form instance is closed or
    ''' recreated here.
    ''' </summary>
    Private Sub ManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualToolStripMenuItem.Click
        CallHelp(0, Me)
    End Sub

    ''' <summary>
    ''' LicenseForm follows the close, attach, Show, BringToFront order.
    ''' </summary>
    Private Sub LicenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenceToolStripMenuItem.Click
        Try
            LicenseForm.Close()
        Catch ex As Exception
        End Try

        LicenseForm.MdiParent = Me
        LicenseForm.Show()
        LicenseForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of PaymentOrderForm.
    ''' </summary>
    Private Sub PaymentordersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentordersToolStripMenuItem.Click
        Try
            PaymentOrderForm.Close()
        Catch ex As Exception
        End Try

        PaymentOrderForm.MdiParent = Me
        PaymentOrderForm.Show()
        PaymentOrderForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of LogForm, so its contents are built fresh on each click.
    ''' </summary>
    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click
        Try
            LogForm.Close()
        Catch ex As Exception
        End Try

        LogForm.MdiParent = Me
        LogForm.Show()
        LogForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of UpitnaOstaliForm as an MDI child.
    ''' </summary>
    Private Sub OstalipodaciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OstalipodaciToolStripMenuItem.Click
        Try
            UpitnaOstaliForm.Close()
        Catch ex As Exception
        End Try
        UpitnaOstaliForm.MdiParent = Me
        UpitnaOstaliForm.Show()
        UpitnaOstaliForm.BringToFront()
    End Sub

    ''' <summary>
    ''' TroskoviProcentiForm is recreated on every click in the same way.
    ''' </summary>
    Private Sub TroskoviprocentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TroskoviprocentiToolStripMenuItem.Click
        Try
            TroskoviProcentiForm.Close()
        Catch ex As Exception
        End Try

        TroskoviProcentiForm.MdiParent = Me
        TroskoviProcentiForm.Show()
        TroskoviProcentiForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of TipUgovoraForm.
    ''' </summary>
    Private Sub TipoviugovoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoviugovoraToolStripMenuItem.Click
        Try
            TipUgovoraForm.Close()
        Catch ex As Exception
        End Try


        TipUgovoraForm.MdiParent = Me
        TipUgovoraForm.Show()
        TipUgovoraForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of DrzaveForm.
    ''' </summary>
    Private Sub DrzaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrzaveToolStripMenuItem.Click
        Try
            DrzaveForm.Close()
        Catch ex As Exception
        End Try

        DrzaveForm.MdiParent = Me
        DrzaveForm.Show()
        DrzaveForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of LokacijeForm.
    ''' </summary>
    Private Sub LocationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocationsToolStripMenuItem.Click
        Try
            LokacijeForm.Close()
        Catch ex As Exception
        End Try

        LokacijeForm.MdiParent = Me
        LokacijeForm.Show()
        LokacijeForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of PartneriForm.
    ''' </summary>
    Private Sub PartnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartnersToolStripMenuItem.Click
        Try
            PartneriForm.Close()
        Catch ex As Exception
        End Try


        PartneriForm.MdiParent = Me
        PartneriForm.Show()
        PartneriForm.BringToFront()
    End Sub

    ''' <summary>
    ''' AktivnostiForm and AktivnostiBudgetForm below are separate forms, so both can be open at
    ''' once.
    ''' </summary>
    Private Sub AktivnostiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktivnostiToolStripMenuItem.Click
        Try
            AktivnostiForm.Close()
        Catch ex As Exception
        End Try

        AktivnostiForm.MdiParent = Me
        AktivnostiForm.Show()
        AktivnostiForm.BringToFront()
    End Sub

    Private Sub AktivnostibudzetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktivnostibudzetToolStripMenuItem.Click
        Try
            AktivnostiBudgetForm.Close()
        Catch ex As Exception
        End Try

        AktivnostiBudgetForm.MdiParent = Me
        AktivnostiBudgetForm.Show()
        AktivnostiBudgetForm.BringToFront()
    End Sub


    ''' <summary>
    ''' Plain reopen of OpisiForm.
    ''' </summary>
    Private Sub OpisiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpisiToolStripMenuItem.Click
        Try
            OpisiForm.Close()
        Catch ex As Exception
        End Try


        OpisiForm.MdiParent = Me
        OpisiForm.Show()
        OpisiForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of BackUpForm.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click
        Try
            BackUpForm.Close()
        Catch ex As Exception
        End Try

        BackUpForm.MdiParent = Me
        BackUpForm.Show()
        BackUpForm.BringToFront()
    End Sub


    ''' <summary>
    ''' Plain reopen of VirmaniForm.
    ''' </summary>
    Private Sub VirmaniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VirmaniToolStripMenuItem.Click
        Try
            VirmaniForm.Close()
        Catch ex As Exception
        End Try

        VirmaniForm.MdiParent = Me
        VirmaniForm.Show()
        VirmaniForm.BringToFront()

    End Sub

    ''' <summary>
    ''' EvidencijaForm and EvidencijaPrintForm below are separate default instances and do not close
    ''' each other.
    ''' </summary>
    Private Sub EvidencijaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvidencijaToolStripMenuItem.Click
        Try
            EvidencijaForm.Close()
        Catch ex As Exception
        End Try

        EvidencijaForm.MdiParent = Me
        EvidencijaForm.Show()
        EvidencijaForm.BringToFront()
    End Sub


    Private Sub PlaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaceToolStripMenuItem.Click

    End Sub

    Private Sub EvidencijareportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvidencijareportToolStripMenuItem.Click
        Try
            EvidencijaPrintForm.Close()
        Catch ex As Exception
        End Try


        EvidencijaPrintForm.MdiParent = Me
        EvidencijaPrintForm.Show()
        EvidencijaPrintForm.BringToFront()
    End Sub

    ''' <summary>
    ''' The form chosen depends only on MojaFirma.Lokalizacija: 1 opens PlaceFBIH and 3 opens
    ''' PlaceRS. Any other value, such as 2, matches no Case, so the click opens nothing.
    ''' </summary>
    Private Sub ObracunToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObracunToolStripMenuItem.Click
        Select Case MojaFirma.Lokalizacija
            Case 1
                Try
                    PlaceFBIH.Close()
                Catch ex As Exception
                End Try


                PlaceFBIH.MdiParent = Me
                PlaceFBIH.Show()
                PlaceFBIH.BringToFront()

            ' PlaceRS gets the same close-and-reopen treatment as PlaceFBIH. Only one of the two
            ' can be opened from this item for a given Lokalizacija value.
            Case 3
                Try
                    PlaceRS.Close()
                Catch ex As Exception
                End Try


                PlaceRS.MdiParent = Me
                PlaceRS.Show()
                PlaceRS.BringToFront()

        End Select
    End Sub

    ''' <summary>
    ''' Plain reopen of VrsteRadovaForm.
    ''' </summary>
    Private Sub VrsteradovaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VrsteradovaToolStripMenuItem.Click
        Try
            VrsteRadovaForm.Close()
        Catch ex As Exception
        End Try

        VrsteRadovaForm.MdiParent = Me
        VrsteRadovaForm.Show()
        VrsteRadovaForm.BringToFront()
    End Sub

    ''' <summary>
    ''' TEHAktivnosti mode of UpitnaDatumiFrom, the fourth item that shares that form.
    ''' </summary>
    Private Sub TehaktivnostiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TehaktivnostiToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception
        End Try

        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("TEHAktivnosti")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    ''' <summary>
    ''' RocnostForm is recreated on every click; any close error is ignored in the empty Catch.
    ''' </summary>
    Private Sub RočnostToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RočnostToolStripMenuItem.Click
        Try
            RocnostForm.Close()
        Catch ex As Exception

        End Try

        RocnostForm.MdiParent = Me
        RocnostForm.Show()
        RocnostForm.BringToFront()

    End Sub

    ''' <summary>
    ''' Plain reopen of RealizacijaForm.
    ''' </summary>
    Private Sub RealizacijaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RealizacijaToolStripMenuItem.Click
        Try
            RealizacijaForm.Close()
        Catch ex As Exception

        End Try

        RealizacijaForm.MdiParent = Me
        RealizacijaForm.Show()
        RealizacijaForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain reopen of PregledUgovoraForm.
    ''' </summary>
    Private Sub PregledUgovoraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PregledUgovoraToolStripMenuItem.Click
        Try
            PregledUgovoraForm.Close()
        Catch ex As Exception

        End Try

        PregledUgovoraForm.MdiParent = Me
        PregledUgovoraForm.Show()
        PregledUgovoraForm.BringToFront()
    End Sub

    ''' <summary>
    ''' PlaceFBIHGodisnji is attached with Owner, like the Falists item, so it floats above the main
    ''' form rather than docking inside it. It is a different form from the PlaceFBIH that the
    ''' Obracun item opens, so the two can be open together.
    ''' </summary>
    Private Sub PlacereportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlacereportsToolStripMenuItem.Click
        Try
            PlaceFBIHGodisnji.Close()
        Catch ex As Exception

        End Try

        PlaceFBIHGodisnji.Owner = Me
        ' PlaceGodisnji is set before Show, following the same ordering rule as the other
        ' SetPosiljalac calls.
        PlaceFBIHGodisnji.SetPosiljalac("PlaceGodisnji")
        PlaceFBIHGodisnji.Show()
        PlaceFBIHGodisnji.BringToFront()

    End Sub

End Class
