' The members of typed DataSet IZVJESTAJI_ZAGADJIVACI that none of its pieces (IZVJESTAJI_ZAGADJIVACI.Designer.vb and IZVJESTAJI_ZAGADJIVACI.DT_ObracniIspustiRow.Designer.vb) holds,
' written in the form the typed-DataSet generator gives them.
Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_ZAGADJIVACI
    Inherits Global.System.Data.DataSet
    
    Private tableDT_ObracniIspusti As DT_ObracniIspustiDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDT_ObracniIspusti = CType(MyBase.Tables("DT_ObracniIspusti"),DT_ObracniIspustiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT_ObracniIspusti) Is Nothing) Then
                Me.tableDT_ObracniIspusti.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "IZVJESTAJI_ZAGADJIVACI"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/IZVJESTAJI_ZAGADJIVACI.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDT_ObracniIspusti = New DT_ObracniIspustiDataTable()
        MyBase.Tables.Add(Me.tableDT_ObracniIspusti)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DT_ObracniIspustiRowChangeEventHandler(ByVal sender As Object, ByVal e As DT_ObracniIspustiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class DT_ObracniIspustiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DT_ObracniIspustiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As DT_ObracniIspustiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As DT_ObracniIspustiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class DT_ObracniIspustiDataTable
        
        Private columnGODINA As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnADRESA As Global.System.Data.DataColumn
        
        Private columnBROJ As Global.System.Data.DataColumn
        
        Private columnUKUPNO As Global.System.Data.DataColumn
        
        Private columnPOPUST As Global.System.Data.DataColumn
        
        Private columnOBAVEZA As Global.System.Data.DataColumn
        
        Private columnSO2 As Global.System.Data.DataColumn
        
        Private columnNO2 As Global.System.Data.DataColumn
        
        Private columnPRASINA As Global.System.Data.DataColumn
        
        Private columnSO2_E As Global.System.Data.DataColumn
        
        Private columnSO2_ET As Global.System.Data.DataColumn
        
        Private columnSO2_P As Global.System.Data.DataColumn
        
        Private columnSO2_N1 As Global.System.Data.DataColumn
        
        Private columnSO2_K1 As Global.System.Data.DataColumn
        
        Private columnSO2_K2 As Global.System.Data.DataColumn
        
        Private columnSO2_K3 As Global.System.Data.DataColumn
        
        Private columnSO2_N As Global.System.Data.DataColumn
        
        Private columnNO2_E As Global.System.Data.DataColumn
        
        Private columnNO2_ET As Global.System.Data.DataColumn
        
        Private columnNO2_P As Global.System.Data.DataColumn
        
        Private columnNO2_N1 As Global.System.Data.DataColumn
        
        Private columnNO2_K1 As Global.System.Data.DataColumn
        
        Private columnNO2_K2 As Global.System.Data.DataColumn
        
        Private columnNO2_K3 As Global.System.Data.DataColumn
        
        Private columnNO2_N As Global.System.Data.DataColumn
        
        Private columnPR_E As Global.System.Data.DataColumn
        
        Private columnPR_ET As Global.System.Data.DataColumn
        
        Private columnPR_P As Global.System.Data.DataColumn
        
        Private columnPR_N1 As Global.System.Data.DataColumn
        
        Private columnPR_K1 As Global.System.Data.DataColumn
        
        Private columnPR_K2 As Global.System.Data.DataColumn
        
        Private columnPR_K3 As Global.System.Data.DataColumn
        
        Private columnPR_N As Global.System.Data.DataColumn
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        Private columnNAZIVISPUSTA As Global.System.Data.DataColumn
        
        Private columnISPUST As Global.System.Data.DataColumn
        
        Private columnNAPOMENARJESENJE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT_ObracniIspusti"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GODINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGODINA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ADRESAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnADRESA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UKUPNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property POPUSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOPUST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OBAVEZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBAVEZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PRASINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRASINA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_ETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_ET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_PColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_P
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_N1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_K1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_K1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_K2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_K2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_K3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_K3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SO2_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO2_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_ETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_ET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_PColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_P
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_N1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_K1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_K1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_K2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_K2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_K3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_K3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NO2_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO2_N
            End Get
        End Property
    End Class
    
    Partial Public Class DT_ObracniIspustiRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT_ObracniIspusti = CType(Me.Table,DT_ObracniIspustiDataTable)
        End Sub
    End Class
    
End Class
