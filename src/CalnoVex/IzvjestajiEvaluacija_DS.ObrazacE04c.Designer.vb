Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04cDataTable
        Inherits Global.System.Data.TypedTableBase(Of ObrazacE04cRow)
        
        Private columnEVID As Global.System.Data.DataColumn
        
        Private columnA As Global.System.Data.DataColumn
        
        Private columnB As Global.System.Data.DataColumn
        
        Private columnC As Global.System.Data.DataColumn
        
        Private columnD As Global.System.Data.DataColumn
        
        Private columnE As Global.System.Data.DataColumn
        
        Private columnF As Global.System.Data.DataColumn
        
        Private columnG As Global.System.Data.DataColumn
        
        Private columnH As Global.System.Data.DataColumn
        
        Private columnI As Global.System.Data.DataColumn
        
        Private columnJ As Global.System.Data.DataColumn
        
        Private columnNAPOMENA As Global.System.Data.DataColumn
        
        Private columnPROJEKAT As Global.System.Data.DataColumn
        
        Private columnEMAX As Global.System.Data.DataColumn
        
        Private columnFMAX As Global.System.Data.DataColumn
        
        Private columnGMAX As Global.System.Data.DataColumn
        
        Private columnHMAX As Global.System.Data.DataColumn
        
        Private columnIMAX As Global.System.Data.DataColumn
        
        Private columnREDNIBROJ As Global.System.Data.DataColumn
        
        Private columnVRIJEDNOST As Global.System.Data.DataColumn
        
        Private columnTRAZENO As Global.System.Data.DataColumn
        
        Private columnPRIJEDLOG As Global.System.Data.DataColumn
        
        Private columnSUFINANSIRANJE As Global.System.Data.DataColumn
        
        Private columnDRUGIDONATORI As Global.System.Data.DataColumn
        
        Private columnDOD1 As Global.System.Data.DataColumn
        
        Private columnDOD2 As Global.System.Data.DataColumn
        
        Private columnDOD3 As Global.System.Data.DataColumn
        
        Private columnDOD4 As Global.System.Data.DataColumn
        
        Private columnDOD5 As Global.System.Data.DataColumn
        
        Private columnDOD6 As Global.System.Data.DataColumn
        
        Private columnDOD7 As Global.System.Data.DataColumn
        
        Private columnDOD8 As Global.System.Data.DataColumn
        
        Private columnDOD9 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddObrazacE04cRow(ByVal EVID As String, ByVal A As String, ByVal B As String, ByVal C As String, ByVal D As String, ByVal E As Double, ByVal F As Double, ByVal G As Double, ByVal H As Double, ByVal I As Double, ByVal J As Double, ByVal NAPOMENA As String, ByVal PROJEKAT As String, ByVal EMAX As Double, ByVal FMAX As Double, ByVal GMAX As Double, ByVal HMAX As Double, ByVal IMAX As Double, ByVal REDNIBROJ As String, ByVal VRIJEDNOST As Double, ByVal TRAZENO As Double, ByVal PRIJEDLOG As Double, ByVal SUFINANSIRANJE As Double, ByVal DRUGIDONATORI As Double, ByVal DOD1 As String, ByVal DOD2 As String, ByVal DOD3 As String, ByVal DOD4 As String, ByVal DOD5 As String, ByVal DOD6 As String, ByVal DOD7 As String, ByVal DOD8 As String, ByVal DOD9 As String) As ObrazacE04cRow
            Dim rowObrazacE04cRow As ObrazacE04cRow = CType(Me.NewRow,ObrazacE04cRow)
            Dim columnValuesArray() As Object = New Object() {EVID, A, B, C, D, E, F, G, H, I, J, NAPOMENA, PROJEKAT, EMAX, FMAX, GMAX, HMAX, IMAX, REDNIBROJ, VRIJEDNOST, TRAZENO, PRIJEDLOG, SUFINANSIRANJE, DRUGIDONATORI, DOD1, DOD2, DOD3, DOD4, DOD5, DOD6, DOD7, DOD8, DOD9}
            rowObrazacE04cRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowObrazacE04cRow)
            Return rowObrazacE04cRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ObrazacE04cDataTable = CType(MyBase.Clone,ObrazacE04cDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ObrazacE04cDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEVID = MyBase.Columns("EVID")
            Me.columnA = MyBase.Columns("A")
            Me.columnB = MyBase.Columns("B")
            Me.columnC = MyBase.Columns("C")
            Me.columnD = MyBase.Columns("D")
            Me.columnE = MyBase.Columns("E")
            Me.columnF = MyBase.Columns("F")
            Me.columnG = MyBase.Columns("G")
            Me.columnH = MyBase.Columns("H")
            Me.columnI = MyBase.Columns("I")
            Me.columnJ = MyBase.Columns("J")
            Me.columnNAPOMENA = MyBase.Columns("NAPOMENA")
            Me.columnPROJEKAT = MyBase.Columns("PROJEKAT")
            Me.columnEMAX = MyBase.Columns("EMAX")
            Me.columnFMAX = MyBase.Columns("FMAX")
            Me.columnGMAX = MyBase.Columns("GMAX")
            Me.columnHMAX = MyBase.Columns("HMAX")
            Me.columnIMAX = MyBase.Columns("IMAX")
            Me.columnREDNIBROJ = MyBase.Columns("REDNIBROJ")
            Me.columnVRIJEDNOST = MyBase.Columns("VRIJEDNOST")
            Me.columnTRAZENO = MyBase.Columns("TRAZENO")
            Me.columnPRIJEDLOG = MyBase.Columns("PRIJEDLOG")
            Me.columnSUFINANSIRANJE = MyBase.Columns("SUFINANSIRANJE")
            Me.columnDRUGIDONATORI = MyBase.Columns("DRUGIDONATORI")
            Me.columnDOD1 = MyBase.Columns("DOD1")
            Me.columnDOD2 = MyBase.Columns("DOD2")
            Me.columnDOD3 = MyBase.Columns("DOD3")
            Me.columnDOD4 = MyBase.Columns("DOD4")
            Me.columnDOD5 = MyBase.Columns("DOD5")
            Me.columnDOD6 = MyBase.Columns("DOD6")
            Me.columnDOD7 = MyBase.Columns("DOD7")
            Me.columnDOD8 = MyBase.Columns("DOD8")
            Me.columnDOD9 = MyBase.Columns("DOD9")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEVID = New Global.System.Data.DataColumn("EVID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVID)
            Me.columnA = New Global.System.Data.DataColumn("A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA)
            Me.columnB = New Global.System.Data.DataColumn("B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB)
            Me.columnC = New Global.System.Data.DataColumn("C", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC)
            Me.columnD = New Global.System.Data.DataColumn("D", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD)
            Me.columnE = New Global.System.Data.DataColumn("E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE)
            Me.columnF = New Global.System.Data.DataColumn("F", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF)
            Me.columnG = New Global.System.Data.DataColumn("G", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG)
            Me.columnH = New Global.System.Data.DataColumn("H", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH)
            Me.columnI = New Global.System.Data.DataColumn("I", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI)
            Me.columnJ = New Global.System.Data.DataColumn("J", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJ)
            Me.columnNAPOMENA = New Global.System.Data.DataColumn("NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENA)
            Me.columnPROJEKAT = New Global.System.Data.DataColumn("PROJEKAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJEKAT)
            Me.columnEMAX = New Global.System.Data.DataColumn("EMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMAX)
            Me.columnFMAX = New Global.System.Data.DataColumn("FMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFMAX)
            Me.columnGMAX = New Global.System.Data.DataColumn("GMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGMAX)
            Me.columnHMAX = New Global.System.Data.DataColumn("HMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHMAX)
            Me.columnIMAX = New Global.System.Data.DataColumn("IMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMAX)
            Me.columnREDNIBROJ = New Global.System.Data.DataColumn("REDNIBROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREDNIBROJ)
            Me.columnVRIJEDNOST = New Global.System.Data.DataColumn("VRIJEDNOST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRIJEDNOST)
            Me.columnTRAZENO = New Global.System.Data.DataColumn("TRAZENO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRAZENO)
            Me.columnPRIJEDLOG = New Global.System.Data.DataColumn("PRIJEDLOG", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRIJEDLOG)
            Me.columnSUFINANSIRANJE = New Global.System.Data.DataColumn("SUFINANSIRANJE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUFINANSIRANJE)
            Me.columnDRUGIDONATORI = New Global.System.Data.DataColumn("DRUGIDONATORI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDRUGIDONATORI)
            Me.columnDOD1 = New Global.System.Data.DataColumn("DOD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD1)
            Me.columnDOD2 = New Global.System.Data.DataColumn("DOD2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD2)
            Me.columnDOD3 = New Global.System.Data.DataColumn("DOD3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD3)
            Me.columnDOD4 = New Global.System.Data.DataColumn("DOD4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD4)
            Me.columnDOD5 = New Global.System.Data.DataColumn("DOD5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD5)
            Me.columnDOD6 = New Global.System.Data.DataColumn("DOD6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD6)
            Me.columnDOD7 = New Global.System.Data.DataColumn("DOD7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD7)
            Me.columnDOD8 = New Global.System.Data.DataColumn("DOD8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD8)
            Me.columnDOD9 = New Global.System.Data.DataColumn("DOD9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOD9)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewObrazacE04cRow() As ObrazacE04cRow
            Return CType(Me.NewRow,ObrazacE04cRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ObrazacE04cRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ObrazacE04cRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ObrazacE04cRowChangedEvent) Is Nothing) Then
                RaiseEvent ObrazacE04cRowChanged(Me, New ObrazacE04cRowChangeEvent(CType(e.Row,ObrazacE04cRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ObrazacE04cRowChangingEvent) Is Nothing) Then
                RaiseEvent ObrazacE04cRowChanging(Me, New ObrazacE04cRowChangeEvent(CType(e.Row,ObrazacE04cRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ObrazacE04cRowDeletedEvent) Is Nothing) Then
                RaiseEvent ObrazacE04cRowDeleted(Me, New ObrazacE04cRowChangeEvent(CType(e.Row,ObrazacE04cRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ObrazacE04cRowDeletingEvent) Is Nothing) Then
                RaiseEvent ObrazacE04cRowDeleting(Me, New ObrazacE04cRowChangeEvent(CType(e.Row,ObrazacE04cRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveObrazacE04cRow(ByVal row As ObrazacE04cRow)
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
            attribute2.FixedValue = "ObrazacE04cDataTable"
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
    Partial Public Class ObrazacP01aDataTable
        Inherits Global.System.Data.TypedTableBase(Of ObrazacP01aRow)
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnListBr As Global.System.Data.DataColumn
        
        Private columnProtokol As Global.System.Data.DataColumn
        
        Private columnKanton As Global.System.Data.DataColumn
        
        Private columnPartner As Global.System.Data.DataColumn
        
        Private columnNaziv As Global.System.Data.DataColumn
        
        Private columnVrijednost As Global.System.Data.DataColumn
        
        Private columnTrazeno As Global.System.Data.DataColumn
        
        Private columnPrijedlog As Global.System.Data.DataColumn
        
        Private columnTT As Global.System.Data.DataColumn
        
        Private columnPROJEKAT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ObrazacP01a"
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
        Public ReadOnly Property ListBrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListBr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProtokolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtokol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KantonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanton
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
        Public ReadOnly Property VrijednostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVrijednost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TrazenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrazeno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PrijedlogColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrijedlog
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PROJEKATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJEKAT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ObrazacP01aRow
            Get
                Return CType(Me.Rows(index),ObrazacP01aRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacP01aRowChanging As ObrazacP01aRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacP01aRowChanged As ObrazacP01aRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacP01aRowDeleting As ObrazacP01aRowChangeEventHandler
        
    End Class
    
End Class
