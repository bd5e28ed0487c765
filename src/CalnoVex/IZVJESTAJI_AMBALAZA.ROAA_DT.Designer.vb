Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ROAA_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ROAA_DTRow)
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnKANTON As Global.System.Data.DataColumn
        
        Private columnGRAD As Global.System.Data.DataColumn
        
        Private columnZIP As Global.System.Data.DataColumn
        
        Private columnSISTEM As Global.System.Data.DataColumn
        
        Private columnPRVI As Global.System.Data.DataColumn
        
        Private columnKOMENTAR As Global.System.Data.DataColumn
        
        Private columnVALIDNI As Global.System.Data.DataColumn
        
        Private columnPK As Global.System.Data.DataColumn
        
        Private columnPI As Global.System.Data.DataColumn
        
        Private columnD As Global.System.Data.DataColumn
        
        Private columnMT As Global.System.Data.DataColumn
        
        Private columnV As Global.System.Data.DataColumn
        
        Private columnMJ As Global.System.Data.DataColumn
        
        Private columnST As Global.System.Data.DataColumn
        
        Private columnOA As Global.System.Data.DataColumn
        
        Private columnNAKNADA As Global.System.Data.DataColumn
        
        Private columnRJESENJE As Global.System.Data.DataColumn
        
        Private columnUPLATA As Global.System.Data.DataColumn
        
        Private columnOPOMENA As Global.System.Data.DataColumn
        
        Private columnNAPOMENA As Global.System.Data.DataColumn
        
        Private columnADRESA As Global.System.Data.DataColumn
        
        Private columnNAKNADAPOS As Global.System.Data.DataColumn
        
        Private columnNAKNADAOPC As Global.System.Data.DataColumn
        
        Private columnPK_RS As Global.System.Data.DataColumn
        
        Private columnPI_RS As Global.System.Data.DataColumn
        
        Private columnD_RS As Global.System.Data.DataColumn
        
        Private columnMT_RS As Global.System.Data.DataColumn
        
        Private columnV_RS As Global.System.Data.DataColumn
        
        Private columnMJ_RS As Global.System.Data.DataColumn
        
        Private columnST_RS As Global.System.Data.DataColumn
        
        Private columnOA_RS As Global.System.Data.DataColumn
        
        Private columnPK_BD As Global.System.Data.DataColumn
        
        Private columnPI_BD As Global.System.Data.DataColumn
        
        Private columnD_BD As Global.System.Data.DataColumn
        
        Private columnMT_BD As Global.System.Data.DataColumn
        
        Private columnV_BD As Global.System.Data.DataColumn
        
        Private columnMJ_BD As Global.System.Data.DataColumn
        
        Private columnST_BD As Global.System.Data.DataColumn
        
        Private columnOA_BD As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ROAA_DTRowChanged As ROAA_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ROAA_DTRowDeleting As ROAA_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ROAA_DTRowDeleted As ROAA_DTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddROAA_DTRow(ByVal row As ROAA_DTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddROAA_DTRow( _
                    ByVal RBR As String,  _
                    ByVal NAZIV As String,  _
                    ByVal KANTON As String,  _
                    ByVal GRAD As String,  _
                    ByVal ZIP As String,  _
                    ByVal SISTEM As String,  _
                    ByVal PRVI As Date,  _
                    ByVal KOMENTAR As String,  _
                    ByVal VALIDNI As Date,  _
                    ByVal PK As Decimal,  _
                    ByVal PI As Decimal,  _
                    ByVal D As Decimal,  _
                    ByVal MT As Decimal,  _
                    ByVal V As Decimal,  _
                    ByVal MJ As Decimal,  _
                    ByVal ST As Decimal,  _
                    ByVal OA As Decimal,  _
                    ByVal NAKNADA As Decimal,  _
                    ByVal RJESENJE As Date,  _
                    ByVal UPLATA As Date,  _
                    ByVal OPOMENA As Date,  _
                    ByVal NAPOMENA As String,  _
                    ByVal ADRESA As String,  _
                    ByVal NAKNADAPOS As Decimal,  _
                    ByVal NAKNADAOPC As Decimal,  _
                    ByVal PK_RS As Decimal,  _
                    ByVal PI_RS As Decimal,  _
                    ByVal D_RS As Decimal,  _
                    ByVal MT_RS As Decimal,  _
                    ByVal V_RS As Decimal,  _
                    ByVal MJ_RS As Decimal,  _
                    ByVal ST_RS As Decimal,  _
                    ByVal OA_RS As Decimal,  _
                    ByVal PK_BD As Decimal,  _
                    ByVal PI_BD As Decimal,  _
                    ByVal D_BD As Decimal,  _
                    ByVal MT_BD As Decimal,  _
                    ByVal V_BD As Decimal,  _
                    ByVal MJ_BD As Decimal,  _
                    ByVal ST_BD As Decimal,  _
                    ByVal OA_BD As Decimal) As ROAA_DTRow
            Dim rowROAA_DTRow As ROAA_DTRow = CType(Me.NewRow,ROAA_DTRow)
            Dim columnValuesArray() As Object = New Object() {RBR, NAZIV, KANTON, GRAD, ZIP, SISTEM, PRVI, KOMENTAR, VALIDNI, PK, PI, D, MT, V, MJ, ST, OA, NAKNADA, RJESENJE, UPLATA, OPOMENA, NAPOMENA, ADRESA, NAKNADAPOS, NAKNADAOPC, PK_RS, PI_RS, D_RS, MT_RS, V_RS, MJ_RS, ST_RS, OA_RS, PK_BD, PI_BD, D_BD, MT_BD, V_BD, MJ_BD, ST_BD, OA_BD}
            rowROAA_DTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowROAA_DTRow)
            Return rowROAA_DTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ROAA_DTDataTable = CType(MyBase.Clone,ROAA_DTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ROAA_DTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnKANTON = MyBase.Columns("KANTON")
            Me.columnGRAD = MyBase.Columns("GRAD")
            Me.columnZIP = MyBase.Columns("ZIP")
            Me.columnSISTEM = MyBase.Columns("SISTEM")
            Me.columnPRVI = MyBase.Columns("PRVI")
            Me.columnKOMENTAR = MyBase.Columns("KOMENTAR")
            Me.columnVALIDNI = MyBase.Columns("VALIDNI")
            Me.columnPK = MyBase.Columns("PK")
            Me.columnPI = MyBase.Columns("PI")
            Me.columnD = MyBase.Columns("D")
            Me.columnMT = MyBase.Columns("MT")
            Me.columnV = MyBase.Columns("V")
            Me.columnMJ = MyBase.Columns("MJ")
            Me.columnST = MyBase.Columns("ST")
            Me.columnOA = MyBase.Columns("OA")
            Me.columnNAKNADA = MyBase.Columns("NAKNADA")
            Me.columnRJESENJE = MyBase.Columns("RJESENJE")
            Me.columnUPLATA = MyBase.Columns("UPLATA")
            Me.columnOPOMENA = MyBase.Columns("OPOMENA")
            Me.columnNAPOMENA = MyBase.Columns("NAPOMENA")
            Me.columnADRESA = MyBase.Columns("ADRESA")
            Me.columnNAKNADAPOS = MyBase.Columns("NAKNADAPOS")
            Me.columnNAKNADAOPC = MyBase.Columns("NAKNADAOPC")
            Me.columnPK_RS = MyBase.Columns("PK_RS")
            Me.columnPI_RS = MyBase.Columns("PI_RS")
            Me.columnD_RS = MyBase.Columns("D_RS")
            Me.columnMT_RS = MyBase.Columns("MT_RS")
            Me.columnV_RS = MyBase.Columns("V_RS")
            Me.columnMJ_RS = MyBase.Columns("MJ_RS")
            Me.columnST_RS = MyBase.Columns("ST_RS")
            Me.columnOA_RS = MyBase.Columns("OA_RS")
            Me.columnPK_BD = MyBase.Columns("PK_BD")
            Me.columnPI_BD = MyBase.Columns("PI_BD")
            Me.columnD_BD = MyBase.Columns("D_BD")
            Me.columnMT_BD = MyBase.Columns("MT_BD")
            Me.columnV_BD = MyBase.Columns("V_BD")
            Me.columnMJ_BD = MyBase.Columns("MJ_BD")
            Me.columnST_BD = MyBase.Columns("ST_BD")
            Me.columnOA_BD = MyBase.Columns("OA_BD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRBR = New Global.System.Data.DataColumn("RBR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRBR)
            Me.columnNAZIV = New Global.System.Data.DataColumn("NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIV)
            Me.columnKANTON = New Global.System.Data.DataColumn("KANTON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKANTON)
            Me.columnGRAD = New Global.System.Data.DataColumn("GRAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRAD)
            Me.columnZIP = New Global.System.Data.DataColumn("ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZIP)
            Me.columnSISTEM = New Global.System.Data.DataColumn("SISTEM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSISTEM)
            Me.columnPRVI = New Global.System.Data.DataColumn("PRVI", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRVI)
            Me.columnKOMENTAR = New Global.System.Data.DataColumn("KOMENTAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOMENTAR)
            Me.columnVALIDNI = New Global.System.Data.DataColumn("VALIDNI", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALIDNI)
            Me.columnPK = New Global.System.Data.DataColumn("PK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPK)
            Me.columnPI = New Global.System.Data.DataColumn("PI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI)
            Me.columnD = New Global.System.Data.DataColumn("D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD)
            Me.columnMT = New Global.System.Data.DataColumn("MT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMT)
            Me.columnV = New Global.System.Data.DataColumn("V", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV)
            Me.columnMJ = New Global.System.Data.DataColumn("MJ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMJ)
            Me.columnST = New Global.System.Data.DataColumn("ST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnST)
            Me.columnOA = New Global.System.Data.DataColumn("OA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOA)
            Me.columnNAKNADA = New Global.System.Data.DataColumn("NAKNADA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAKNADA)
            Me.columnRJESENJE = New Global.System.Data.DataColumn("RJESENJE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRJESENJE)
            Me.columnUPLATA = New Global.System.Data.DataColumn("UPLATA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPLATA)
            Me.columnOPOMENA = New Global.System.Data.DataColumn("OPOMENA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPOMENA)
            Me.columnNAPOMENA = New Global.System.Data.DataColumn("NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENA)
            Me.columnADRESA = New Global.System.Data.DataColumn("ADRESA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESA)
            Me.columnNAKNADAPOS = New Global.System.Data.DataColumn("NAKNADAPOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAKNADAPOS)
            Me.columnNAKNADAOPC = New Global.System.Data.DataColumn("NAKNADAOPC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAKNADAOPC)
            Me.columnPK_RS = New Global.System.Data.DataColumn("PK_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPK_RS)
            Me.columnPI_RS = New Global.System.Data.DataColumn("PI_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_RS)
            Me.columnD_RS = New Global.System.Data.DataColumn("D_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_RS)
            Me.columnMT_RS = New Global.System.Data.DataColumn("MT_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMT_RS)
            Me.columnV_RS = New Global.System.Data.DataColumn("V_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV_RS)
            Me.columnMJ_RS = New Global.System.Data.DataColumn("MJ_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMJ_RS)
            Me.columnST_RS = New Global.System.Data.DataColumn("ST_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnST_RS)
            Me.columnOA_RS = New Global.System.Data.DataColumn("OA_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOA_RS)
            Me.columnPK_BD = New Global.System.Data.DataColumn("PK_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPK_BD)
            Me.columnPI_BD = New Global.System.Data.DataColumn("PI_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPI_BD)
            Me.columnD_BD = New Global.System.Data.DataColumn("D_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_BD)
            Me.columnMT_BD = New Global.System.Data.DataColumn("MT_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMT_BD)
            Me.columnV_BD = New Global.System.Data.DataColumn("V_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV_BD)
            Me.columnMJ_BD = New Global.System.Data.DataColumn("MJ_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMJ_BD)
            Me.columnST_BD = New Global.System.Data.DataColumn("ST_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnST_BD)
            Me.columnOA_BD = New Global.System.Data.DataColumn("OA_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOA_BD)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewROAA_DTRow() As ROAA_DTRow
            Return CType(Me.NewRow,ROAA_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ROAA_DTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ROAA_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ROAA_DTRowChangedEvent) Is Nothing) Then
                RaiseEvent ROAA_DTRowChanged(Me, New ROAA_DTRowChangeEvent(CType(e.Row,ROAA_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ROAA_DTRowChangingEvent) Is Nothing) Then
                RaiseEvent ROAA_DTRowChanging(Me, New ROAA_DTRowChangeEvent(CType(e.Row,ROAA_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ROAA_DTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ROAA_DTRowDeleted(Me, New ROAA_DTRowChangeEvent(CType(e.Row,ROAA_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ROAA_DTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ROAA_DTRowDeleting(Me, New ROAA_DTRowChangeEvent(CType(e.Row,ROAA_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveROAA_DTRow(ByVal row As ROAA_DTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As IZVJESTAJI_AMBALAZA = New IZVJESTAJI_AMBALAZA()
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
            attribute2.FixedValue = "ROAA_DTDataTable"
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
    Partial Public Class ROEE_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ROEE_DTRow)
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnKANTON As Global.System.Data.DataColumn
        
        Private columnGRAD As Global.System.Data.DataColumn
        
        Private columnZIP As Global.System.Data.DataColumn
        
        Private columnADRESA As Global.System.Data.DataColumn
        
        Private columnSISTEM As Global.System.Data.DataColumn
        
        Private columnPRVI As Global.System.Data.DataColumn
        
        Private columnKOMENTAR As Global.System.Data.DataColumn
        
        Private columnVALIDNI As Global.System.Data.DataColumn
        
        Private columnF1 As Global.System.Data.DataColumn
        
        Private columnF1A As Global.System.Data.DataColumn
        
        Private columnF2 As Global.System.Data.DataColumn
        
        Private columnF3 As Global.System.Data.DataColumn
        
        Private columnF3A As Global.System.Data.DataColumn
        
        Private columnF4 As Global.System.Data.DataColumn
        
        Private columnF4A As Global.System.Data.DataColumn
        
        Private columnF5 As Global.System.Data.DataColumn
        
        Private columnF5A As Global.System.Data.DataColumn
        
        Private columnF6 As Global.System.Data.DataColumn
        
        Private columnF7 As Global.System.Data.DataColumn
        
        Private columnF8 As Global.System.Data.DataColumn
        
        Private columnF9 As Global.System.Data.DataColumn
        
        Private columnF10 As Global.System.Data.DataColumn
        
        Private columnOPCA As Global.System.Data.DataColumn
        
        Private columnPOSEBNA As Global.System.Data.DataColumn
        
        Private columnRJESENJE As Global.System.Data.DataColumn
        
        Private columnUPLATA As Global.System.Data.DataColumn
        
        Private columnOPOMENA As Global.System.Data.DataColumn
        
        Private columnNAPOMENA As Global.System.Data.DataColumn
        
        Private columnF1_RS As Global.System.Data.DataColumn
        
        Private columnF1A_RS As Global.System.Data.DataColumn
        
        Private columnF2_RS As Global.System.Data.DataColumn
        
        Private columnF3_RS As Global.System.Data.DataColumn
        
        Private columnF4_RS As Global.System.Data.DataColumn
        
        Private columnF4A_RS As Global.System.Data.DataColumn
        
        Private columnF5_RS As Global.System.Data.DataColumn
        
        Private columnF5A_RS As Global.System.Data.DataColumn
        
        Private columnF6_RS As Global.System.Data.DataColumn
        
        Private columnF7_RS As Global.System.Data.DataColumn
        
        Private columnF8_RS As Global.System.Data.DataColumn
        
        Private columnF9_RS As Global.System.Data.DataColumn
        
        Private columnF10_RS As Global.System.Data.DataColumn
        
        Private columnF1_BD As Global.System.Data.DataColumn
        
        Private columnF1A_BD As Global.System.Data.DataColumn
        
        Private columnF2_BD As Global.System.Data.DataColumn
        
        Private columnF3_BD As Global.System.Data.DataColumn
        
        Private columnF4_BD As Global.System.Data.DataColumn
        
        Private columnF4A_BD As Global.System.Data.DataColumn
        
        Private columnF5_BD As Global.System.Data.DataColumn
        
        Private columnF5A_BD As Global.System.Data.DataColumn
        
        Private columnF6_BD As Global.System.Data.DataColumn
        
        Private columnF7_BD As Global.System.Data.DataColumn
        
        Private columnF8_BD As Global.System.Data.DataColumn
        
        Private columnF9_BD As Global.System.Data.DataColumn
        
        Private columnF10_BD As Global.System.Data.DataColumn
        
        Private columnF3A_RS As Global.System.Data.DataColumn
        
        Private columnF3A_BD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ROEE_DT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
