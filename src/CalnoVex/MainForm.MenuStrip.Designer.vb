Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.SystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MojafirmaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BosanskiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HrvatskiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SrpskiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SrpskiBHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrnogorskiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminmanagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqlexportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralledgerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataentryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustquickaccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustturnoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustsladokontiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupquickacountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupturnoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupsaldokontiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PivotToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KUFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DospjeleObavezeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EKUFeKIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuickacountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountstatamentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountturnoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrometkontaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrometKonta2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NaloziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripSeparator()
        Me.KupdobPrometToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DobprometToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontoPartnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontoPartnerPrometToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontoObrJedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrometNalogaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontoPartner2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportcreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PovratToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FixedassetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataentryfaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.FixedassetsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomenclatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.FaquicjaccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaaccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FajournalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FalistsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarekapitulacijaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.SmallinventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.PovratSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetmasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetIzvrsenjeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.FFAccountStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FFJournalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FFAnualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.FFBalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FFUsesOfFundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SOEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FFContractsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.FINTroskoviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FINAktivnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SOEOLDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.FMSTroskoviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FMRFaktureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FMRGKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator()
        Me.RSIzvjestajiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RSIzvjestaj1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TechnicalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TendersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.DailyStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OstalipodaciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TehaktivnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripSeparator()
        Me.RočnostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RealizacijaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PregledUgovoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProcPlanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TEHlisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UgovoriListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripSeparator()
        Me.EvaluacijaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvaluacijeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvaluacijaPrebacivanjeToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Evaluacija2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Evaluacije2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.evaluacija2wizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripSeparator()
        Me.Evaluacija2prebacivanjeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergestkaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergetskaunosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergetkaWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergetskajavnaWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenderikupciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UgovorikupciunosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripSeparator()
        Me.UgovorikupcipregledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZagPravnaWizzardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmbalazaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmbalazaunosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripSeparator()
        Me.AmbalazaPregledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripSeparator()
        Me.AmbalazaEECarinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripSeparator()
        Me.AmbPravnaZizzardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportObmetroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevolvingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevolvingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevolvingWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemKamateManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.IOSFZOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripSeparator()
        Me.OstaloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OstaloListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OstaloSME1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KreditiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KreditiobracunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KreditiIzvjestajObavPotrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PregledkreditaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NelogicnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjekcijaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FMFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StanjenaDanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripSeparator()
        Me.PivotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PivotSMEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PivotIzvoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PivotTotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PivotIzvoriIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EufundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EUReportsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EUBudzetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvidencijaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvidencijareportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VrsteradovaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ObracunNoviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlacenewreportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatumisplateNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripSeparator()
        Me.UgovoriODjeluToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UgovoriODGodisnjiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UgovoriODjeluMNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator()
        Me.PostavkeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaceXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ObracunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlacereportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatumsiplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentordersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentOrdersMNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirmaniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PutninaloziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtokolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TelefoniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JournalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrekkontaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrekpartneriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopypasteNalogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReconsiliationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStatementOfWithdrawal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripSeparator()
        Me.GlavnaPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObrasciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudzobrasciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RasporedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudzobrasciRSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DpObrasciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BLReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DALDERIAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IFADSOEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripSeparator()
        Me.IFADIFRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuIteemIFRBudget = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripSeparator()
        Me.FifoCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersprojectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProjektiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SourcesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObrjedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObrJedBudzetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChartofaccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontaplanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontaIzvrsenjeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripSeparator()
        Me.JournaltypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PartnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrzaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MjesnezajedniceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TroskoviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TroskoviprocentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.AktivnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktivnostibudzetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.TipoviugovoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomdataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebrazmjenaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebnewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeboglasiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeblinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebreportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebprojektiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeborganizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebpostavkeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebOglasiFeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PodsjetnikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdatenowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SystemToolStripMenuItem, Me.GeneralledgerToolStripMenuItem, Me.FixedassetsToolStripMenuItem, Me.FinancialToolStripMenuItem, Me.TechnicalToolStripMenuItem, Me.EufundsToolStripMenuItem, Me.PlaceToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.CodesToolStripMenuItem, Me.WebToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(881, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'SystemToolStripMenuItem
        '
        Me.SystemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MojafirmaToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.LogToolStripMenuItem, Me.BackupToolStripMenuItem, Me.AdminmanagerToolStripMenuItem, Me.SqlexportToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.SystemToolStripMenuItem.Name = "SystemToolStripMenuItem"
        Me.SystemToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.SystemToolStripMenuItem.Text = "system"
        '
        'MojafirmaToolStripMenuItem
        '
        Me.MojafirmaToolStripMenuItem.Image = CType(resources.GetObject("MojafirmaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MojafirmaToolStripMenuItem.Name = "MojafirmaToolStripMenuItem"
        Me.MojafirmaToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.MojafirmaToolStripMenuItem.Text = "mojafirma"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.BosanskiToolStripMenuItem, Me.HrvatskiToolStripMenuItem, Me.SrpskiToolStripMenuItem, Me.SrpskiBHToolStripMenuItem, Me.CrnogorskiToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.LanguageToolStripMenuItem.Text = "language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.EnglishToolStripMenuItem.Text = "english"
        '
        'BosanskiToolStripMenuItem
        '
        Me.BosanskiToolStripMenuItem.Name = "BosanskiToolStripMenuItem"
        Me.BosanskiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.BosanskiToolStripMenuItem.Text = "bosanski"
        '
        'HrvatskiToolStripMenuItem
        '
        Me.HrvatskiToolStripMenuItem.Name = "HrvatskiToolStripMenuItem"
        Me.HrvatskiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HrvatskiToolStripMenuItem.Text = "hrvatski"
        '
        'SrpskiToolStripMenuItem
        '
        Me.SrpskiToolStripMenuItem.Name = "SrpskiToolStripMenuItem"
        Me.SrpskiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SrpskiToolStripMenuItem.Text = "srpski"
        '
        'SrpskiBHToolStripMenuItem
        '
        Me.SrpskiBHToolStripMenuItem.Name = "SrpskiBHToolStripMenuItem"
        Me.SrpskiBHToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SrpskiBHToolStripMenuItem.Text = "srpskiBH"
        '
        'CrnogorskiToolStripMenuItem
        '
        Me.CrnogorskiToolStripMenuItem.Name = "CrnogorskiToolStripMenuItem"
        Me.CrnogorskiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CrnogorskiToolStripMenuItem.Text = "crnogorski"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.LogToolStripMenuItem.Text = "log"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Image = CType(resources.GetObject("BackupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BackupToolStripMenuItem.Text = "backup"
        '
        'AdminmanagerToolStripMenuItem
        '
        Me.AdminmanagerToolStripMenuItem.Image = CType(resources.GetObject("AdminmanagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdminmanagerToolStripMenuItem.Name = "AdminmanagerToolStripMenuItem"
        Me.AdminmanagerToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AdminmanagerToolStripMenuItem.Text = "adminmanager"
        '
        'SqlexportToolStripMenuItem
        '
        Me.SqlexportToolStripMenuItem.Name = "SqlexportToolStripMenuItem"
        Me.SqlexportToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SqlexportToolStripMenuItem.Text = "Export"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ExitToolStripMenuItem.Text = "exit"
        '
        'GeneralledgerToolStripMenuItem
        '
        Me.GeneralledgerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataentryToolStripMenuItem, Me.ToolStripMenuItem3, Me.CustomersToolStripMenuItem, Me.SuppliersToolStripMenuItem, Me.EKUFeKIFToolStripMenuItem, Me.ToolStripMenuItem7, Me.QuickacountToolStripMenuItem, Me.AccountstatamentToolStripMenuItem, Me.AccountturnoverToolStripMenuItem, Me.PrometkontaToolStripMenuItem, Me.ToolStripMenuItemPrometKonta2, Me.BlaToolStripMenuItem, Me.NaloziToolStripMenuItem, Me.ToolStripMenuItem41, Me.KupdobPrometToolStripMenuItem, Me.DobprometToolStripMenuItem, Me.KontoPartnerToolStripMenuItem, Me.KontoPartnerPrometToolStripMenuItem, Me.KontoObrJedToolStripMenuItem, Me.PrometNalogaToolStripMenuItem, Me.KontoPartner2ToolStripMenuItem, Me.ToolStripMenuItem9, Me.ReportcreatorToolStripMenuItem, Me.PovratToolStripMenuItem})
        Me.GeneralledgerToolStripMenuItem.Name = "GeneralledgerToolStripMenuItem"
        Me.GeneralledgerToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.GeneralledgerToolStripMenuItem.Text = "generalledger"
        '
        'DataentryToolStripMenuItem
        '
        Me.DataentryToolStripMenuItem.Image = CType(resources.GetObject("DataentryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DataentryToolStripMenuItem.Name = "DataentryToolStripMenuItem"
        Me.DataentryToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.DataentryToolStripMenuItem.Text = "dataentry"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(196, 6)
        '
        'CustomersToolStripMenuItem
        '
        Me.CustomersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustquickaccountToolStripMenuItem, Me.CustturnoverToolStripMenuItem, Me.CustsladokontiToolStripMenuItem})
        Me.CustomersToolStripMenuItem.Name = "CustomersToolStripMenuItem"
        Me.CustomersToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CustomersToolStripMenuItem.Text = "customers"
        '
        'CustquickaccountToolStripMenuItem
        '
        Me.CustquickaccountToolStripMenuItem.Image = CType(resources.GetObject("CustquickaccountToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CustquickaccountToolStripMenuItem.Name = "CustquickaccountToolStripMenuItem"
        Me.CustquickaccountToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CustquickaccountToolStripMenuItem.Text = "custquickaccount"
        '
        'CustturnoverToolStripMenuItem
        '
        Me.CustturnoverToolStripMenuItem.Image = CType(resources.GetObject("CustturnoverToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CustturnoverToolStripMenuItem.Name = "CustturnoverToolStripMenuItem"
        Me.CustturnoverToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CustturnoverToolStripMenuItem.Text = "custturnover"
        '
        'CustsladokontiToolStripMenuItem
        '
        Me.CustsladokontiToolStripMenuItem.Image = CType(resources.GetObject("CustsladokontiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CustsladokontiToolStripMenuItem.Name = "CustsladokontiToolStripMenuItem"
        Me.CustsladokontiToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CustsladokontiToolStripMenuItem.Text = "custsladokonti"
        '
        'SuppliersToolStripMenuItem
        '
        Me.SuppliersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupquickacountToolStripMenuItem, Me.SupturnoverToolStripMenuItem, Me.SupsaldokontiToolStripMenuItem, Me.PivotToolStripMenuItem1, Me.KUFToolStripMenuItem, Me.DospjeleObavezeToolStripMenuItem})
        Me.SuppliersToolStripMenuItem.Name = "SuppliersToolStripMenuItem"
        Me.SuppliersToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SuppliersToolStripMenuItem.Text = "suppliers"
        '
        'SupquickacountToolStripMenuItem
        '
        Me.SupquickacountToolStripMenuItem.Image = CType(resources.GetObject("SupquickacountToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupquickacountToolStripMenuItem.Name = "SupquickacountToolStripMenuItem"
        Me.SupquickacountToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SupquickacountToolStripMenuItem.Text = "supquickacount"
        '
        'SupturnoverToolStripMenuItem
        '
        Me.SupturnoverToolStripMenuItem.Image = CType(resources.GetObject("SupturnoverToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupturnoverToolStripMenuItem.Name = "SupturnoverToolStripMenuItem"
        Me.SupturnoverToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SupturnoverToolStripMenuItem.Text = "supturnover"
        '
        'SupsaldokontiToolStripMenuItem
        '
        Me.SupsaldokontiToolStripMenuItem.Image = CType(resources.GetObject("SupsaldokontiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupsaldokontiToolStripMenuItem.Name = "SupsaldokontiToolStripMenuItem"
        Me.SupsaldokontiToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SupsaldokontiToolStripMenuItem.Text = "supsaldokonti"
        '
        'PivotToolStripMenuItem1
        '
        Me.PivotToolStripMenuItem1.Name = "PivotToolStripMenuItem1"
        Me.PivotToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.PivotToolStripMenuItem1.Text = "pivot dobavljaci"
        '
        'KUFToolStripMenuItem
        '
        Me.KUFToolStripMenuItem.Image = CType(resources.GetObject("KUFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KUFToolStripMenuItem.Name = "KUFToolStripMenuItem"
        Me.KUFToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.KUFToolStripMenuItem.Text = "KUF"
        '
        'DospjeleObavezeToolStripMenuItem
        '
        Me.DospjeleObavezeToolStripMenuItem.Name = "DospjeleObavezeToolStripMenuItem"
        Me.DospjeleObavezeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DospjeleObavezeToolStripMenuItem.Text = "Dospjele Obaveze"
        '
        'EKUFeKIFToolStripMenuItem
        '
        Me.EKUFeKIFToolStripMenuItem.Name = "EKUFeKIFToolStripMenuItem"
        Me.EKUFeKIFToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EKUFeKIFToolStripMenuItem.Text = "eKUF/eKIF"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(196, 6)
        '
        'QuickacountToolStripMenuItem
        '
        Me.QuickacountToolStripMenuItem.Image = CType(resources.GetObject("QuickacountToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuickacountToolStripMenuItem.Name = "QuickacountToolStripMenuItem"
        Me.QuickacountToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.QuickacountToolStripMenuItem.Text = "quickacount"
        '
        'AccountstatamentToolStripMenuItem
        '
        Me.AccountstatamentToolStripMenuItem.Image = CType(resources.GetObject("AccountstatamentToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AccountstatamentToolStripMenuItem.Name = "AccountstatamentToolStripMenuItem"
        Me.AccountstatamentToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AccountstatamentToolStripMenuItem.Text = "accountstatament"
        '
        'AccountturnoverToolStripMenuItem
        '
        Me.AccountturnoverToolStripMenuItem.Image = CType(resources.GetObject("AccountturnoverToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AccountturnoverToolStripMenuItem.Name = "AccountturnoverToolStripMenuItem"
        Me.AccountturnoverToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AccountturnoverToolStripMenuItem.Text = "accountturnover"
        '
        'PrometkontaToolStripMenuItem
        '
        Me.PrometkontaToolStripMenuItem.Name = "PrometkontaToolStripMenuItem"
        Me.PrometkontaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.PrometkontaToolStripMenuItem.Text = "prometkonta"
        '
        'ToolStripMenuItemPrometKonta2
        '
        Me.ToolStripMenuItemPrometKonta2.Name = "ToolStripMenuItemPrometKonta2"
        Me.ToolStripMenuItemPrometKonta2.Size = New System.Drawing.Size(199, 22)
        Me.ToolStripMenuItemPrometKonta2.Text = "Promet Konta II"
        '
        'BlaToolStripMenuItem
        '
        Me.BlaToolStripMenuItem.Image = CType(resources.GetObject("BlaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BlaToolStripMenuItem.Name = "BlaToolStripMenuItem"
        Me.BlaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.BlaToolStripMenuItem.Text = "balancesheet"
        '
        'NaloziToolStripMenuItem
        '
        Me.NaloziToolStripMenuItem.Name = "NaloziToolStripMenuItem"
        Me.NaloziToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.NaloziToolStripMenuItem.Text = "nalozi"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(196, 6)
        '
        'KupdobPrometToolStripMenuItem
        '
        Me.KupdobPrometToolStripMenuItem.Name = "KupdobPrometToolStripMenuItem"
        Me.KupdobPrometToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.KupdobPrometToolStripMenuItem.Text = "bilans kup"
        '
        'DobprometToolStripMenuItem
        '
        Me.DobprometToolStripMenuItem.Name = "DobprometToolStripMenuItem"
        Me.DobprometToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.DobprometToolStripMenuItem.Text = "bilans dob"
        '
        'KontoPartnerToolStripMenuItem
        '
        Me.KontoPartnerToolStripMenuItem.Name = "KontoPartnerToolStripMenuItem"
        Me.KontoPartnerToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.KontoPartnerToolStripMenuItem.Text = "Konto-Partner"
        '
        'KontoPartnerPrometToolStripMenuItem
        '
        Me.KontoPartnerPrometToolStripMenuItem.Name = "KontoPartnerPrometToolStripMenuItem"
        Me.KontoPartnerPrometToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.KontoPartnerPrometToolStripMenuItem.Text = "Konto-Partner (Promet)"
        '
        'KontoObrJedToolStripMenuItem
        '
        Me.KontoObrJedToolStripMenuItem.Name = "KontoObrJedToolStripMenuItem"
        Me.KontoObrJedToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.KontoObrJedToolStripMenuItem.Text = "Konto-ObrJed"
        '
        'PrometNalogaToolStripMenuItem
        '
        Me.PrometNalogaToolStripMenuItem.Name = "PrometNalogaToolStripMenuItem"
        Me.PrometNalogaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.PrometNalogaToolStripMenuItem.Text = "Promet Naloga"
        '
        'KontoPartner2ToolStripMenuItem
        '
        Me.KontoPartner2ToolStripMenuItem.Name = "KontoPartner2ToolStripMenuItem"
        Me.KontoPartner2ToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.KontoPartner2ToolStripMenuItem.Text = "Konto-Partner II"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(196, 6)
        '
        'ReportcreatorToolStripMenuItem
        '
        Me.ReportcreatorToolStripMenuItem.Image = CType(resources.GetObject("ReportcreatorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportcreatorToolStripMenuItem.Name = "ReportcreatorToolStripMenuItem"
        Me.ReportcreatorToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ReportcreatorToolStripMenuItem.Text = "reportcreator"
        '
        'PovratToolStripMenuItem
        '
        Me.PovratToolStripMenuItem.Image = CType(resources.GetObject("PovratToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PovratToolStripMenuItem.Name = "PovratToolStripMenuItem"
        Me.PovratToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.PovratToolStripMenuItem.Text = "povrat"
        '
        'FixedassetsToolStripMenuItem
        '
        Me.FixedassetsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataentryfaToolStripMenuItem, Me.ToolStripMenuItem8, Me.FixedassetsToolStripMenuItem1, Me.NomenclatureToolStripMenuItem, Me.ToolStripMenuItem10, Me.FaquicjaccountToolStripMenuItem, Me.FaaccountToolStripMenuItem, Me.FajournalToolStripMenuItem, Me.FalistsToolStripMenuItem, Me.FacardsToolStripMenuItem, Me.FarekapitulacijaToolStripMenuItem, Me.ToolStripMenuItem11, Me.SmallinventoryToolStripMenuItem, Me.ToolStripMenuItem17, Me.PovratSSToolStripMenuItem})
        Me.FixedassetsToolStripMenuItem.Name = "FixedassetsToolStripMenuItem"
        Me.FixedassetsToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.FixedassetsToolStripMenuItem.Text = "fixedassets"
        '
        'DataentryfaToolStripMenuItem
        '
        Me.DataentryfaToolStripMenuItem.Image = CType(resources.GetObject("DataentryfaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DataentryfaToolStripMenuItem.Name = "DataentryfaToolStripMenuItem"
        Me.DataentryfaToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DataentryfaToolStripMenuItem.Text = "dataentryfa"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(151, 6)
        '
        'FixedassetsToolStripMenuItem1
        '
        Me.FixedassetsToolStripMenuItem1.Name = "FixedassetsToolStripMenuItem1"
        Me.FixedassetsToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.FixedassetsToolStripMenuItem1.Text = "fixedassets"
        '
        'NomenclatureToolStripMenuItem
        '
        Me.NomenclatureToolStripMenuItem.Name = "NomenclatureToolStripMenuItem"
        Me.NomenclatureToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NomenclatureToolStripMenuItem.Text = "nomenclature"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(151, 6)
        '
        'FaquicjaccountToolStripMenuItem
        '
        Me.FaquicjaccountToolStripMenuItem.Image = CType(resources.GetObject("FaquicjaccountToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FaquicjaccountToolStripMenuItem.Name = "FaquicjaccountToolStripMenuItem"
        Me.FaquicjaccountToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FaquicjaccountToolStripMenuItem.Text = "faquicjaccount"
        '
        'FaaccountToolStripMenuItem
        '
        Me.FaaccountToolStripMenuItem.Image = CType(resources.GetObject("FaaccountToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FaaccountToolStripMenuItem.Name = "FaaccountToolStripMenuItem"
        Me.FaaccountToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FaaccountToolStripMenuItem.Text = "faaccount"
        '
        'FajournalToolStripMenuItem
        '
        Me.FajournalToolStripMenuItem.Image = CType(resources.GetObject("FajournalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FajournalToolStripMenuItem.Name = "FajournalToolStripMenuItem"
        Me.FajournalToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FajournalToolStripMenuItem.Text = "fajournal"
        '
        'FalistsToolStripMenuItem
        '
        Me.FalistsToolStripMenuItem.Image = CType(resources.GetObject("FalistsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FalistsToolStripMenuItem.Name = "FalistsToolStripMenuItem"
        Me.FalistsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FalistsToolStripMenuItem.Text = "falists"
        '
        'FacardsToolStripMenuItem
        '
        Me.FacardsToolStripMenuItem.Image = CType(resources.GetObject("FacardsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FacardsToolStripMenuItem.Name = "FacardsToolStripMenuItem"
        Me.FacardsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FacardsToolStripMenuItem.Text = "facards"
        '
        'FarekapitulacijaToolStripMenuItem
        '
        Me.FarekapitulacijaToolStripMenuItem.Name = "FarekapitulacijaToolStripMenuItem"
        Me.FarekapitulacijaToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FarekapitulacijaToolStripMenuItem.Text = "farekapitulacija"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(151, 6)
        '
        'SmallinventoryToolStripMenuItem
        '
        Me.SmallinventoryToolStripMenuItem.Name = "SmallinventoryToolStripMenuItem"
        Me.SmallinventoryToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SmallinventoryToolStripMenuItem.Text = "smallinventory"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(151, 6)
        '
        'PovratSSToolStripMenuItem
        '
        Me.PovratSSToolStripMenuItem.Image = CType(resources.GetObject("PovratSSToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PovratSSToolStripMenuItem.Name = "PovratSSToolStripMenuItem"
        Me.PovratSSToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.PovratSSToolStripMenuItem.Text = "povratSS"
        '
        'FinancialToolStripMenuItem
        '
        Me.FinancialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BudgetToolStripMenuItem, Me.BudgetmasterToolStripMenuItem, Me.BudgetIzvrsenjeToolStripMenuItem, Me.ToolStripMenuItem12, Me.FFAccountStatementToolStripMenuItem, Me.FFJournalToolStripMenuItem, Me.FFAnualToolStripMenuItem, Me.ToolStripMenuItem13, Me.FFBalanceSheetToolStripMenuItem, Me.FFUsesOfFundsToolStripMenuItem, Me.SOEToolStripMenuItem, Me.FFContractsToolStripMenuItem, Me.ToolStripMenuItem21, Me.FINTroskoviToolStripMenuItem, Me.FINAktivnostiToolStripMenuItem, Me.SOEOLDToolStripMenuItem, Me.ToolStripMenuItem22, Me.FMSTroskoviToolStripMenuItem, Me.FMRFaktureToolStripMenuItem, Me.FMRGKToolStripMenuItem, Me.ToolStripMenuItem30, Me.RSIzvjestajiToolStripMenuItem})
        Me.FinancialToolStripMenuItem.Name = "FinancialToolStripMenuItem"
        Me.FinancialToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.FinancialToolStripMenuItem.Text = "financial"
        '
        'BudgetToolStripMenuItem
        '
        Me.BudgetToolStripMenuItem.Name = "BudgetToolStripMenuItem"
        Me.BudgetToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.BudgetToolStripMenuItem.Text = "budget"
        '
        'BudgetmasterToolStripMenuItem
        '
        Me.BudgetmasterToolStripMenuItem.Name = "BudgetmasterToolStripMenuItem"
        Me.BudgetmasterToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.BudgetmasterToolStripMenuItem.Text = "budgetmaster"
        '
        'BudgetIzvrsenjeToolStripMenuItem
        '
        Me.BudgetIzvrsenjeToolStripMenuItem.Image = CType(resources.GetObject("BudgetIzvrsenjeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BudgetIzvrsenjeToolStripMenuItem.Name = "BudgetIzvrsenjeToolStripMenuItem"
        Me.BudgetIzvrsenjeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.BudgetIzvrsenjeToolStripMenuItem.Text = "budgetIzvrsenje"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(181, 6)
        '
        'FFAccountStatementToolStripMenuItem
        '
        Me.FFAccountStatementToolStripMenuItem.Image = CType(resources.GetObject("FFAccountStatementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FFAccountStatementToolStripMenuItem.Name = "FFAccountStatementToolStripMenuItem"
        Me.FFAccountStatementToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FFAccountStatementToolStripMenuItem.Text = "FFAccountStatement"
        '
        'FFJournalToolStripMenuItem
        '
        Me.FFJournalToolStripMenuItem.Image = CType(resources.GetObject("FFJournalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FFJournalToolStripMenuItem.Name = "FFJournalToolStripMenuItem"
        Me.FFJournalToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FFJournalToolStripMenuItem.Text = "FFJournal"
        '
        'FFAnualToolStripMenuItem
        '
        Me.FFAnualToolStripMenuItem.Name = "FFAnualToolStripMenuItem"
        Me.FFAnualToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FFAnualToolStripMenuItem.Text = "FFAnual"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(181, 6)
        '
        'FFBalanceSheetToolStripMenuItem
        '
        Me.FFBalanceSheetToolStripMenuItem.Image = CType(resources.GetObject("FFBalanceSheetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FFBalanceSheetToolStripMenuItem.Name = "FFBalanceSheetToolStripMenuItem"
        Me.FFBalanceSheetToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FFBalanceSheetToolStripMenuItem.Text = "FFBalanceSheet"
        '
        'FFUsesOfFundsToolStripMenuItem
        '
        Me.FFUsesOfFundsToolStripMenuItem.Image = CType(resources.GetObject("FFUsesOfFundsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FFUsesOfFundsToolStripMenuItem.Name = "FFUsesOfFundsToolStripMenuItem"
        Me.FFUsesOfFundsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FFUsesOfFundsToolStripMenuItem.Text = "FFUsesOfFunds"
        '
        'SOEToolStripMenuItem
        '
        Me.SOEToolStripMenuItem.Image = CType(resources.GetObject("SOEToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SOEToolStripMenuItem.Name = "SOEToolStripMenuItem"
        Me.SOEToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SOEToolStripMenuItem.Text = "SOE"
        '
        'FFContractsToolStripMenuItem
        '
        Me.FFContractsToolStripMenuItem.Image = CType(resources.GetObject("FFContractsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FFContractsToolStripMenuItem.Name = "FFContractsToolStripMenuItem"
        Me.FFContractsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FFContractsToolStripMenuItem.Text = "FFContracts"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(181, 6)
        '
        'FINTroskoviToolStripMenuItem
        '
        Me.FINTroskoviToolStripMenuItem.Image = CType(resources.GetObject("FINTroskoviToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FINTroskoviToolStripMenuItem.Name = "FINTroskoviToolStripMenuItem"
        Me.FINTroskoviToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FINTroskoviToolStripMenuItem.Text = "Wizzard"
        '
        'FINAktivnostiToolStripMenuItem
        '
        Me.FINAktivnostiToolStripMenuItem.Image = CType(resources.GetObject("FINAktivnostiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FINAktivnostiToolStripMenuItem.Name = "FINAktivnostiToolStripMenuItem"
        Me.FINAktivnostiToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FINAktivnostiToolStripMenuItem.Text = "FINAktivnosti"
        '
        'SOEOLDToolStripMenuItem
        '
        Me.SOEOLDToolStripMenuItem.Image = CType(resources.GetObject("SOEOLDToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SOEOLDToolStripMenuItem.Name = "SOEOLDToolStripMenuItem"
        Me.SOEOLDToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SOEOLDToolStripMenuItem.Text = "SOEOLD"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(181, 6)
        '
        'FMSTroskoviToolStripMenuItem
        '
        Me.FMSTroskoviToolStripMenuItem.Name = "FMSTroskoviToolStripMenuItem"
        Me.FMSTroskoviToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FMSTroskoviToolStripMenuItem.Text = "FMSTroskovi"
        '
        'FMRFaktureToolStripMenuItem
        '
        Me.FMRFaktureToolStripMenuItem.Name = "FMRFaktureToolStripMenuItem"
        Me.FMRFaktureToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FMRFaktureToolStripMenuItem.Text = "FMRFakture"
        '
        'FMRGKToolStripMenuItem
        '
        Me.FMRGKToolStripMenuItem.Name = "FMRGKToolStripMenuItem"
        Me.FMRGKToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FMRGKToolStripMenuItem.Text = "FMRGK"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(181, 6)
        '
        'RSIzvjestajiToolStripMenuItem
        '
        Me.RSIzvjestajiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RSIzvjestaj1ToolStripMenuItem})
        Me.RSIzvjestajiToolStripMenuItem.Name = "RSIzvjestajiToolStripMenuItem"
        Me.RSIzvjestajiToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.RSIzvjestajiToolStripMenuItem.Text = "RSIzvjestaji"
        '
        'RSIzvjestaj1ToolStripMenuItem
        '
        Me.RSIzvjestaj1ToolStripMenuItem.Name = "RSIzvjestaj1ToolStripMenuItem"
        Me.RSIzvjestaj1ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.RSIzvjestaj1ToolStripMenuItem.Text = "RSIzvjestaj1"
        '
        'TechnicalToolStripMenuItem
        '
        Me.TechnicalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TendersToolStripMenuItem, Me.PlanToolStripMenuItem, Me.ToolStripMenuItem14, Me.DailyStatementToolStripMenuItem, Me.OverviewToolStripMenuItem, Me.OstalipodaciToolStripMenuItem, Me.TehaktivnostiToolStripMenuItem, Me.ToolStripMenuItem49, Me.RočnostToolStripMenuItem, Me.RealizacijaToolStripMenuItem, Me.PregledUgovoraToolStripMenuItem, Me.ToolStripMenuItem26, Me.ProcPlanToolStripMenuItem, Me.TEHlisteToolStripMenuItem, Me.UgovoriListeToolStripMenuItem, Me.ToolStripMenuItem33, Me.EvaluacijaToolStripMenuItem, Me.Evaluacija2ToolStripMenuItem, Me.EnergestkaToolStripMenuItem, Me.TenderikupciToolStripMenuItem, Me.AmbalazaToolStripMenuItem, Me.RevolvingToolStripMenuItem, Me.WMSToolStripMenuItem, Me.ToolStripMenuItemKamateManager, Me.IOSFZOToolStripMenuItem, Me.ToolStripMenuItem40, Me.OstaloToolStripMenuItem, Me.KreditiToolStripMenuItem, Me.ToolStripMenuItem36, Me.PivotToolStripMenuItem, Me.PivotSMEToolStripMenuItem, Me.PivotIzvoriToolStripMenuItem, Me.PivotTotalToolStripMenuItem, Me.PivotIzvoriIIToolStripMenuItem})
        Me.TechnicalToolStripMenuItem.Name = "TechnicalToolStripMenuItem"
        Me.TechnicalToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.TechnicalToolStripMenuItem.Text = "tehnicka"
        '
        'TendersToolStripMenuItem
        '
        Me.TendersToolStripMenuItem.Name = "TendersToolStripMenuItem"
        Me.TendersToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TendersToolStripMenuItem.Text = "tenders"
        '
        'PlanToolStripMenuItem
        '
        Me.PlanToolStripMenuItem.Name = "PlanToolStripMenuItem"
        Me.PlanToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PlanToolStripMenuItem.Text = "Plan"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(159, 6)
        '
        'DailyStatementToolStripMenuItem
        '
        Me.DailyStatementToolStripMenuItem.Image = CType(resources.GetObject("DailyStatementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailyStatementToolStripMenuItem.Name = "DailyStatementToolStripMenuItem"
        Me.DailyStatementToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DailyStatementToolStripMenuItem.Text = "daily statement"
        '
        'OverviewToolStripMenuItem
        '
        Me.OverviewToolStripMenuItem.Image = CType(resources.GetObject("OverviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OverviewToolStripMenuItem.Name = "OverviewToolStripMenuItem"
        Me.OverviewToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.OverviewToolStripMenuItem.Text = "overview"
        '
        'OstalipodaciToolStripMenuItem
        '
        Me.OstalipodaciToolStripMenuItem.Image = CType(resources.GetObject("OstalipodaciToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OstalipodaciToolStripMenuItem.Name = "OstalipodaciToolStripMenuItem"
        Me.OstalipodaciToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.OstalipodaciToolStripMenuItem.Text = "ostalipodaci"
        '
        'TehaktivnostiToolStripMenuItem
        '
        Me.TehaktivnostiToolStripMenuItem.Image = CType(resources.GetObject("TehaktivnostiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TehaktivnostiToolStripMenuItem.Name = "TehaktivnostiToolStripMenuItem"
        Me.TehaktivnostiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TehaktivnostiToolStripMenuItem.Text = "tehaktivnosti"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(159, 6)
        '
        'RočnostToolStripMenuItem
        '
        Me.RočnostToolStripMenuItem.Image = CType(resources.GetObject("RočnostToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RočnostToolStripMenuItem.Name = "RočnostToolStripMenuItem"
        Me.RočnostToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RočnostToolStripMenuItem.Text = "Ročnost"
        '
        'RealizacijaToolStripMenuItem
        '
        Me.RealizacijaToolStripMenuItem.Image = CType(resources.GetObject("RealizacijaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RealizacijaToolStripMenuItem.Name = "RealizacijaToolStripMenuItem"
        Me.RealizacijaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RealizacijaToolStripMenuItem.Text = "Realizacija"
        '
        'PregledUgovoraToolStripMenuItem
        '
        Me.PregledUgovoraToolStripMenuItem.Image = CType(resources.GetObject("PregledUgovoraToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PregledUgovoraToolStripMenuItem.Name = "PregledUgovoraToolStripMenuItem"
        Me.PregledUgovoraToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PregledUgovoraToolStripMenuItem.Text = "Pregled Ugovora"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(159, 6)
        '
        'ProcPlanToolStripMenuItem
        '
        Me.ProcPlanToolStripMenuItem.Image = CType(resources.GetObject("ProcPlanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProcPlanToolStripMenuItem.Name = "ProcPlanToolStripMenuItem"
        Me.ProcPlanToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ProcPlanToolStripMenuItem.Text = "procPlan"
        '
        'TEHlisteToolStripMenuItem
        '
        Me.TEHlisteToolStripMenuItem.Image = CType(resources.GetObject("TEHlisteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TEHlisteToolStripMenuItem.Name = "TEHlisteToolStripMenuItem"
        Me.TEHlisteToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TEHlisteToolStripMenuItem.Text = "TEHliste"
        '
        'UgovoriListeToolStripMenuItem
        '
        Me.UgovoriListeToolStripMenuItem.Image = CType(resources.GetObject("UgovoriListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UgovoriListeToolStripMenuItem.Name = "UgovoriListeToolStripMenuItem"
        Me.UgovoriListeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UgovoriListeToolStripMenuItem.Text = "UgovoriListe"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(159, 6)
        '
        'EvaluacijaToolStripMenuItem
        '
        Me.EvaluacijaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EvaluacijeToolStripMenuItem, Me.EvaluacijaPrebacivanjeToolStripMenuItem39})
        Me.EvaluacijaToolStripMenuItem.Name = "EvaluacijaToolStripMenuItem"
        Me.EvaluacijaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EvaluacijaToolStripMenuItem.Text = "evaluacija"
        '
        'EvaluacijeToolStripMenuItem
        '
        Me.EvaluacijeToolStripMenuItem.Image = CType(resources.GetObject("EvaluacijeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EvaluacijeToolStripMenuItem.Name = "EvaluacijeToolStripMenuItem"
        Me.EvaluacijeToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.EvaluacijeToolStripMenuItem.Text = "Evaluacije"
        '
        'EvaluacijaPrebacivanjeToolStripMenuItem39
        '
        Me.EvaluacijaPrebacivanjeToolStripMenuItem39.Image = CType(resources.GetObject("EvaluacijaPrebacivanjeToolStripMenuItem39.Image"), System.Drawing.Image)
        Me.EvaluacijaPrebacivanjeToolStripMenuItem39.Name = "EvaluacijaPrebacivanjeToolStripMenuItem39"
        Me.EvaluacijaPrebacivanjeToolStripMenuItem39.Size = New System.Drawing.Size(196, 22)
        Me.EvaluacijaPrebacivanjeToolStripMenuItem39.Text = "evaluacija prebacivanje"
        '
        'Evaluacija2ToolStripMenuItem
        '
        Me.Evaluacija2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Evaluacije2ToolStripMenuItem, Me.evaluacija2wizardToolStripMenuItem, Me.ToolStripMenuItem43, Me.Evaluacija2prebacivanjeToolStripMenuItem})
        Me.Evaluacija2ToolStripMenuItem.Image = CType(resources.GetObject("Evaluacija2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Evaluacija2ToolStripMenuItem.Name = "Evaluacija2ToolStripMenuItem"
        Me.Evaluacija2ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.Evaluacija2ToolStripMenuItem.Text = "evaluacija2"
        '
        'Evaluacije2ToolStripMenuItem
        '
        Me.Evaluacije2ToolStripMenuItem.Image = CType(resources.GetObject("Evaluacije2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Evaluacije2ToolStripMenuItem.Name = "Evaluacije2ToolStripMenuItem"
        Me.Evaluacije2ToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.Evaluacije2ToolStripMenuItem.Text = "evaluacije2"
        '
        'evaluacija2wizardToolStripMenuItem
        '
        Me.evaluacija2wizardToolStripMenuItem.Name = "evaluacija2wizardToolStripMenuItem"
        Me.evaluacija2wizardToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.evaluacija2wizardToolStripMenuItem.Text = "evaluacija2wizard"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(196, 6)
        '
        'Evaluacija2prebacivanjeToolStripMenuItem
        '
        Me.Evaluacija2prebacivanjeToolStripMenuItem.Image = CType(resources.GetObject("Evaluacija2prebacivanjeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Evaluacija2prebacivanjeToolStripMenuItem.Name = "Evaluacija2prebacivanjeToolStripMenuItem"
        Me.Evaluacija2prebacivanjeToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.Evaluacija2prebacivanjeToolStripMenuItem.Text = "evaluacija2prebacivanje"
        '
        'EnergestkaToolStripMenuItem
        '
        Me.EnergestkaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnergetskaunosToolStripMenuItem, Me.EnergetkaWizardToolStripMenuItem, Me.EnergetskajavnaWizardToolStripMenuItem})
        Me.EnergestkaToolStripMenuItem.Name = "EnergestkaToolStripMenuItem"
        Me.EnergestkaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EnergestkaToolStripMenuItem.Text = "energestka"
        '
        'EnergetskaunosToolStripMenuItem
        '
        Me.EnergetskaunosToolStripMenuItem.Image = CType(resources.GetObject("EnergetskaunosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnergetskaunosToolStripMenuItem.Name = "EnergetskaunosToolStripMenuItem"
        Me.EnergetskaunosToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.EnergetskaunosToolStripMenuItem.Text = "energetskaunos"
        '
        'EnergetkaWizardToolStripMenuItem
        '
        Me.EnergetkaWizardToolStripMenuItem.Name = "EnergetkaWizardToolStripMenuItem"
        Me.EnergetkaWizardToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.EnergetkaWizardToolStripMenuItem.Text = "energetkaWizard"
        '
        'EnergetskajavnaWizardToolStripMenuItem
        '
        Me.EnergetskajavnaWizardToolStripMenuItem.Name = "EnergetskajavnaWizardToolStripMenuItem"
        Me.EnergetskajavnaWizardToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.EnergetskajavnaWizardToolStripMenuItem.Text = "energetskajavnaWizard"
        '
        'TenderikupciToolStripMenuItem
        '
        Me.TenderikupciToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UgovorikupciunosToolStripMenuItem, Me.ToolStripMenuItem34, Me.UgovorikupcipregledToolStripMenuItem, Me.ToolStripMenuItem45, Me.ZagPravnaWizzardToolStripMenuItem})
        Me.TenderikupciToolStripMenuItem.Name = "TenderikupciToolStripMenuItem"
        Me.TenderikupciToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TenderikupciToolStripMenuItem.Text = "tenderikupci"
        '
        'UgovorikupciunosToolStripMenuItem
        '
        Me.UgovorikupciunosToolStripMenuItem.Image = CType(resources.GetObject("UgovorikupciunosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UgovorikupciunosToolStripMenuItem.Name = "UgovorikupciunosToolStripMenuItem"
        Me.UgovorikupciunosToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.UgovorikupciunosToolStripMenuItem.Text = "ugovorikupciunos"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(191, 6)
        '
        'UgovorikupcipregledToolStripMenuItem
        '
        Me.UgovorikupcipregledToolStripMenuItem.Image = CType(resources.GetObject("UgovorikupcipregledToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UgovorikupcipregledToolStripMenuItem.Name = "UgovorikupcipregledToolStripMenuItem"
        Me.UgovorikupcipregledToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.UgovorikupcipregledToolStripMenuItem.Text = "ugovorikupcipregled"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(191, 6)
        '
        'ZagPravnaWizzardToolStripMenuItem
        '
        Me.ZagPravnaWizzardToolStripMenuItem.Name = "ZagPravnaWizzardToolStripMenuItem"
        Me.ZagPravnaWizzardToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ZagPravnaWizzardToolStripMenuItem.Text = "Pravna Služba - Wizard"
        '
        'AmbalazaToolStripMenuItem
        '
        Me.AmbalazaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AmbalazaunosToolStripMenuItem, Me.ToolStripMenuItem42, Me.AmbalazaPregledToolStripMenuItem, Me.ToolStripMenuItem44, Me.AmbalazaEECarinaToolStripMenuItem, Me.ToolStripMenuItem46, Me.AmbPravnaZizzardToolStripMenuItem, Me.ToolStripMenuItem48, Me.ImportObmetroToolStripMenuItem})
        Me.AmbalazaToolStripMenuItem.Name = "AmbalazaToolStripMenuItem"
        Me.AmbalazaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AmbalazaToolStripMenuItem.Text = "ambalaza"
        '
        'AmbalazaunosToolStripMenuItem
        '
        Me.AmbalazaunosToolStripMenuItem.Image = CType(resources.GetObject("AmbalazaunosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AmbalazaunosToolStripMenuItem.Name = "AmbalazaunosToolStripMenuItem"
        Me.AmbalazaunosToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AmbalazaunosToolStripMenuItem.Text = "ambalazaunos"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(191, 6)
        '
        'AmbalazaPregledToolStripMenuItem
        '
        Me.AmbalazaPregledToolStripMenuItem.Name = "AmbalazaPregledToolStripMenuItem"
        Me.AmbalazaPregledToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AmbalazaPregledToolStripMenuItem.Text = "ambalazaPregled"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(191, 6)
        '
        'AmbalazaEECarinaToolStripMenuItem
        '
        Me.AmbalazaEECarinaToolStripMenuItem.Name = "AmbalazaEECarinaToolStripMenuItem"
        Me.AmbalazaEECarinaToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AmbalazaEECarinaToolStripMenuItem.Text = "ambalazaEECarina"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(191, 6)
        '
        'AmbPravnaZizzardToolStripMenuItem
        '
        Me.AmbPravnaZizzardToolStripMenuItem.Name = "AmbPravnaZizzardToolStripMenuItem"
        Me.AmbPravnaZizzardToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AmbPravnaZizzardToolStripMenuItem.Text = "Pravna Služba - Wizard"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(191, 6)
        '
        'ImportObmetroToolStripMenuItem
        '
        Me.ImportObmetroToolStripMenuItem.Image = CType(resources.GetObject("ImportObmetroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportObmetroToolStripMenuItem.Name = "ImportObmetroToolStripMenuItem"
        Me.ImportObmetroToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ImportObmetroToolStripMenuItem.Text = "Import Obmetro XML..."
        '
        'RevolvingToolStripMenuItem
        '
        Me.RevolvingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RevolvingToolStripMenuItem1, Me.RevolvingWizardToolStripMenuItem})
        Me.RevolvingToolStripMenuItem.Image = CType(resources.GetObject("RevolvingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RevolvingToolStripMenuItem.Name = "RevolvingToolStripMenuItem"
        Me.RevolvingToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RevolvingToolStripMenuItem.Text = "Revolving"
        '
        'RevolvingToolStripMenuItem1
        '
        Me.RevolvingToolStripMenuItem1.Image = CType(resources.GetObject("RevolvingToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RevolvingToolStripMenuItem1.Name = "RevolvingToolStripMenuItem1"
        Me.RevolvingToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.RevolvingToolStripMenuItem1.Text = "Revolving"
        '
        'RevolvingWizardToolStripMenuItem
        '
        Me.RevolvingWizardToolStripMenuItem.Name = "RevolvingWizardToolStripMenuItem"
        Me.RevolvingWizardToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.RevolvingWizardToolStripMenuItem.Text = "Wizard"
        '
        'WMSToolStripMenuItem
        '
        Me.WMSToolStripMenuItem.Image = CType(resources.GetObject("WMSToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WMSToolStripMenuItem.Name = "WMSToolStripMenuItem"
        Me.WMSToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WMSToolStripMenuItem.Text = "WMS"
        '
        'ToolStripMenuItemKamateManager
        '
        Me.ToolStripMenuItemKamateManager.Name = "ToolStripMenuItemKamateManager"
        Me.ToolStripMenuItemKamateManager.Size = New System.Drawing.Size(162, 22)
        Me.ToolStripMenuItemKamateManager.Text = "Kamate"
        '
        'IOSFZOToolStripMenuItem
        '
        Me.IOSFZOToolStripMenuItem.Name = "IOSFZOToolStripMenuItem"
        Me.IOSFZOToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.IOSFZOToolStripMenuItem.Text = "IOS BRITENEX"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(159, 6)
        '
        'OstaloToolStripMenuItem
        '
        Me.OstaloToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OstaloListeToolStripMenuItem, Me.OstaloSME1ToolStripMenuItem})
        Me.OstaloToolStripMenuItem.Name = "OstaloToolStripMenuItem"
        Me.OstaloToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.OstaloToolStripMenuItem.Text = "ostalo"
        '
        'OstaloListeToolStripMenuItem
        '
        Me.OstaloListeToolStripMenuItem.Name = "OstaloListeToolStripMenuItem"
        Me.OstaloListeToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.OstaloListeToolStripMenuItem.Text = "ostaloListe"
        '
        'OstaloSME1ToolStripMenuItem
        '
        Me.OstaloSME1ToolStripMenuItem.Name = "OstaloSME1ToolStripMenuItem"
        Me.OstaloSME1ToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.OstaloSME1ToolStripMenuItem.Text = "ostaloSME1"
        '
        'KreditiToolStripMenuItem
        '
        Me.KreditiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KreditiobracunToolStripMenuItem, Me.KreditiIzvjestajObavPotrToolStripMenuItem, Me.PregledkreditaToolStripMenuItem, Me.DocumentsToolStripMenuItem, Me.NelogicnostiToolStripMenuItem, Me.ProjekcijaToolStripMenuItem, Me.FMFToolStripMenuItem, Me.StanjenaDanToolStripMenuItem})
        Me.KreditiToolStripMenuItem.Image = CType(resources.GetObject("KreditiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KreditiToolStripMenuItem.Name = "KreditiToolStripMenuItem"
        Me.KreditiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.KreditiToolStripMenuItem.Text = "krediti"
        '
        'KreditiobracunToolStripMenuItem
        '
        Me.KreditiobracunToolStripMenuItem.Image = CType(resources.GetObject("KreditiobracunToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KreditiobracunToolStripMenuItem.Name = "KreditiobracunToolStripMenuItem"
        Me.KreditiobracunToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.KreditiobracunToolStripMenuItem.Text = "kreditiobracun"
        '
        'KreditiIzvjestajObavPotrToolStripMenuItem
        '
        Me.KreditiIzvjestajObavPotrToolStripMenuItem.Name = "KreditiIzvjestajObavPotrToolStripMenuItem"
        Me.KreditiIzvjestajObavPotrToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.KreditiIzvjestajObavPotrToolStripMenuItem.Text = "kreditiIzvjestajObavPotr"
        '
        'PregledkreditaToolStripMenuItem
        '
        Me.PregledkreditaToolStripMenuItem.Name = "PregledkreditaToolStripMenuItem"
        Me.PregledkreditaToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.PregledkreditaToolStripMenuItem.Text = "pregledkredita"
        '
        'DocumentsToolStripMenuItem
        '
        Me.DocumentsToolStripMenuItem.Name = "DocumentsToolStripMenuItem"
        Me.DocumentsToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.DocumentsToolStripMenuItem.Text = "documents"
        '
        'NelogicnostiToolStripMenuItem
        '
        Me.NelogicnostiToolStripMenuItem.Name = "NelogicnostiToolStripMenuItem"
        Me.NelogicnostiToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.NelogicnostiToolStripMenuItem.Text = "nelogicnosti"
        '
        'ProjekcijaToolStripMenuItem
        '
        Me.ProjekcijaToolStripMenuItem.Name = "ProjekcijaToolStripMenuItem"
        Me.ProjekcijaToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ProjekcijaToolStripMenuItem.Text = "projekcija"
        '
        'FMFToolStripMenuItem
        '
        Me.FMFToolStripMenuItem.Name = "FMFToolStripMenuItem"
        Me.FMFToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.FMFToolStripMenuItem.Text = "FMF"
        '
        'StanjenaDanToolStripMenuItem
        '
        Me.StanjenaDanToolStripMenuItem.Name = "StanjenaDanToolStripMenuItem"
        Me.StanjenaDanToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.StanjenaDanToolStripMenuItem.Text = "Stanje na Dan"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(159, 6)
        '
        'PivotToolStripMenuItem
        '
        Me.PivotToolStripMenuItem.Name = "PivotToolStripMenuItem"
        Me.PivotToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PivotToolStripMenuItem.Text = "Pivot"
        '
        'PivotSMEToolStripMenuItem
        '
        Me.PivotSMEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AToolStripMenuItem, Me.BToolStripMenuItem, Me.CToolStripMenuItem})
        Me.PivotSMEToolStripMenuItem.Name = "PivotSMEToolStripMenuItem"
        Me.PivotSMEToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PivotSMEToolStripMenuItem.Text = "Pivot SME"
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.AToolStripMenuItem.Text = "A"
        '
        'BToolStripMenuItem
        '
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.BToolStripMenuItem.Text = "B"
        '
        'CToolStripMenuItem
        '
        Me.CToolStripMenuItem.Name = "CToolStripMenuItem"
        Me.CToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.CToolStripMenuItem.Text = "C"
        '
        'PivotIzvoriToolStripMenuItem
        '
        Me.PivotIzvoriToolStripMenuItem.Name = "PivotIzvoriToolStripMenuItem"
        Me.PivotIzvoriToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PivotIzvoriToolStripMenuItem.Text = "Pivot Izvori"
        '
        'PivotTotalToolStripMenuItem
        '
        Me.PivotTotalToolStripMenuItem.Name = "PivotTotalToolStripMenuItem"
        Me.PivotTotalToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PivotTotalToolStripMenuItem.Text = "Pivot Total"
        '
        'PivotIzvoriIIToolStripMenuItem
        '
        Me.PivotIzvoriIIToolStripMenuItem.Name = "PivotIzvoriIIToolStripMenuItem"
        Me.PivotIzvoriIIToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PivotIzvoriIIToolStripMenuItem.Text = "Pivot Izvori II"
        '
        'EufundsToolStripMenuItem
        '
        Me.EufundsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EUReportsToolStripMenuItem1, Me.EUBudzetToolStripMenuItem})
        Me.EufundsToolStripMenuItem.Name = "EufundsToolStripMenuItem"
        Me.EufundsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.EufundsToolStripMenuItem.Text = "eufunds"
        '
        'EUReportsToolStripMenuItem1
        '
        Me.EUReportsToolStripMenuItem1.Image = CType(resources.GetObject("EUReportsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EUReportsToolStripMenuItem1.Name = "EUReportsToolStripMenuItem1"
        Me.EUReportsToolStripMenuItem1.Size = New System.Drawing.Size(128, 22)
        Me.EUReportsToolStripMenuItem1.Text = "EUReports"
        '
        'EUBudzetToolStripMenuItem
        '
        Me.EUBudzetToolStripMenuItem.Image = CType(resources.GetObject("EUBudzetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EUBudzetToolStripMenuItem.Name = "EUBudzetToolStripMenuItem"
        Me.EUBudzetToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.EUBudzetToolStripMenuItem.Text = "EUBudzet"
        '
        'PlaceToolStripMenuItem
        '
        Me.PlaceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EvidencijaToolStripMenuItem, Me.EvidencijareportToolStripMenuItem, Me.VrsteradovaToolStripMenuItem, Me.ToolStripMenuItem20, Me.ObracunNoviToolStripMenuItem, Me.PlacenewreportsToolStripMenuItem, Me.DatumisplateNewToolStripMenuItem, Me.ToolStripMenuItem38, Me.UgovoriODjeluToolStripMenuItem, Me.UgovoriODGodisnjiToolStripMenuItem, Me.UgovoriODjeluMNToolStripMenuItem, Me.ToolStripMenuItem31, Me.PostavkeToolStripMenuItem, Me.PlaceXMLToolStripMenuItem, Me.ToolStripMenuItem32, Me.ObracunToolStripMenuItem, Me.PlacereportsToolStripMenuItem, Me.DatumsiplateToolStripMenuItem})
        Me.PlaceToolStripMenuItem.Name = "PlaceToolStripMenuItem"
        Me.PlaceToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.PlaceToolStripMenuItem.Text = "place"
        '
        'EvidencijaToolStripMenuItem
        '
        Me.EvidencijaToolStripMenuItem.Image = CType(resources.GetObject("EvidencijaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EvidencijaToolStripMenuItem.Name = "EvidencijaToolStripMenuItem"
        Me.EvidencijaToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.EvidencijaToolStripMenuItem.Text = "evidencija"
        '
        'EvidencijareportToolStripMenuItem
        '
        Me.EvidencijareportToolStripMenuItem.Image = CType(resources.GetObject("EvidencijareportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EvidencijareportToolStripMenuItem.Name = "EvidencijareportToolStripMenuItem"
        Me.EvidencijareportToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.EvidencijareportToolStripMenuItem.Text = "evidencijareport"
        '
        'VrsteradovaToolStripMenuItem
        '
        Me.VrsteradovaToolStripMenuItem.Name = "VrsteradovaToolStripMenuItem"
        Me.VrsteradovaToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.VrsteradovaToolStripMenuItem.Text = "vrsteradova"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(174, 6)
        '
        'ObracunNoviToolStripMenuItem
        '
        Me.ObracunNoviToolStripMenuItem.Image = CType(resources.GetObject("ObracunNoviToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ObracunNoviToolStripMenuItem.Name = "ObracunNoviToolStripMenuItem"
        Me.ObracunNoviToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ObracunNoviToolStripMenuItem.Text = "obracunNovi"
        '
        'PlacenewreportsToolStripMenuItem
        '
        Me.PlacenewreportsToolStripMenuItem.Name = "PlacenewreportsToolStripMenuItem"
        Me.PlacenewreportsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PlacenewreportsToolStripMenuItem.Text = "placenewreports"
        '
        'DatumisplateNewToolStripMenuItem
        '
        Me.DatumisplateNewToolStripMenuItem.Name = "DatumisplateNewToolStripMenuItem"
        Me.DatumisplateNewToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.DatumisplateNewToolStripMenuItem.Text = "datumisplateNew"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(174, 6)
        '
        'UgovoriODjeluToolStripMenuItem
        '
        Me.UgovoriODjeluToolStripMenuItem.Image = CType(resources.GetObject("UgovoriODjeluToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UgovoriODjeluToolStripMenuItem.Name = "UgovoriODjeluToolStripMenuItem"
        Me.UgovoriODjeluToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UgovoriODjeluToolStripMenuItem.Text = "UgovoriODjelu"
        Me.UgovoriODjeluToolStripMenuItem.Visible = False
        '
        'UgovoriODGodisnjiToolStripMenuItem
        '
        Me.UgovoriODGodisnjiToolStripMenuItem.Name = "UgovoriODGodisnjiToolStripMenuItem"
        Me.UgovoriODGodisnjiToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UgovoriODGodisnjiToolStripMenuItem.Text = "UgovoriODGodisnji"
        Me.UgovoriODGodisnjiToolStripMenuItem.Visible = False
        '
        'UgovoriODjeluMNToolStripMenuItem
        '
        Me.UgovoriODjeluMNToolStripMenuItem.Image = CType(resources.GetObject("UgovoriODjeluMNToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UgovoriODjeluMNToolStripMenuItem.Name = "UgovoriODjeluMNToolStripMenuItem"
        Me.UgovoriODjeluMNToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UgovoriODjeluMNToolStripMenuItem.Text = "UgovoriODjelu_MN"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(174, 6)
        '
        'PostavkeToolStripMenuItem
        '
        Me.PostavkeToolStripMenuItem.Name = "PostavkeToolStripMenuItem"
        Me.PostavkeToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PostavkeToolStripMenuItem.Text = "postavke"
        '
        'PlaceXMLToolStripMenuItem
        '
        Me.PlaceXMLToolStripMenuItem.Name = "PlaceXMLToolStripMenuItem"
        Me.PlaceXMLToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PlaceXMLToolStripMenuItem.Text = "placeXML"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(174, 6)
        '
        'ObracunToolStripMenuItem
        '
        Me.ObracunToolStripMenuItem.Image = CType(resources.GetObject("ObracunToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ObracunToolStripMenuItem.Name = "ObracunToolStripMenuItem"
        Me.ObracunToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ObracunToolStripMenuItem.Text = "obracun"
        '
        'PlacereportsToolStripMenuItem
        '
        Me.PlacereportsToolStripMenuItem.Image = CType(resources.GetObject("PlacereportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlacereportsToolStripMenuItem.Name = "PlacereportsToolStripMenuItem"
        Me.PlacereportsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PlacereportsToolStripMenuItem.Text = "placereports"
        '
        'DatumsiplateToolStripMenuItem
        '
        Me.DatumsiplateToolStripMenuItem.Name = "DatumsiplateToolStripMenuItem"
        Me.DatumsiplateToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.DatumsiplateToolStripMenuItem.Text = "datumsiplate"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaymentordersToolStripMenuItem, Me.PaymentOrdersMNToolStripMenuItem, Me.VirmaniToolStripMenuItem, Me.PutninaloziToolStripMenuItem, Me.ProtokolToolStripMenuItem, Me.TelefoniToolStripMenuItem, Me.JournalToolStripMenuItem, Me.ToolStripMenuItem24, Me.PrekkontaToolStripMenuItem, Me.PrekpartneriToolStripMenuItem, Me.CopypasteNalogToolStripMenuItem, Me.ToolStripMenuItem25, Me.ImportExcelToolStripMenuItem, Me.ToolStripMenuItem50, Me.ReconsiliationToolStripMenuItem, Me.ToolStripMenuItemStatementOfWithdrawal, Me.ToolStripMenuItem35, Me.GlavnaPrintToolStripMenuItem, Me.ObrasciToolStripMenuItem, Me.DALDERIAToolStripMenuItem, Me.ToolStripMenuItem39, Me.FifoCalculatorToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ToolsToolStripMenuItem.Text = "tools"
        '
        'PaymentordersToolStripMenuItem
        '
        Me.PaymentordersToolStripMenuItem.Image = CType(resources.GetObject("PaymentordersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PaymentordersToolStripMenuItem.Name = "PaymentordersToolStripMenuItem"
        Me.PaymentordersToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PaymentordersToolStripMenuItem.Text = "paymentorders"
        '
        'PaymentOrdersMNToolStripMenuItem
        '
        Me.PaymentOrdersMNToolStripMenuItem.Image = CType(resources.GetObject("PaymentOrdersMNToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PaymentOrdersMNToolStripMenuItem.Name = "PaymentOrdersMNToolStripMenuItem"
        Me.PaymentOrdersMNToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PaymentOrdersMNToolStripMenuItem.Text = "paymentOrders_MN"
        '
        'VirmaniToolStripMenuItem
        '
        Me.VirmaniToolStripMenuItem.Image = CType(resources.GetObject("VirmaniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VirmaniToolStripMenuItem.Name = "VirmaniToolStripMenuItem"
        Me.VirmaniToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.VirmaniToolStripMenuItem.Text = "virmani"
        '
        'PutninaloziToolStripMenuItem
        '
        Me.PutninaloziToolStripMenuItem.Image = CType(resources.GetObject("PutninaloziToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PutninaloziToolStripMenuItem.Name = "PutninaloziToolStripMenuItem"
        Me.PutninaloziToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PutninaloziToolStripMenuItem.Text = "putninalozi"
        '
        'ProtokolToolStripMenuItem
        '
        Me.ProtokolToolStripMenuItem.Image = CType(resources.GetObject("ProtokolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProtokolToolStripMenuItem.Name = "ProtokolToolStripMenuItem"
        Me.ProtokolToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ProtokolToolStripMenuItem.Text = "protokol"
        '
        'TelefoniToolStripMenuItem
        '
        Me.TelefoniToolStripMenuItem.Image = CType(resources.GetObject("TelefoniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TelefoniToolStripMenuItem.Name = "TelefoniToolStripMenuItem"
        Me.TelefoniToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.TelefoniToolStripMenuItem.Text = "telefoni"
        '
        'JournalToolStripMenuItem
        '
        Me.JournalToolStripMenuItem.Name = "JournalToolStripMenuItem"
        Me.JournalToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.JournalToolStripMenuItem.Text = "Journal"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(202, 6)
        '
        'PrekkontaToolStripMenuItem
        '
        Me.PrekkontaToolStripMenuItem.Name = "PrekkontaToolStripMenuItem"
        Me.PrekkontaToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PrekkontaToolStripMenuItem.Text = "prekkonta"
        '
        'PrekpartneriToolStripMenuItem
        '
        Me.PrekpartneriToolStripMenuItem.Name = "PrekpartneriToolStripMenuItem"
        Me.PrekpartneriToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PrekpartneriToolStripMenuItem.Text = "prekpartneri"
        '
        'CopypasteNalogToolStripMenuItem
        '
        Me.CopypasteNalogToolStripMenuItem.Name = "CopypasteNalogToolStripMenuItem"
        Me.CopypasteNalogToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.CopypasteNalogToolStripMenuItem.Text = "copypasteNalog"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(202, 6)
        '
        'ImportExcelToolStripMenuItem
        '
        Me.ImportExcelToolStripMenuItem.Image = CType(resources.GetObject("ImportExcelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportExcelToolStripMenuItem.Name = "ImportExcelToolStripMenuItem"
        Me.ImportExcelToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ImportExcelToolStripMenuItem.Text = "ImportExcel"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(202, 6)
        '
        'ReconsiliationToolStripMenuItem
        '
        Me.ReconsiliationToolStripMenuItem.Name = "ReconsiliationToolStripMenuItem"
        Me.ReconsiliationToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ReconsiliationToolStripMenuItem.Text = "Reconsiliation"
        '
        'ToolStripMenuItemStatementOfWithdrawal
        '
        Me.ToolStripMenuItemStatementOfWithdrawal.Name = "ToolStripMenuItemStatementOfWithdrawal"
        Me.ToolStripMenuItemStatementOfWithdrawal.Size = New System.Drawing.Size(205, 22)
        Me.ToolStripMenuItemStatementOfWithdrawal.Text = "Statement of Withdrawal"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(202, 6)
        '
        'GlavnaPrintToolStripMenuItem
        '
        Me.GlavnaPrintToolStripMenuItem.Name = "GlavnaPrintToolStripMenuItem"
        Me.GlavnaPrintToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.GlavnaPrintToolStripMenuItem.Text = "glavnaPrint"
        '
        'ObrasciToolStripMenuItem
        '
        Me.ObrasciToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BudzobrasciToolStripMenuItem, Me.RasporedToolStripMenuItem, Me.BudzobrasciRSToolStripMenuItem, Me.DpObrasciToolStripMenuItem, Me.BLReportsToolStripMenuItem})
        Me.ObrasciToolStripMenuItem.Name = "ObrasciToolStripMenuItem"
        Me.ObrasciToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ObrasciToolStripMenuItem.Text = "obrasci"
        '
        'BudzobrasciToolStripMenuItem
        '
        Me.BudzobrasciToolStripMenuItem.Name = "BudzobrasciToolStripMenuItem"
        Me.BudzobrasciToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.BudzobrasciToolStripMenuItem.Text = "budzobrasci"
        '
        'RasporedToolStripMenuItem
        '
        Me.RasporedToolStripMenuItem.Name = "RasporedToolStripMenuItem"
        Me.RasporedToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.RasporedToolStripMenuItem.Text = "raspored"
        '
        'BudzobrasciRSToolStripMenuItem
        '
        Me.BudzobrasciRSToolStripMenuItem.Name = "BudzobrasciRSToolStripMenuItem"
        Me.BudzobrasciRSToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.BudzobrasciRSToolStripMenuItem.Text = "budzobrasciRS"
        '
        'DpObrasciToolStripMenuItem
        '
        Me.DpObrasciToolStripMenuItem.Name = "DpObrasciToolStripMenuItem"
        Me.DpObrasciToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.DpObrasciToolStripMenuItem.Text = "dpObrasci"
        '
        'BLReportsToolStripMenuItem
        '
        Me.BLReportsToolStripMenuItem.Name = "BLReportsToolStripMenuItem"
        Me.BLReportsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.BLReportsToolStripMenuItem.Text = "BL Pivot"
        '
        'DALDERIAToolStripMenuItem
        '
        Me.DALDERIAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IFADSOEToolStripMenuItem, Me.ToolStripMenuItem47, Me.IFADIFRToolStripMenuItem, Me.ToolStripMenuIteemIFRBudget})
        Me.DALDERIAToolStripMenuItem.Name = "DALDERIAToolStripMenuItem"
        Me.DALDERIAToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DALDERIAToolStripMenuItem.Text = "DALDERIA/OPEC"
        '
        'IFADSOEToolStripMenuItem
        '
        Me.IFADSOEToolStripMenuItem.Image = CType(resources.GetObject("IFADSOEToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IFADSOEToolStripMenuItem.Name = "IFADSOEToolStripMenuItem"
        Me.IFADSOEToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.IFADSOEToolStripMenuItem.Text = "IFADSOE"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(224, 6)
        '
        'IFADIFRToolStripMenuItem
        '
        Me.IFADIFRToolStripMenuItem.Image = CType(resources.GetObject("IFADIFRToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IFADIFRToolStripMenuItem.Name = "IFADIFRToolStripMenuItem"
        Me.IFADIFRToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.IFADIFRToolStripMenuItem.Text = "IFR - Interim Financial Report"
        '
        'ToolStripMenuIteemIFRBudget
        '
        Me.ToolStripMenuIteemIFRBudget.Image = CType(resources.GetObject("ToolStripMenuIteemIFRBudget.Image"), System.Drawing.Image)
        Me.ToolStripMenuIteemIFRBudget.Name = "ToolStripMenuIteemIFRBudget"
        Me.ToolStripMenuIteemIFRBudget.Size = New System.Drawing.Size(227, 22)
        Me.ToolStripMenuIteemIFRBudget.Text = "IFR - Budget"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(202, 6)
        Me.ToolStripMenuItem39.Visible = False
        '
        'FifoCalculatorToolStripMenuItem
        '
        Me.FifoCalculatorToolStripMenuItem.Name = "FifoCalculatorToolStripMenuItem"
        Me.FifoCalculatorToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.FifoCalculatorToolStripMenuItem.Text = "Fifo Calculator"
        Me.FifoCalculatorToolStripMenuItem.Visible = False
        '
        'CodesToolStripMenuItem
        '
        Me.CodesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersToolStripMenuItem, Me.UsersprojectsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ProjektiToolStripMenuItem, Me.SourcesToolStripMenuItem, Me.ObrjedToolStripMenuItem, Me.ObrJedBudzetToolStripMenuItem, Me.ToolStripMenuItem5, Me.ChartofaccountsToolStripMenuItem, Me.KontaplanToolStripMenuItem, Me.KontaIzvrsenjeToolStripMenuItem, Me.ToolStripMenuItem37, Me.JournaltypesToolStripMenuItem, Me.OpisiToolStripMenuItem, Me.ValuteToolStripMenuItem, Me.ToolStripMenuItem4, Me.PartnersToolStripMenuItem, Me.LocationsToolStripMenuItem, Me.DrzaveToolStripMenuItem, Me.MjesnezajedniceToolStripMenuItem, Me.ToolStripMenuItem6, Me.TroskoviToolStripMenuItem, Me.TroskoviprocentiToolStripMenuItem, Me.ToolStripMenuItem19, Me.AktivnostiToolStripMenuItem, Me.AktivnostibudzetToolStripMenuItem, Me.ToolStripMenuItem18, Me.TipoviugovoraToolStripMenuItem, Me.StatusiToolStripMenuItem, Me.ToolStripMenuItem16, Me.CustomdataToolStripMenuItem, Me.ShemeToolStripMenuItem})
        Me.CodesToolStripMenuItem.Name = "CodesToolStripMenuItem"
        Me.CodesToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.CodesToolStripMenuItem.Text = "codes"
        '
        'UsersToolStripMenuItem
        '
        Me.UsersToolStripMenuItem.Image = CType(resources.GetObject("UsersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UsersToolStripMenuItem.Name = "UsersToolStripMenuItem"
        Me.UsersToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.UsersToolStripMenuItem.Text = "users"
        '
        'UsersprojectsToolStripMenuItem
        '
        Me.UsersprojectsToolStripMenuItem.Name = "UsersprojectsToolStripMenuItem"
        Me.UsersprojectsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.UsersprojectsToolStripMenuItem.Text = "usersprojects"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(158, 6)
        '
        'ProjektiToolStripMenuItem
        '
        Me.ProjektiToolStripMenuItem.Image = CType(resources.GetObject("ProjektiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProjektiToolStripMenuItem.Name = "ProjektiToolStripMenuItem"
        Me.ProjektiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ProjektiToolStripMenuItem.Text = "projekti"
        '
        'SourcesToolStripMenuItem
        '
        Me.SourcesToolStripMenuItem.Image = CType(resources.GetObject("SourcesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SourcesToolStripMenuItem.Name = "SourcesToolStripMenuItem"
        Me.SourcesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SourcesToolStripMenuItem.Text = "sources"
        '
        'ObrjedToolStripMenuItem
        '
        Me.ObrjedToolStripMenuItem.Name = "ObrjedToolStripMenuItem"
        Me.ObrjedToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ObrjedToolStripMenuItem.Text = "obrjed"
        '
        'ObrJedBudzetToolStripMenuItem
        '
        Me.ObrJedBudzetToolStripMenuItem.Name = "ObrJedBudzetToolStripMenuItem"
        Me.ObrJedBudzetToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ObrJedBudzetToolStripMenuItem.Text = "obrJedBudzet"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(158, 6)
        '
        'ChartofaccountsToolStripMenuItem
        '
        Me.ChartofaccountsToolStripMenuItem.Name = "ChartofaccountsToolStripMenuItem"
        Me.ChartofaccountsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ChartofaccountsToolStripMenuItem.Text = "chartofaccounts"
        '
        'KontaplanToolStripMenuItem
        '
        Me.KontaplanToolStripMenuItem.Name = "KontaplanToolStripMenuItem"
        Me.KontaplanToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.KontaplanToolStripMenuItem.Text = "kontaplan"
        '
        'KontaIzvrsenjeToolStripMenuItem
        '
        Me.KontaIzvrsenjeToolStripMenuItem.Name = "KontaIzvrsenjeToolStripMenuItem"
        Me.KontaIzvrsenjeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.KontaIzvrsenjeToolStripMenuItem.Text = "kontaIzvrsenje"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(158, 6)
        '
        'JournaltypesToolStripMenuItem
        '
        Me.JournaltypesToolStripMenuItem.Name = "JournaltypesToolStripMenuItem"
        Me.JournaltypesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.JournaltypesToolStripMenuItem.Text = "journaltypes"
        '
        'OpisiToolStripMenuItem
        '
        Me.OpisiToolStripMenuItem.Name = "OpisiToolStripMenuItem"
        Me.OpisiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpisiToolStripMenuItem.Text = "opisi"
        '
        'ValuteToolStripMenuItem
        '
        Me.ValuteToolStripMenuItem.Name = "ValuteToolStripMenuItem"
        Me.ValuteToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ValuteToolStripMenuItem.Text = "valute"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(158, 6)
        '
        'PartnersToolStripMenuItem
        '
        Me.PartnersToolStripMenuItem.Name = "PartnersToolStripMenuItem"
        Me.PartnersToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PartnersToolStripMenuItem.Text = "partners"
        '
        'LocationsToolStripMenuItem
        '
        Me.LocationsToolStripMenuItem.Name = "LocationsToolStripMenuItem"
        Me.LocationsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LocationsToolStripMenuItem.Text = "locations"
        '
        'DrzaveToolStripMenuItem
        '
        Me.DrzaveToolStripMenuItem.Image = CType(resources.GetObject("DrzaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DrzaveToolStripMenuItem.Name = "DrzaveToolStripMenuItem"
        Me.DrzaveToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DrzaveToolStripMenuItem.Text = "drzave"
        '
        'MjesnezajedniceToolStripMenuItem
        '
        Me.MjesnezajedniceToolStripMenuItem.Name = "MjesnezajedniceToolStripMenuItem"
        Me.MjesnezajedniceToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MjesnezajedniceToolStripMenuItem.Text = "mjesnezajednice"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(158, 6)
        '
        'TroskoviToolStripMenuItem
        '
        Me.TroskoviToolStripMenuItem.Name = "TroskoviToolStripMenuItem"
        Me.TroskoviToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TroskoviToolStripMenuItem.Text = "troskovi"
        '
        'TroskoviprocentiToolStripMenuItem
        '
        Me.TroskoviprocentiToolStripMenuItem.Name = "TroskoviprocentiToolStripMenuItem"
        Me.TroskoviprocentiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TroskoviprocentiToolStripMenuItem.Text = "troskoviprocenti"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(158, 6)
        '
        'AktivnostiToolStripMenuItem
        '
        Me.AktivnostiToolStripMenuItem.Name = "AktivnostiToolStripMenuItem"
        Me.AktivnostiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.AktivnostiToolStripMenuItem.Text = "aktivnosti"
        '
        'AktivnostibudzetToolStripMenuItem
        '
        Me.AktivnostibudzetToolStripMenuItem.Name = "AktivnostibudzetToolStripMenuItem"
        Me.AktivnostibudzetToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.AktivnostibudzetToolStripMenuItem.Text = "aktivnostibudzet"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(158, 6)
        '
        'TipoviugovoraToolStripMenuItem
        '
        Me.TipoviugovoraToolStripMenuItem.Name = "TipoviugovoraToolStripMenuItem"
        Me.TipoviugovoraToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TipoviugovoraToolStripMenuItem.Text = "tipoviugovora"
        '
        'StatusiToolStripMenuItem
        '
        Me.StatusiToolStripMenuItem.Name = "StatusiToolStripMenuItem"
        Me.StatusiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.StatusiToolStripMenuItem.Text = "statusi"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(158, 6)
        '
        'CustomdataToolStripMenuItem
        '
        Me.CustomdataToolStripMenuItem.Name = "CustomdataToolStripMenuItem"
        Me.CustomdataToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CustomdataToolStripMenuItem.Text = "customdata"
        '
        'ShemeToolStripMenuItem
        '
        Me.ShemeToolStripMenuItem.Name = "ShemeToolStripMenuItem"
        Me.ShemeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ShemeToolStripMenuItem.Text = "Sheme"
        '
        'WebToolStripMenuItem
        '
        Me.WebToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebrazmjenaToolStripMenuItem, Me.ToolStripMenuItem27, Me.WebnewsToolStripMenuItem, Me.WeboglasiToolStripMenuItem, Me.WeblinksToolStripMenuItem, Me.WebreportsToolStripMenuItem, Me.ToolStripMenuItem28, Me.WebprojektiToolStripMenuItem, Me.WeborganizationToolStripMenuItem, Me.ToolStripMenuItem23, Me.WebpostavkeToolStripMenuItem, Me.ToolStripSeparator1, Me.WebOglasiFeedToolStripMenuItem})
        Me.WebToolStripMenuItem.Name = "WebToolStripMenuItem"
        Me.WebToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.WebToolStripMenuItem.Text = "web"
        '
        'WebrazmjenaToolStripMenuItem
        '
        Me.WebrazmjenaToolStripMenuItem.Image = CType(resources.GetObject("WebrazmjenaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WebrazmjenaToolStripMenuItem.Name = "WebrazmjenaToolStripMenuItem"
        Me.WebrazmjenaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WebrazmjenaToolStripMenuItem.Text = "webrazmjena"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(159, 6)
        '
        'WebnewsToolStripMenuItem
        '
        Me.WebnewsToolStripMenuItem.Image = CType(resources.GetObject("WebnewsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WebnewsToolStripMenuItem.Name = "WebnewsToolStripMenuItem"
        Me.WebnewsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WebnewsToolStripMenuItem.Text = "webnews"
        '
        'WeboglasiToolStripMenuItem
        '
        Me.WeboglasiToolStripMenuItem.Image = CType(resources.GetObject("WeboglasiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WeboglasiToolStripMenuItem.Name = "WeboglasiToolStripMenuItem"
        Me.WeboglasiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WeboglasiToolStripMenuItem.Text = "weboglasi"
        '
        'WeblinksToolStripMenuItem
        '
        Me.WeblinksToolStripMenuItem.Name = "WeblinksToolStripMenuItem"
        Me.WeblinksToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WeblinksToolStripMenuItem.Text = "weblinks"
        '
        'WebreportsToolStripMenuItem
        '
        Me.WebreportsToolStripMenuItem.Name = "WebreportsToolStripMenuItem"
        Me.WebreportsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WebreportsToolStripMenuItem.Text = "webreports"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(159, 6)
        '
        'WebprojektiToolStripMenuItem
        '
        Me.WebprojektiToolStripMenuItem.Name = "WebprojektiToolStripMenuItem"
        Me.WebprojektiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WebprojektiToolStripMenuItem.Text = "webprojekti"
        '
        'WeborganizationToolStripMenuItem
        '
        Me.WeborganizationToolStripMenuItem.Name = "WeborganizationToolStripMenuItem"
        Me.WeborganizationToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WeborganizationToolStripMenuItem.Text = "weborganization"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(159, 6)
        '
        'WebpostavkeToolStripMenuItem
        '
        Me.WebpostavkeToolStripMenuItem.Name = "WebpostavkeToolStripMenuItem"
        Me.WebpostavkeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WebpostavkeToolStripMenuItem.Text = "webpostavke"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(159, 6)
        '
        'WebOglasiFeedToolStripMenuItem
        '
        Me.WebOglasiFeedToolStripMenuItem.Name = "WebOglasiFeedToolStripMenuItem"
        Me.WebOglasiFeedToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WebOglasiFeedToolStripMenuItem.Text = "webOglasiFeed"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualToolStripMenuItem, Me.LicenceToolStripMenuItem, Me.PodsjetnikToolStripMenuItem, Me.ToolStripMenuItem15, Me.AboutToolStripMenuItem, Me.ToolStripMenuItem29, Me.UpdatenowToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.HelpToolStripMenuItem.Text = "help"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Image = CType(resources.GetObject("ManualToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ManualToolStripMenuItem.Text = "manual"
        '
        'LicenceToolStripMenuItem
        '
        Me.LicenceToolStripMenuItem.Image = CType(resources.GetObject("LicenceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LicenceToolStripMenuItem.Name = "LicenceToolStripMenuItem"
        Me.LicenceToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.LicenceToolStripMenuItem.Text = "licence"
        '
        'PodsjetnikToolStripMenuItem
        '
        Me.PodsjetnikToolStripMenuItem.Name = "PodsjetnikToolStripMenuItem"
        Me.PodsjetnikToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.PodsjetnikToolStripMenuItem.Text = "podsjetnik"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(131, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.AboutToolStripMenuItem.Text = "about"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(131, 6)
        '
        'UpdatenowToolStripMenuItem
        '
        Me.UpdatenowToolStripMenuItem.Image = CType(resources.GetObject("UpdatenowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UpdatenowToolStripMenuItem.Name = "UpdatenowToolStripMenuItem"
        Me.UpdatenowToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.UpdatenowToolStripMenuItem.Text = "updatenow"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(881, 684)
        Me.Controls.Add(Me.MenuStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FMS.Sys"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
