' Opens the matching screen for each menu click on the main window, and exports data from
' tblOglasi and tblNews as XML. Each menu handler follows the same order. It closes the form's
' default instance and ignores any error, then attaches the form to this window as an MDI child or
' an owned window. It sets any mode value the form takes, then shows it and brings it to the
' front. Several menus share one form and differ only in that value. The export handler runs two
' queries in turn: the first becomes an RSS 2.0 feed at a path from settings, the second a plain
' DataSet XML file on drive C.
Imports System.Data.SqlClient
Imports System.Text
Imports System.Xml
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the form was open, Close disposes it, and the next use of the VB default instance builds
    ''' a new form. Each click therefore starts from fresh state instead of reusing the old window.
    ''' The empty Catch drops any error from closing, so the form still opens.
    ''' </summary>
    Private Sub DocumentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentsToolStripMenuItem.Click
        Try
            OptionsKrediti.Close()
        Catch ex As Exception

        End Try
        OptionsKrediti.MdiParent = Me
        ' Set before Show so the value is already in place when Show raises the form's Load event.
        ' The Nelogicnosti menu opens the same form and differs only in this string.
        OptionsKrediti.MyPosiljalac = "Documents"
        OptionsKrediti.Show()
        OptionsKrediti.BringToFront()
    End Sub

    Private Sub NelogicnostiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NelogicnostiToolStripMenuItem.Click
        Try
            OptionsKrediti.Close()
        Catch ex As Exception

        End Try
        OptionsKrediti.MdiParent = Me
        OptionsKrediti.MyPosiljalac = "Nelogicnosti"
        OptionsKrediti.Show()
        OptionsKrediti.BringToFront()
    End Sub

    Private Sub ProjekcijaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProjekcijaToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception

        End Try
        UpitnaDatumiFrom.MdiParent = Me
        ' UpitnaDatumiFrom serves three menus, told apart only by the string given here. Because
        ' each handler closes the form first, opening it from one of these menus replaces a copy
        ' opened from another.
        UpitnaDatumiFrom.SetPosiljalac("Projekcija")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub BudzobrasciRSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BudzobrasciRSToolStripMenuItem.Click
        Try
            BGFormRS.Close()
        Catch ex As Exception

        End Try
        BGFormRS.MdiParent = Me
        BGFormRS.Show()
        BGFormRS.BringToFront()
    End Sub

    Private Sub DpObrasciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DpObrasciToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception

        End Try
        UpitnaDatumiFrom.MdiParent = Me
        ' Same form as the Projekcija and Nalozi menus, switched to "DPObrasci" mode.
        UpitnaDatumiFrom.SetPosiljalac("DPObrasci")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub ObrJedBudzetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ObrJedBudzetToolStripMenuItem.Click
        Try
            BudgetObrJedForm.Close()
        Catch ex As Exception

        End Try
        BudgetObrJedForm.MdiParent = Me
        BudgetObrJedForm.Show()
        BudgetObrJedForm.BringToFront()
    End Sub

    Private Sub ShemeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShemeToolStripMenuItem.Click
        Try
            ShemeForm.Close()
        Catch ex As Exception

        End Try
        ShemeForm.MdiParent = Me
        ShemeForm.Show()
        ShemeForm.BringToFront()
    End Sub

    Private Sub NaloziToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NaloziToolStripMenuItem.Click
        Try
            UpitnaDatumiFrom.Close()
        Catch ex As Exception

        End Try
        UpitnaDatumiFrom.MdiParent = Me
        UpitnaDatumiFrom.SetPosiljalac("Nalozi")
        UpitnaDatumiFrom.Show()
        UpitnaDatumiFrom.BringToFront()
    End Sub

    Private Sub BLReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BLReportsToolStripMenuItem.Click
        Try
            BLPivotForm.Close()
        Catch ex As Exception

        End Try
        BLPivotForm.MdiParent = Me
        BLPivotForm.Show()
        BLPivotForm.BringToFront()
    End Sub

    Private Sub AmbalazaunosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmbalazaunosToolStripMenuItem.Click

        Try
            UgovoriKupciAmbalaza.Close()
        Catch ex As Exception

        End Try
        UgovoriKupciAmbalaza.MdiParent = Me
        UgovoriKupciAmbalaza.Show()
        UgovoriKupciAmbalaza.BringToFront()
    End Sub

    Private Sub KontoPartnerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KontoPartnerToolStripMenuItem.Click
        Try
            KarticaPartner.Close()
        Catch ex As Exception

        End Try
        KarticaPartner.MdiParent = Me
        KarticaPartner.Show()
        KarticaPartner.BringToFront()
    End Sub

    Private Sub KontoPartner2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KontoPartner2ToolStripMenuItem.Click
        Try
            KarticaPartner.Close()
        Catch ex As Exception

        End Try
        ' The account-partner query is the KarticaPartner screen, as in the Konto-Partner menu.
        KarticaPartner.MdiParent = Me
        KarticaPartner.Show()
        KarticaPartner.BringToFront()
    End Sub
    Private Sub KontoObrJedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KontoObrJedToolStripMenuItem.Click
        Try
            KarticaPartner.Close()
        Catch ex As Exception

        End Try
        ' Only this menu sets the flag. The other KarticaPartner menus don't touch it, so they get
        ' whatever value a newly built instance starts with.
        KarticaPartner.isObrJed = True
        KarticaPartner.MdiParent = Me
        KarticaPartner.Show()
        KarticaPartner.BringToFront()
    End Sub

    Private Sub KontoPartnerPrometToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KontoPartnerPrometToolStripMenuItem.Click
        Try
            KontoPartnerPromet.Close()
        Catch ex As Exception

        End Try
        KontoPartnerPromet.MdiParent = Me
        KontoPartnerPromet.Show()
        KontoPartnerPromet.BringToFront()
    End Sub
    Private Sub PrometNalogaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrometNalogaToolStripMenuItem.Click
        Try
            PrometNalogaUpitna.Close()
        Catch ex As Exception

        End Try
        PrometNalogaUpitna.MdiParent = Me
        PrometNalogaUpitna.Show()
        PrometNalogaUpitna.BringToFront()
    End Sub

    Private Sub ToolStripMenuItemKamateManager_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemKamateManager.Click
        Try
            KamataManager.Close()
        Catch ex As Exception

        End Try
        KamataManager.MdiParent = Me
        KamataManager.Show()
        KamataManager.BringToFront()
    End Sub

    Private Sub IOSFZOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IOSFZOToolStripMenuItem.Click
        Try
            UpitnaIOSFZO.Close()
        Catch ex As Exception

        End Try
        UpitnaIOSFZO.MdiParent = Me
        UpitnaIOSFZO.Show()
        UpitnaIOSFZO.BringToFront()
    End Sub

    Private Sub SqlexportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SqlexportToolStripMenuItem.Click
        Try
            SqlExplorer.Close()
        Catch ex As Exception

        End Try
        ' Owner, unlike MdiParent, keeps the form as a separate top-level window. It stays above
        ' this window and is minimized and closed with it.
        SqlExplorer.Owner = Me
        SqlExplorer.Show()
        SqlExplorer.BringToFront()
    End Sub

    Private Sub RevolvingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RevolvingToolStripMenuItem1.Click
        Try
            RevolvingForm.Close()
        Catch ex As Exception

        End Try
        RevolvingForm.Owner = Me
        RevolvingForm.Show()
        RevolvingForm.BringToFront()
    End Sub
    Private Sub RevolvingWizardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevolvingWizardToolStripMenuItem.Click
        Try
            RevolvingWizard.Close()
        Catch ex As Exception

        End Try
        RevolvingWizard.Owner = Me
        RevolvingWizard.Show()
        RevolvingWizard.BringToFront()
    End Sub

    Private Sub AmbPravnaZizzardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmbPravnaZizzardToolStripMenuItem.Click
        Try
            PravnaWizardForm.Close()
        Catch ex As Exception

        End Try
        PravnaWizardForm.Owner = Me
        ' Set before Show like the Posiljalac values above. The Zag Pravna menu passes the same 1,
        ' so both menus open this wizard the same way.
        PravnaWizardForm.MyPozivalac = 1
        PravnaWizardForm.Show()
        PravnaWizardForm.BringToFront()
    End Sub

    Private Sub ImportObmetroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportObmetroToolStripMenuItem.Click
        Try
            ObmetroImport2.Close()
        Catch ex As Exception
        End Try
        ObmetroImport2.Owner = Me
        ObmetroImport2.Show()
        ObmetroImport2.BringToFront()
    End Sub

    Private Sub ZagPravnaWizzardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZagPravnaWizzardToolStripMenuItem.Click
        Try
            PravnaWizardForm.Close()
        Catch ex As Exception

        End Try
        PravnaWizardForm.Owner = Me
        PravnaWizardForm.MyPozivalac = 1
        PravnaWizardForm.Show()
        PravnaWizardForm.BringToFront()
    End Sub

    Private Sub WMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WMSToolStripMenuItem.Click
        Try
            WMSPredmetiForm.Close()
        Catch ex As Exception

        End Try
        WMSPredmetiForm.Owner = Me
        WMSPredmetiForm.Show()
        WMSPredmetiForm.BringToFront()
    End Sub
    Private Sub ToolStripMenuItemPrometKonta2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemPrometKonta2.Click
        Try
            PrometKontaForm.Close()
        Catch ex As Exception
        End Try
        ' The account turnover screen, as in the Promet konta menu.
        PrometKontaForm.MdiParent = Me
        ' Mode string read by PrometKontaForm, set before Show as in the other handlers.
        PrometKontaForm.MyPosiljalac = "PrometKonta"
        PrometKontaForm.Show()
        PrometKontaForm.BringToFront()
    End Sub

    Private Sub IFADIFRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IFADIFRToolStripMenuItem.Click
        Try
            InterimForm.Close()
        Catch ex As Exception
        End Try
        InterimForm.MdiParent = Me
        InterimForm.Show()
        InterimForm.BringToFront()
    End Sub

    Private Sub ToolStripMenuIteemIFRBudget_Click(sender As Object, e As EventArgs) Handles ToolStripMenuIteemIFRBudget.Click
        Try
            BudgetDALDERIAForm.Close()
        Catch ex As Exception
        End Try
        BudgetDALDERIAForm.MdiParent = Me
        BudgetDALDERIAForm.Show()
        BudgetDALDERIAForm.BringToFront()
    End Sub

    Private Sub PivotIzvoriIIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PivotIzvoriIIToolStripMenuItem.Click
        Try
            PivotIzvoriForm2.Close()
        Catch ex As Exception

        End Try
        PivotIzvoriForm2.MdiParent = Me
        PivotIzvoriForm2.Show()
        PivotIzvoriForm2.BringToFront()
    End Sub

    Private Sub WebOglasiFeedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebOglasiFeedToolStripMenuItem.Click
        ' mstr, mcmd and mds are reused for both queries below. Each object is disposed before its
        ' variable is assigned again.
        Dim mstr As String = ""
        Dim mcmd As SqlCommand
        Dim mds As DataSet
        Dim i As Integer = 0
        Dim tw As XmlTextWriter
        ''''''''''''''''' oglasi ''''''''''''''''''''''
        mstr = "SELECT dbo.tblOglasi.OglasID AS GUID, dbo.tblProjects.ProjectShortName AS PROJEKAT, dbo.tblOglasi.DatumObjave AS DATUM_OBJAVE, dbo.tblOglasi.NazivLoc AS NAZIV,  "
        mstr += " dbo.tblOglasi.ObjavljenU AS OBJAVLJEN_U, dbo.tblOglasi.DatumZatvaranja AS DATUM_ZATVARANJA, dbo.tblOglasi.TekstLocHTML AS TEKST "
        mstr += " FROM dbo.tblOglasi INNER JOIN "
        mstr += " dbo.tblProjects ON dbo.tblOglasi.ProjectID = dbo.tblProjects.ProjectID "
        mstr += " ORDER BY dbo.tblOglasi.OglasID "
        ' Fill opens the connection from AppGetDB if it is closed and returns it to its earlier
        ' state afterwards. Rows come back in OglasID order, and that is the order of the feed
        ' items.
        mcmd = New SqlCommand(mstr, AppGetDB())
        mcmd.CommandType = CommandType.Text
        Dim myDA As New SqlDataAdapter(mcmd)
        mds = New DataSet("OGLASI")
        ' With no table name given, Fill puts the result in Tables(0), which the loop below reads.
        myDA.Fill(mds)
        myDA.Dispose()
        mcmd.Dispose()

        ' The file at the settings path is created or overwritten and encoded as UTF-8. Indented
        ' formatting only affects layout, not content.
        tw = New XmlTextWriter(My.Settings.WebOglasiFeedPath, System.Text.Encoding.UTF8)
        tw.Formatting = Formatting.Indented
        tw.WriteStartDocument()
        ' The stylesheet processing instruction must be written before the root rss element, since
        ' XML allows processing instructions ahead of the root.
        tw.WriteProcessingInstruction("xml-stylesheet", "type='text/css' href='http://www.dravelia.example/rss.css'")
        tw.WriteStartElement("rss")
        tw.WriteAttributeString("version", "2.0")
        tw.WriteStartElement("channel")
        tw.WriteElementString("title", "Oglasi")
        tw.WriteElementString("link", "www.dravelia.example")
        tw.WriteElementString("description", "Dravelia oglasi")
        ' One item per row. An empty result still produces a valid channel with just the fixed
        ' title, link and description.
        For i = 0 To mds.Tables(0).Rows.Count - 1
            tw.WriteStartElement("item")
            ' Item returns Object, which is converted to String implicitly. A database NULL in
            ' GUID, NAZIV or TEKST cannot convert and raises InvalidCastException, which ends the
            ' handler.
            tw.WriteElementString("guid", mds.Tables(0).Rows(i).Item("GUID"))
            tw.WriteElementString("title", mds.Tables(0).Rows(i).Item("NAZIV"))
            tw.WriteElementString("description", mds.Tables(0).Rows(i).Item("TEKST"))
            tw.WriteEndElement()
        Next i
        ' The first call closes channel and the second closes rss. WriteEndDocument then closes
        ' anything still open, and Close flushes the text to the file.
        tw.WriteEndElement()
        tw.WriteEndElement()
        tw.WriteEndDocument()
        tw.Close()
        mds.Dispose()
        ''''''''''''''''''''  novosti '''''''''''''''''''
        mstr = "SELECT dbo.tblNews.Datum AS DATUM, dbo.tblNews.Traje AS TRAJE_DO, dbo.tblProjects.ProjectShortName AS PROJEKAT, dbo.tblNews.TitleLoc AS NASLOV,  "
        mstr += " dbo.tblNews.SubTitleLoc AS PODNASLOV, dbo.tblNews.TekstLoc AS TEKST "
        mstr += " FROM dbo.tblNews INNER JOIN "
        mstr += " dbo.tblProjects ON dbo.tblNews.ProjectID = dbo.tblProjects.ProjectID "
        mstr += " ORDER BY dbo.tblNews.NewsID "
        mcmd = New SqlCommand(mstr, AppGetDB())
        mcmd.CommandType = CommandType.Text
        Dim myDB As New SqlDataAdapter(mcmd)
        ' The DataSet name becomes the root element of the written XML, so this file's root is
        ' also OGLASI. Each row is written as a Table element with one child per column alias.
        mds = New DataSet("OGLASI")
        myDB.Fill(mds)
        myDB.Dispose()
        mcmd.Dispose()
        ' WriteXml writes data only, with no schema. Columns that are NULL in a row are left out
        ' of that row's element. The fixed path is created or overwritten.
        mds.WriteXml("c:\novosti.xml")
        mds.Dispose()
        ' Shown only after both files have been written. If the second query fails, the RSS file
        ' from the first part is already on disk.
        MsgBox("Created in c:\")
    End Sub


End Class
