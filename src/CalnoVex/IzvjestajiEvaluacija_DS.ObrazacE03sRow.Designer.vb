Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JR3_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of JR3_DTRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event JR3_DTRowDeleting As JR3_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event JR3_DTRowDeleted As JR3_DTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JR3_DTRowDeletedEvent) Is Nothing) Then
                RaiseEvent JR3_DTRowDeleted(Me, New JR3_DTRowChangeEvent(CType(e.Row,JR3_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JR3_DTRowDeletingEvent) Is Nothing) Then
                RaiseEvent JR3_DTRowDeleting(Me, New JR3_DTRowChangeEvent(CType(e.Row,JR3_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveJR3_DTRow(ByVal row As JR3_DTRow)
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
            attribute2.FixedValue = "JR3_DTDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ObrazacE03sRow
        Inherits Global.System.Data.DataRow
        
        Private tableObrazacE03s As ObrazacE03sDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableObrazacE03s = CType(Me.Table,ObrazacE03sDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EVID() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.EVIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EVID' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.EVIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NAZIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.NAZIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NAZIV' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.NAZIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PROJECT() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PROJECTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJECT' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PROJECTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TENDERID() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.TENDERIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDERID' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.TENDERIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PARTNER() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PARTNERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PARTNER' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PARTNERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property REDNIBROJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.REDNIBROJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REDNIBROJ' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.REDNIBROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BROJPROTOKOLA() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.BROJPROTOKOLAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BROJPROTOKOLA' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.BROJPROTOKOLAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LOKACIJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.LOKACIJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LOKACIJA' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.LOKACIJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LISTBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.LISTBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LISTBR' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.LISTBRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE01() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE01' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE02() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE02' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE03() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE03' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE04() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE04' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE05A() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE05AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE05A' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE05B() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE05BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE05B' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE06A() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE06AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE06A' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE06AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE06B() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE06BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE06B' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE06BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE07A() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE07AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE07A' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE07AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE07B() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE07BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE07B' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE07BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE08() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE08' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE09() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE09' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE10A() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE10AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE10A' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE10AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE10B() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE10BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE10B' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE10BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE11() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE11' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE12() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE12' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE13() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE13' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRE14() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PRE14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRE14' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PRE14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PREC1() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PREC1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREC1' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PREC1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PREC2() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PREC2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREC2' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PREC2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PREC3() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PREC3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREC3' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PREC3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PREC4() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE03s.PREC4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREC4' in table 'ObrazacE03s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE03s.PREC4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
