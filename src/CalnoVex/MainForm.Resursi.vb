' Localizes the main form's menu bar. Resursi checks the menu item for the current user's
' language, then sets the caption of each menu item, mostly from LoadRes resource numbers and
' partly from fixed text. Each language click handler checks its own item and unchecks the rest,
' then stores the choice on UserStuff.CurrentUser. It passes the choice to SetLanguageRegistry and
' to UpdateJezik for gUserID, calls JeziciStuff.RefreshColJezici, and finally calls Resursi again
' so every caption is reassigned. UserStuff.CurrentUser.Language is the state they share: the
' handlers write it, and Resursi reads it in its Select Case.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "MAIN FORM - PODACI O KORISNICIMA SOFTWARE A"

#Region "JEZICI"

    ''' <summary>
    ''' Each run overwrites every caption it touches and appends nothing, so it can be called again
    ''' after a language change without captions building up.
    ''' </summary>
    Private Sub Resursi()

        ' This Select Case only ever sets Checked to True and never clears the other five language
        ' items. A previously checked item therefore stays checked here, which is why the click
        ' handlers clear them before calling Resursi. If Language holds none of the six strings,
        ' for example an empty value, no item is checked and no error is raised.
        Select Case UserStuff.CurrentUser.Language
            Case "English"
                EnglishToolStripMenuItem.Checked = True
            Case "Bosanski"
                BosanskiToolStripMenuItem.Checked = True
            Case "Hrvatski"
                HrvatskiToolStripMenuItem.Checked = True
            Case "Srpski"
                SrpskiToolStripMenuItem.Checked = True
            Case "SrpskiBH"
                SrpskiBHToolStripMenuItem.Checked = True
            Case "Crnogorski"
                CrnogorskiToolStripMenuItem.Checked = True
        End Select


        ' Resource numbers are shared between items, so editing one resource entry changes every
        ' item that uses it. For example, 136 captions the customer, supplier and general ledger
        ' quick-account items, and 35 captions both data-entry items.
        SystemToolStripMenuItem.Text = LoadRes(18, 0)
        BackupToolStripMenuItem.Text = LoadRes(19, 0)
        AdminmanagerToolStripMenuItem.Text = LoadRes(20, 0)
        LanguageToolStripMenuItem.Text = LoadRes(21, 0)
        ExitToolStripMenuItem.Text = LoadRes(22, 0)
        MojafirmaToolStripMenuItem.Text = LoadRes(24, 0)
        ' The Log caption is fixed text and is not looked up, so it reads the same in every
        ' language.
        LogToolStripMenuItem.Text = "Log"

        ' These fixed captions are the exact strings tested in the Select Case above and stored in
        ' CurrentUser.Language by the click handlers.
        EnglishToolStripMenuItem.Text = "English"
        BosanskiToolStripMenuItem.Text = "Bosanski"
        HrvatskiToolStripMenuItem.Text = "Hrvatski"
        SrpskiToolStripMenuItem.Text = "Srpski"
        SrpskiBHToolStripMenuItem.Text = "SrpskiBH"
        CrnogorskiToolStripMenuItem.Text = "Crnogorski"

        'REDOSLIJED NE MIJENJATI
        GeneralledgerToolStripMenuItem.Text = LoadRes(29, 0) 'FINANCIJE

        DataentryToolStripMenuItem.Text = LoadRes(35, 0)   'ENTRIES

        CustomersToolStripMenuItem.Text = LoadRes(36, 0)

        CustquickaccountToolStripMenuItem.Text = LoadRes(136, 0)

        CustturnoverToolStripMenuItem.Text = LoadRes(137, 0)
        CustsladokontiToolStripMenuItem.Text = LoadRes(138, 0)

        SuppliersToolStripMenuItem.Text = LoadRes(37, 0) 'Suppliers
        SupquickacountToolStripMenuItem.Text = LoadRes(136, 0) 'quick account
        SupturnoverToolStripMenuItem.Text = LoadRes(137, 0) 'turnover
        SupsaldokontiToolStripMenuItem.Text = LoadRes(139, 0) 'Saldo

        KUFToolStripMenuItem.Text = LoadRes(140, 0) '"Bruto Bilans Kupaca/Dobavljača"
        ' A fixed "Pivot " is prefixed to resource 37, the number also used for the Suppliers
        ' item, but called here with -1 instead of 0 as the second argument.
        PivotToolStripMenuItem1.Text = "Pivot " & LoadRes(37, -1) 'Supliers


        QuickacountToolStripMenuItem.Text = LoadRes(136, 0)
        AccountstatamentToolStripMenuItem.Text = LoadRes(141, 0)  'Saldo konta
        AccountturnoverToolStripMenuItem.Text = LoadRes(149, 0) 'Kartica konta
        BlaToolStripMenuItem.Text = LoadRes(143, 0) 'Bruto bilans
        PovratToolStripMenuItem.Text = LoadRes(215, 0) 'Povrat
        ReportcreatorToolStripMenuItem.Text = LoadRes(685, 0) 'Report Generator
        PrometkontaToolStripMenuItem.Text = LoadRes(142, 0) '"Promet konta"
        NaloziToolStripMenuItem.Text = LoadRes(947, 0) '"BilansniNalozi"

        ' These three captions are fixed Bosnian text and do not change with the chosen language.
        KupdobPrometToolStripMenuItem.Text = "Bilans Kupaca"
        DobprometToolStripMenuItem.Text = "Bilans Dobavljača"
        KontoObrJedToolStripMenuItem.Text = "Konto-Obr.Jedinica"


        FixedassetsToolStripMenuItem.Text = LoadRes(30, 0)
        DataentryfaToolStripMenuItem.Text = LoadRes(35, 0)
        FixedassetsToolStripMenuItem1.Text = LoadRes(150, 0)
        NomenclatureToolStripMenuItem.Text = LoadRes(151, 0)
        FaquicjaccountToolStripMenuItem.Text = LoadRes(152, 0)
        FaaccountToolStripMenuItem.Text = LoadRes(153, 0)
        FajournalToolStripMenuItem.Text = LoadRes(149, 0)
        FalistsToolStripMenuItem.Text = LoadRes(154, 0)


        FacardsToolStripMenuItem.Text = LoadRes(155, 0)


        SmallinventoryToolStripMenuItem.Text = LoadRes(156, 0)

        PovratSSToolStripMenuItem.Text = LoadRes(215, 0) 'Povrat
        FarekapitulacijaToolStripMenuItem.Text = LoadRes(467, 0) 'Recap
        '****************
        '"FINANCIJSKI MODUL"
        FinancialToolStripMenuItem.Text = LoadRes(31, 0)
        BudgetToolStripMenuItem.Text = LoadRes(176, 0)

        ' The FF items use fixed English text whatever language is selected.
        FFAccountStatementToolStripMenuItem.Text = "Account Statement"
        FFJournalToolStripMenuItem.Text = "Journals"
        FFAnualToolStripMenuItem.Text = "Annual Reports"
        FFBalanceSheetToolStripMenuItem.Text = "Balance Sheet"
        FFUsesOfFundsToolStripMenuItem.Text = "Sources and Uses of Funds"
        SOEToolStripMenuItem.Text = "Statement of Expenditure (SOE)"
        FFContractsToolStripMenuItem.Text = "Contracts"


        'Troskovi
        FINTroskoviToolStripMenuItem.Text = "Wizard"
        FMSTroskoviToolStripMenuItem.Text = LoadRes(537, 0) 'Troskovi
        SOEOLDToolStripMenuItem.Text = "SOE/SS Old"
        'Izvještaji
        FINAktivnostiToolStripMenuItem.Text = LoadRes(69, 0) & "/" & LoadRes(68, -1) 'Izvjestaji/aktivnosti

        'Reports
        FMRFaktureToolStripMenuItem.Text = LoadRes(674, 0) 'Fakture/Expense
        'Programski
        BudgetmasterToolStripMenuItem.Text = LoadRes(176, 0) 'Budzet master
        BudgetIzvrsenjeToolStripMenuItem.Text = LoadRes(718, 0) 'Izvrsenje budzeta
        ' The RS reports caption is resource 60 followed by the fixed suffix " RS". The item below
        ' uses resource 755 alone.
        RSIzvjestajiToolStripMenuItem.Text = LoadRes(60, -1) & " RS" 'Izvjestaji RS M
        RSIzvjestaj1ToolStripMenuItem.Text = LoadRes(755, -1) 'RS Izvjestaji I
        'End OF ReportsF

        FMRGKToolStripMenuItem.Text = LoadRes(29, -1)                       ' Glavna knjiga
        'TECHNICAL MODULE
        TechnicalToolStripMenuItem.Text = LoadRes(32, 0)
        TendersToolStripMenuItem.Text = LoadRes(120, 0)
        DailyStatementToolStripMenuItem.Text = LoadRes(179, 0)

        ' Each of these two captions is two lookups joined by a hyphen. Both start with resource
        ' 180 and differ only in the second part: 158 here and 160 on the next item.
        OverviewToolStripMenuItem.Text = LoadRes(180, -1) & "-" & LoadRes(158, -1)
        OstalipodaciToolStripMenuItem.Text = LoadRes(180, -1) & "-" & LoadRes(160, -1)

        'Aktivnosti
        TehaktivnostiToolStripMenuItem.Text = LoadRes(69, 0)

        ProcPlanToolStripMenuItem.Text = "Procurement Plan"
        TEHlisteToolStripMenuItem.Text = "Report Wizard"
        'Ugovori
        UgovoriListeToolStripMenuItem.Text = LoadRes(120, -1) & "/" & LoadRes(121, -1)

        ' "Plan" is fixed, unlike the contract and tender items around it, which come from
        ' resources.
        PlanToolStripMenuItem.Text = "Plan"

        ' Only for the company whose short name is "BRITENEX", the tender item and the contract entry
        ' item both take resource 945 and so show the same text. The overview item uses 584 in
        ' both branches.
        If MojaFirma.ShortName <> "BRITENEX" Then
            TenderikupciToolStripMenuItem.Text = LoadRes(793, 0)
            UgovorikupciunosToolStripMenuItem.Text = LoadRes(121, 0)
            UgovorikupcipregledToolStripMenuItem.Text = LoadRes(584, 0)
        Else
            TenderikupciToolStripMenuItem.Text = LoadRes(945, 0)
            UgovorikupciunosToolStripMenuItem.Text = LoadRes(945, 0)
            UgovorikupcipregledToolStripMenuItem.Text = LoadRes(584, 0)
        End If

        'OSTALO
        OstaloToolStripMenuItem.Text = LoadRes(507, 0)
        OstaloListeToolStripMenuItem.Text = "PLRZ Fond"
        OstaloSME1ToolStripMenuItem.Text = "SME"

        'KREDITI
        KreditiToolStripMenuItem.Text = LoadRes(838, 0)
        ' Each credit sub-item takes its own resource number: 881 for calculation, 893 for reports
        ' and 931 for the overview.
        KreditiobracunToolStripMenuItem.Text = LoadRes(881, 0) 'Kreditiobracun
        KreditiIzvjestajObavPotrToolStripMenuItem.Text = LoadRes(893, 0) 'kreditiizvjestaji
        ' PivotToolStripMenuItem here is the credit pivot and gets the fixed "Pivot Wizard". The
        ' supplier pivot caption belongs to PivotToolStripMenuItem1 above; do not mix up the two
        ' similarly named items.
        PivotToolStripMenuItem.Text = "Pivot Wizard"
        PregledkreditaToolStripMenuItem.Text = LoadRes(931, -1)

        DocumentsToolStripMenuItem.Text = LoadRes(940, -1)
        NelogicnostiToolStripMenuItem.Text = LoadRes(941, -1)
        ProjekcijaToolStripMenuItem.Text = LoadRes(942, -1)

        ' The evaluation, packaging and energy-efficiency sections use fixed Bosnian captions, so
        ' they stay the same after a language switch.
        EvaluacijaToolStripMenuItem.Text = "Evaluacija"
        EvaluacijeToolStripMenuItem.Text = "Evaluacije"
        EvaluacijaPrebacivanjeToolStripMenuItem39.Text = "Prebaci u Tendere"

        Evaluacija2ToolStripMenuItem.Text = "Evaluacija II"
        Evaluacije2ToolStripMenuItem.Text = "Evaluacije II"
        Evaluacija2prebacivanjeToolStripMenuItem.Text = "Prebaci u Tendere (PIPELINE)"

        evaluacija2wizardToolStripMenuItem.Text = "Wizard"

        AmbalazaToolStripMenuItem.Text = "Ambalaža"
        AmbalazaunosToolStripMenuItem.Text = "Ambalaža"
        AmbalazaPregledToolStripMenuItem.Text = "Pregled"
        AmbalazaEECarinaToolStripMenuItem.Text = "Carina EE Import ..."

        EnergestkaToolStripMenuItem.Text = "Energetska Efikasnost"
        EnergetskaunosToolStripMenuItem.Text = "Energetska Efikasnost"
        EnergetkaWizardToolStripMenuItem.Text = "Wizard - Nestambeni Objekti"
        EnergetskajavnaWizardToolStripMenuItem.Text = "Wizard - Javna Rasvjeta"

        PlaceToolStripMenuItem.Text = LoadRes(372, 0)
        EvidencijaToolStripMenuItem.Text = LoadRes(373, 0)
        EvidencijareportToolStripMenuItem.Text = LoadRes(374, 0)
        'Obrada obracuna place -DG
        ObracunToolStripMenuItem.Text = LoadRes(769, 0)
        'Nove Modifikacije
        VrsteradovaToolStripMenuItem.Text = LoadRes(458, 0)             'Vrste radova
        PlacereportsToolStripMenuItem.Text = LoadRes(464, 0)            'Reports
        DatumsiplateToolStripMenuItem.Text = LoadRes(516, 0)            'Datumi isplate
        ' DatumsiplateToolStripMenuItem and DatumisplateNewToolStripMenuItem both take resource
        ' 516 and show identical text. The old and new payroll report items below likewise share
        ' 464.
        DatumisplateNewToolStripMenuItem.Text = LoadRes(516, 0)         'Datumi isplate
        PostavkeToolStripMenuItem.Text = LoadRes(636, 0)              'Postavke
        UgovoriODjeluMNToolStripMenuItem.Text = LoadRes(663, 0)         'Ugovori o djelu
        'Nova Obrada obracuna place
        ObracunNoviToolStripMenuItem.Text = LoadRes(41, 0) & " " & LoadRes(375, 0)    'Nova obrada
        'Novi Reports
        PlacenewreportsToolStripMenuItem.Text = LoadRes(464, 0)         'Reports

        PlaceXMLToolStripMenuItem.Text = "XML"
        'Ugovori o djelu
        UgovoriODjeluToolStripMenuItem.Text = LoadRes(663, -1)  '"Ugovori o djelu"
        ' The yearly contract caption is resource 663, a space, then resource 873. The parent
        ' contracts item just above uses 663 alone with -1.
        UgovoriODGodisnjiToolStripMenuItem.Text = LoadRes(663, 0) & " " & LoadRes(873, 0) 'GODISNJI
        'ALATI
        ToolsToolStripMenuItem.Text = LoadRes(33, 0)
        ' The payment orders item and its MN counterpart both take resource 197 and read the same.
        PaymentordersToolStripMenuItem.Text = LoadRes(197, 0)
        PaymentOrdersMNToolStripMenuItem.Text = LoadRes(197, 0)
        'Virman
        VirmaniToolStripMenuItem.Text = "Virman"
        'PREK. KONTA/PARTNERI
        PrekkontaToolStripMenuItem.Text = LoadRes(85, -1) & " - " & LoadRes(544, -1)     ' "Prekontiranje - Konta"
        ' Both rebooking captions end with resource 544 after " - ". Only the first part differs:
        ' 85 for accounts, 66 for partners.
        PrekpartneriToolStripMenuItem.Text = LoadRes(66, -1) & " - " & LoadRes(544, -1) ' "Prekontiranje Partnera - Konta "
        ImportExcelToolStripMenuItem.Text = "Import Excel"
        'PUTNi NALOZI
        PutninaloziToolStripMenuItem.Text = LoadRes(573, 0) 'Putni nalozi

        ReconsiliationToolStripMenuItem.Text = "Reconsiliation SA"
        'PROTOKOL
        ProtokolToolStripMenuItem.Text = LoadRes(695, 0)          'Protokol
        'COPY PasTE
        CopypasteNalogToolStripMenuItem.Text = "Copy/Paste " & LoadRes(84, -1)          'Nalog
        'General PRITNT
        GlavnaPrintToolStripMenuItem.Text = LoadRes(795, 0)          'Glavna print
        'TELEFONI
        TelefoniToolStripMenuItem.Text = LoadRes(819, 0)
        'OBRASCI
        ObrasciToolStripMenuItem.Text = LoadRes(908, -1)
        BudzobrasciToolStripMenuItem.Text = "Budžetski obrasci FBiH"
        RasporedToolStripMenuItem.Text = "Raspored"
        BudzobrasciRSToolStripMenuItem.Text = "Budžetski obrasci RS"


        ' The dp forms item is resource 943 with -1, while the two budget-form items above are
        ' fixed text.
        DpObrasciToolStripMenuItem.Text = LoadRes(943, -1) 'dp

        'TABELE
        'REDOSLJED NE MIJENJATI
        CodesToolStripMenuItem.Text = LoadRes(25, 0)
        UsersToolStripMenuItem.Text = LoadRes(23, 0)
        ProjektiToolStripMenuItem.Text = LoadRes(26, 0)
        SourcesToolStripMenuItem.Text = LoadRes(28, 0)
        ChartofaccountsToolStripMenuItem.Text = LoadRes(40, 0)
        KontaplanToolStripMenuItem.Text = LoadRes(906, 0)
        KontaIzvrsenjeToolStripMenuItem.Text = LoadRes(907, 0)
        JournaltypesToolStripMenuItem.Text = LoadRes(65, 0)
        PartnersToolStripMenuItem.Text = LoadRes(66, 0)
        LocationsToolStripMenuItem.Text = LoadRes(67, 0)
        TroskoviToolStripMenuItem.Text = LoadRes(68, 0)                    'Troskovi
        TroskoviprocentiToolStripMenuItem.Text = LoadRes(242, 0)           'Troskovi-Postotci
        AktivnostiToolStripMenuItem.Text = LoadRes(69, 0)                  'Aktivnosti
        TipoviugovoraToolStripMenuItem.Text = LoadRes(70, 0)
        ' Combines resources 23 and 26, the same numbers as the Users and Projects items, but
        ' called with -1 and joined by "/".
        UsersprojectsToolStripMenuItem.Text = LoadRes(23, -1) & "/" & LoadRes(26, -1)
        CustomdataToolStripMenuItem.Text = LoadRes(106, 0)
        DrzaveToolStripMenuItem.Text = LoadRes(244, 0)
        AktivnostibudzetToolStripMenuItem.Text = LoadRes(257, 0)
        OpisiToolStripMenuItem.Text = LoadRes(314, 0)      'Opis aktivnosti
        ValuteToolStripMenuItem.Text = LoadRes(535, 0)
        ObrjedToolStripMenuItem.Text = LoadRes(538, 0)
        MjesnezajedniceToolStripMenuItem.Text = LoadRes(594, 0)
        StatusiToolStripMenuItem.Text = LoadRes(749, 0)
        ' The unit-budget caption joins resources 176 and 540 with " - ". Resource 176 also
        ' captions the Budget and Budget master items.
        ObrJedBudzetToolStripMenuItem.Text = LoadRes(176, -1) & " - " & LoadRes(540, -1)

        HelpToolStripMenuItem.Text = LoadRes(34, 0)
        AboutToolStripMenuItem.Text = LoadRes(80, 0)
        ManualToolStripMenuItem.Text = "Help"
        LicenceToolStripMenuItem.Text = LoadRes(185, 0)
        UpdatenowToolStripMenuItem.Text = "Live Update..."

        ' The reminder caption appends today's date in short format from FormatDateTime, which
        ' follows the current culture. The date is fixed when Resursi runs and changes only when
        ' Resursi runs again. For example, a form left open past midnight still shows the previous
        ' day until the language is switched.
        PodsjetnikToolStripMenuItem.Text = LoadRes(782, -1) & ": " & FormatDateTime(Now, DateFormat.ShortDate)
        'Web
        WebToolStripMenuItem.Text = "Web"
        ' Web settings reuses resource 636 from the payroll settings item, and Web projects reuses
        ' 26 from the Projects table item.
        WebrazmjenaToolStripMenuItem.Text = LoadRes(699, 0)
        WebpostavkeToolStripMenuItem.Text = LoadRes(636, 0)
        WebnewsToolStripMenuItem.Text = "News"
        WebprojektiToolStripMenuItem.Text = LoadRes(26, 0)
        WeborganizationToolStripMenuItem.Text = LoadRes(707, 0)
        WeblinksToolStripMenuItem.Text = "Links"
        WebreportsToolStripMenuItem.Text = LoadRes(60, 0)
        WeboglasiToolStripMenuItem.Text = LoadRes(717, 0)
        WebOglasiFeedToolStripMenuItem.Text = "RSS Feeds"

        ' The SOE and EU funds captions are fixed English text.
        IFADSOEToolStripMenuItem.Text = "SOE/Summary Sheet"

        EufundsToolStripMenuItem.Text = "EU Funds"
        EUReportsToolStripMenuItem1.Text = "EU Reports"
        EUBudzetToolStripMenuItem.Text = "EU Budget"


    End Sub

    ''' <summary>
    ''' Checks English and explicitly unchecks the other five items, including SrpskiBH and
    ''' Crnogorski, because Resursi never clears Checked. Together these steps leave exactly one
    ''' language item checked.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        EnglishToolStripMenuItem.Checked = True
        BosanskiToolStripMenuItem.Checked = False
        HrvatskiToolStripMenuItem.Checked = False
        SrpskiToolStripMenuItem.Checked = False
        SrpskiBHToolStripMenuItem.Checked = False
        CrnogorskiToolStripMenuItem.Checked = False
        ' Must be assigned before Resursi is called, so that its Select Case re-checks English.
        ' The value must match the Case string exactly.
        UserStuff.CurrentUser.Language = "English"

        ' The same language string is passed to SetLanguageRegistry here and to UpdateJezik for
        ' gUserID next.
        SetLanguageRegistry("English")

        UpdateJezik(gUserID, "English")
        JeziciStuff.RefreshColJezici()
        ' Resursi runs last, after the language is stored and RefreshColJezici has run, so every
        ' caption is reassigned only once the other updates are done.
        Resursi()
    End Sub

    ''' <summary>
    ''' Same sequence as the English handler, with "Bosanski": check this item, clear the other
    ''' five, store the value, then reload the captions.
    ''' </summary>
    Private Sub BosanskiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BosanskiToolStripMenuItem.Click
        EnglishToolStripMenuItem.Checked = False
        BosanskiToolStripMenuItem.Checked = True
        HrvatskiToolStripMenuItem.Checked = False
        SrpskiToolStripMenuItem.Checked = False
        SrpskiBHToolStripMenuItem.Checked = False
        CrnogorskiToolStripMenuItem.Checked = False
        ' The stored string must equal the "Bosanski" Case in Resursi, or no language item is
        ' re-checked.
        UserStuff.CurrentUser.Language = "Bosanski"
        SetLanguageRegistry("Bosanski")

        UpdateJezik(gUserID, "Bosanski")
        JeziciStuff.RefreshColJezici()
        ' Calling Resursi after RefreshColJezici keeps the same order as the other handlers.
        Resursi()
    End Sub

    ''' <summary>
    ''' Same sequence as the English handler, with "Hrvatski".
    ''' </summary>
    Private Sub HrvatskiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrvatskiToolStripMenuItem.Click
        EnglishToolStripMenuItem.Checked = False
        BosanskiToolStripMenuItem.Checked = False
        HrvatskiToolStripMenuItem.Checked = True
        SrpskiToolStripMenuItem.Checked = False
        SrpskiBHToolStripMenuItem.Checked = False
        CrnogorskiToolStripMenuItem.Checked = False
        ' The value must match the "Hrvatski" Case in Resursi exactly.
        UserStuff.CurrentUser.Language = "Hrvatski"

        SetLanguageRegistry("Hrvatski")

        UpdateJezik(gUserID, "Hrvatski")
        JeziciStuff.RefreshColJezici()
        Resursi()
    End Sub


    ''' <summary>
    ''' Same sequence as the English handler, with "Srpski". Note that "Srpski" and "SrpskiBH" are
    ''' distinct Case values and distinct menu items.
    ''' </summary>
    Private Sub SrpskiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SrpskiToolStripMenuItem.Click
        EnglishToolStripMenuItem.Checked = False
        BosanskiToolStripMenuItem.Checked = False
        HrvatskiToolStripMenuItem.Checked = False
        SrpskiToolStripMenuItem.Checked = True
        SrpskiBHToolStripMenuItem.Checked = False
        CrnogorskiToolStripMenuItem.Checked = False
        UserStuff.CurrentUser.Language = "Srpski"
        SetLanguageRegistry("Srpski")
        ' UpdateJezik receives gUserID and the same string just passed to SetLanguageRegistry.
        UpdateJezik(gUserID, "Srpski")
        JeziciStuff.RefreshColJezici()
        ' The captions are reloaded last, after every language update above has run.
        Resursi()
    End Sub

#End Region

#End Region

End Class
