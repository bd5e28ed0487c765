Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_ZAGADJIVACI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_ObracniIspustiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT_ObracniIspustiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_ETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_ET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_PColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_P
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_N1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_K1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_K1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_K2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_K2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_K3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_K3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PR_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPR_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NAZIVISPUSTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVISPUSTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ISPUSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPUST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NAPOMENARJESENJEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAPOMENARJESENJE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT_ObracniIspustiRow
            Get
                Return CType(Me.Rows(index),DT_ObracniIspustiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_ObracniIspustiRowChanging As DT_ObracniIspustiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_ObracniIspustiRowChanged As DT_ObracniIspustiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_ObracniIspustiRowDeleting As DT_ObracniIspustiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_ObracniIspustiRowDeleted As DT_ObracniIspustiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddDT_ObracniIspustiRow(ByVal row As DT_ObracniIspustiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDT_ObracniIspustiRow(ByVal GODINA As String, ByVal NAZIV As String, ByVal ADRESA As String, ByVal BROJ As String, ByVal UKUPNO As Double, ByVal POPUST As Double, ByVal OBAVEZA As Double, ByVal SO2 As Double, ByVal NO2 As Double, ByVal PRASINA As Double, ByVal SO2_E As Double, ByVal SO2_ET As Double, ByVal SO2_P As String, ByVal SO2_N1 As Double, ByVal SO2_K1 As Double, ByVal SO2_K2 As Double, ByVal SO2_K3 As Double, ByVal SO2_N As Double, ByVal NO2_E As Double, ByVal NO2_ET As Double, ByVal NO2_P As String, ByVal NO2_N1 As Double, ByVal NO2_K1 As Double, ByVal NO2_K2 As Double, ByVal NO2_K3 As Double, ByVal NO2_N As Double, ByVal PR_E As Double, ByVal PR_ET As Double, ByVal PR_P As String, ByVal PR_N1 As Double, ByVal PR_K1 As Double, ByVal PR_K2 As Double, ByVal PR_K3 As Double, ByVal PR_N As Double, ByVal TOTAL As Double, ByVal NAZIVISPUSTA As String, ByVal ISPUST As String, ByVal NAPOMENARJESENJE As String) As DT_ObracniIspustiRow
            Dim rowDT_ObracniIspustiRow As DT_ObracniIspustiRow = CType(Me.NewRow,DT_ObracniIspustiRow)
            Dim columnValuesArray() As Object = New Object() {GODINA, NAZIV, ADRESA, BROJ, UKUPNO, POPUST, OBAVEZA, SO2, NO2, PRASINA, SO2_E, SO2_ET, SO2_P, SO2_N1, SO2_K1, SO2_K2, SO2_K3, SO2_N, NO2_E, NO2_ET, NO2_P, NO2_N1, NO2_K1, NO2_K2, NO2_K3, NO2_N, PR_E, PR_ET, PR_P, PR_N1, PR_K1, PR_K2, PR_K3, PR_N, TOTAL, NAZIVISPUSTA, ISPUST, NAPOMENARJESENJE}
            rowDT_ObracniIspustiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT_ObracniIspustiRow)
            Return rowDT_ObracniIspustiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT_ObracniIspustiDataTable = CType(MyBase.Clone,DT_ObracniIspustiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT_ObracniIspustiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGODINA = MyBase.Columns("GODINA")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnADRESA = MyBase.Columns("ADRESA")
            Me.columnBROJ = MyBase.Columns("BROJ")
            Me.columnUKUPNO = MyBase.Columns("UKUPNO")
            Me.columnPOPUST = MyBase.Columns("POPUST")
            Me.columnOBAVEZA = MyBase.Columns("OBAVEZA")
            Me.columnSO2 = MyBase.Columns("SO2")
            Me.columnNO2 = MyBase.Columns("NO2")
            Me.columnPRASINA = MyBase.Columns("PRASINA")
            Me.columnSO2_E = MyBase.Columns("SO2_E")
            Me.columnSO2_ET = MyBase.Columns("SO2_ET")
            Me.columnSO2_P = MyBase.Columns("SO2_P")
            Me.columnSO2_N1 = MyBase.Columns("SO2_N1")
            Me.columnSO2_K1 = MyBase.Columns("SO2_K1")
            Me.columnSO2_K2 = MyBase.Columns("SO2_K2")
            Me.columnSO2_K3 = MyBase.Columns("SO2_K3")
            Me.columnSO2_N = MyBase.Columns("SO2_N")
            Me.columnNO2_E = MyBase.Columns("NO2_E")
            Me.columnNO2_ET = MyBase.Columns("NO2_ET")
            Me.columnNO2_P = MyBase.Columns("NO2_P")
            Me.columnNO2_N1 = MyBase.Columns("NO2_N1")
            Me.columnNO2_K1 = MyBase.Columns("NO2_K1")
            Me.columnNO2_K2 = MyBase.Columns("NO2_K2")
            Me.columnNO2_K3 = MyBase.Columns("NO2_K3")
            Me.columnNO2_N = MyBase.Columns("NO2_N")
            Me.columnPR_E = MyBase.Columns("PR_E")
            Me.columnPR_ET = MyBase.Columns("PR_ET")
            Me.columnPR_P = MyBase.Columns("PR_P")
            Me.columnPR_N1 = MyBase.Columns("PR_N1")
            Me.columnPR_K1 = MyBase.Columns("PR_K1")
            Me.columnPR_K2 = MyBase.Columns("PR_K2")
            Me.columnPR_K3 = MyBase.Columns("PR_K3")
            Me.columnPR_N = MyBase.Columns("PR_N")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnNAZIVISPUSTA = MyBase.Columns("NAZIVISPUSTA")
            Me.columnISPUST = MyBase.Columns("ISPUST")
            Me.columnNAPOMENARJESENJE = MyBase.Columns("NAPOMENARJESENJE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGODINA = New Global.System.Data.DataColumn("GODINA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA)
            Me.columnNAZIV = New Global.System.Data.DataColumn("NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIV)
            Me.columnADRESA = New Global.System.Data.DataColumn("ADRESA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESA)
            Me.columnBROJ = New Global.System.Data.DataColumn("BROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBROJ)
            Me.columnUKUPNO = New Global.System.Data.DataColumn("UKUPNO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNO)
            Me.columnPOPUST = New Global.System.Data.DataColumn("POPUST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOPUST)
            Me.columnOBAVEZA = New Global.System.Data.DataColumn("OBAVEZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBAVEZA)
            Me.columnSO2 = New Global.System.Data.DataColumn("SO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2)
            Me.columnNO2 = New Global.System.Data.DataColumn("NO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2)
            Me.columnPRASINA = New Global.System.Data.DataColumn("PRASINA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRASINA)
            Me.columnSO2_E = New Global.System.Data.DataColumn("SO2_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_E)
            Me.columnSO2_ET = New Global.System.Data.DataColumn("SO2_ET", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_ET)
            Me.columnSO2_P = New Global.System.Data.DataColumn("SO2_P", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_P)
            Me.columnSO2_N1 = New Global.System.Data.DataColumn("SO2_N1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_N1)
            Me.columnSO2_K1 = New Global.System.Data.DataColumn("SO2_K1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_K1)
            Me.columnSO2_K2 = New Global.System.Data.DataColumn("SO2_K2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_K2)
            Me.columnSO2_K3 = New Global.System.Data.DataColumn("SO2_K3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_K3)
            Me.columnSO2_N = New Global.System.Data.DataColumn("SO2_N", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSO2_N)
            Me.columnNO2_E = New Global.System.Data.DataColumn("NO2_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_E)
            Me.columnNO2_ET = New Global.System.Data.DataColumn("NO2_ET", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_ET)
            Me.columnNO2_P = New Global.System.Data.DataColumn("NO2_P", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_P)
            Me.columnNO2_N1 = New Global.System.Data.DataColumn("NO2_N1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_N1)
            Me.columnNO2_K1 = New Global.System.Data.DataColumn("NO2_K1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_K1)
            Me.columnNO2_K2 = New Global.System.Data.DataColumn("NO2_K2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_K2)
            Me.columnNO2_K3 = New Global.System.Data.DataColumn("NO2_K3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_K3)
            Me.columnNO2_N = New Global.System.Data.DataColumn("NO2_N", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO2_N)
            Me.columnPR_E = New Global.System.Data.DataColumn("PR_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_E)
            Me.columnPR_ET = New Global.System.Data.DataColumn("PR_ET", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_ET)
            Me.columnPR_P = New Global.System.Data.DataColumn("PR_P", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_P)
            Me.columnPR_N1 = New Global.System.Data.DataColumn("PR_N1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_N1)
            Me.columnPR_K1 = New Global.System.Data.DataColumn("PR_K1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_K1)
            Me.columnPR_K2 = New Global.System.Data.DataColumn("PR_K2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_K2)
            Me.columnPR_K3 = New Global.System.Data.DataColumn("PR_K3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_K3)
            Me.columnPR_N = New Global.System.Data.DataColumn("PR_N", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPR_N)
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnNAZIVISPUSTA = New Global.System.Data.DataColumn("NAZIVISPUSTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIVISPUSTA)
            Me.columnISPUST = New Global.System.Data.DataColumn("ISPUST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPUST)
            Me.columnNAPOMENARJESENJE = New Global.System.Data.DataColumn("NAPOMENARJESENJE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENARJESENJE)
            Me.columnNO2_E.Caption = "SO2_E"
            Me.columnNO2_ET.Caption = "SO2_ET"
            Me.columnNO2_P.Caption = "SO2_P"
            Me.columnNO2_N1.Caption = "SO2_N1"
            Me.columnNO2_K1.Caption = "SO2_K1"
            Me.columnNO2_K2.Caption = "SO2_K2"
            Me.columnNO2_K3.Caption = "SO2_K3"
            Me.columnNO2_N.Caption = "SO2_N"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewDT_ObracniIspustiRow() As DT_ObracniIspustiRow
            Return CType(Me.NewRow,DT_ObracniIspustiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT_ObracniIspustiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT_ObracniIspustiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT_ObracniIspustiRowChangedEvent) Is Nothing) Then
                RaiseEvent DT_ObracniIspustiRowChanged(Me, New DT_ObracniIspustiRowChangeEvent(CType(e.Row,DT_ObracniIspustiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT_ObracniIspustiRowChangingEvent) Is Nothing) Then
                RaiseEvent DT_ObracniIspustiRowChanging(Me, New DT_ObracniIspustiRowChangeEvent(CType(e.Row,DT_ObracniIspustiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT_ObracniIspustiRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT_ObracniIspustiRowDeleted(Me, New DT_ObracniIspustiRowChangeEvent(CType(e.Row,DT_ObracniIspustiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT_ObracniIspustiRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT_ObracniIspustiRowDeleting(Me, New DT_ObracniIspustiRowChangeEvent(CType(e.Row,DT_ObracniIspustiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveDT_ObracniIspustiRow(ByVal row As DT_ObracniIspustiRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
