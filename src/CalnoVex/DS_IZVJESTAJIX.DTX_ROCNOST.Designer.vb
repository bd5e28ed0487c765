Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_ROCNOSTDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_ROCNOSTRow)
        
        Private columnTENDERID As Global.System.Data.DataColumn
        
        Private columnGRUPA1 As Global.System.Data.DataColumn
        
        Private columnGRUPA2 As Global.System.Data.DataColumn
        
        Private columnWBCODE As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnUGOVORENO As Global.System.Data.DataColumn
        
        Private columnANEKS As Global.System.Data.DataColumn
        
        Private columnFAKTURIRANO As Global.System.Data.DataColumn
        
        Private columnSIGNEDON As Global.System.Data.DataColumn
        
        Private columnCOMPLETED As Global.System.Data.DataColumn
        
        Private columnRAZLIKA As Global.System.Data.DataColumn
        
        Private columnNEUTROSENO As Global.System.Data.DataColumn
        
        Private columnOSTATAK As Global.System.Data.DataColumn
        
        Private columnGODINA1 As Global.System.Data.DataColumn
        
        Private columnGODINA2 As Global.System.Data.DataColumn
        
        Private columnGODINA3 As Global.System.Data.DataColumn
        
        Private columnGODINA4 As Global.System.Data.DataColumn
        
        Private columnGODINA5 As Global.System.Data.DataColumn
        
        Private columnGODINA5A As Global.System.Data.DataColumn
        
        Private columnCOMPLETEDPLAN As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_ROCNOSTRowChanging As DTX_ROCNOSTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_ROCNOSTRowChanged As DTX_ROCNOSTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_ROCNOSTRowDeleting As DTX_ROCNOSTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_ROCNOSTRowDeleted As DTX_ROCNOSTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddDTX_ROCNOSTRow(ByVal row As DTX_ROCNOSTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDTX_ROCNOSTRow( _
                    ByVal TENDERID As Integer,  _
                    ByVal GRUPA1 As String,  _
                    ByVal GRUPA2 As String,  _
                    ByVal WBCODE As String,  _
                    ByVal NAZIV As String,  _
                    ByVal UGOVORENO As Decimal,  _
                    ByVal ANEKS As Decimal,  _
                    ByVal FAKTURIRANO As Decimal,  _
                    ByVal SIGNEDON As Date,  _
                    ByVal COMPLETED As Date,  _
                    ByVal RAZLIKA As Decimal,  _
                    ByVal NEUTROSENO As Decimal,  _
                    ByVal OSTATAK As Decimal,  _
                    ByVal GODINA1 As Decimal,  _
                    ByVal GODINA2 As Decimal,  _
                    ByVal GODINA3 As Decimal,  _
                    ByVal GODINA4 As Decimal,  _
                    ByVal GODINA5 As Decimal,  _
                    ByVal GODINA5A As Decimal,  _
                    ByVal COMPLETEDPLAN As Date) As DTX_ROCNOSTRow
            Dim rowDTX_ROCNOSTRow As DTX_ROCNOSTRow = CType(Me.NewRow,DTX_ROCNOSTRow)
            Dim columnValuesArray() As Object = New Object() {TENDERID, GRUPA1, GRUPA2, WBCODE, NAZIV, UGOVORENO, ANEKS, FAKTURIRANO, SIGNEDON, COMPLETED, RAZLIKA, NEUTROSENO, OSTATAK, GODINA1, GODINA2, GODINA3, GODINA4, GODINA5, GODINA5A, COMPLETEDPLAN}
            rowDTX_ROCNOSTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTX_ROCNOSTRow)
            Return rowDTX_ROCNOSTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTX_ROCNOSTDataTable = CType(MyBase.Clone,DTX_ROCNOSTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTX_ROCNOSTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTENDERID = MyBase.Columns("TENDERID")
            Me.columnGRUPA1 = MyBase.Columns("GRUPA1")
            Me.columnGRUPA2 = MyBase.Columns("GRUPA2")
            Me.columnWBCODE = MyBase.Columns("WBCODE")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnUGOVORENO = MyBase.Columns("UGOVORENO")
            Me.columnANEKS = MyBase.Columns("ANEKS")
            Me.columnFAKTURIRANO = MyBase.Columns("FAKTURIRANO")
            Me.columnSIGNEDON = MyBase.Columns("SIGNEDON")
            Me.columnCOMPLETED = MyBase.Columns("COMPLETED")
            Me.columnRAZLIKA = MyBase.Columns("RAZLIKA")
            Me.columnNEUTROSENO = MyBase.Columns("NEUTROSENO")
            Me.columnOSTATAK = MyBase.Columns("OSTATAK")
            Me.columnGODINA1 = MyBase.Columns("GODINA1")
            Me.columnGODINA2 = MyBase.Columns("GODINA2")
            Me.columnGODINA3 = MyBase.Columns("GODINA3")
            Me.columnGODINA4 = MyBase.Columns("GODINA4")
            Me.columnGODINA5 = MyBase.Columns("GODINA5")
            Me.columnGODINA5A = MyBase.Columns("GODINA5A")
            Me.columnCOMPLETEDPLAN = MyBase.Columns("COMPLETEDPLAN")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTENDERID = New Global.System.Data.DataColumn("TENDERID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDERID)
            Me.columnGRUPA1 = New Global.System.Data.DataColumn("GRUPA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRUPA1)
            Me.columnGRUPA2 = New Global.System.Data.DataColumn("GRUPA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRUPA2)
            Me.columnWBCODE = New Global.System.Data.DataColumn("WBCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBCODE)
            Me.columnNAZIV = New Global.System.Data.DataColumn("NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIV)
            Me.columnUGOVORENO = New Global.System.Data.DataColumn("UGOVORENO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUGOVORENO)
            Me.columnANEKS = New Global.System.Data.DataColumn("ANEKS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANEKS)
            Me.columnFAKTURIRANO = New Global.System.Data.DataColumn("FAKTURIRANO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAKTURIRANO)
            Me.columnSIGNEDON = New Global.System.Data.DataColumn("SIGNEDON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIGNEDON)
            Me.columnCOMPLETED = New Global.System.Data.DataColumn("COMPLETED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPLETED)
            Me.columnRAZLIKA = New Global.System.Data.DataColumn("RAZLIKA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRAZLIKA)
            Me.columnNEUTROSENO = New Global.System.Data.DataColumn("NEUTROSENO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEUTROSENO)
            Me.columnOSTATAK = New Global.System.Data.DataColumn("OSTATAK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOSTATAK)
            Me.columnGODINA1 = New Global.System.Data.DataColumn("GODINA1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA1)
            Me.columnGODINA2 = New Global.System.Data.DataColumn("GODINA2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA2)
            Me.columnGODINA3 = New Global.System.Data.DataColumn("GODINA3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA3)
            Me.columnGODINA4 = New Global.System.Data.DataColumn("GODINA4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA4)
            Me.columnGODINA5 = New Global.System.Data.DataColumn("GODINA5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA5)
            Me.columnGODINA5A = New Global.System.Data.DataColumn("GODINA5A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGODINA5A)
            Me.columnCOMPLETEDPLAN = New Global.System.Data.DataColumn("COMPLETEDPLAN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPLETEDPLAN)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewDTX_ROCNOSTRow() As DTX_ROCNOSTRow
            Return CType(Me.NewRow,DTX_ROCNOSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTX_ROCNOSTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTX_ROCNOSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTX_ROCNOSTRowChangedEvent) Is Nothing) Then
                RaiseEvent DTX_ROCNOSTRowChanged(Me, New DTX_ROCNOSTRowChangeEvent(CType(e.Row,DTX_ROCNOSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTX_ROCNOSTRowChangingEvent) Is Nothing) Then
                RaiseEvent DTX_ROCNOSTRowChanging(Me, New DTX_ROCNOSTRowChangeEvent(CType(e.Row,DTX_ROCNOSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTX_ROCNOSTRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTX_ROCNOSTRowDeleted(Me, New DTX_ROCNOSTRowChangeEvent(CType(e.Row,DTX_ROCNOSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTX_ROCNOSTRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTX_ROCNOSTRowDeleting(Me, New DTX_ROCNOSTRowChangeEvent(CType(e.Row,DTX_ROCNOSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveDTX_ROCNOSTRow(ByVal row As DTX_ROCNOSTRow)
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
            attribute2.FixedValue = "DTX_ROCNOSTDataTable"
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
    Partial Public Class DTX_REALIZACIJADataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_REALIZACIJARow)
        
        Private columnF01 As Global.System.Data.DataColumn
        
        Private columnF02 As Global.System.Data.DataColumn
        
        Private columnF03 As Global.System.Data.DataColumn
        
        Private columnF04 As Global.System.Data.DataColumn
        
        Private columnF05 As Global.System.Data.DataColumn
        
        Private columnF06 As Global.System.Data.DataColumn
        
        Private columnF07 As Global.System.Data.DataColumn
        
        Private columnF08 As Global.System.Data.DataColumn
        
        Private columnF09 As Global.System.Data.DataColumn
        
        Private columnF10 As Global.System.Data.DataColumn
        
        Private columnF11 As Global.System.Data.DataColumn
        
        Private columnF12 As Global.System.Data.DataColumn
        
        Private columnGRUPA1 As Global.System.Data.DataColumn
        
        Private columnGRUPA2 As Global.System.Data.DataColumn
        
        Private columnF01A As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnF13 As Global.System.Data.DataColumn
        
        Private columnF14 As Global.System.Data.DataColumn
        
        Private columnF15 As Global.System.Data.DataColumn
        
        Private columnF16 As Global.System.Data.DataColumn
        
        Private columnF17 As Global.System.Data.DataColumn
        
        Private columnF18 As Global.System.Data.DataColumn
        
        Private columnF19 As Global.System.Data.DataColumn
        
        Private columnF20 As Global.System.Data.DataColumn
        
        Private columnF21 As Global.System.Data.DataColumn
        
        Private columnF22 As Global.System.Data.DataColumn
        
        Private columnF23 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTX_REALIZACIJA"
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
        Public ReadOnly Property F01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF12
            End Get
        End Property
        
    End Class
    
End Class
