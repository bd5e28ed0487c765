Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblTenderiKupciDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTenderiKupciRow)
        
        Private columnTenderID As Global.System.Data.DataColumn
        
        Private columnProjectID As Global.System.Data.DataColumn
        
        Private columnWBCode As Global.System.Data.DataColumn
        
        Private columnNazivEng As Global.System.Data.DataColumn
        
        Private columnNazivLoc As Global.System.Data.DataColumn
        
        Private columnPartnerID As Global.System.Data.DataColumn
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnPrijavljen As Global.System.Data.DataColumn
        
        Private columnPotpisan As Global.System.Data.DataColumn
        
        Private columnZavrsen As Global.System.Data.DataColumn
        
        Private columnArhiviran As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnUgovoreno As Global.System.Data.DataColumn
        
        Private columnAneks As Global.System.Data.DataColumn
        
        Private columnNapomena As Global.System.Data.DataColumn
        
        Private columnUgovorDobaljacID As Global.System.Data.DataColumn
        
        Private columnZ_ODBROJ As Global.System.Data.DataColumn
        
        Private columnZ_ODDATUM As Global.System.Data.DataColumn
        
        Private columnZ_ODNIVO As Global.System.Data.DataColumn
        
        Private columnZ_ODKOPIJABROJ As Global.System.Data.DataColumn
        
        Private columnZ_ODKOPIJALINK As Global.System.Data.DataColumn
        
        Private columnZ_GRANA As Global.System.Data.DataColumn
        
        Private columnZ_IZDATUM As Global.System.Data.DataColumn
        
        Private columnZ_MJERITELJ As Global.System.Data.DataColumn
        
        Private columnZ_VRSTAMJERENJA As Global.System.Data.DataColumn
        
        Private columnZ_KM_UKUPNO As Global.System.Data.DataColumn
        
        Private columnZ_KM_POPUST As Global.System.Data.DataColumn
        
        Private columnZ_KM_OBAVEZA As Global.System.Data.DataColumn
        
        Private columnZ_KM_SO2 As Global.System.Data.DataColumn
        
        Private columnZ_KM_NO2 As Global.System.Data.DataColumn
        
        Private columnZ_KM_PRASINA As Global.System.Data.DataColumn
        
        Private columnZ_Nacin As Global.System.Data.DataColumn
        
        Private columnZ_KMA_Proizvodnja As Global.System.Data.DataColumn
        
        Private columnZ_KMA_Faktor As Global.System.Data.DataColumn
        
        Private columnZ_KMA_Emisija As Global.System.Data.DataColumn
        
        Private columnZ_KMA_Naknada As Global.System.Data.DataColumn
        
        Private columnZ_BROJ As Global.System.Data.DataColumn
        
        Private columnZ_DATUM As Global.System.Data.DataColumn
        
        Private columnZ_SIFPOSTROJENJA As Global.System.Data.DataColumn
        
        Private columnZ_STATUSNEPROMJENE As Global.System.Data.DataColumn
        
        Private columnZ_STATUS As Global.System.Data.DataColumn
        
        Private columnZ_IZBROJ As Global.System.Data.DataColumn
        
        Private columnZ_KONTAKT As Global.System.Data.DataColumn
        
        Private columnZ_PODGRANA As Global.System.Data.DataColumn
        
        Private columnZ_AKTIVNOST As Global.System.Data.DataColumn
        
        Private columnZ_NAPOMENARJESENJE As Global.System.Data.DataColumn
        
        Private columnZ_PRAVNA As Global.System.Data.DataColumn
        
        Private columnZ_LINK2 As Global.System.Data.DataColumn
        
        Private columnVRSTA As Global.System.Data.DataColumn
        
        Private columnA_SIFDJELATNOSTI As Global.System.Data.DataColumn
        
        Private columnA_NAZDJELATNOSTI As Global.System.Data.DataColumn
        
        Private columnA_KATEGORIJA As Global.System.Data.DataColumn
        
        Private columnA_PRED_IME As Global.System.Data.DataColumn
        
        Private columnA_PRED_FUNKCIJA As Global.System.Data.DataColumn
        
        Private columnA_PRED_TELEFON As Global.System.Data.DataColumn
        
        Private columnA_PRED_EMAIL As Global.System.Data.DataColumn
        
        Private columnA_PREN_NAZIV As Global.System.Data.DataColumn
        
        Private columnA_PREN_REG As Global.System.Data.DataColumn
        
        Private columnA_PREN_TELEFON As Global.System.Data.DataColumn
        
        Private columnA_PREN_EMAIL As Global.System.Data.DataColumn
        
        Private columnA_KAT_OTPAD As Global.System.Data.DataColumn
        
        Private columnA_TONE_PAPIR As Global.System.Data.DataColumn
        
        Private columnA_TONE_PLASTIKA As Global.System.Data.DataColumn
        
        Private columnA_TONE_DRVO As Global.System.Data.DataColumn
        
        Private columnA_TONE_METAL As Global.System.Data.DataColumn
        
        Private columnA_TONE_KOMPOZIT As Global.System.Data.DataColumn
        
        Private columnA_TONE_MJESANI As Global.System.Data.DataColumn
        
        Private columnA_TONE_STAKLO As Global.System.Data.DataColumn
        
        Private columnA_TONE_OPASNI As Global.System.Data.DataColumn
        
        Private columnA_TONE As Global.System.Data.DataColumn
        
        Private columnA_KOEF_PAPIR As Global.System.Data.DataColumn
        
        Private columnA_KOEF_PLASTIKA As Global.System.Data.DataColumn
        
        Private columnA_KOEF_DRVO As Global.System.Data.DataColumn
        
        Private columnA_KOEF_METAL As Global.System.Data.DataColumn
        
        Private columnA_KOEF_KOMPOZIT As Global.System.Data.DataColumn
        
        Private columnA_KOEF_MJESANI As Global.System.Data.DataColumn
        
        Private columnA_KOEF_STAKLO As Global.System.Data.DataColumn
        
        Private columnA_KOEF_OPASNI As Global.System.Data.DataColumn
        
        Private columnA_KOEF_NAC As Global.System.Data.DataColumn
        
        Private columnA_KM_PAPIR As Global.System.Data.DataColumn
        
        Private columnA_KM_PLASTIKA As Global.System.Data.DataColumn
        
        Private columnA_KM_DRVO As Global.System.Data.DataColumn
        
        Private columnA_KM_METAL As Global.System.Data.DataColumn
        
        Private columnA_KM_KOMPOZIT As Global.System.Data.DataColumn
        
        Private columnA_KM_MJESANI As Global.System.Data.DataColumn
        
        Private columnA_KM_STAKLO As Global.System.Data.DataColumn
        
        Private columnA_KM_OPASNI As Global.System.Data.DataColumn
        
        Private columnA_KM As Global.System.Data.DataColumn
        
        Private columnE_KOM_VELIKI As Global.System.Data.DataColumn
        
        Private columnE_KOM_HLADJENJE As Global.System.Data.DataColumn
        
        Private columnE_KOM_MALI As Global.System.Data.DataColumn
        
        Private columnE_KOM_IT As Global.System.Data.DataColumn
        
        Private columnE_KOM_MONITORI As Global.System.Data.DataColumn
        
        Private columnE_KOM_SIROKE As Global.System.Data.DataColumn
        
        Private columnE_KOM_TV As Global.System.Data.DataColumn
        
        Private columnE_KOM_OSVJETLJENJE As Global.System.Data.DataColumn
        
        Private columnE_KOM_SIJALICE As Global.System.Data.DataColumn
        
        Private columnE_KOM_ALATI As Global.System.Data.DataColumn
        
        Private columnE_KOM_IGRACKE As Global.System.Data.DataColumn
        
        Private columnE_KOM_MEDICINSKI As Global.System.Data.DataColumn
        
        Private columnE_KOM_NADZOR As Global.System.Data.DataColumn
        
        Private columnE_KOM_AUTOMATI As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_VELIKI As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_HLADJENJE As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_MALI As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_IT As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_MONITORI As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_SIROKE As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_TV As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_OSVJETLJENJE As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_SIJALICE As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_ALATI As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_IGRACKE As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_MEDICINSKI As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_NADZOR As Global.System.Data.DataColumn
        
        Private columnE_KOEFO_AUTOMATI As Global.System.Data.DataColumn
        
        Private columnE_KMO_VELIKI As Global.System.Data.DataColumn
        
        Private columnE_KMO_HLADJENJE As Global.System.Data.DataColumn
        
        Private columnE_KMO_MALI As Global.System.Data.DataColumn
        
        Private columnE_KMO_IT As Global.System.Data.DataColumn
        
        Private columnE_KMO_MONITORI As Global.System.Data.DataColumn
        
        Private columnE_KMO_SIROKE As Global.System.Data.DataColumn
        
        Private columnE_KMO_TV As Global.System.Data.DataColumn
        
        Private columnE_KMO_OSVJETLJENJE As Global.System.Data.DataColumn
        
        Private columnE_KMO_SIJALICE As Global.System.Data.DataColumn
        
        Private columnE_KMO_ALATI As Global.System.Data.DataColumn
        
        Private columnE_KMO_IGRACKE As Global.System.Data.DataColumn
        
        Private columnE_KMO_MEDICINSKI As Global.System.Data.DataColumn
        
        Private columnE_KMO_NADZOR As Global.System.Data.DataColumn
        
        Private columnE_KMO_AUTOMATI As Global.System.Data.DataColumn
        
        Private columnE_KMO As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_VELIKI As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_HLADJENJE As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_MALI As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_IT As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_MONITORI As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_SIROKE As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_TV As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_OSVJETLJENJE As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_SIJALICE As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_ALATI As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_IGRACKE As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_MEDICINSKI As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_NADZOR As Global.System.Data.DataColumn
        
        Private columnE_KOEFP_AUTOMATI As Global.System.Data.DataColumn
        
        Private columnE_KMP_VELIKI As Global.System.Data.DataColumn
        
        Private columnE_KMP_HLADJENJE As Global.System.Data.DataColumn
        
        Private columnE_KMP_MALI As Global.System.Data.DataColumn
        
        Private columnE_KMP_IT As Global.System.Data.DataColumn
        
        Private columnE_KMP_MONITORI As Global.System.Data.DataColumn
        
        Private columnE_KMP_SIROKE As Global.System.Data.DataColumn
        
        Private columnE_KMP_TV As Global.System.Data.DataColumn
        
        Private columnE_KMP_OSVJETLJENJE As Global.System.Data.DataColumn
        
        Private columnE_KMP_SIJALICE As Global.System.Data.DataColumn
        
        Private columnE_KMP_ALATI As Global.System.Data.DataColumn
        
        Private columnE_KMP_IGRACKE As Global.System.Data.DataColumn
        
        Private columnE_KMP_MEDICINSKI As Global.System.Data.DataColumn
        
        Private columnE_KMP_NADZOR As Global.System.Data.DataColumn
        
        Private columnE_KMP_AUTOMATI As Global.System.Data.DataColumn
        
        Private columnE_KMP As Global.System.Data.DataColumn
        
        Private columnE_KM As Global.System.Data.DataColumn
        
        Private columnZ_DOPUNA As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PS As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_UU As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_UP As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_UI As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_PAPIR_ZS As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PS As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_UU As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_UP As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_UI As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_PLASTIKA_ZS As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PS As Global.System.Data.DataColumn
        
        Private columnA_DRVO_UU As Global.System.Data.DataColumn
        
        Private columnA_DRVO_UP As Global.System.Data.DataColumn
        
        Private columnA_DRVO_UI As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_DRVO_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_DRVO_ZS As Global.System.Data.DataColumn
        
        Private columnA_METAL_PS As Global.System.Data.DataColumn
        
        Private columnA_METAL_UU As Global.System.Data.DataColumn
        
        Private columnA_METAL_UP As Global.System.Data.DataColumn
        
        Private columnA_METAL_UI As Global.System.Data.DataColumn
        
        Private columnA_METAL_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_METAL_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_METAL_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_METAL_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_METAL_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_METAL_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_METAL_ZS As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PS As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_UU As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_UP As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_UI As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_KOMPOZIT_ZS As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PS As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_UU As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_UP As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_UI As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_MJESANI_ZS As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PS As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_UU As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_UP As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_UI As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_STAKLO_ZS As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PS As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_UU As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_UP As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_UI As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PL_NEP_FBIH As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PL_NEP_RS As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PL_NEP_BD As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PL_POV_FBIH As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PL_POV_RS As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_PL_POV_BD As Global.System.Data.DataColumn
        
        Private columnA_OPASNI_ZS As Global.System.Data.DataColumn
        
        Private columnA_OPCA_KOEF As Global.System.Data.DataColumn
        
        Private columnA_OPCA_KM As Global.System.Data.DataColumn
        
        Private columnE_POLUGOD As Global.System.Data.DataColumn
        
        Private columnE_PNB_OPCA As Global.System.Data.DataColumn
        
        Private columnE_PNB_POSEBNA As Global.System.Data.DataColumn
        
        Private columnAE_NEPLACANJE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTenderiKupci"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TenderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTenderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProjectIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WBCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWBCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NazivEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNazivEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NazivLocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNazivLoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PrijavljenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrijavljen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PotpisanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPotpisan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ZavrsenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZavrsen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArhiviranColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArhiviran
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UgovorenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUgovoreno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AneksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAneks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NapomenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNapomena
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UgovorDobaljacIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUgovorDobaljacID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_ODBROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_ODBROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_ODDATUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_ODDATUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_ODNIVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_ODNIVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_ODKOPIJABROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_ODKOPIJABROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_ODKOPIJALINKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_ODKOPIJALINK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_GRANAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_GRANA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_IZDATUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_IZDATUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_MJERITELJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_MJERITELJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_VRSTAMJERENJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_VRSTAMJERENJA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KM_UKUPNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KM_UKUPNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KM_POPUSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KM_POPUST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KM_OBAVEZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KM_OBAVEZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KM_SO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KM_SO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KM_NO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KM_NO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KM_PRASINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KM_PRASINA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_NacinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_Nacin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KMA_ProizvodnjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KMA_Proizvodnja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KMA_FaktorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KMA_Faktor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KMA_EmisijaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KMA_Emisija
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_KMA_NaknadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_KMA_Naknada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Z_BROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZ_BROJ
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblTenderiKupciRowChanging As tblTenderiKupciRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblTenderiKupciRowChanged As tblTenderiKupciRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblTenderiKupciRowDeleting As tblTenderiKupciRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblTenderiKupciRowDeleted As tblTenderiKupciRowChangeEventHandler
        
    End Class
    
End Class
