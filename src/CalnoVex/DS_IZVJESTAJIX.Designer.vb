Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_IZVJESTAJIX = CType(MyBase.Clone,DS_IZVJESTAJIX)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DTX_OBRAZAC3")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_OBRAZAC3DataTable(ds.Tables("DTX_OBRAZAC3")))
            End If
            If (Not (ds.Tables("DTX_PROTOKOL")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_PROTOKOLDataTable(ds.Tables("DTX_PROTOKOL")))
            End If
            If (Not (ds.Tables("DTX_LVPrint")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_LVPrintDataTable(ds.Tables("DTX_LVPrint")))
            End If
            If (Not (ds.Tables("DTX_Rocna")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_RocnaDataTable(ds.Tables("DTX_Rocna")))
            End If
            If (Not (ds.Tables("DTX_CarinaEE")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_CarinaEEDataTable(ds.Tables("DTX_CarinaEE")))
            End If
            If (Not (ds.Tables("DTX_RevolvingWizard")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_RevolvingWizardDataTable(ds.Tables("DTX_RevolvingWizard")))
            End If
            If (Not (ds.Tables("DTX_Revolving")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_RevolvingDataTable(ds.Tables("DTX_Revolving")))
            End If
            If (Not (ds.Tables("DTX_Grozda1")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_Grozda1DataTable(ds.Tables("DTX_Grozda1")))
            End If
            If (Not (ds.Tables("DTX_PlaceTabela")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_PlaceTabelaDataTable(ds.Tables("DTX_PlaceTabela")))
            End If
            If (Not (ds.Tables("PravnaWizardDT")) Is Nothing) Then
                MyBase.Tables.Add(New PravnaWizardDTDataTable(ds.Tables("PravnaWizardDT")))
            End If
            If (Not (ds.Tables("DTIOSFZO")) Is Nothing) Then
                MyBase.Tables.Add(New DTIOSFZODataTable(ds.Tables("DTIOSFZO")))
            End If
            If (Not (ds.Tables("DTX_SaldoKonti")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_SaldoKontiDataTable(ds.Tables("DTX_SaldoKonti")))
            End If
            If (Not (ds.Tables("DTX_EvaluacijaNova")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_EvaluacijaNovaDataTable(ds.Tables("DTX_EvaluacijaNova")))
            End If
            If (Not (ds.Tables("DTX_EvaluacijaNova_Zbirni")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_EvaluacijaNova_ZbirniDataTable(ds.Tables("DTX_EvaluacijaNova_Zbirni")))
            End If
            If (Not (ds.Tables("DTX_KontoPartner")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_KontoPartnerDataTable(ds.Tables("DTX_KontoPartner")))
            End If
            If (Not (ds.Tables("InterimDT")) Is Nothing) Then
                MyBase.Tables.Add(New InterimDTDataTable(ds.Tables("InterimDT")))
            End If
            If (Not (ds.Tables("DTCashFlow")) Is Nothing) Then
                MyBase.Tables.Add(New DTCashFlowDataTable(ds.Tables("DTCashFlow")))
            End If
            If (Not (ds.Tables("DTBaterije")) Is Nothing) Then
                MyBase.Tables.Add(New DTBaterijeDataTable(ds.Tables("DTBaterije")))
            End If
            If (Not (ds.Tables("DTGume")) Is Nothing) Then
                MyBase.Tables.Add(New DTGumeDataTable(ds.Tables("DTGume")))
            End If
            If (Not (ds.Tables("DTX_ROCNOST")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_ROCNOSTDataTable(ds.Tables("DTX_ROCNOST")))
            End If
            If (Not (ds.Tables("DTX_REALIZACIJA")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_REALIZACIJADataTable(ds.Tables("DTX_REALIZACIJA")))
            End If
            If (Not (ds.Tables("DTX_PREGLED")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_PREGLEDDataTable(ds.Tables("DTX_PREGLED")))
            End If
            If (Not (ds.Tables("DTX_EKONOMSKE")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_EKONOMSKEDataTable(ds.Tables("DTX_EKONOMSKE")))
            End If
            If (Not (ds.Tables("DTX_NEUTROSENO")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_NEUTROSENODataTable(ds.Tables("DTX_NEUTROSENO")))
            End If
            If (Not (ds.Tables("DTX_RASPODJELA")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_RASPODJELADataTable(ds.Tables("DTX_RASPODJELA")))
            End If
            If (Not (ds.Tables("DTX_StatementOfWithdrawal")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_StatementOfWithdrawalDataTable(ds.Tables("DTX_StatementOfWithdrawal")))
            End If
            If (Not (ds.Tables("DTX_Raspodjela_AA")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_Raspodjela_AADataTable(ds.Tables("DTX_Raspodjela_AA")))
            End If
            If (Not (ds.Tables("DTX_Kantoni3")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_Kantoni3DataTable(ds.Tables("DTX_Kantoni3")))
            End If
            If (Not (ds.Tables("DTX_Obrazac7")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_Obrazac7DataTable(ds.Tables("DTX_Obrazac7")))
            End If
            If (Not (ds.Tables("DTX_StrukturaPotrazivanja")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_StrukturaPotrazivanjaDataTable(ds.Tables("DTX_StrukturaPotrazivanja")))
            End If
            If (Not (ds.Tables("DTX_Najznacajnija")) Is Nothing) Then
                MyBase.Tables.Add(New DTX_NajznacajnijaDataTable(ds.Tables("DTX_Najznacajnija")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDTX_OBRAZAC3 = CType(MyBase.Tables("DTX_OBRAZAC3"),DTX_OBRAZAC3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_OBRAZAC3) Is Nothing) Then
                Me.tableDTX_OBRAZAC3.InitVars
            End If
        End If
        Me.tableDTX_PROTOKOL = CType(MyBase.Tables("DTX_PROTOKOL"),DTX_PROTOKOLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_PROTOKOL) Is Nothing) Then
                Me.tableDTX_PROTOKOL.InitVars
            End If
        End If
        Me.tableDTX_LVPrint = CType(MyBase.Tables("DTX_LVPrint"),DTX_LVPrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_LVPrint) Is Nothing) Then
                Me.tableDTX_LVPrint.InitVars
            End If
        End If
        Me.tableDTX_Rocna = CType(MyBase.Tables("DTX_Rocna"),DTX_RocnaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Rocna) Is Nothing) Then
                Me.tableDTX_Rocna.InitVars
            End If
        End If
        Me.tableDTX_CarinaEE = CType(MyBase.Tables("DTX_CarinaEE"),DTX_CarinaEEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_CarinaEE) Is Nothing) Then
                Me.tableDTX_CarinaEE.InitVars
            End If
        End If
        Me.tableDTX_RevolvingWizard = CType(MyBase.Tables("DTX_RevolvingWizard"),DTX_RevolvingWizardDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_RevolvingWizard) Is Nothing) Then
                Me.tableDTX_RevolvingWizard.InitVars
            End If
        End If
        Me.tableDTX_Revolving = CType(MyBase.Tables("DTX_Revolving"),DTX_RevolvingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Revolving) Is Nothing) Then
                Me.tableDTX_Revolving.InitVars
            End If
        End If
        Me.tableDTX_Grozda1 = CType(MyBase.Tables("DTX_Grozda1"),DTX_Grozda1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Grozda1) Is Nothing) Then
                Me.tableDTX_Grozda1.InitVars
            End If
        End If
        Me.tableDTX_PlaceTabela = CType(MyBase.Tables("DTX_PlaceTabela"),DTX_PlaceTabelaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_PlaceTabela) Is Nothing) Then
                Me.tableDTX_PlaceTabela.InitVars
            End If
        End If
        Me.tablePravnaWizardDT = CType(MyBase.Tables("PravnaWizardDT"),PravnaWizardDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePravnaWizardDT) Is Nothing) Then
                Me.tablePravnaWizardDT.InitVars
            End If
        End If
        Me.tableDTIOSFZO = CType(MyBase.Tables("DTIOSFZO"),DTIOSFZODataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTIOSFZO) Is Nothing) Then
                Me.tableDTIOSFZO.InitVars
            End If
        End If
        Me.tableDTX_SaldoKonti = CType(MyBase.Tables("DTX_SaldoKonti"),DTX_SaldoKontiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_SaldoKonti) Is Nothing) Then
                Me.tableDTX_SaldoKonti.InitVars
            End If
        End If
        Me.tableDTX_EvaluacijaNova = CType(MyBase.Tables("DTX_EvaluacijaNova"),DTX_EvaluacijaNovaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_EvaluacijaNova) Is Nothing) Then
                Me.tableDTX_EvaluacijaNova.InitVars
            End If
        End If
        Me.tableDTX_EvaluacijaNova_Zbirni = CType(MyBase.Tables("DTX_EvaluacijaNova_Zbirni"),DTX_EvaluacijaNova_ZbirniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_EvaluacijaNova_Zbirni) Is Nothing) Then
                Me.tableDTX_EvaluacijaNova_Zbirni.InitVars
            End If
        End If
        Me.tableDTX_KontoPartner = CType(MyBase.Tables("DTX_KontoPartner"),DTX_KontoPartnerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_KontoPartner) Is Nothing) Then
                Me.tableDTX_KontoPartner.InitVars
            End If
        End If
        Me.tableInterimDT = CType(MyBase.Tables("InterimDT"),InterimDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInterimDT) Is Nothing) Then
                Me.tableInterimDT.InitVars
            End If
        End If
        Me.tableDTCashFlow = CType(MyBase.Tables("DTCashFlow"),DTCashFlowDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTCashFlow) Is Nothing) Then
                Me.tableDTCashFlow.InitVars
            End If
        End If
        Me.tableDTBaterije = CType(MyBase.Tables("DTBaterije"),DTBaterijeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTBaterije) Is Nothing) Then
                Me.tableDTBaterije.InitVars
            End If
        End If
        Me.tableDTGume = CType(MyBase.Tables("DTGume"),DTGumeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTGume) Is Nothing) Then
                Me.tableDTGume.InitVars
            End If
        End If
        Me.tableDTX_ROCNOST = CType(MyBase.Tables("DTX_ROCNOST"),DTX_ROCNOSTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_ROCNOST) Is Nothing) Then
                Me.tableDTX_ROCNOST.InitVars
            End If
        End If
        Me.tableDTX_REALIZACIJA = CType(MyBase.Tables("DTX_REALIZACIJA"),DTX_REALIZACIJADataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_REALIZACIJA) Is Nothing) Then
                Me.tableDTX_REALIZACIJA.InitVars
            End If
        End If
        Me.tableDTX_PREGLED = CType(MyBase.Tables("DTX_PREGLED"),DTX_PREGLEDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_PREGLED) Is Nothing) Then
                Me.tableDTX_PREGLED.InitVars
            End If
        End If
        Me.tableDTX_EKONOMSKE = CType(MyBase.Tables("DTX_EKONOMSKE"),DTX_EKONOMSKEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_EKONOMSKE) Is Nothing) Then
                Me.tableDTX_EKONOMSKE.InitVars
            End If
        End If
        Me.tableDTX_NEUTROSENO = CType(MyBase.Tables("DTX_NEUTROSENO"),DTX_NEUTROSENODataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_NEUTROSENO) Is Nothing) Then
                Me.tableDTX_NEUTROSENO.InitVars
            End If
        End If
        Me.tableDTX_RASPODJELA = CType(MyBase.Tables("DTX_RASPODJELA"),DTX_RASPODJELADataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_RASPODJELA) Is Nothing) Then
                Me.tableDTX_RASPODJELA.InitVars
            End If
        End If
        Me.tableDTX_StatementOfWithdrawal = CType(MyBase.Tables("DTX_StatementOfWithdrawal"),DTX_StatementOfWithdrawalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_StatementOfWithdrawal) Is Nothing) Then
                Me.tableDTX_StatementOfWithdrawal.InitVars
            End If
        End If
        Me.tableDTX_Raspodjela_AA = CType(MyBase.Tables("DTX_Raspodjela_AA"),DTX_Raspodjela_AADataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Raspodjela_AA) Is Nothing) Then
                Me.tableDTX_Raspodjela_AA.InitVars
            End If
        End If
        Me.tableDTX_Kantoni3 = CType(MyBase.Tables("DTX_Kantoni3"),DTX_Kantoni3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Kantoni3) Is Nothing) Then
                Me.tableDTX_Kantoni3.InitVars
            End If
        End If
        Me.tableDTX_Obrazac7 = CType(MyBase.Tables("DTX_Obrazac7"),DTX_Obrazac7DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Obrazac7) Is Nothing) Then
                Me.tableDTX_Obrazac7.InitVars
            End If
        End If
        Me.tableDTX_StrukturaPotrazivanja = CType(MyBase.Tables("DTX_StrukturaPotrazivanja"),DTX_StrukturaPotrazivanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_StrukturaPotrazivanja) Is Nothing) Then
                Me.tableDTX_StrukturaPotrazivanja.InitVars
            End If
        End If
        Me.tableDTX_Najznacajnija = CType(MyBase.Tables("DTX_Najznacajnija"),DTX_NajznacajnijaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTX_Najznacajnija) Is Nothing) Then
                Me.tableDTX_Najznacajnija.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_IZVJESTAJIX"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DS_IZVJESTAJIX.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDTX_OBRAZAC3 = New DTX_OBRAZAC3DataTable()
        MyBase.Tables.Add(Me.tableDTX_OBRAZAC3)
        Me.tableDTX_PROTOKOL = New DTX_PROTOKOLDataTable()
        MyBase.Tables.Add(Me.tableDTX_PROTOKOL)
        Me.tableDTX_LVPrint = New DTX_LVPrintDataTable()
        MyBase.Tables.Add(Me.tableDTX_LVPrint)
        Me.tableDTX_Rocna = New DTX_RocnaDataTable()
        MyBase.Tables.Add(Me.tableDTX_Rocna)
        Me.tableDTX_CarinaEE = New DTX_CarinaEEDataTable()
        MyBase.Tables.Add(Me.tableDTX_CarinaEE)
        Me.tableDTX_RevolvingWizard = New DTX_RevolvingWizardDataTable()
        MyBase.Tables.Add(Me.tableDTX_RevolvingWizard)
        Me.tableDTX_Revolving = New DTX_RevolvingDataTable()
        MyBase.Tables.Add(Me.tableDTX_Revolving)
        Me.tableDTX_Grozda1 = New DTX_Grozda1DataTable()
        MyBase.Tables.Add(Me.tableDTX_Grozda1)
        Me.tableDTX_PlaceTabela = New DTX_PlaceTabelaDataTable()
        MyBase.Tables.Add(Me.tableDTX_PlaceTabela)
        Me.tablePravnaWizardDT = New PravnaWizardDTDataTable()
        MyBase.Tables.Add(Me.tablePravnaWizardDT)
        Me.tableDTIOSFZO = New DTIOSFZODataTable()
        MyBase.Tables.Add(Me.tableDTIOSFZO)
        Me.tableDTX_SaldoKonti = New DTX_SaldoKontiDataTable()
        MyBase.Tables.Add(Me.tableDTX_SaldoKonti)
        Me.tableDTX_EvaluacijaNova = New DTX_EvaluacijaNovaDataTable()
        MyBase.Tables.Add(Me.tableDTX_EvaluacijaNova)
        Me.tableDTX_EvaluacijaNova_Zbirni = New DTX_EvaluacijaNova_ZbirniDataTable()
        MyBase.Tables.Add(Me.tableDTX_EvaluacijaNova_Zbirni)
        Me.tableDTX_KontoPartner = New DTX_KontoPartnerDataTable()
        MyBase.Tables.Add(Me.tableDTX_KontoPartner)
        Me.tableInterimDT = New InterimDTDataTable()
        MyBase.Tables.Add(Me.tableInterimDT)
        Me.tableDTCashFlow = New DTCashFlowDataTable()
        MyBase.Tables.Add(Me.tableDTCashFlow)
        Me.tableDTBaterije = New DTBaterijeDataTable()
        MyBase.Tables.Add(Me.tableDTBaterije)
        Me.tableDTGume = New DTGumeDataTable()
        MyBase.Tables.Add(Me.tableDTGume)
        Me.tableDTX_ROCNOST = New DTX_ROCNOSTDataTable()
        MyBase.Tables.Add(Me.tableDTX_ROCNOST)
        Me.tableDTX_REALIZACIJA = New DTX_REALIZACIJADataTable()
        MyBase.Tables.Add(Me.tableDTX_REALIZACIJA)
        Me.tableDTX_PREGLED = New DTX_PREGLEDDataTable()
        MyBase.Tables.Add(Me.tableDTX_PREGLED)
        Me.tableDTX_EKONOMSKE = New DTX_EKONOMSKEDataTable()
        MyBase.Tables.Add(Me.tableDTX_EKONOMSKE)
        Me.tableDTX_NEUTROSENO = New DTX_NEUTROSENODataTable()
        MyBase.Tables.Add(Me.tableDTX_NEUTROSENO)
        Me.tableDTX_RASPODJELA = New DTX_RASPODJELADataTable()
        MyBase.Tables.Add(Me.tableDTX_RASPODJELA)
        Me.tableDTX_StatementOfWithdrawal = New DTX_StatementOfWithdrawalDataTable()
        MyBase.Tables.Add(Me.tableDTX_StatementOfWithdrawal)
        Me.tableDTX_Raspodjela_AA = New DTX_Raspodjela_AADataTable()
        MyBase.Tables.Add(Me.tableDTX_Raspodjela_AA)
        Me.tableDTX_Kantoni3 = New DTX_Kantoni3DataTable()
        MyBase.Tables.Add(Me.tableDTX_Kantoni3)
        Me.tableDTX_Obrazac7 = New DTX_Obrazac7DataTable()
        MyBase.Tables.Add(Me.tableDTX_Obrazac7)
        Me.tableDTX_StrukturaPotrazivanja = New DTX_StrukturaPotrazivanjaDataTable()
        MyBase.Tables.Add(Me.tableDTX_StrukturaPotrazivanja)
        Me.tableDTX_Najznacajnija = New DTX_NajznacajnijaDataTable()
        MyBase.Tables.Add(Me.tableDTX_Najznacajnija)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_OBRAZAC3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_PROTOKOL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_LVPrint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_Rocna() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_CarinaEE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_RevolvingWizard() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_Revolving() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_Grozda1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_PlaceTabela() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePravnaWizardDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTIOSFZO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_SaldoKonti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_EvaluacijaNova() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_EvaluacijaNova_Zbirni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTX_KontoPartner() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeInterimDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTCashFlow() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTBaterije() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDTGume() As Boolean
        Return false
    End Function
    
End Class
