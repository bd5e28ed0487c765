Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DTX_EvaluacijaNovaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_EvaluacijaNovaRow)
        
        Private columnEvID As Global.System.Data.DataColumn
        
        Private columnPartner As Global.System.Data.DataColumn
        
        Private columnNaziv As Global.System.Data.DataColumn
        
        Private columnProjekat As Global.System.Data.DataColumn
        
        Private columnRedniBroj As Global.System.Data.DataColumn
        
        Private columnBrojProtokola As Global.System.Data.DataColumn
        
        Private columnLokacija As Global.System.Data.DataColumn
        
        Private columnListBr As Global.System.Data.DataColumn
        
        Private columnN_PRE_01 As Global.System.Data.DataColumn
        
        Private columnN_PRE_02 As Global.System.Data.DataColumn
        
        Private columnN_PRE_03 As Global.System.Data.DataColumn
        
        Private columnN_PRE_04 As Global.System.Data.DataColumn
        
        Private columnN_PRE_05 As Global.System.Data.DataColumn
        
        Private columnN_PRE_06 As Global.System.Data.DataColumn
        
        Private columnN_PRE_07 As Global.System.Data.DataColumn
        
        Private columnN_PRE_08 As Global.System.Data.DataColumn
        
        Private columnN_PRE_09 As Global.System.Data.DataColumn
        
        Private columnN_PRE_10A As Global.System.Data.DataColumn
        
        Private columnN_PRE_10B As Global.System.Data.DataColumn
        
        Private columnN_PRE_11 As Global.System.Data.DataColumn
        
        Private columnN_PRE_12 As Global.System.Data.DataColumn
        
        Private columnN_PRE_13A As Global.System.Data.DataColumn
        
        Private columnN_PRE_13B As Global.System.Data.DataColumn
        
        Private columnN_PRE_14 As Global.System.Data.DataColumn
        
        Private columnN_PRE_15 As Global.System.Data.DataColumn
        
        Private columnN_PRE_16 As Global.System.Data.DataColumn
        
        Private columnN_EVALUATOR1 As Global.System.Data.DataColumn
        
        Private columnN_EVALUATOR2 As Global.System.Data.DataColumn
        
        Private columnN_EVALUATOR3 As Global.System.Data.DataColumn
        
        Private columnN_EVALUATOR4 As Global.System.Data.DataColumn
        
        Private columnProjectID As Global.System.Data.DataColumn
        
        Private columnProjectShortName As Global.System.Data.DataColumn
        
        Private columnN_MIN_01 As Global.System.Data.DataColumn
        
        Private columnN_MIN_02 As Global.System.Data.DataColumn
        
        Private columnN_MIN_03 As Global.System.Data.DataColumn
        
        Private columnN_MIN_04 As Global.System.Data.DataColumn
        
        Private columnN_MIN_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnGRUPA As Global.System.Data.DataColumn
        
        Private columnN_EV1_01MAX As Global.System.Data.DataColumn
        
        Private columnN_EV1_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV1_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV1_01A As Global.System.Data.DataColumn
        
        Private columnN_EV1_01B As Global.System.Data.DataColumn
        
        Private columnN_EV1_01C As Global.System.Data.DataColumn
        
        Private columnN_EV1_01D As Global.System.Data.DataColumn
        
        Private columnN_EV1_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV1_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV1_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV1_02A As Global.System.Data.DataColumn
        
        Private columnN_EV1_02B As Global.System.Data.DataColumn
        
        Private columnN_EV1_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV1_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV1_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV1_03A As Global.System.Data.DataColumn
        
        Private columnN_EV1_03B As Global.System.Data.DataColumn
        
        Private columnN_EV1_03C As Global.System.Data.DataColumn
        
        Private columnN_EV1_03D As Global.System.Data.DataColumn
        
        Private columnN_EV1_03E As Global.System.Data.DataColumn
        
        Private columnN_EV1_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV1_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV1_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV1_04A As Global.System.Data.DataColumn
        
        Private columnN_EV1_04B As Global.System.Data.DataColumn
        
        Private columnN_EV1_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV1_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV1_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV1_05A As Global.System.Data.DataColumn
        
        Private columnN_EV1_05B As Global.System.Data.DataColumn
        
        Private columnN_EV1_05C As Global.System.Data.DataColumn
        
        Private columnN_EV1_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV1_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_DIR_01MAX As Global.System.Data.DataColumn
        
        Private columnN_DIR_01KOEF As Global.System.Data.DataColumn
        
        Private columnN_DIR_01UKUPNO As Global.System.Data.DataColumn
        
        Private columnN_DIR_02MAX As Global.System.Data.DataColumn
        
        Private columnN_DIR_02KOEF As Global.System.Data.DataColumn
        
        Private columnN_DIR_02UKUPNO As Global.System.Data.DataColumn
        
        Private columnN_DIR_03MAX As Global.System.Data.DataColumn
        
        Private columnN_DIR_03KOEF As Global.System.Data.DataColumn
        
        Private columnN_DIR_03UKUPNO As Global.System.Data.DataColumn
        
        Private columnN_DIR_UKUPNO As Global.System.Data.DataColumn
        
        Private columnN_KOM_UKUPNO As Global.System.Data.DataColumn
        
        Private columnN_UKUPNO As Global.System.Data.DataColumn
        
        Private columnN_DIR_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV2_01MAX As Global.System.Data.DataColumn
        
        Private columnN_EV2_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV2_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV2_05C As Global.System.Data.DataColumn
        
        Private columnN_EV2_05B As Global.System.Data.DataColumn
        
        Private columnN_EV2_05A As Global.System.Data.DataColumn
        
        Private columnN_EV2_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV2_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV2_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV2_04B As Global.System.Data.DataColumn
        
        Private columnN_EV2_04A As Global.System.Data.DataColumn
        
        Private columnN_EV2_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV2_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV2_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV2_03E As Global.System.Data.DataColumn
        
        Private columnN_EV2_03D As Global.System.Data.DataColumn
        
        Private columnN_EV2_03C As Global.System.Data.DataColumn
        
        Private columnN_EV2_03B As Global.System.Data.DataColumn
        
        Private columnN_EV2_03A As Global.System.Data.DataColumn
        
        Private columnN_EV2_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV2_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV2_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV2_02B As Global.System.Data.DataColumn
        
        Private columnN_EV2_02A As Global.System.Data.DataColumn
        
        Private columnN_EV2_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV2_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV2_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV2_01D As Global.System.Data.DataColumn
        
        Private columnN_EV2_01C As Global.System.Data.DataColumn
        
        Private columnN_EV2_01B As Global.System.Data.DataColumn
        
        Private columnN_EV2_01A As Global.System.Data.DataColumn
        
        Private columnN_EV2_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV2_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV3_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV3_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV3_05C As Global.System.Data.DataColumn
        
        Private columnN_EV3_05B As Global.System.Data.DataColumn
        
        Private columnN_EV3_05A As Global.System.Data.DataColumn
        
        Private columnN_EV3_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV3_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV3_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV3_04B As Global.System.Data.DataColumn
        
        Private columnN_EV3_04A As Global.System.Data.DataColumn
        
        Private columnN_EV3_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV3_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV3_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV3_03E As Global.System.Data.DataColumn
        
        Private columnN_EV3_03D As Global.System.Data.DataColumn
        
        Private columnN_EV3_03C As Global.System.Data.DataColumn
        
        Private columnN_EV3_03B As Global.System.Data.DataColumn
        
        Private columnN_EV3_03A As Global.System.Data.DataColumn
        
        Private columnN_EV3_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV3_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV3_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV3_02B As Global.System.Data.DataColumn
        
        Private columnN_EV3_02A As Global.System.Data.DataColumn
        
        Private columnN_EV3_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV3_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV3_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV3_01D As Global.System.Data.DataColumn
        
        Private columnN_EV3_01C As Global.System.Data.DataColumn
        
        Private columnN_EV3_01B As Global.System.Data.DataColumn
        
        Private columnN_EV3_01A As Global.System.Data.DataColumn
        
        Private columnN_EV3_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV3_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV3_01MAX As Global.System.Data.DataColumn
        
        Private columnN_EV4_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV4_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV4_05C As Global.System.Data.DataColumn
        
        Private columnN_EV4_05B As Global.System.Data.DataColumn
        
        Private columnN_EV4_05A As Global.System.Data.DataColumn
        
        Private columnN_EV4_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV4_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV4_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV4_04B As Global.System.Data.DataColumn
        
        Private columnN_EV4_04A As Global.System.Data.DataColumn
        
        Private columnN_EV4_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV4_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV4_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV4_03E As Global.System.Data.DataColumn
        
        Private columnN_EV4_03D As Global.System.Data.DataColumn
        
        Private columnN_EV4_03C As Global.System.Data.DataColumn
        
        Private columnN_EV4_03B As Global.System.Data.DataColumn
        
        Private columnN_EV4_03A As Global.System.Data.DataColumn
        
        Private columnN_EV4_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV4_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV4_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV4_02B As Global.System.Data.DataColumn
        
        Private columnN_EV4_02A As Global.System.Data.DataColumn
        
        Private columnN_EV4_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV4_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV4_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV4_01D As Global.System.Data.DataColumn
        
        Private columnN_EV4_01C As Global.System.Data.DataColumn
        
        Private columnN_EV4_01B As Global.System.Data.DataColumn
        
        Private columnN_EV4_01A As Global.System.Data.DataColumn
        
        Private columnN_EV4_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV4_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV4_01MAX As Global.System.Data.DataColumn
        
        Private columnN_PRE_17 As Global.System.Data.DataColumn
        
        Private columnN_PRE_17_NAZIV As Global.System.Data.DataColumn
        
        Private columnN_PRE_18 As Global.System.Data.DataColumn
        
        Private columnN_PRE_18_NAZIV As Global.System.Data.DataColumn
        
        Private columnN_EV1_IME As Global.System.Data.DataColumn
        
        Private columnN_EV2_IME As Global.System.Data.DataColumn
        
        Private columnN_EV3_IME As Global.System.Data.DataColumn
        
        Private columnN_EV4_IME As Global.System.Data.DataColumn
        
        Private columnN_EV5_IME As Global.System.Data.DataColumn
        
        Private columnN_EV6_IME As Global.System.Data.DataColumn
        
        Private columnN_EV5_01MAX As Global.System.Data.DataColumn
        
        Private columnN_EV5_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV5_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV5_01A As Global.System.Data.DataColumn
        
        Private columnN_EV5_01B As Global.System.Data.DataColumn
        
        Private columnN_EV5_01C As Global.System.Data.DataColumn
        
        Private columnN_EV5_01D As Global.System.Data.DataColumn
        
        Private columnN_EV5_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV5_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV5_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV5_02A As Global.System.Data.DataColumn
        
        Private columnN_EV5_02B As Global.System.Data.DataColumn
        
        Private columnN_EV5_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV5_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV5_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV5_03A As Global.System.Data.DataColumn
        
        Private columnN_EV5_03B As Global.System.Data.DataColumn
        
        Private columnN_EV5_03C As Global.System.Data.DataColumn
        
        Private columnN_EV5_03D As Global.System.Data.DataColumn
        
        Private columnN_EV5_03E As Global.System.Data.DataColumn
        
        Private columnN_EV5_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV5_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV5_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV5_04A As Global.System.Data.DataColumn
        
        Private columnN_EV5_04B As Global.System.Data.DataColumn
        
        Private columnN_EV5_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV5_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV5_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV5_05A As Global.System.Data.DataColumn
        
        Private columnN_EV5_05B As Global.System.Data.DataColumn
        
        Private columnN_EV5_05C As Global.System.Data.DataColumn
        
        Private columnN_EV5_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV5_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV6_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV6_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV6_05C As Global.System.Data.DataColumn
        
        Private columnN_EV6_05B As Global.System.Data.DataColumn
        
        Private columnN_EV6_05A As Global.System.Data.DataColumn
        
        Private columnN_EV6_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV6_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV6_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV6_04B As Global.System.Data.DataColumn
        
        Private columnN_EV6_04A As Global.System.Data.DataColumn
        
        Private columnN_EV6_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV6_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV6_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV6_03E As Global.System.Data.DataColumn
        
        Private columnN_EV6_03D As Global.System.Data.DataColumn
        
        Private columnN_EV6_03C As Global.System.Data.DataColumn
        
        Private columnN_EV6_03B As Global.System.Data.DataColumn
        
        Private columnN_EV6_03A As Global.System.Data.DataColumn
        
        Private columnN_EV6_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV6_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV6_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV6_02B As Global.System.Data.DataColumn
        
        Private columnN_EV6_02A As Global.System.Data.DataColumn
        
        Private columnN_EV6_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV6_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV6_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV6_01D As Global.System.Data.DataColumn
        
        Private columnN_EV6_01C As Global.System.Data.DataColumn
        
        Private columnN_EV6_01B As Global.System.Data.DataColumn
        
        Private columnN_EV6_01A As Global.System.Data.DataColumn
        
        Private columnN_EV6_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV6_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV6_01MAX As Global.System.Data.DataColumn
        
        Private columnN_EV7_01MAX As Global.System.Data.DataColumn
        
        Private columnN_EV7_01PROS As Global.System.Data.DataColumn
        
        Private columnN_EV7_01BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV7_01A As Global.System.Data.DataColumn
        
        Private columnN_EV7_01B As Global.System.Data.DataColumn
        
        Private columnN_EV7_01C As Global.System.Data.DataColumn
        
        Private columnN_EV7_01D As Global.System.Data.DataColumn
        
        Private columnN_EV7_02MAX As Global.System.Data.DataColumn
        
        Private columnN_EV7_02PROS As Global.System.Data.DataColumn
        
        Private columnN_EV7_02BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV7_02A As Global.System.Data.DataColumn
        
        Private columnN_EV7_02B As Global.System.Data.DataColumn
        
        Private columnN_EV7_03MAX As Global.System.Data.DataColumn
        
        Private columnN_EV7_03PROS As Global.System.Data.DataColumn
        
        Private columnN_EV7_03BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV7_03A As Global.System.Data.DataColumn
        
        Private columnN_EV7_03B As Global.System.Data.DataColumn
        
        Private columnN_EV7_03C As Global.System.Data.DataColumn
        
        Private columnN_EV7_03D As Global.System.Data.DataColumn
        
        Private columnN_EV7_03E As Global.System.Data.DataColumn
        
        Private columnN_EV7_04MAX As Global.System.Data.DataColumn
        
        Private columnN_EV7_04PROS As Global.System.Data.DataColumn
        
        Private columnN_EV7_04BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV7_04A As Global.System.Data.DataColumn
        
        Private columnN_EV7_04B As Global.System.Data.DataColumn
        
        Private columnN_EV7_05MAX As Global.System.Data.DataColumn
        
        Private columnN_EV7_05PROS As Global.System.Data.DataColumn
        
        Private columnN_EV7_05BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV7_05A As Global.System.Data.DataColumn
        
        Private columnN_EV7_05B As Global.System.Data.DataColumn
        
        Private columnN_EV7_05C As Global.System.Data.DataColumn
        
        Private columnN_EV7_BODOVI As Global.System.Data.DataColumn
        
        Private columnN_EV7_NAPOMENA As Global.System.Data.DataColumn
        
        Private columnN_EV7_IME As Global.System.Data.DataColumn
        
        Private columnVRIJEDNOST As Global.System.Data.DataColumn
        
        Private columnTRAZENO As Global.System.Data.DataColumn
        
        Private columnPRIJEDLOG As Global.System.Data.DataColumn
        
        Private columnSUFINANSIRANJE As Global.System.Data.DataColumn
        
        Private columnDRUGIDONATORI As Global.System.Data.DataColumn
        
        Private columnN_PP1 As Global.System.Data.DataColumn
        
        Private columnN_PP2 As Global.System.Data.DataColumn
        
        Private columnN_PP3 As Global.System.Data.DataColumn
        
        Private columnN_PP4 As Global.System.Data.DataColumn
        
        Private columnN_PP5 As Global.System.Data.DataColumn
        
        Private columnN_PPU As Global.System.Data.DataColumn
        
        Private columnN_PRE_NAPOMENA As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_EvaluacijaNovaRowChanging As DTX_EvaluacijaNovaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_EvaluacijaNovaRowChanged As DTX_EvaluacijaNovaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_EvaluacijaNovaRowDeleting As DTX_EvaluacijaNovaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_EvaluacijaNovaRowDeleted As DTX_EvaluacijaNovaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTX_EvaluacijaNova"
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
        Public ReadOnly Property EvIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEvID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NazivColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProjekatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjekat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RedniBrojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BrojProtokolaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBrojProtokola
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LokacijaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLokacija
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ListBrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListBr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_10AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_10A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_10BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_10B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_13AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_13A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_13BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_13B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_PRE_16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_PRE_16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_EVALUATOR1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_EVALUATOR1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_EVALUATOR2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_EVALUATOR2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_EVALUATOR3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_EVALUATOR3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_EVALUATOR4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_EVALUATOR4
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
        Public ReadOnly Property ProjectShortNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectShortName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_MIN_01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_MIN_01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property N_MIN_02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_MIN_02
            End Get
        End Property
        
    End Class
    
End Class
