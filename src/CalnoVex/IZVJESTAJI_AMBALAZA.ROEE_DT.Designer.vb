Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ROEE_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ROEE_DTRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnKANTON = MyBase.Columns("KANTON")
            Me.columnGRAD = MyBase.Columns("GRAD")
            Me.columnZIP = MyBase.Columns("ZIP")
            Me.columnADRESA = MyBase.Columns("ADRESA")
            Me.columnSISTEM = MyBase.Columns("SISTEM")
            Me.columnPRVI = MyBase.Columns("PRVI")
            Me.columnKOMENTAR = MyBase.Columns("KOMENTAR")
            Me.columnVALIDNI = MyBase.Columns("VALIDNI")
            Me.columnF1 = MyBase.Columns("F1")
            Me.columnF1A = MyBase.Columns("F1A")
            Me.columnF2 = MyBase.Columns("F2")
            Me.columnF3 = MyBase.Columns("F3")
            Me.columnF3A = MyBase.Columns("F3A")
            Me.columnF4 = MyBase.Columns("F4")
            Me.columnF4A = MyBase.Columns("F4A")
            Me.columnF5 = MyBase.Columns("F5")
            Me.columnF5A = MyBase.Columns("F5A")
            Me.columnF6 = MyBase.Columns("F6")
            Me.columnF7 = MyBase.Columns("F7")
            Me.columnF8 = MyBase.Columns("F8")
            Me.columnF9 = MyBase.Columns("F9")
            Me.columnF10 = MyBase.Columns("F10")
            Me.columnOPCA = MyBase.Columns("OPCA")
            Me.columnPOSEBNA = MyBase.Columns("POSEBNA")
            Me.columnRJESENJE = MyBase.Columns("RJESENJE")
            Me.columnUPLATA = MyBase.Columns("UPLATA")
            Me.columnOPOMENA = MyBase.Columns("OPOMENA")
            Me.columnNAPOMENA = MyBase.Columns("NAPOMENA")
            Me.columnF1_RS = MyBase.Columns("F1_RS")
            Me.columnF1A_RS = MyBase.Columns("F1A_RS")
            Me.columnF2_RS = MyBase.Columns("F2_RS")
            Me.columnF3_RS = MyBase.Columns("F3_RS")
            Me.columnF4_RS = MyBase.Columns("F4_RS")
            Me.columnF4A_RS = MyBase.Columns("F4A_RS")
            Me.columnF5_RS = MyBase.Columns("F5_RS")
            Me.columnF5A_RS = MyBase.Columns("F5A_RS")
            Me.columnF6_RS = MyBase.Columns("F6_RS")
            Me.columnF7_RS = MyBase.Columns("F7_RS")
            Me.columnF8_RS = MyBase.Columns("F8_RS")
            Me.columnF9_RS = MyBase.Columns("F9_RS")
            Me.columnF10_RS = MyBase.Columns("F10_RS")
            Me.columnF1_BD = MyBase.Columns("F1_BD")
            Me.columnF1A_BD = MyBase.Columns("F1A_BD")
            Me.columnF2_BD = MyBase.Columns("F2_BD")
            Me.columnF3_BD = MyBase.Columns("F3_BD")
            Me.columnF4_BD = MyBase.Columns("F4_BD")
            Me.columnF4A_BD = MyBase.Columns("F4A_BD")
            Me.columnF5_BD = MyBase.Columns("F5_BD")
            Me.columnF5A_BD = MyBase.Columns("F5A_BD")
            Me.columnF6_BD = MyBase.Columns("F6_BD")
            Me.columnF7_BD = MyBase.Columns("F7_BD")
            Me.columnF8_BD = MyBase.Columns("F8_BD")
            Me.columnF9_BD = MyBase.Columns("F9_BD")
            Me.columnF10_BD = MyBase.Columns("F10_BD")
            Me.columnF3A_RS = MyBase.Columns("F3A_RS")
            Me.columnF3A_BD = MyBase.Columns("F3A_BD")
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
            Me.columnADRESA = New Global.System.Data.DataColumn("ADRESA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESA)
            Me.columnSISTEM = New Global.System.Data.DataColumn("SISTEM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSISTEM)
            Me.columnPRVI = New Global.System.Data.DataColumn("PRVI", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRVI)
            Me.columnKOMENTAR = New Global.System.Data.DataColumn("KOMENTAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOMENTAR)
            Me.columnVALIDNI = New Global.System.Data.DataColumn("VALIDNI", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALIDNI)
            Me.columnF1 = New Global.System.Data.DataColumn("F1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1)
            Me.columnF1A = New Global.System.Data.DataColumn("F1A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A)
            Me.columnF2 = New Global.System.Data.DataColumn("F2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2)
            Me.columnF3 = New Global.System.Data.DataColumn("F3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3)
            Me.columnF3A = New Global.System.Data.DataColumn("F3A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A)
            Me.columnF4 = New Global.System.Data.DataColumn("F4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4)
            Me.columnF4A = New Global.System.Data.DataColumn("F4A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A)
            Me.columnF5 = New Global.System.Data.DataColumn("F5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5)
            Me.columnF5A = New Global.System.Data.DataColumn("F5A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A)
            Me.columnF6 = New Global.System.Data.DataColumn("F6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6)
            Me.columnF7 = New Global.System.Data.DataColumn("F7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7)
            Me.columnF8 = New Global.System.Data.DataColumn("F8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8)
            Me.columnF9 = New Global.System.Data.DataColumn("F9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9)
            Me.columnF10 = New Global.System.Data.DataColumn("F10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10)
            Me.columnOPCA = New Global.System.Data.DataColumn("OPCA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPCA)
            Me.columnPOSEBNA = New Global.System.Data.DataColumn("POSEBNA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSEBNA)
            Me.columnRJESENJE = New Global.System.Data.DataColumn("RJESENJE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRJESENJE)
            Me.columnUPLATA = New Global.System.Data.DataColumn("UPLATA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPLATA)
            Me.columnOPOMENA = New Global.System.Data.DataColumn("OPOMENA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPOMENA)
            Me.columnNAPOMENA = New Global.System.Data.DataColumn("NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENA)
            Me.columnF1_RS = New Global.System.Data.DataColumn("F1_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_RS)
            Me.columnF1A_RS = New Global.System.Data.DataColumn("F1A_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A_RS)
            Me.columnF2_RS = New Global.System.Data.DataColumn("F2_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_RS)
            Me.columnF3_RS = New Global.System.Data.DataColumn("F3_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_RS)
            Me.columnF4_RS = New Global.System.Data.DataColumn("F4_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_RS)
            Me.columnF4A_RS = New Global.System.Data.DataColumn("F4A_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A_RS)
            Me.columnF5_RS = New Global.System.Data.DataColumn("F5_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_RS)
            Me.columnF5A_RS = New Global.System.Data.DataColumn("F5A_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A_RS)
            Me.columnF6_RS = New Global.System.Data.DataColumn("F6_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_RS)
            Me.columnF7_RS = New Global.System.Data.DataColumn("F7_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_RS)
            Me.columnF8_RS = New Global.System.Data.DataColumn("F8_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_RS)
            Me.columnF9_RS = New Global.System.Data.DataColumn("F9_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_RS)
            Me.columnF10_RS = New Global.System.Data.DataColumn("F10_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_RS)
            Me.columnF1_BD = New Global.System.Data.DataColumn("F1_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_BD)
            Me.columnF1A_BD = New Global.System.Data.DataColumn("F1A_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A_BD)
            Me.columnF2_BD = New Global.System.Data.DataColumn("F2_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_BD)
            Me.columnF3_BD = New Global.System.Data.DataColumn("F3_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_BD)
            Me.columnF4_BD = New Global.System.Data.DataColumn("F4_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_BD)
            Me.columnF4A_BD = New Global.System.Data.DataColumn("F4A_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A_BD)
            Me.columnF5_BD = New Global.System.Data.DataColumn("F5_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_BD)
            Me.columnF5A_BD = New Global.System.Data.DataColumn("F5A_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A_BD)
            Me.columnF6_BD = New Global.System.Data.DataColumn("F6_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_BD)
            Me.columnF7_BD = New Global.System.Data.DataColumn("F7_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_BD)
            Me.columnF8_BD = New Global.System.Data.DataColumn("F8_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_BD)
            Me.columnF9_BD = New Global.System.Data.DataColumn("F9_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_BD)
            Me.columnF10_BD = New Global.System.Data.DataColumn("F10_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_BD)
            Me.columnF3A_RS = New Global.System.Data.DataColumn("F3A_RS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A_RS)
            Me.columnF3A_BD = New Global.System.Data.DataColumn("F3A_BD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A_BD)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewROEE_DTRow() As ROEE_DTRow
            Return CType(Me.NewRow,ROEE_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ROEE_DTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ROEE_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ROEE_DTRowChanged(Me, New ROEE_DTRowChangeEvent(CType(e.Row,ROEE_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ROEE_DTRowChanging(Me, New ROEE_DTRowChangeEvent(CType(e.Row,ROEE_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ROEE_DTRowDeleted(Me, New ROEE_DTRowChangeEvent(CType(e.Row,ROEE_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ROEE_DTRowDeleting(Me, New ROEE_DTRowChangeEvent(CType(e.Row,ROEE_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveROEE_DTRow(ByVal row As ROEE_DTRow)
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
            attribute2.FixedValue = "ROEE_DTDataTable"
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
    Partial Public Class Statistika_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Statistika_DTRow)
        
        Private columnF1_2012 As Global.System.Data.DataColumn
        
        Private columnF2_2012 As Global.System.Data.DataColumn
        
        Private columnF3_2012 As Global.System.Data.DataColumn
        
        Private columnF4_2012 As Global.System.Data.DataColumn
        
        Private columnF5_2012 As Global.System.Data.DataColumn
        
        Private columnF6_2012 As Global.System.Data.DataColumn
        
        Private columnF7_2012 As Global.System.Data.DataColumn
        
        Private columnF8_2012 As Global.System.Data.DataColumn
        
        Private columnF9_2012 As Global.System.Data.DataColumn
        
        Private columnF10_2012 As Global.System.Data.DataColumn
        
        Private columnF11_2012 As Global.System.Data.DataColumn
        
        Private columnF12_2012 As Global.System.Data.DataColumn
        
        Private columnF13_2012 As Global.System.Data.DataColumn
        
        Private columnF1_2013 As Global.System.Data.DataColumn
        
        Private columnF3_2013 As Global.System.Data.DataColumn
        
        Private columnF2_2013 As Global.System.Data.DataColumn
        
        Private columnF6_2013 As Global.System.Data.DataColumn
        
        Private columnF5_2013 As Global.System.Data.DataColumn
        
        Private columnF4_2013 As Global.System.Data.DataColumn
        
        Private columnF7_2013 As Global.System.Data.DataColumn
        
        Private columnF9_2013 As Global.System.Data.DataColumn
        
        Private columnF8_2013 As Global.System.Data.DataColumn
        
        Private columnF11_2013 As Global.System.Data.DataColumn
        
        Private columnF10_2013 As Global.System.Data.DataColumn
        
        Private columnF12_2013 As Global.System.Data.DataColumn
        
        Private columnF13_2013 As Global.System.Data.DataColumn
        
        Private columnF1_2014 As Global.System.Data.DataColumn
        
        Private columnF3_2014 As Global.System.Data.DataColumn
        
        Private columnF2_2014 As Global.System.Data.DataColumn
        
        Private columnF6_2014 As Global.System.Data.DataColumn
        
        Private columnF5_2014 As Global.System.Data.DataColumn
        
        Private columnF4_2014 As Global.System.Data.DataColumn
        
        Private columnF7_2014 As Global.System.Data.DataColumn
        
        Private columnF9_2014 As Global.System.Data.DataColumn
        
        Private columnF8_2014 As Global.System.Data.DataColumn
        
        Private columnF11_2014 As Global.System.Data.DataColumn
        
        Private columnF10_2014 As Global.System.Data.DataColumn
        
        Private columnF12_2014 As Global.System.Data.DataColumn
        
        Private columnF13_2014 As Global.System.Data.DataColumn
        
        Private columnF1_2015 As Global.System.Data.DataColumn
        
        Private columnF3_2015 As Global.System.Data.DataColumn
        
        Private columnF2_2015 As Global.System.Data.DataColumn
        
        Private columnF6_2015 As Global.System.Data.DataColumn
        
        Private columnF5_2015 As Global.System.Data.DataColumn
        
        Private columnF4_2015 As Global.System.Data.DataColumn
        
        Private columnF7_2015 As Global.System.Data.DataColumn
        
        Private columnF9_2015 As Global.System.Data.DataColumn
        
        Private columnF8_2015 As Global.System.Data.DataColumn
        
        Private columnF11_2015 As Global.System.Data.DataColumn
        
        Private columnF10_2015 As Global.System.Data.DataColumn
        
        Private columnF12_2015 As Global.System.Data.DataColumn
        
        Private columnF13_2015 As Global.System.Data.DataColumn
        
        Private columnF1_T As Global.System.Data.DataColumn
        
        Private columnF13_T As Global.System.Data.DataColumn
        
        Private columnF12_T As Global.System.Data.DataColumn
        
        Private columnF10_T As Global.System.Data.DataColumn
        
        Private columnF11_T As Global.System.Data.DataColumn
        
        Private columnF8_T As Global.System.Data.DataColumn
        
        Private columnF9_T As Global.System.Data.DataColumn
        
        Private columnF7_T As Global.System.Data.DataColumn
        
        Private columnF4_T As Global.System.Data.DataColumn
        
        Private columnF5_T As Global.System.Data.DataColumn
        
        Private columnF6_T As Global.System.Data.DataColumn
        
        Private columnF2_T As Global.System.Data.DataColumn
        
        Private columnF3_T As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Statistika_DT"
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
        Public ReadOnly Property F1_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F2_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF2_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F3_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF3_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F4_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF4_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F5_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF5_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F6_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF6_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F7_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF7_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F8_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF8_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F9_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF9_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F10_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF10_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F11_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF11_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F12_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF12_2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F13_2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF13_2012
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Statistika_DTRowChanging As Statistika_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Statistika_DTRowChanged As Statistika_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Statistika_DTRowDeleting As Statistika_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Statistika_DTRowDeleted As Statistika_DTRowChangeEventHandler
        
    End Class
    
End Class
