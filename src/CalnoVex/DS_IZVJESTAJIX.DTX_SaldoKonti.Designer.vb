Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_SaldoKontiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_SaldoKontiRow)
        
        Private columnPARTNER As Global.System.Data.DataColumn
        
        Private columnUGOVOR As Global.System.Data.DataColumn
        
        Private columnKONTO As Global.System.Data.DataColumn
        
        Private columnVN As Global.System.Data.DataColumn
        
        Private columnNALOG As Global.System.Data.DataColumn
        
        Private columnDATNALOG As Global.System.Data.DataColumn
        
        Private columnDOK As Global.System.Data.DataColumn
        
        Private columnDATDOK As Global.System.Data.DataColumn
        
        Private columnPROJEKAT As Global.System.Data.DataColumn
        
        Private columnDUGUJE As Global.System.Data.DataColumn
        
        Private columnPOTRAZUJE As Global.System.Data.DataColumn
        
        Private columnOPIS As Global.System.Data.DataColumn
        
        Private columnSALDO As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_SaldoKontiRowDeleting As DTX_SaldoKontiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_SaldoKontiRowDeleted As DTX_SaldoKontiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddDTX_SaldoKontiRow(ByVal row As DTX_SaldoKontiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDTX_SaldoKontiRow(ByVal PARTNER As String, ByVal UGOVOR As String, ByVal KONTO As String, ByVal VN As String, ByVal NALOG As String, ByVal DATNALOG As Date, ByVal DOK As String, ByVal DATDOK As Date, ByVal PROJEKAT As String, ByVal DUGUJE As Decimal, ByVal POTRAZUJE As Decimal, ByVal OPIS As String, ByVal SALDO As Decimal) As DTX_SaldoKontiRow
            Dim rowDTX_SaldoKontiRow As DTX_SaldoKontiRow = CType(Me.NewRow,DTX_SaldoKontiRow)
            Dim columnValuesArray() As Object = New Object() {PARTNER, UGOVOR, KONTO, VN, NALOG, DATNALOG, DOK, DATDOK, PROJEKAT, DUGUJE, POTRAZUJE, OPIS, SALDO}
            rowDTX_SaldoKontiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTX_SaldoKontiRow)
            Return rowDTX_SaldoKontiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTX_SaldoKontiDataTable = CType(MyBase.Clone,DTX_SaldoKontiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTX_SaldoKontiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPARTNER = MyBase.Columns("PARTNER")
            Me.columnUGOVOR = MyBase.Columns("UGOVOR")
            Me.columnKONTO = MyBase.Columns("KONTO")
            Me.columnVN = MyBase.Columns("VN")
            Me.columnNALOG = MyBase.Columns("NALOG")
            Me.columnDATNALOG = MyBase.Columns("DATNALOG")
            Me.columnDOK = MyBase.Columns("DOK")
            Me.columnDATDOK = MyBase.Columns("DATDOK")
            Me.columnPROJEKAT = MyBase.Columns("PROJEKAT")
            Me.columnDUGUJE = MyBase.Columns("DUGUJE")
            Me.columnPOTRAZUJE = MyBase.Columns("POTRAZUJE")
            Me.columnOPIS = MyBase.Columns("OPIS")
            Me.columnSALDO = MyBase.Columns("SALDO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPARTNER = New Global.System.Data.DataColumn("PARTNER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTNER)
            Me.columnUGOVOR = New Global.System.Data.DataColumn("UGOVOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUGOVOR)
            Me.columnKONTO = New Global.System.Data.DataColumn("KONTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKONTO)
            Me.columnVN = New Global.System.Data.DataColumn("VN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVN)
            Me.columnNALOG = New Global.System.Data.DataColumn("NALOG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNALOG)
            Me.columnDATNALOG = New Global.System.Data.DataColumn("DATNALOG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATNALOG)
            Me.columnDOK = New Global.System.Data.DataColumn("DOK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOK)
            Me.columnDATDOK = New Global.System.Data.DataColumn("DATDOK", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATDOK)
            Me.columnPROJEKAT = New Global.System.Data.DataColumn("PROJEKAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJEKAT)
            Me.columnDUGUJE = New Global.System.Data.DataColumn("DUGUJE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDUGUJE)
            Me.columnPOTRAZUJE = New Global.System.Data.DataColumn("POTRAZUJE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOTRAZUJE)
            Me.columnOPIS = New Global.System.Data.DataColumn("OPIS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPIS)
            Me.columnSALDO = New Global.System.Data.DataColumn("SALDO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALDO)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewDTX_SaldoKontiRow() As DTX_SaldoKontiRow
            Return CType(Me.NewRow,DTX_SaldoKontiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTX_SaldoKontiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTX_SaldoKontiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTX_SaldoKontiRowChangedEvent) Is Nothing) Then
                RaiseEvent DTX_SaldoKontiRowChanged(Me, New DTX_SaldoKontiRowChangeEvent(CType(e.Row,DTX_SaldoKontiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTX_SaldoKontiRowChangingEvent) Is Nothing) Then
                RaiseEvent DTX_SaldoKontiRowChanging(Me, New DTX_SaldoKontiRowChangeEvent(CType(e.Row,DTX_SaldoKontiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTX_SaldoKontiRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTX_SaldoKontiRowDeleted(Me, New DTX_SaldoKontiRowChangeEvent(CType(e.Row,DTX_SaldoKontiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTX_SaldoKontiRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTX_SaldoKontiRowDeleting(Me, New DTX_SaldoKontiRowChangeEvent(CType(e.Row,DTX_SaldoKontiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveDTX_SaldoKontiRow(ByVal row As DTX_SaldoKontiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_IZVJESTAJIX = New DS_IZVJESTAJIX()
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
            attribute2.FixedValue = "DTX_SaldoKontiDataTable"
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
    
End Class
