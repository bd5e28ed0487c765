Option Strict Off
Option Explicit On

Partial Public Class PIzvjestaji
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtPutniInoDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtPutniInoRow)
        
        Private columnPI_BROJ As Global.System.Data.DataColumn
        
        Private columnPI_GODINA As Global.System.Data.DataColumn
        
        Private columnPI_GOSP As Global.System.Data.DataColumn
        
        Private columnPI_KOJI As Global.System.Data.DataColumn
        
        Private columnPI_IMA As Global.System.Data.DataColumn
        
        Private columnPI_POSLU As Global.System.Data.DataColumn
        
        Private columnPI_NAPUTDAN As Global.System.Data.DataColumn
        
        Private columnPI_NAPUTSATI As Global.System.Data.DataColumn
        
        Private columnPI_TRAJATI As Global.System.Data.DataColumn
        
        Private columnPI_PRAVAC As Global.System.Data.DataColumn
        
        Private columnPI_PREVOZ As Global.System.Data.DataColumn
        
        Private columnPI_OBEZBJEDENI As Global.System.Data.DataColumn
        
        Private columnPI_DNEVNICA As Global.System.Data.DataColumn
        
        Private columnPI_DNEVNICA2 As Global.System.Data.DataColumn
        
        Private columnPI_VAL1 As Global.System.Data.DataColumn
        
        Private columnPI_IZNOS1 As Global.System.Data.DataColumn
        
        Private columnPI_VAL2 As Global.System.Data.DataColumn
        
        Private columnPI_IZNOS2 As Global.System.Data.DataColumn
        
        Private columnPI_VAL3 As Global.System.Data.DataColumn
        
        Private columnPI_IZNOS3 As Global.System.Data.DataColumn
        
        Private columnPI_VAL4 As Global.System.Data.DataColumn
        
        Private columnPI_IZNOS4 As Global.System.Data.DataColumn
        
        Private columnPI_DANA As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtPutniInoRowChanged As dtPutniInoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtPutniInoRowDeleting As dtPutniInoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtPutniInoRowDeleted As dtPutniInoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AdddtPutniInoRow(ByVal row As dtPutniInoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AdddtPutniInoRow(ByVal PI_BROJ As String, ByVal PI_GODINA As Integer, ByVal PI_GOSP As String, ByVal PI_KOJI As String, ByVal PI_IMA As String, ByVal PI_POSLU As String, ByVal PI_NAPUTDAN As Date, ByVal PI_NAPUTSATI As String, ByVal PI_TRAJATI As String, ByVal PI_PRAVAC As String, ByVal PI_PREVOZ As String, ByVal PI_OBEZBJEDENI As String, ByVal PI_DNEVNICA As String, ByVal PI_DNEVNICA2 As String, ByVal PI_VAL1 As String, ByVal PI_IZNOS1 As String, ByVal PI_VAL2 As String, ByVal PI_IZNOS2 As String, ByVal PI_VAL3 As String, ByVal PI_IZNOS3 As String, ByVal PI_VAL4 As String, ByVal PI_IZNOS4 As String, ByVal PI_DANA As String) As dtPutniInoRow
            Dim rowdtPutniInoRow As dtPutniInoRow = CType(Me.NewRow, dtPutniInoRow)
            Dim columnValuesArray() As Object = New Object() {PI_BROJ, PI_GODINA, PI_GOSP, PI_KOJI, PI_IMA, PI_POSLU, PI_NAPUTDAN, PI_NAPUTSATI, PI_TRAJATI, PI_PRAVAC, PI_PREVOZ, PI_OBEZBJEDENI, PI_DNEVNICA, PI_DNEVNICA2, PI_VAL1, PI_IZNOS1, PI_VAL2, PI_IZNOS2, PI_VAL3, PI_IZNOS3, PI_VAL4, PI_IZNOS4, PI_DANA}
            rowdtPutniInoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtPutniInoRow)
            Return rowdtPutniInoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtPutniInoDataTable = CType(MyBase.Clone, dtPutniInoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtPutniInoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPI_BROJ = MyBase.Columns("PI_BROJ")
            Me.columnPI_GODINA = MyBase.Columns("PI_GODINA")
            Me.columnPI_GOSP = MyBase.Columns("PI_GOSP")
            Me.columnPI_KOJI = MyBase.Columns("PI_KOJI")
            Me.columnPI_IMA = MyBase.Columns("PI_IMA")
            Me.columnPI_POSLU = MyBase.Columns("PI_POSLU")
            Me.columnPI_NAPUTDAN = MyBase.Columns("PI_NAPUTDAN")
            Me.columnPI_NAPUTSATI = MyBase.Columns("PI_NAPUTSATI")
            Me.columnPI_TRAJATI = MyBase.Columns("PI_TRAJATI")
            Me.columnPI_PRAVAC = MyBase.Columns("PI_PRAVAC")
            Me.columnPI_PREVOZ = MyBase.Columns("PI_PREVOZ")
            Me.columnPI_OBEZBJEDENI = MyBase.Columns("PI_OBEZBJEDENI")
            Me.columnPI_DNEVNICA = MyBase.Columns("PI_DNEVNICA")
            Me.columnPI_DNEVNICA2 = MyBase.Columns("PI_DNEVNICA2")
            Me.columnPI_VAL1 = MyBase.Columns("PI_VAL1")
            Me.columnPI_IZNOS1 = MyBase.Columns("PI_IZNOS1")
            Me.columnPI_VAL2 = MyBase.Columns("PI_VAL2")
            Me.columnPI_IZNOS2 = MyBase.Columns("PI_IZNOS2")
            Me.columnPI_VAL3 = MyBase.Columns("PI_VAL3")
            Me.columnPI_IZNOS3 = MyBase.Columns("PI_IZNOS3")
            Me.columnPI_VAL4 = MyBase.Columns("PI_VAL4")
            Me.columnPI_IZNOS4 = MyBase.Columns("PI_IZNOS4")
            Me.columnPI_DANA = MyBase.Columns("PI_DANA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPI_BROJ = New Global.System.Data.DataColumn("PI_BROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_BROJ)
            Me.columnPI_GODINA = New Global.System.Data.DataColumn("PI_GODINA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_GODINA)
            Me.columnPI_GOSP = New Global.System.Data.DataColumn("PI_GOSP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_GOSP)
            Me.columnPI_KOJI = New Global.System.Data.DataColumn("PI_KOJI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_KOJI)
            Me.columnPI_IMA = New Global.System.Data.DataColumn("PI_IMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_IMA)
            Me.columnPI_POSLU = New Global.System.Data.DataColumn("PI_POSLU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_POSLU)
            Me.columnPI_NAPUTDAN = New Global.System.Data.DataColumn("PI_NAPUTDAN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_NAPUTDAN)
            Me.columnPI_NAPUTSATI = New Global.System.Data.DataColumn("PI_NAPUTSATI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_NAPUTSATI)
            Me.columnPI_TRAJATI = New Global.System.Data.DataColumn("PI_TRAJATI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_TRAJATI)
            Me.columnPI_PRAVAC = New Global.System.Data.DataColumn("PI_PRAVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_PRAVAC)
            Me.columnPI_PREVOZ = New Global.System.Data.DataColumn("PI_PREVOZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_PREVOZ)
            Me.columnPI_OBEZBJEDENI = New Global.System.Data.DataColumn("PI_OBEZBJEDENI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_OBEZBJEDENI)
            Me.columnPI_DNEVNICA = New Global.System.Data.DataColumn("PI_DNEVNICA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_DNEVNICA)
            Me.columnPI_DNEVNICA2 = New Global.System.Data.DataColumn("PI_DNEVNICA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_DNEVNICA2)
            Me.columnPI_VAL1 = New Global.System.Data.DataColumn("PI_VAL1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_VAL1)
            Me.columnPI_IZNOS1 = New Global.System.Data.DataColumn("PI_IZNOS1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_IZNOS1)
            Me.columnPI_VAL2 = New Global.System.Data.DataColumn("PI_VAL2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_VAL2)
            Me.columnPI_IZNOS2 = New Global.System.Data.DataColumn("PI_IZNOS2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_IZNOS2)
            Me.columnPI_VAL3 = New Global.System.Data.DataColumn("PI_VAL3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_VAL3)
            Me.columnPI_IZNOS3 = New Global.System.Data.DataColumn("PI_IZNOS3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_IZNOS3)
            Me.columnPI_VAL4 = New Global.System.Data.DataColumn("PI_VAL4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_VAL4)
            Me.columnPI_IZNOS4 = New Global.System.Data.DataColumn("PI_IZNOS4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_IZNOS4)
            Me.columnPI_DANA = New Global.System.Data.DataColumn("PI_DANA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_DANA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewdtPutniInoRow() As dtPutniInoRow
            Return CType(Me.NewRow,dtPutniInoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtPutniInoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtPutniInoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtPutniInoRowChangedEvent) Is Nothing) Then
                RaiseEvent dtPutniInoRowChanged(Me, New dtPutniInoRowChangeEvent(CType(e.Row,dtPutniInoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtPutniInoRowChangingEvent) Is Nothing) Then
                RaiseEvent dtPutniInoRowChanging(Me, New dtPutniInoRowChangeEvent(CType(e.Row,dtPutniInoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtPutniInoRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtPutniInoRowDeleted(Me, New dtPutniInoRowChangeEvent(CType(e.Row,dtPutniInoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dtPutniInoRowDeletingEvent) Is Nothing) Then
                RaiseEvent dtPutniInoRowDeleting(Me, New dtPutniInoRowChangeEvent(CType(e.Row,dtPutniInoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovedtPutniInoRow(ByVal row As dtPutniInoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PIzvjestaji = New PIzvjestaji()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dtPutniInoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dtVirmaniDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtVirmaniRow)
        
        Private columnVI_VIRMANID As Global.System.Data.DataColumn
        
        Private columnVI_UPLATIO As Global.System.Data.DataColumn
        
        Private columnVI_SVRHA As Global.System.Data.DataColumn
        
        Private columnVI_PRIM As Global.System.Data.DataColumn
        
        Private columnVI_MJESTO As Global.System.Data.DataColumn
        
        Private columnKM As Global.System.Data.DataColumn
        
        Private columnVI_HITNO As Global.System.Data.DataColumn
        
        Private columnVI_VRSTAU As Global.System.Data.DataColumn
        
        Private columnVI_SELECT As Global.System.Data.DataColumn
        
        Private columnD1 As Global.System.Data.DataColumn
        
        Private columnD2 As Global.System.Data.DataColumn
        
        Private columnD3 As Global.System.Data.DataColumn
        
        Private columnD4 As Global.System.Data.DataColumn
        
        Private columnD5 As Global.System.Data.DataColumn
        
        Private columnD6 As Global.System.Data.DataColumn
        
        Private columnR101 As Global.System.Data.DataColumn
        
        Private columnR102 As Global.System.Data.DataColumn
        
        Private columnR103 As Global.System.Data.DataColumn
        
        Private columnR104 As Global.System.Data.DataColumn
        
        Private columnR105 As Global.System.Data.DataColumn
        
        Private columnR106 As Global.System.Data.DataColumn
        
        Private columnR107 As Global.System.Data.DataColumn
        
        Private columnR108 As Global.System.Data.DataColumn
        
        Private columnR109 As Global.System.Data.DataColumn
        
        Private columnR110 As Global.System.Data.DataColumn
        
        Private columnR111 As Global.System.Data.DataColumn
        
        Private columnR112 As Global.System.Data.DataColumn
        
        Private columnR113 As Global.System.Data.DataColumn
        
        Private columnR114 As Global.System.Data.DataColumn
        
        Private columnR115 As Global.System.Data.DataColumn
        
        Private columnR116 As Global.System.Data.DataColumn
        
        Private columnR201 As Global.System.Data.DataColumn
        
        Private columnR202 As Global.System.Data.DataColumn
        
        Private columnR203 As Global.System.Data.DataColumn
        
        Private columnR204 As Global.System.Data.DataColumn
        
        Private columnR205 As Global.System.Data.DataColumn
        
        Private columnR206 As Global.System.Data.DataColumn
        
        Private columnR207 As Global.System.Data.DataColumn
        
        Private columnR208 As Global.System.Data.DataColumn
        
        Private columnR209 As Global.System.Data.DataColumn
        
        Private columnR210 As Global.System.Data.DataColumn
        
        Private columnR211 As Global.System.Data.DataColumn
        
        Private columnR212 As Global.System.Data.DataColumn
        
        Private columnR213 As Global.System.Data.DataColumn
        
        Private columnR214 As Global.System.Data.DataColumn
        
        Private columnR215 As Global.System.Data.DataColumn
        
        Private columnR216 As Global.System.Data.DataColumn
        
        Private columnBPO1 As Global.System.Data.DataColumn
        
        Private columnBPO2 As Global.System.Data.DataColumn
        
        Private columnBPO3 As Global.System.Data.DataColumn
        
        Private columnBPO4 As Global.System.Data.DataColumn
        
        Private columnBPO5 As Global.System.Data.DataColumn
        
        Private columnBPO6 As Global.System.Data.DataColumn
        
        Private columnBPO7 As Global.System.Data.DataColumn
        
        Private columnBPO8 As Global.System.Data.DataColumn
        
        Private columnBPO9 As Global.System.Data.DataColumn
        
        Private columnBPO10 As Global.System.Data.DataColumn
        
        Private columnBPO11 As Global.System.Data.DataColumn
        
        Private columnBPO12 As Global.System.Data.DataColumn
        
        Private columnBPO13 As Global.System.Data.DataColumn
        
        Private columnVRSTAP1 As Global.System.Data.DataColumn
        
        Private columnVRSTAP2 As Global.System.Data.DataColumn
        
        Private columnVRSTAP3 As Global.System.Data.DataColumn
        
        Private columnVRSTAP4 As Global.System.Data.DataColumn
        
        Private columnVRSTAP5 As Global.System.Data.DataColumn
        
        Private columnVRSTAP6 As Global.System.Data.DataColumn
        
        Private columnOPCINA1 As Global.System.Data.DataColumn
        
        Private columnOPCINA2 As Global.System.Data.DataColumn
        
        Private columnOPCINA3 As Global.System.Data.DataColumn
        
        Private columnBUORG1 As Global.System.Data.DataColumn
        
        Private columnBUORG2 As Global.System.Data.DataColumn
        
        Private columnBUORG3 As Global.System.Data.DataColumn
        
        Private columnBUORG4 As Global.System.Data.DataColumn
        
        Private columnBUORG5 As Global.System.Data.DataColumn
        
        Private columnBUORG6 As Global.System.Data.DataColumn
        
        Private columnBUORG7 As Global.System.Data.DataColumn
        
        Private columnPNB1 As Global.System.Data.DataColumn
        
        Private columnPNB2 As Global.System.Data.DataColumn
        
        Private columnPNB3 As Global.System.Data.DataColumn
        
        Private columnPNB4 As Global.System.Data.DataColumn
        
        Private columnPNB5 As Global.System.Data.DataColumn
        
        Private columnPNB6 As Global.System.Data.DataColumn
        
        Private columnPNB7 As Global.System.Data.DataColumn
        
        Private columnPNB8 As Global.System.Data.DataColumn
        
        Private columnPNB9 As Global.System.Data.DataColumn
        
        Private columnPNB10 As Global.System.Data.DataColumn
        
        Private columnOD1 As Global.System.Data.DataColumn
        
        Private columnOD2 As Global.System.Data.DataColumn
        
        Private columnOD3 As Global.System.Data.DataColumn
        
        Private columnOD4 As Global.System.Data.DataColumn
        
        Private columnOD5 As Global.System.Data.DataColumn
        
        Private columnOD6 As Global.System.Data.DataColumn
        
        Private columnDO1 As Global.System.Data.DataColumn
        
        Private columnDO2 As Global.System.Data.DataColumn
        
        Private columnDO3 As Global.System.Data.DataColumn
        
        Private columnDO4 As Global.System.Data.DataColumn
        
        Private columnDO5 As Global.System.Data.DataColumn
        
        Private columnDO6 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtVirmani"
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
        Public ReadOnly Property VI_VIRMANIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_VIRMANID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VI_UPLATIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_UPLATIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VI_SVRHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_SVRHA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VI_PRIMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_PRIM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VI_MJESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_MJESTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKM
            End Get
        End Property
        
    End Class
    
End Class
