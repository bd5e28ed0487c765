Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EF_ObjekstiDSDataTable
        Inherits Global.System.Data.TypedTableBase(Of EF_ObjekstiDSRow)
        
        Private columnPROJEKAT As Global.System.Data.DataColumn
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnPROTOKOL As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnGRAD As Global.System.Data.DataColumn
        
        Private columnPARTNER As Global.System.Data.DataColumn
        
        Private columnEF11_PO As Global.System.Data.DataColumn
        
        Private columnEF12_PO As Global.System.Data.DataColumn
        
        Private columnEF1A_PO As Global.System.Data.DataColumn
        
        Private columnEF1B_PO As Global.System.Data.DataColumn
        
        Private columnEF1_PO As Global.System.Data.DataColumn
        
        Private columnEF21_PO As Global.System.Data.DataColumn
        
        Private columnEF22_PO As Global.System.Data.DataColumn
        
        Private columnEF23_PO As Global.System.Data.DataColumn
        
        Private columnEF24_PO As Global.System.Data.DataColumn
        
        Private columnEF25_PO As Global.System.Data.DataColumn
        
        Private columnEF26_PO As Global.System.Data.DataColumn
        
        Private columnEF27_PO As Global.System.Data.DataColumn
        
        Private columnEF28_PO As Global.System.Data.DataColumn
        
        Private columnEF2_PO As Global.System.Data.DataColumn
        
        Private columnEF31_PO As Global.System.Data.DataColumn
        
        Private columnEF3_PO As Global.System.Data.DataColumn
        
        Private columnEF11_BB As Global.System.Data.DataColumn
        
        Private columnEF12_BB As Global.System.Data.DataColumn
        
        Private columnEF1A_BB As Global.System.Data.DataColumn
        
        Private columnEF1B_BB As Global.System.Data.DataColumn
        
        Private columnEF1_BB As Global.System.Data.DataColumn
        
        Private columnEF21_BB As Global.System.Data.DataColumn
        
        Private columnEF22_BB As Global.System.Data.DataColumn
        
        Private columnEF23_BB As Global.System.Data.DataColumn
        
        Private columnEF24_BB As Global.System.Data.DataColumn
        
        Private columnEF25_BB As Global.System.Data.DataColumn
        
        Private columnEF26_BB As Global.System.Data.DataColumn
        
        Private columnEF27_BB As Global.System.Data.DataColumn
        
        Private columnEF28_BB As Global.System.Data.DataColumn
        
        Private columnEF2_BB As Global.System.Data.DataColumn
        
        Private columnEF31_BB As Global.System.Data.DataColumn
        
        Private columnEF3_BB As Global.System.Data.DataColumn
        
        Private columnEFU_PO As Global.System.Data.DataColumn
        
        Private columnEFU_BB As Global.System.Data.DataColumn
        
        Private columnNAPOMENA As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnEF32_PO As Global.System.Data.DataColumn
        
        Private columnEF32_BB As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF27_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF27_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF28_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF28_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF2_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF2_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF31_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF31_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF3_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF3_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EFU_POColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEFU_PO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EFU_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEFU_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NAPOMENAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAPOMENA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF32_POColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF32_PO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EF32_BBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEF32_BB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EF_ObjekstiDSRow
            Get
                Return CType(Me.Rows(index),EF_ObjekstiDSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EF_ObjekstiDSRowChanging As EF_ObjekstiDSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EF_ObjekstiDSRowChanged As EF_ObjekstiDSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EF_ObjekstiDSRowDeleting As EF_ObjekstiDSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EF_ObjekstiDSRowDeleted As EF_ObjekstiDSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddEF_ObjekstiDSRow(ByVal row As EF_ObjekstiDSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddEF_ObjekstiDSRow( _
                    ByVal PROJEKAT As String,  _
                    ByVal RBR As String,  _
                    ByVal PROTOKOL As String,  _
                    ByVal NAZIV As String,  _
                    ByVal GRAD As String,  _
                    ByVal PARTNER As String,  _
                    ByVal EF11_PO As Decimal,  _
                    ByVal EF12_PO As Decimal,  _
                    ByVal EF1A_PO As Decimal,  _
                    ByVal EF1B_PO As Decimal,  _
                    ByVal EF1_PO As Decimal,  _
                    ByVal EF21_PO As Decimal,  _
                    ByVal EF22_PO As Decimal,  _
                    ByVal EF23_PO As Decimal,  _
                    ByVal EF24_PO As Decimal,  _
                    ByVal EF25_PO As Decimal,  _
                    ByVal EF26_PO As Decimal,  _
                    ByVal EF27_PO As Decimal,  _
                    ByVal EF28_PO As Decimal,  _
                    ByVal EF2_PO As Decimal,  _
                    ByVal EF31_PO As Decimal,  _
                    ByVal EF3_PO As Decimal,  _
                    ByVal EF11_BB As Decimal,  _
                    ByVal EF12_BB As Decimal,  _
                    ByVal EF1A_BB As Decimal,  _
                    ByVal EF1B_BB As Decimal,  _
                    ByVal EF1_BB As Decimal,  _
                    ByVal EF21_BB As Decimal,  _
                    ByVal EF22_BB As Decimal,  _
                    ByVal EF23_BB As Decimal,  _
                    ByVal EF24_BB As Decimal,  _
                    ByVal EF25_BB As Decimal,  _
                    ByVal EF26_BB As Decimal,  _
                    ByVal EF27_BB As Decimal,  _
                    ByVal EF28_BB As Decimal,  _
                    ByVal EF2_BB As Decimal,  _
                    ByVal EF31_BB As Decimal,  _
                    ByVal EF3_BB As Decimal,  _
                    ByVal EFU_PO As Decimal,  _
                    ByVal EFU_BB As Decimal,  _
                    ByVal NAPOMENA As String,  _
                    ByVal ID As Integer,  _
                    ByVal EF32_PO As Decimal,  _
                    ByVal EF32_BB As Decimal) As EF_ObjekstiDSRow
            Dim rowEF_ObjekstiDSRow As EF_ObjekstiDSRow = CType(Me.NewRow,EF_ObjekstiDSRow)
            Dim columnValuesArray() As Object = New Object() {PROJEKAT, RBR, PROTOKOL, NAZIV, GRAD, PARTNER, EF11_PO, EF12_PO, EF1A_PO, EF1B_PO, EF1_PO, EF21_PO, EF22_PO, EF23_PO, EF24_PO, EF25_PO, EF26_PO, EF27_PO, EF28_PO, EF2_PO, EF31_PO, EF3_PO, EF11_BB, EF12_BB, EF1A_BB, EF1B_BB, EF1_BB, EF21_BB, EF22_BB, EF23_BB, EF24_BB, EF25_BB, EF26_BB, EF27_BB, EF28_BB, EF2_BB, EF31_BB, EF3_BB, EFU_PO, EFU_BB, NAPOMENA, ID, EF32_PO, EF32_BB}
            rowEF_ObjekstiDSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEF_ObjekstiDSRow)
            Return rowEF_ObjekstiDSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EF_ObjekstiDSDataTable = CType(MyBase.Clone,EF_ObjekstiDSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EF_ObjekstiDSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPROJEKAT = MyBase.Columns("PROJEKAT")
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnPROTOKOL = MyBase.Columns("PROTOKOL")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnGRAD = MyBase.Columns("GRAD")
            Me.columnPARTNER = MyBase.Columns("PARTNER")
            Me.columnEF11_PO = MyBase.Columns("EF11_PO")
            Me.columnEF12_PO = MyBase.Columns("EF12_PO")
            Me.columnEF1A_PO = MyBase.Columns("EF1A_PO")
            Me.columnEF1B_PO = MyBase.Columns("EF1B_PO")
            Me.columnEF1_PO = MyBase.Columns("EF1_PO")
            Me.columnEF21_PO = MyBase.Columns("EF21_PO")
            Me.columnEF22_PO = MyBase.Columns("EF22_PO")
            Me.columnEF23_PO = MyBase.Columns("EF23_PO")
            Me.columnEF24_PO = MyBase.Columns("EF24_PO")
            Me.columnEF25_PO = MyBase.Columns("EF25_PO")
            Me.columnEF26_PO = MyBase.Columns("EF26_PO")
            Me.columnEF27_PO = MyBase.Columns("EF27_PO")
            Me.columnEF28_PO = MyBase.Columns("EF28_PO")
            Me.columnEF2_PO = MyBase.Columns("EF2_PO")
            Me.columnEF31_PO = MyBase.Columns("EF31_PO")
            Me.columnEF3_PO = MyBase.Columns("EF3_PO")
            Me.columnEF11_BB = MyBase.Columns("EF11_BB")
            Me.columnEF12_BB = MyBase.Columns("EF12_BB")
            Me.columnEF1A_BB = MyBase.Columns("EF1A_BB")
            Me.columnEF1B_BB = MyBase.Columns("EF1B_BB")
            Me.columnEF1_BB = MyBase.Columns("EF1_BB")
            Me.columnEF21_BB = MyBase.Columns("EF21_BB")
            Me.columnEF22_BB = MyBase.Columns("EF22_BB")
            Me.columnEF23_BB = MyBase.Columns("EF23_BB")
            Me.columnEF24_BB = MyBase.Columns("EF24_BB")
            Me.columnEF25_BB = MyBase.Columns("EF25_BB")
            Me.columnEF26_BB = MyBase.Columns("EF26_BB")
            Me.columnEF27_BB = MyBase.Columns("EF27_BB")
            Me.columnEF28_BB = MyBase.Columns("EF28_BB")
            Me.columnEF2_BB = MyBase.Columns("EF2_BB")
            Me.columnEF31_BB = MyBase.Columns("EF31_BB")
            Me.columnEF3_BB = MyBase.Columns("EF3_BB")
            Me.columnEFU_PO = MyBase.Columns("EFU_PO")
            Me.columnEFU_BB = MyBase.Columns("EFU_BB")
            Me.columnNAPOMENA = MyBase.Columns("NAPOMENA")
            Me.columnID = MyBase.Columns("ID")
            Me.columnEF32_PO = MyBase.Columns("EF32_PO")
            Me.columnEF32_BB = MyBase.Columns("EF32_BB")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPROJEKAT = New Global.System.Data.DataColumn("PROJEKAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJEKAT)
            Me.columnRBR = New Global.System.Data.DataColumn("RBR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRBR)
            Me.columnPROTOKOL = New Global.System.Data.DataColumn("PROTOKOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROTOKOL)
            Me.columnNAZIV = New Global.System.Data.DataColumn("NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIV)
            Me.columnGRAD = New Global.System.Data.DataColumn("GRAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRAD)
            Me.columnPARTNER = New Global.System.Data.DataColumn("PARTNER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTNER)
            Me.columnEF11_PO = New Global.System.Data.DataColumn("EF11_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF11_PO)
            Me.columnEF12_PO = New Global.System.Data.DataColumn("EF12_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF12_PO)
            Me.columnEF1A_PO = New Global.System.Data.DataColumn("EF1A_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF1A_PO)
            Me.columnEF1B_PO = New Global.System.Data.DataColumn("EF1B_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF1B_PO)
            Me.columnEF1_PO = New Global.System.Data.DataColumn("EF1_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF1_PO)
            Me.columnEF21_PO = New Global.System.Data.DataColumn("EF21_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF21_PO)
            Me.columnEF22_PO = New Global.System.Data.DataColumn("EF22_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF22_PO)
            Me.columnEF23_PO = New Global.System.Data.DataColumn("EF23_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF23_PO)
            Me.columnEF24_PO = New Global.System.Data.DataColumn("EF24_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF24_PO)
            Me.columnEF25_PO = New Global.System.Data.DataColumn("EF25_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF25_PO)
            Me.columnEF26_PO = New Global.System.Data.DataColumn("EF26_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF26_PO)
            Me.columnEF27_PO = New Global.System.Data.DataColumn("EF27_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF27_PO)
            Me.columnEF28_PO = New Global.System.Data.DataColumn("EF28_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF28_PO)
            Me.columnEF2_PO = New Global.System.Data.DataColumn("EF2_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF2_PO)
            Me.columnEF31_PO = New Global.System.Data.DataColumn("EF31_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF31_PO)
            Me.columnEF3_PO = New Global.System.Data.DataColumn("EF3_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF3_PO)
            Me.columnEF11_BB = New Global.System.Data.DataColumn("EF11_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF11_BB)
            Me.columnEF12_BB = New Global.System.Data.DataColumn("EF12_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF12_BB)
            Me.columnEF1A_BB = New Global.System.Data.DataColumn("EF1A_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF1A_BB)
            Me.columnEF1B_BB = New Global.System.Data.DataColumn("EF1B_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF1B_BB)
            Me.columnEF1_BB = New Global.System.Data.DataColumn("EF1_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF1_BB)
            Me.columnEF21_BB = New Global.System.Data.DataColumn("EF21_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF21_BB)
            Me.columnEF22_BB = New Global.System.Data.DataColumn("EF22_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF22_BB)
            Me.columnEF23_BB = New Global.System.Data.DataColumn("EF23_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF23_BB)
            Me.columnEF24_BB = New Global.System.Data.DataColumn("EF24_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF24_BB)
            Me.columnEF25_BB = New Global.System.Data.DataColumn("EF25_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF25_BB)
            Me.columnEF26_BB = New Global.System.Data.DataColumn("EF26_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF26_BB)
            Me.columnEF27_BB = New Global.System.Data.DataColumn("EF27_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF27_BB)
            Me.columnEF28_BB = New Global.System.Data.DataColumn("EF28_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF28_BB)
            Me.columnEF2_BB = New Global.System.Data.DataColumn("EF2_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF2_BB)
            Me.columnEF31_BB = New Global.System.Data.DataColumn("EF31_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF31_BB)
            Me.columnEF3_BB = New Global.System.Data.DataColumn("EF3_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF3_BB)
            Me.columnEFU_PO = New Global.System.Data.DataColumn("EFU_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEFU_PO)
            Me.columnEFU_BB = New Global.System.Data.DataColumn("EFU_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEFU_BB)
            Me.columnNAPOMENA = New Global.System.Data.DataColumn("NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENA)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnEF32_PO = New Global.System.Data.DataColumn("EF32_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF32_PO)
            Me.columnEF32_BB = New Global.System.Data.DataColumn("EF32_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEF32_BB)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewEF_ObjekstiDSRow() As EF_ObjekstiDSRow
            Return CType(Me.NewRow,EF_ObjekstiDSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EF_ObjekstiDSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EF_ObjekstiDSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EF_ObjekstiDSRowChangedEvent) Is Nothing) Then
                RaiseEvent EF_ObjekstiDSRowChanged(Me, New EF_ObjekstiDSRowChangeEvent(CType(e.Row,EF_ObjekstiDSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EF_ObjekstiDSRowChangingEvent) Is Nothing) Then
                RaiseEvent EF_ObjekstiDSRowChanging(Me, New EF_ObjekstiDSRowChangeEvent(CType(e.Row,EF_ObjekstiDSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EF_ObjekstiDSRowDeletedEvent) Is Nothing) Then
                RaiseEvent EF_ObjekstiDSRowDeleted(Me, New EF_ObjekstiDSRowChangeEvent(CType(e.Row,EF_ObjekstiDSRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
