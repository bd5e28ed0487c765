Option Strict Off
Option Explicit On

Partial Public Class PIzvjestaji
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtVirmaniDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtVirmaniRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtVirmaniRowDeleting As dtVirmaniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtVirmaniRowDeleted As dtVirmaniRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AdddtVirmaniRow(ByVal row As dtVirmaniRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AdddtVirmaniRow( _
                    ByVal VI_VIRMANID As System.Guid,  _
                    ByVal VI_UPLATIO As String,  _
                    ByVal VI_SVRHA As String,  _
                    ByVal VI_PRIM As String,  _
                    ByVal VI_MJESTO As String,  _
                    ByVal KM As Decimal,  _
                    ByVal VI_HITNO As String,  _
                    ByVal VI_VRSTAU As String,  _
                    ByVal VI_SELECT As String,  _
                    ByVal D1 As String,  _
                    ByVal D2 As String,  _
                    ByVal D3 As String,  _
                    ByVal D4 As String,  _
                    ByVal D5 As String,  _
                    ByVal D6 As String,  _
                    ByVal R101 As String,  _
                    ByVal R102 As String,  _
                    ByVal R103 As String,  _
                    ByVal R104 As String,  _
                    ByVal R105 As String,  _
                    ByVal R106 As String,  _
                    ByVal R107 As String,  _
                    ByVal R108 As String,  _
                    ByVal R109 As String,  _
                    ByVal R110 As String,  _
                    ByVal R111 As String,  _
                    ByVal R112 As String,  _
                    ByVal R113 As String,  _
                    ByVal R114 As String,  _
                    ByVal R115 As String,  _
                    ByVal R116 As String,  _
                    ByVal R201 As String,  _
                    ByVal R202 As String,  _
                    ByVal R203 As String,  _
                    ByVal R204 As String,  _
                    ByVal R205 As String,  _
                    ByVal R206 As String,  _
                    ByVal R207 As String,  _
                    ByVal R208 As String,  _
                    ByVal R209 As String,  _
                    ByVal R210 As String,  _
                    ByVal R211 As String,  _
                    ByVal R212 As String,  _
                    ByVal R213 As String,  _
                    ByVal R214 As String,  _
                    ByVal R215 As String,  _
                    ByVal R216 As String,  _
                    ByVal BPO1 As String,  _
                    ByVal BPO2 As String,  _
                    ByVal BPO3 As String,  _
                    ByVal BPO4 As String,  _
                    ByVal BPO5 As String,  _
                    ByVal BPO6 As String,  _
                    ByVal BPO7 As String,  _
                    ByVal BPO8 As String,  _
                    ByVal BPO9 As String,  _
                    ByVal BPO10 As String,  _
                    ByVal BPO11 As String,  _
                    ByVal BPO12 As String,  _
                    ByVal BPO13 As String,  _
                    ByVal VRSTAP1 As String,  _
                    ByVal VRSTAP2 As String,  _
                    ByVal VRSTAP3 As String,  _
                    ByVal VRSTAP4 As String,  _
                    ByVal VRSTAP5 As String,  _
                    ByVal VRSTAP6 As String,  _
                    ByVal OPCINA1 As String,  _
                    ByVal OPCINA2 As String,  _
                    ByVal OPCINA3 As String,  _
                    ByVal BUORG1 As String,  _
                    ByVal BUORG2 As String,  _
                    ByVal BUORG3 As String,  _
                    ByVal BUORG4 As String,  _
                    ByVal BUORG5 As String,  _
                    ByVal BUORG6 As String,  _
                    ByVal BUORG7 As String,  _
                    ByVal PNB1 As String,  _
                    ByVal PNB2 As String,  _
                    ByVal PNB3 As String,  _
                    ByVal PNB4 As String,  _
                    ByVal PNB5 As String,  _
                    ByVal PNB6 As String,  _
                    ByVal PNB7 As String,  _
                    ByVal PNB8 As String,  _
                    ByVal PNB9 As String,  _
                    ByVal PNB10 As String,  _
                    ByVal OD1 As String,  _
                    ByVal OD2 As String,  _
                    ByVal OD3 As String,  _
                    ByVal OD4 As String,  _
                    ByVal OD5 As String,  _
                    ByVal OD6 As String,  _
                    ByVal DO1 As String,  _
                    ByVal DO2 As String,  _
                    ByVal DO3 As String,  _
                    ByVal DO4 As String,  _
                    ByVal DO5 As String,  _
                    ByVal DO6 As String) As dtVirmaniRow
            Dim rowdtVirmaniRow As dtVirmaniRow = CType(Me.NewRow,dtVirmaniRow)
            Dim columnValuesArray() As Object = New Object() {VI_VIRMANID, VI_UPLATIO, VI_SVRHA, VI_PRIM, VI_MJESTO, KM, VI_HITNO, VI_VRSTAU, VI_SELECT, D1, D2, D3, D4, D5, D6, R101, R102, R103, R104, R105, R106, R107, R108, R109, R110, R111, R112, R113, R114, R115, R116, R201, R202, R203, R204, R205, R206, R207, R208, R209, R210, R211, R212, R213, R214, R215, R216, BPO1, BPO2, BPO3, BPO4, BPO5, BPO6, BPO7, BPO8, BPO9, BPO10, BPO11, BPO12, BPO13, VRSTAP1, VRSTAP2, VRSTAP3, VRSTAP4, VRSTAP5, VRSTAP6, OPCINA1, OPCINA2, OPCINA3, BUORG1, BUORG2, BUORG3, BUORG4, BUORG5, BUORG6, BUORG7, PNB1, PNB2, PNB3, PNB4, PNB5, PNB6, PNB7, PNB8, PNB9, PNB10, OD1, OD2, OD3, OD4, OD5, OD6, DO1, DO2, DO3, DO4, DO5, DO6}
            rowdtVirmaniRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtVirmaniRow)
            Return rowdtVirmaniRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtVirmaniDataTable = CType(MyBase.Clone,dtVirmaniDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtVirmaniDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnVI_VIRMANID = MyBase.Columns("VI_VIRMANID")
            Me.columnVI_UPLATIO = MyBase.Columns("VI_UPLATIO")
            Me.columnVI_SVRHA = MyBase.Columns("VI_SVRHA")
            Me.columnVI_PRIM = MyBase.Columns("VI_PRIM")
            Me.columnVI_MJESTO = MyBase.Columns("VI_MJESTO")
            Me.columnKM = MyBase.Columns("KM")
            Me.columnVI_HITNO = MyBase.Columns("VI_HITNO")
            Me.columnVI_VRSTAU = MyBase.Columns("VI_VRSTAU")
            Me.columnVI_SELECT = MyBase.Columns("VI_SELECT")
            Me.columnD1 = MyBase.Columns("D1")
            Me.columnD2 = MyBase.Columns("D2")
            Me.columnD3 = MyBase.Columns("D3")
            Me.columnD4 = MyBase.Columns("D4")
            Me.columnD5 = MyBase.Columns("D5")
            Me.columnD6 = MyBase.Columns("D6")
            Me.columnR101 = MyBase.Columns("R101")
            Me.columnR102 = MyBase.Columns("R102")
            Me.columnR103 = MyBase.Columns("R103")
            Me.columnR104 = MyBase.Columns("R104")
            Me.columnR105 = MyBase.Columns("R105")
            Me.columnR106 = MyBase.Columns("R106")
            Me.columnR107 = MyBase.Columns("R107")
            Me.columnR108 = MyBase.Columns("R108")
            Me.columnR109 = MyBase.Columns("R109")
            Me.columnR110 = MyBase.Columns("R110")
            Me.columnR111 = MyBase.Columns("R111")
            Me.columnR112 = MyBase.Columns("R112")
            Me.columnR113 = MyBase.Columns("R113")
            Me.columnR114 = MyBase.Columns("R114")
            Me.columnR115 = MyBase.Columns("R115")
            Me.columnR116 = MyBase.Columns("R116")
            Me.columnR201 = MyBase.Columns("R201")
            Me.columnR202 = MyBase.Columns("R202")
            Me.columnR203 = MyBase.Columns("R203")
            Me.columnR204 = MyBase.Columns("R204")
            Me.columnR205 = MyBase.Columns("R205")
            Me.columnR206 = MyBase.Columns("R206")
            Me.columnR207 = MyBase.Columns("R207")
            Me.columnR208 = MyBase.Columns("R208")
            Me.columnR209 = MyBase.Columns("R209")
            Me.columnR210 = MyBase.Columns("R210")
            Me.columnR211 = MyBase.Columns("R211")
            Me.columnR212 = MyBase.Columns("R212")
            Me.columnR213 = MyBase.Columns("R213")
            Me.columnR214 = MyBase.Columns("R214")
            Me.columnR215 = MyBase.Columns("R215")
            Me.columnR216 = MyBase.Columns("R216")
            Me.columnBPO1 = MyBase.Columns("BPO1")
            Me.columnBPO2 = MyBase.Columns("BPO2")
            Me.columnBPO3 = MyBase.Columns("BPO3")
            Me.columnBPO4 = MyBase.Columns("BPO4")
            Me.columnBPO5 = MyBase.Columns("BPO5")
            Me.columnBPO6 = MyBase.Columns("BPO6")
            Me.columnBPO7 = MyBase.Columns("BPO7")
            Me.columnBPO8 = MyBase.Columns("BPO8")
            Me.columnBPO9 = MyBase.Columns("BPO9")
            Me.columnBPO10 = MyBase.Columns("BPO10")
            Me.columnBPO11 = MyBase.Columns("BPO11")
            Me.columnBPO12 = MyBase.Columns("BPO12")
            Me.columnBPO13 = MyBase.Columns("BPO13")
            Me.columnVRSTAP1 = MyBase.Columns("VRSTAP1")
            Me.columnVRSTAP2 = MyBase.Columns("VRSTAP2")
            Me.columnVRSTAP3 = MyBase.Columns("VRSTAP3")
            Me.columnVRSTAP4 = MyBase.Columns("VRSTAP4")
            Me.columnVRSTAP5 = MyBase.Columns("VRSTAP5")
            Me.columnVRSTAP6 = MyBase.Columns("VRSTAP6")
            Me.columnOPCINA1 = MyBase.Columns("OPCINA1")
            Me.columnOPCINA2 = MyBase.Columns("OPCINA2")
            Me.columnOPCINA3 = MyBase.Columns("OPCINA3")
            Me.columnBUORG1 = MyBase.Columns("BUORG1")
            Me.columnBUORG2 = MyBase.Columns("BUORG2")
            Me.columnBUORG3 = MyBase.Columns("BUORG3")
            Me.columnBUORG4 = MyBase.Columns("BUORG4")
            Me.columnBUORG5 = MyBase.Columns("BUORG5")
            Me.columnBUORG6 = MyBase.Columns("BUORG6")
            Me.columnBUORG7 = MyBase.Columns("BUORG7")
            Me.columnPNB1 = MyBase.Columns("PNB1")
            Me.columnPNB2 = MyBase.Columns("PNB2")
            Me.columnPNB3 = MyBase.Columns("PNB3")
            Me.columnPNB4 = MyBase.Columns("PNB4")
            Me.columnPNB5 = MyBase.Columns("PNB5")
            Me.columnPNB6 = MyBase.Columns("PNB6")
            Me.columnPNB7 = MyBase.Columns("PNB7")
            Me.columnPNB8 = MyBase.Columns("PNB8")
            Me.columnPNB9 = MyBase.Columns("PNB9")
            Me.columnPNB10 = MyBase.Columns("PNB10")
            Me.columnOD1 = MyBase.Columns("OD1")
            Me.columnOD2 = MyBase.Columns("OD2")
            Me.columnOD3 = MyBase.Columns("OD3")
            Me.columnOD4 = MyBase.Columns("OD4")
            Me.columnOD5 = MyBase.Columns("OD5")
            Me.columnOD6 = MyBase.Columns("OD6")
            Me.columnDO1 = MyBase.Columns("DO1")
            Me.columnDO2 = MyBase.Columns("DO2")
            Me.columnDO3 = MyBase.Columns("DO3")
            Me.columnDO4 = MyBase.Columns("DO4")
            Me.columnDO5 = MyBase.Columns("DO5")
            Me.columnDO6 = MyBase.Columns("DO6")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnVI_VIRMANID = New Global.System.Data.DataColumn("VI_VIRMANID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_VIRMANID)
            Me.columnVI_UPLATIO = New Global.System.Data.DataColumn("VI_UPLATIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_UPLATIO)
            Me.columnVI_SVRHA = New Global.System.Data.DataColumn("VI_SVRHA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_SVRHA)
            Me.columnVI_PRIM = New Global.System.Data.DataColumn("VI_PRIM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_PRIM)
            Me.columnVI_MJESTO = New Global.System.Data.DataColumn("VI_MJESTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_MJESTO)
            Me.columnKM = New Global.System.Data.DataColumn("KM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM)
            Me.columnVI_HITNO = New Global.System.Data.DataColumn("VI_HITNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_HITNO)
            Me.columnVI_VRSTAU = New Global.System.Data.DataColumn("VI_VRSTAU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_VRSTAU)
            Me.columnVI_SELECT = New Global.System.Data.DataColumn("VI_SELECT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_SELECT)
            Me.columnD1 = New Global.System.Data.DataColumn("D1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD1)
            Me.columnD2 = New Global.System.Data.DataColumn("D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD2)
            Me.columnD3 = New Global.System.Data.DataColumn("D3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD3)
            Me.columnD4 = New Global.System.Data.DataColumn("D4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD4)
            Me.columnD5 = New Global.System.Data.DataColumn("D5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD5)
            Me.columnD6 = New Global.System.Data.DataColumn("D6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD6)
            Me.columnR101 = New Global.System.Data.DataColumn("R101", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR101)
            Me.columnR102 = New Global.System.Data.DataColumn("R102", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR102)
            Me.columnR103 = New Global.System.Data.DataColumn("R103", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR103)
            Me.columnR104 = New Global.System.Data.DataColumn("R104", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR104)
            Me.columnR105 = New Global.System.Data.DataColumn("R105", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR105)
            Me.columnR106 = New Global.System.Data.DataColumn("R106", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR106)
            Me.columnR107 = New Global.System.Data.DataColumn("R107", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR107)
            Me.columnR108 = New Global.System.Data.DataColumn("R108", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR108)
            Me.columnR109 = New Global.System.Data.DataColumn("R109", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR109)
            Me.columnR110 = New Global.System.Data.DataColumn("R110", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR110)
            Me.columnR111 = New Global.System.Data.DataColumn("R111", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR111)
            Me.columnR112 = New Global.System.Data.DataColumn("R112", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR112)
            Me.columnR113 = New Global.System.Data.DataColumn("R113", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR113)
            Me.columnR114 = New Global.System.Data.DataColumn("R114", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR114)
            Me.columnR115 = New Global.System.Data.DataColumn("R115", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR115)
            Me.columnR116 = New Global.System.Data.DataColumn("R116", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR116)
            Me.columnR201 = New Global.System.Data.DataColumn("R201", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR201)
            Me.columnR202 = New Global.System.Data.DataColumn("R202", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR202)
            Me.columnR203 = New Global.System.Data.DataColumn("R203", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR203)
            Me.columnR204 = New Global.System.Data.DataColumn("R204", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR204)
            Me.columnR205 = New Global.System.Data.DataColumn("R205", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR205)
            Me.columnR206 = New Global.System.Data.DataColumn("R206", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR206)
            Me.columnR207 = New Global.System.Data.DataColumn("R207", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR207)
            Me.columnR208 = New Global.System.Data.DataColumn("R208", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR208)
            Me.columnR209 = New Global.System.Data.DataColumn("R209", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR209)
            Me.columnR210 = New Global.System.Data.DataColumn("R210", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR210)
            Me.columnR211 = New Global.System.Data.DataColumn("R211", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR211)
            Me.columnR212 = New Global.System.Data.DataColumn("R212", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR212)
            Me.columnR213 = New Global.System.Data.DataColumn("R213", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR213)
            Me.columnR214 = New Global.System.Data.DataColumn("R214", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR214)
            Me.columnR215 = New Global.System.Data.DataColumn("R215", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR215)
            Me.columnR216 = New Global.System.Data.DataColumn("R216", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR216)
            Me.columnBPO1 = New Global.System.Data.DataColumn("BPO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO1)
            Me.columnBPO2 = New Global.System.Data.DataColumn("BPO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO2)
            Me.columnBPO3 = New Global.System.Data.DataColumn("BPO3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO3)
            Me.columnBPO4 = New Global.System.Data.DataColumn("BPO4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO4)
            Me.columnBPO5 = New Global.System.Data.DataColumn("BPO5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO5)
            Me.columnBPO6 = New Global.System.Data.DataColumn("BPO6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO6)
            Me.columnBPO7 = New Global.System.Data.DataColumn("BPO7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO7)
            Me.columnBPO8 = New Global.System.Data.DataColumn("BPO8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO8)
            Me.columnBPO9 = New Global.System.Data.DataColumn("BPO9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO9)
            Me.columnBPO10 = New Global.System.Data.DataColumn("BPO10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO10)
            Me.columnBPO11 = New Global.System.Data.DataColumn("BPO11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO11)
            Me.columnBPO12 = New Global.System.Data.DataColumn("BPO12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO12)
            Me.columnBPO13 = New Global.System.Data.DataColumn("BPO13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPO13)
            Me.columnVRSTAP1 = New Global.System.Data.DataColumn("VRSTAP1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTAP1)
            Me.columnVRSTAP2 = New Global.System.Data.DataColumn("VRSTAP2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTAP2)
            Me.columnVRSTAP3 = New Global.System.Data.DataColumn("VRSTAP3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTAP3)
            Me.columnVRSTAP4 = New Global.System.Data.DataColumn("VRSTAP4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTAP4)
            Me.columnVRSTAP5 = New Global.System.Data.DataColumn("VRSTAP5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTAP5)
            Me.columnVRSTAP6 = New Global.System.Data.DataColumn("VRSTAP6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTAP6)
            Me.columnOPCINA1 = New Global.System.Data.DataColumn("OPCINA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPCINA1)
            Me.columnOPCINA2 = New Global.System.Data.DataColumn("OPCINA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPCINA2)
            Me.columnOPCINA3 = New Global.System.Data.DataColumn("OPCINA3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPCINA3)
            Me.columnBUORG1 = New Global.System.Data.DataColumn("BUORG1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG1)
            Me.columnBUORG2 = New Global.System.Data.DataColumn("BUORG2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG2)
            Me.columnBUORG3 = New Global.System.Data.DataColumn("BUORG3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG3)
            Me.columnBUORG4 = New Global.System.Data.DataColumn("BUORG4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG4)
            Me.columnBUORG5 = New Global.System.Data.DataColumn("BUORG5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG5)
            Me.columnBUORG6 = New Global.System.Data.DataColumn("BUORG6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG6)
            Me.columnBUORG7 = New Global.System.Data.DataColumn("BUORG7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUORG7)
            Me.columnPNB1 = New Global.System.Data.DataColumn("PNB1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB1)
            Me.columnPNB2 = New Global.System.Data.DataColumn("PNB2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB2)
            Me.columnPNB3 = New Global.System.Data.DataColumn("PNB3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB3)
            Me.columnPNB4 = New Global.System.Data.DataColumn("PNB4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB4)
            Me.columnPNB5 = New Global.System.Data.DataColumn("PNB5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB5)
            Me.columnPNB6 = New Global.System.Data.DataColumn("PNB6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB6)
            Me.columnPNB7 = New Global.System.Data.DataColumn("PNB7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB7)
            Me.columnPNB8 = New Global.System.Data.DataColumn("PNB8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB8)
            Me.columnPNB9 = New Global.System.Data.DataColumn("PNB9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB9)
            Me.columnPNB10 = New Global.System.Data.DataColumn("PNB10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNB10)
            Me.columnOD1 = New Global.System.Data.DataColumn("OD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD1)
            Me.columnOD2 = New Global.System.Data.DataColumn("OD2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD2)
            Me.columnOD3 = New Global.System.Data.DataColumn("OD3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD3)
            Me.columnOD4 = New Global.System.Data.DataColumn("OD4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD4)
            Me.columnOD5 = New Global.System.Data.DataColumn("OD5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD5)
            Me.columnOD6 = New Global.System.Data.DataColumn("OD6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD6)
            Me.columnDO1 = New Global.System.Data.DataColumn("DO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDO1)
            Me.columnDO2 = New Global.System.Data.DataColumn("DO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDO2)
            Me.columnDO3 = New Global.System.Data.DataColumn("DO3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDO3)
            Me.columnDO4 = New Global.System.Data.DataColumn("DO4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDO4)
            Me.columnDO5 = New Global.System.Data.DataColumn("DO5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDO5)
            Me.columnDO6 = New Global.System.Data.DataColumn("DO6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDO6)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewdtVirmaniRow() As dtVirmaniRow
            Return CType(Me.NewRow,dtVirmaniRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtVirmaniRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtVirmaniRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtVirmaniRowChangedEvent) Is Nothing) Then
                RaiseEvent dtVirmaniRowChanged(Me, New dtVirmaniRowChangeEvent(CType(e.Row,dtVirmaniRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
