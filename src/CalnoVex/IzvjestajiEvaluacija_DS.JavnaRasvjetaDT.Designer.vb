Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JavnaRasvjetaDTDataTable
        Inherits Global.System.Data.TypedTableBase(Of JavnaRasvjetaDTRow)
        
        Private columnKanton As Global.System.Data.DataColumn
        
        Private columnPredmet As Global.System.Data.DataColumn
        
        Private columnOpcina As Global.System.Data.DataColumn
        
        Private columnNapomena As Global.System.Data.DataColumn
        
        Private columnJP11_PO As Global.System.Data.DataColumn
        
        Private columnJP12_PO As Global.System.Data.DataColumn
        
        Private columnJP1_PO As Global.System.Data.DataColumn
        
        Private columnJP11_BB As Global.System.Data.DataColumn
        
        Private columnJP12_BB As Global.System.Data.DataColumn
        
        Private columnJP1_BB As Global.System.Data.DataColumn
        
        Private columnJP21_PO As Global.System.Data.DataColumn
        
        Private columnJP2_PO As Global.System.Data.DataColumn
        
        Private columnJP21_BB As Global.System.Data.DataColumn
        
        Private columnJP2_BB As Global.System.Data.DataColumn
        
        Private columnJP31_PO As Global.System.Data.DataColumn
        
        Private columnJP3_PO As Global.System.Data.DataColumn
        
        Private columnJP31_BB As Global.System.Data.DataColumn
        
        Private columnJP3_BB As Global.System.Data.DataColumn
        
        Private columnJP41_PO As Global.System.Data.DataColumn
        
        Private columnJP4_PO As Global.System.Data.DataColumn
        
        Private columnJP41_BB As Global.System.Data.DataColumn
        
        Private columnJP4_BB As Global.System.Data.DataColumn
        
        Private columnJP51_PO As Global.System.Data.DataColumn
        
        Private columnJP5_PO As Global.System.Data.DataColumn
        
        Private columnJP51_BB As Global.System.Data.DataColumn
        
        Private columnJP5_BB As Global.System.Data.DataColumn
        
        Private columnJPU_PO As Global.System.Data.DataColumn
        
        Private columnJPU_BB As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnKanton = New Global.System.Data.DataColumn("Kanton", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanton)
            Me.columnPredmet = New Global.System.Data.DataColumn("Predmet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredmet)
            Me.columnOpcina = New Global.System.Data.DataColumn("Opcina", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpcina)
            Me.columnNapomena = New Global.System.Data.DataColumn("Napomena", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNapomena)
            Me.columnJP11_PO = New Global.System.Data.DataColumn("JP11_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP11_PO)
            Me.columnJP12_PO = New Global.System.Data.DataColumn("JP12_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP12_PO)
            Me.columnJP1_PO = New Global.System.Data.DataColumn("JP1_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP1_PO)
            Me.columnJP11_BB = New Global.System.Data.DataColumn("JP11_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP11_BB)
            Me.columnJP12_BB = New Global.System.Data.DataColumn("JP12_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP12_BB)
            Me.columnJP1_BB = New Global.System.Data.DataColumn("JP1_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP1_BB)
            Me.columnJP21_PO = New Global.System.Data.DataColumn("JP21_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP21_PO)
            Me.columnJP2_PO = New Global.System.Data.DataColumn("JP2_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP2_PO)
            Me.columnJP21_BB = New Global.System.Data.DataColumn("JP21_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP21_BB)
            Me.columnJP2_BB = New Global.System.Data.DataColumn("JP2_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP2_BB)
            Me.columnJP31_PO = New Global.System.Data.DataColumn("JP31_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP31_PO)
            Me.columnJP3_PO = New Global.System.Data.DataColumn("JP3_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP3_PO)
            Me.columnJP31_BB = New Global.System.Data.DataColumn("JP31_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP31_BB)
            Me.columnJP3_BB = New Global.System.Data.DataColumn("JP3_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP3_BB)
            Me.columnJP41_PO = New Global.System.Data.DataColumn("JP41_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP41_PO)
            Me.columnJP4_PO = New Global.System.Data.DataColumn("JP4_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP4_PO)
            Me.columnJP41_BB = New Global.System.Data.DataColumn("JP41_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP41_BB)
            Me.columnJP4_BB = New Global.System.Data.DataColumn("JP4_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP4_BB)
            Me.columnJP51_PO = New Global.System.Data.DataColumn("JP51_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP51_PO)
            Me.columnJP5_PO = New Global.System.Data.DataColumn("JP5_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP5_PO)
            Me.columnJP51_BB = New Global.System.Data.DataColumn("JP51_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP51_BB)
            Me.columnJP5_BB = New Global.System.Data.DataColumn("JP5_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJP5_BB)
            Me.columnJPU_PO = New Global.System.Data.DataColumn("JPU_PO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJPU_PO)
            Me.columnJPU_BB = New Global.System.Data.DataColumn("JPU_BB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJPU_BB)
            Me.columnJP2_PO.Caption = "JP2_PO"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewJavnaRasvjetaDTRow() As JavnaRasvjetaDTRow
            Return CType(Me.NewRow,JavnaRasvjetaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JavnaRasvjetaDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JavnaRasvjetaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.JavnaRasvjetaDTRowChangedEvent) Is Nothing) Then
                RaiseEvent JavnaRasvjetaDTRowChanged(Me, New JavnaRasvjetaDTRowChangeEvent(CType(e.Row,JavnaRasvjetaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.JavnaRasvjetaDTRowChangingEvent) Is Nothing) Then
                RaiseEvent JavnaRasvjetaDTRowChanging(Me, New JavnaRasvjetaDTRowChangeEvent(CType(e.Row,JavnaRasvjetaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JavnaRasvjetaDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent JavnaRasvjetaDTRowDeleted(Me, New JavnaRasvjetaDTRowChangeEvent(CType(e.Row,JavnaRasvjetaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JavnaRasvjetaDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent JavnaRasvjetaDTRowDeleting(Me, New JavnaRasvjetaDTRowChangeEvent(CType(e.Row,JavnaRasvjetaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveJavnaRasvjetaDTRow(ByVal row As JavnaRasvjetaDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As IzvjestajiEvaluacija_DS = New IzvjestajiEvaluacija_DS()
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
            attribute2.FixedValue = "JavnaRasvjetaDTDataTable"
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
    Partial Public Class JR2_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of JR2_DTRow)
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnKANTON As Global.System.Data.DataColumn
        
        Private columnOPCINA As Global.System.Data.DataColumn
        
        Private columnTROSKOVI As Global.System.Data.DataColumn
        
        Private columnPOTROSNJA As Global.System.Data.DataColumn
        
        Private columnEMISIJA As Global.System.Data.DataColumn
        
        Private columnBODOVI As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "JR2_DT"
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
        Public ReadOnly Property RBRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRBR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NAZIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KANTONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKANTON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OPCINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TROSKOVIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTROSKOVI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property POTROSNJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOTROSNJA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EMISIJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMISIJA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BODOVIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBODOVI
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As JR2_DTRow
            Get
                Return CType(Me.Rows(index),JR2_DTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event JR2_DTRowChanging As JR2_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event JR2_DTRowChanged As JR2_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event JR2_DTRowDeleting As JR2_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event JR2_DTRowDeleted As JR2_DTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddJR2_DTRow(ByVal row As JR2_DTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddJR2_DTRow(ByVal RBR As Integer, ByVal NAZIV As String, ByVal KANTON As String, ByVal OPCINA As String, ByVal TROSKOVI As Decimal, ByVal POTROSNJA As Decimal, ByVal EMISIJA As Decimal, ByVal BODOVI As Decimal) As JR2_DTRow
            Dim rowJR2_DTRow As JR2_DTRow = CType(Me.NewRow,JR2_DTRow)
            Dim columnValuesArray() As Object = New Object() {RBR, NAZIV, KANTON, OPCINA, TROSKOVI, POTROSNJA, EMISIJA, BODOVI}
            rowJR2_DTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJR2_DTRow)
            Return rowJR2_DTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JR2_DTDataTable = CType(MyBase.Clone,JR2_DTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JR2_DTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnKANTON = MyBase.Columns("KANTON")
            Me.columnOPCINA = MyBase.Columns("OPCINA")
            Me.columnTROSKOVI = MyBase.Columns("TROSKOVI")
            Me.columnPOTROSNJA = MyBase.Columns("POTROSNJA")
            Me.columnEMISIJA = MyBase.Columns("EMISIJA")
            Me.columnBODOVI = MyBase.Columns("BODOVI")
        End Sub
        
    End Class
    
End Class
