Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switching to Serbian (BH) follows the same steps as the other language items: set the menu
    ''' checks, store the language, then refresh.
    ''' </summary>
    Private Sub SrpskiBHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SrpskiBHToolStripMenuItem.Click

        ' Only one language item is checked at a time. Each handler clears every other item, so
        ' adding a language means adding an unchecking line to all of these handlers.
        EnglishToolStripMenuItem.Checked = False
        BosanskiToolStripMenuItem.Checked = False
        HrvatskiToolStripMenuItem.Checked = False
        SrpskiToolStripMenuItem.Checked = False
        SrpskiBHToolStripMenuItem.Checked = True
        CrnogorskiToolStripMenuItem.Checked = False

        ' The same language name goes to the current user, the registry and UpdateJezik for
        ' gUserID, so these copies must use identical spelling.
        CurrentUser.Language = "SrpskiBH"

        SetLanguageRegistry("SrpskiBH")
        UpdateJezik(gUserID, "SrpskiBH")
        ' The refresh calls run only after the new language has been stored everywhere.
        RefreshColJezici()
        Resursi()

    End Sub


    ''' <summary>
    ''' Same steps as the other language items, for Montenegrin.
    ''' </summary>
    Private Sub CrnogorskiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CrnogorskiToolStripMenuItem.Click

        EnglishToolStripMenuItem.Checked = False
        BosanskiToolStripMenuItem.Checked = False
        HrvatskiToolStripMenuItem.Checked = False
        SrpskiToolStripMenuItem.Checked = False
        SrpskiBHToolStripMenuItem.Checked = False
        CrnogorskiToolStripMenuItem.Checked = True

        ' The name must match the string used in the registry and UpdateJezik calls below.
        CurrentUser.Language = "Crnogorski"

        SetLanguageRegistry("Crnogorski")
        UpdateJezik(gUserID, "Crnogorski")
        RefreshColJezici()
        Resursi()

    End Sub


    ''' <summary>
    ''' Builds the main window title from the version, company short name, user name and
    ''' registration state.
    ''' </summary>
    Friend Sub TitleMainForme()

        Dim sVer As String = ""
        Dim sMyCompany As String = MojaFirma.ShortName
        Dim sUserName As String = CurrentUser.UserName
        Dim sRegistrovana As String = ""

        sVer = My.Application.Info.Version.Major.ToString
        sVer += "." & My.Application.Info.Version.Minor.ToString
        sVer = "Ver " & sVer

        ' The bracketed text from resource 274 is appended only while gRegistrovanaApp is False.
        ' When registered, the title ends with the user name.
        If Not gRegistrovanaApp Then
            sRegistrovana = " (" & LoadRes(274) & ")"
        Else
            sRegistrovana = ""
        End If

        ' Example: "FMS.Sys Ver 3.12 - ShortName - UserName" when registered.
        Me.Text = "FMS.Sys " & sVer & " - " & sMyCompany & " - " & sUserName & sRegistrovana


    End Sub

    ''' <summary>
    ''' Fills report groups from TEH_IzvjestajneGrupe, adjusts names for the current language and
    ''' opens them in the Pregledi_Ostalo report.
    ''' </summary>
    Private Sub PLRZ_Izvjestajne_Grupe()

        Dim s As String = ""
        Dim sCom As SqlCommand
        Dim p As SqlParameter
        Dim dsSQL As New DataSet
        Dim adp As SqlDataAdapter
        ' Cursor.Current reverts on its own once the window processes messages again, so there is
        ' no reset below.
        Cursor.Current = Cursors.WaitCursor
        s = "TEH_IzvjestajneGrupe"
        sCom = New SqlCommand(s, AppGetDB)
        sCom.CommandType = CommandType.StoredProcedure
        ' ProjectID is fixed here and is the only parameter passed to the procedure.
        p = New SqlParameter("@ProjectID", SqlDbType.Int)
        p.Value = 7
        sCom.Parameters.Add(p)
        adp = New SqlDataAdapter(sCom)
        adp.Fill(dsSQL)

        sCom.Dispose()
        adp.Dispose()

        ' Tables(0) requires the procedure to return at least one result set. With zero rows the
        ' loop does nothing and the report opens empty.
        For i As Integer = 0 To dsSQL.Tables(0).Rows.Count - 1
            ' Any language other than English shows the localized columns. This swap must happen
            ' before the tender prefix is added, or the prefix would be overwritten.
            If CurrentUser.Language <> "English" Then
                dsSQL.Tables(0).Rows(i).Item("IZVOR") = dsSQL.Tables(0).Rows(i).Item("IzvorNazivLoc")
                dsSQL.Tables(0).Rows(i).Item("NAZIV") = dsSQL.Tables(0).Rows(i).Item("NazivLoc")
            End If

            ' A blank group is shown as "n/a", so every row has a group value in the report.
            If NullToPrazno(dsSQL.Tables(0).Rows(i).Item("GRUPA")) = "" Then
                dsSQL.Tables(0).Rows(i).Item("GRUPA") = "n/a"
            End If

            ' Example: TENDER "T1" and NAZIV "Fond" give "T1 - Fond".
            dsSQL.Tables(0).Rows(i).Item("NAZIV") = dsSQL.Tables(0).Rows(i).Item("TENDER") & " - " & dsSQL.Tables(0).Rows(i).Item("NAZIV")
        Next

        ' Only the first three arguments carry values. All the remaining text arguments are empty.
        Call OpenReport("Pregledi_Ostalo", dsSQL, "PLRZ - Fond KM", "", "", "", "", "", "", "", "", "", "")
        dsSQL.Dispose()


    End Sub


    Private Sub UsersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            UsersForm.Close()
        Catch ex As Exception
        End Try


        ' Setting MdiParent requires this window to be an MDI container, otherwise it throws. It
        ' is set before Show so the window opens inside the main window.
        UsersForm.MdiParent = Me
        UsersForm.Show()
        ' BringToFront raises the child above any other open child windows.
        UsersForm.BringToFront()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes every open form, so each one gets its own closing events.
        Application.Exit()
    End Sub

    Private Sub ProjektiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProjektiToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            ProjectsForm.Close()
        Catch ex As Exception
        End Try

        ProjectsForm.MdiParent = Me
        ProjectsForm.Show()
        ProjectsForm.BringToFront()

    End Sub

    Private Sub MojafirmaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MojafirmaToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            MojaFirmaForm.Close()
        Catch ex As Exception
        End Try

        MojaFirmaForm.MdiParent = Me
        MojaFirmaForm.Show()
        MojaFirmaForm.BringToFront()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            AboutForm.Close()
        Catch ex As Exception

        End Try

        AboutForm.MdiParent = Me
        AboutForm.Show()
        AboutForm.BringToFront()

    End Sub


    Private Sub TroskoviToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TroskoviToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            TroskoviForm.Close()
        Catch ex As Exception
        End Try

        TroskoviForm.MdiParent = Me
        TroskoviForm.Show()
        TroskoviForm.BringToFront()


    End Sub

    Private Sub SourcesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SourcesToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            IzvoriForma.Close()
        Catch ex As Exception
        End Try

        IzvoriForma.MdiParent = Me
        IzvoriForma.Show()
        IzvoriForma.BringToFront()

    End Sub

    Private Sub DataentryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataentryToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            GKDnevniForm.Close()
        Catch ex As Exception
        End Try

        GKDnevniForm.MdiParent = Me
        GKDnevniForm.Show()
        GKDnevniForm.BringToFront()

    End Sub

    Private Sub UsersprojectsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersprojectsToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            UserRightsForm.Close()
        Catch ex As Exception

        End Try

        UserRightsForm.MdiParent = Me
        UserRightsForm.Show()
        UserRightsForm.BringToFront()

    End Sub

    Private Sub CustomdataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomdataToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            CustomDataForm.Close()
        Catch ex As Exception

        End Try

        CustomDataForm.MdiParent = Me
        CustomDataForm.Show()
        CustomDataForm.BringToFront()
    End Sub

    Private Sub ChartofaccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChartofaccountsToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            KontaForm.Close()
        Catch ex As Exception

        End Try

        KontaForm.MdiParent = Me
        KontaForm.Show()
        KontaForm.BringToFront()

    End Sub

    Private Sub KontaplanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KontaplanToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BudgetKontaForm.Close()
        Catch ex As Exception

        End Try
        BudgetKontaForm.MdiParent = Me
        BudgetKontaForm.Show()
        BudgetKontaForm.BringToFront()

    End Sub

    Private Sub KontaIzvrsenjeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KontaIzvrsenjeToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            UpitnaBudget.Close()
        Catch ex As Exception

        End Try
        UpitnaBudget.MdiParent = Me
        ' The sender value is set before Show, after the close attempt, so the shown window
        ' carries "KontaIzvrsenje".
        UpitnaBudget.MyPosiljalac = "KontaIzvrsenje"
        UpitnaBudget.Show()
        UpitnaBudget.BringToFront()

    End Sub


    ' nalozi ========================================================================================================================

    Private Sub JournaltypesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JournaltypesToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            VrsteNalogaForm.Close()
        Catch ex As Exception

        End Try

        VrsteNalogaForm.MdiParent = Me
        VrsteNalogaForm.Show()
        VrsteNalogaForm.BringToFront()

    End Sub

    Private Sub PovratToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PovratToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            PovratNalogaForm.Close()
        Catch ex As Exception

        End Try

        PovratNalogaForm.MdiParent = Me
        ' PovratNalogaForm also serves the account turnover menu, which sends "BrziNalog". Only
        ' this string tells the two apart.
        PovratNalogaForm.SetPosiljalac("Povrat")
        PovratNalogaForm.Show()
        PovratNalogaForm.BringToFront()

    End Sub

    ' Dobavljaci =====================================================================================================================
    Private Sub SupquickacountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupquickacountToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrzaForm.Close()
        Catch ex As Exception
        End Try
        BrzaForm.MdiParent = Me
        ' BrzaForm serves the supplier, customer, account and fixed-asset menus. Only the sender
        ' string passed here differs between them.
        BrzaForm.SetPosiljalac("BrzaDobavljaci")
        BrzaForm.Show()
        BrzaForm.BringToFront()
    End Sub


    Private Sub SupturnoverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupturnoverToolStripMenuItem.Click

        Dim sReportName As String
        Dim sCom As SqlCommand
        Dim dsSQL As New DataSet
        Dim p As SqlParameter
        Dim adp As SqlDataAdapter

        sReportName = "BrziPartnerReport"
        sCom = New SqlCommand(sReportName, AppGetDB)
        sCom.CommandType = CommandType.StoredProcedure
        ' KontoTypeID 2 is used for suppliers and 1 for customers. The same number is passed as
        ' text to OpenReport, so both values must change together.
        p = New SqlParameter("KontoTypeID", SqlDbType.Int)
        p.Value = 2
        sCom.Parameters.Add(p)
        adp = New SqlDataAdapter(sCom)
        adp.Fill(dsSQL)
        adp.Dispose()
        ' The wait cursor is set once the data has been loaded, just before the report opens.
        Cursor.Current = Cursors.WaitCursor
        ' The third argument repeats the KontoTypeID value as text.
        OpenReport("BrziPartnerReport", dsSQL, CStr(2), "", "", "", "", "", "", "", "", "", "")
        dsSQL.Dispose()


    End Sub

    Private Sub SupsaldokontiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupsaldokontiToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            KarticeForm.Close()
        Catch ex As Exception
        End Try
        ' KarticeForm is shared with the customer, account and fixed-asset menus. Each one passes
        ' its own sender string.
        KarticeForm.MdiParent = Me
        KarticeForm.SetPosiljalac("Dobavljaci")
        KarticeForm.Show()
        KarticeForm.BringToFront()


    End Sub

    Private Sub KUFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KUFToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            UpitnaDatumiFrom.Close()
        Catch ex As Exception
        End Try

        ' The purchase VAT ledger is the "KUF" report of UpitnaDatumiFrom.
        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("KUF")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()

    End Sub




    Private Sub DospjeleObavezeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DospjeleObavezeToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            UpitnaDatumiFrom.Close()
        Catch ex As Exception
        End Try

        ' The same close, parent, sender and show order applies here, with "DospjeleObaveze" as
        ' the sender.
        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("DospjeleObaveze")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()


    End Sub

    ' kupci  ====================================================================
    Private Sub CustquickaccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustquickaccountToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrzaForm.Close()
        Catch ex As Exception
        End Try
        BrzaForm.MdiParent = Me
        ' Same BrzaForm as the supplier menu, told apart only by "BrzaKupci".
        BrzaForm.SetPosiljalac("BrzaKupci")
        BrzaForm.Show()
        BrzaForm.BringToFront()
    End Sub


    Private Sub CustturnoverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustturnoverToolStripMenuItem.Click

        Dim sReportName As String
        Dim sCom As SqlCommand
        Dim dsSQL As New DataSet
        Dim p As SqlParameter
        Dim adp As SqlDataAdapter

        sReportName = "BrziPartnerReport"
        sCom = New SqlCommand(sReportName, AppGetDB)
        sCom.CommandType = CommandType.StoredProcedure
        ' Customers use KontoTypeID 1. The same value goes to OpenReport below.
        p = New SqlParameter("KontoTypeID", SqlDbType.Int)
        p.Value = 1
        sCom.Parameters.Add(p)
        adp = New SqlDataAdapter(sCom)
        adp.Fill(dsSQL)
        adp.Dispose()
        Cursor.Current = Cursors.WaitCursor
        OpenReport("BrziPartnerReport", dsSQL, CStr(1), "", "", "", "", "", "", "", "", "", "")
        dsSQL.Dispose()


    End Sub

    Private Sub CustsladokontiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustsladokontiToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            KarticeForm.Close()
        Catch ex As Exception
        End Try
        KarticeForm.MdiParent = Me
        ' Same KarticeForm as the supplier menu, told apart by "Kupci".
        KarticeForm.SetPosiljalac("Kupci")
        KarticeForm.Show()
        KarticeForm.BringToFront()
    End Sub

    ' konta =====================================================================
    Private Sub QuickacountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuickacountToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrzaForm.Close()
        Catch ex As Exception
        End Try
        BrzaForm.MdiParent = Me
        ' Same BrzaForm, told apart by "BrzaKonta".
        BrzaForm.SetPosiljalac("BrzaKonta")
        BrzaForm.Show()
        BrzaForm.BringToFront()
    End Sub
    'EKUF/eKIF
    Private Sub EKUFeKIFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EKUFeKIFToolStripMenuItem.Click

        ' This handler has no Handles clause, so this file does not connect it to any menu click.
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            eKUFKIFForm.Close()
        Catch
        End Try

        eKUFKIFForm.MdiParent = Me
        eKUFKIFForm.Show()
        eKUFKIFForm.BringToFront()

    End Sub


    Private Sub PrometkontaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrometkontaToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            PrometKontaForm.Close()
        Catch ex As Exception
        End Try

        PrometKontaForm.MdiParent = Me
        ' The sender value is set before Show so the shown window carries "PrometKonta".
        PrometKontaForm.MyPosiljalac = "PrometKonta"
        PrometKontaForm.Show()
        PrometKontaForm.BringToFront()

    End Sub

    Private Sub AccountstatamentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountstatamentToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            KarticeForm.Close()
        Catch ex As Exception
        End Try
        KarticeForm.MdiParent = Me
        ' Same KarticeForm, told apart by "Kartice".
        KarticeForm.SetPosiljalac("Kartice")
        KarticeForm.Show()
        KarticeForm.BringToFront()


    End Sub
    Private Sub AccountturnoverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountturnoverToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            PovratNalogaForm.Close()
        Catch ex As Exception
        End Try
        PovratNalogaForm.MdiParent = Me
        ' Same PovratNalogaForm as the return menu, told apart by "BrziNalog".
        PovratNalogaForm.SetPosiljalac("BrziNalog")
        PovratNalogaForm.Show()
        PovratNalogaForm.BringToFront()
    End Sub

    Private Sub BlaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlaToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrutoForm.Close()
        Catch ex As Exception
        End Try
        ' Unlike the two handlers below, this one sets no KupDob before Show.
        BrutoForm.MdiParent = Me
        BrutoForm.Show()
        BrutoForm.BringToFront()
    End Sub

    Private Sub KupdobPrometToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KupdobPrometToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrutoForm.Close()
        Catch ex As Exception
        End Try
        BrutoForm.MdiParent = Me
        ' KupDob 1 here and 2 in the supplier handler below are the only difference between these
        ' two menus.
        BrutoForm.KupDob = 1
        BrutoForm.Show()
        BrutoForm.BringToFront()

    End Sub

    Private Sub DobprometToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DobprometToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrutoForm.Close()
        Catch ex As Exception
        End Try
        BrutoForm.MdiParent = Me
        ' KupDob 2 here, 1 in the handler above.
        BrutoForm.KupDob = 2
        BrutoForm.Show()
        BrutoForm.BringToFront()
    End Sub

    Private Sub DataentryfaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataentryfaToolStripMenuItem.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            SSDnevni.Close()
        Catch ex As Exception
        End Try
        SSDnevni.MdiParent = Me
        SSDnevni.Show()
        SSDnevni.BringToFront()
    End Sub

    Private Sub FixedassetsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FixedassetsToolStripMenuItem1.Click
        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            StalnaForm.Close()
        Catch ex As Exception
        End Try
        StalnaForm.MdiParent = Me
        StalnaForm.Show()
        StalnaForm.BringToFront()
    End Sub


    Private Sub NomenclatureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NomenclatureToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            NomGrupeForm.Close()
        Catch ex As Exception
        End Try
        NomGrupeForm.MdiParent = Me
        NomGrupeForm.Show()
        NomGrupeForm.BringToFront()

    End Sub
    ' brza faktura za stalna sredstva
    Private Sub FaquicjaccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FaquicjaccountToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            BrzaForm.Close()
        Catch ex As Exception
        End Try
        BrzaForm.MdiParent = Me
        ' Same BrzaForm, told apart by "BrzaStalna".
        BrzaForm.SetPosiljalac("BrzaStalna")
        BrzaForm.Show()
        BrzaForm.BringToFront()
    End Sub

    Private Sub FaaccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FaaccountToolStripMenuItem.Click

        Try     'ako forma nije otvorena, desi se exception na .close, pa da ne puca , try catch
            KarticeForm.Close()
        Catch ex As Exception
        End Try
        KarticeForm.MdiParent = Me
        ' Same KarticeForm, told apart by "Stalna".
        KarticeForm.SetPosiljalac("Stalna")
        KarticeForm.Show()
        KarticeForm.BringToFront()


    End Sub


End Class
