Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04aDataTable
        Inherits Global.System.Data.TypedTableBase(Of ObrazacE04aRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnEVID As Global.System.Data.DataColumn
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnF1MAX As Global.System.Data.DataColumn
        
        Private columnF1PRO As Global.System.Data.DataColumn
        
        Private columnF1BOD As Global.System.Data.DataColumn
        
        Private columnF1A As Global.System.Data.DataColumn
        
        Private columnF1B As Global.System.Data.DataColumn
        
        Private columnF1C As Global.System.Data.DataColumn
        
        Private columnF2MAX As Global.System.Data.DataColumn
        
        Private columnF2PRO As Global.System.Data.DataColumn
        
        Private columnF2BOD As Global.System.Data.DataColumn
        
        Private columnF2A As Global.System.Data.DataColumn
        
        Private columnF2B As Global.System.Data.DataColumn
        
        Private columnF2C As Global.System.Data.DataColumn
        
        Private columnF3MAX As Global.System.Data.DataColumn
        
        Private columnF3PRO As Global.System.Data.DataColumn
        
        Private columnF3BOD As Global.System.Data.DataColumn
        
        Private columnF3A As Global.System.Data.DataColumn
        
        Private columnF4MAX As Global.System.Data.DataColumn
        
        Private columnF4PRO As Global.System.Data.DataColumn
        
        Private columnF4BOD As Global.System.Data.DataColumn
        
        Private columnF4A As Global.System.Data.DataColumn
        
        Private columnF4B As Global.System.Data.DataColumn
        
        Private columnF4C As Global.System.Data.DataColumn
        
        Private columnF5MAX As Global.System.Data.DataColumn
        
        Private columnF5PRO As Global.System.Data.DataColumn
        
        Private columnF5BOD As Global.System.Data.DataColumn
        
        Private columnF5A As Global.System.Data.DataColumn
        
        Private columnFTOTAL As Global.System.Data.DataColumn
        
        Private columnEVALUATOR As Global.System.Data.DataColumn
        
        Private columnDATUM As Global.System.Data.DataColumn
        
        Private columnNAPOMENA As Global.System.Data.DataColumn
        
        Private columnLISTBR As Global.System.Data.DataColumn
        
        Private columnREDNIBROJ As Global.System.Data.DataColumn
        
        Private columnPROJPROTOKOLA As Global.System.Data.DataColumn
        
        Private columnPARTNER As Global.System.Data.DataColumn
        
        Private columnPROJECT As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NAZIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIV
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ObrazacE04aRow
            Get
                Return CType(Me.Rows(index),ObrazacE04aRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacE04aRowChanging As ObrazacE04aRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacE04aRowChanged As ObrazacE04aRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacE04aRowDeleting As ObrazacE04aRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ObrazacE04aRowDeleted As ObrazacE04aRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddObrazacE04aRow(ByVal row As ObrazacE04aRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddObrazacE04aRow( _
                    ByVal ID As String,  _
                    ByVal EVID As String,  _
                    ByVal RBR As String,  _
                    ByVal F1MAX As Double,  _
                    ByVal F1PRO As Double,  _
                    ByVal F1BOD As Double,  _
                    ByVal F1A As Double,  _
                    ByVal F1B As Double,  _
                    ByVal F1C As Double,  _
                    ByVal F2MAX As Double,  _
                    ByVal F2PRO As Double,  _
                    ByVal F2BOD As Double,  _
                    ByVal F2A As Double,  _
                    ByVal F2B As Double,  _
                    ByVal F2C As Double,  _
                    ByVal F3MAX As Double,  _
                    ByVal F3PRO As Double,  _
                    ByVal F3BOD As Double,  _
                    ByVal F3A As Double,  _
                    ByVal F4MAX As Double,  _
                    ByVal F4PRO As Double,  _
                    ByVal F4BOD As Double,  _
                    ByVal F4A As Double,  _
                    ByVal F4B As Double,  _
                    ByVal F4C As Double,  _
                    ByVal F5MAX As Double,  _
                    ByVal F5PRO As Double,  _
                    ByVal F5BOD As Double,  _
                    ByVal F5A As Double,  _
                    ByVal FTOTAL As Double,  _
                    ByVal EVALUATOR As String,  _
                    ByVal DATUM As Date,  _
                    ByVal NAPOMENA As String,  _
                    ByVal LISTBR As String,  _
                    ByVal REDNIBROJ As String,  _
                    ByVal PROJPROTOKOLA As String,  _
                    ByVal PARTNER As String,  _
                    ByVal PROJECT As String,  _
                    ByVal NAZIV As String) As ObrazacE04aRow
            Dim rowObrazacE04aRow As ObrazacE04aRow = CType(Me.NewRow,ObrazacE04aRow)
            Dim columnValuesArray() As Object = New Object() {ID, EVID, RBR, F1MAX, F1PRO, F1BOD, F1A, F1B, F1C, F2MAX, F2PRO, F2BOD, F2A, F2B, F2C, F3MAX, F3PRO, F3BOD, F3A, F4MAX, F4PRO, F4BOD, F4A, F4B, F4C, F5MAX, F5PRO, F5BOD, F5A, FTOTAL, EVALUATOR, DATUM, NAPOMENA, LISTBR, REDNIBROJ, PROJPROTOKOLA, PARTNER, PROJECT, NAZIV}
            rowObrazacE04aRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowObrazacE04aRow)
            Return rowObrazacE04aRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ObrazacE04aDataTable = CType(MyBase.Clone,ObrazacE04aDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ObrazacE04aDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnEVID = MyBase.Columns("EVID")
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnF1MAX = MyBase.Columns("F1MAX")
            Me.columnF1PRO = MyBase.Columns("F1PRO")
            Me.columnF1BOD = MyBase.Columns("F1BOD")
            Me.columnF1A = MyBase.Columns("F1A")
            Me.columnF1B = MyBase.Columns("F1B")
            Me.columnF1C = MyBase.Columns("F1C")
            Me.columnF2MAX = MyBase.Columns("F2MAX")
            Me.columnF2PRO = MyBase.Columns("F2PRO")
            Me.columnF2BOD = MyBase.Columns("F2BOD")
            Me.columnF2A = MyBase.Columns("F2A")
            Me.columnF2B = MyBase.Columns("F2B")
            Me.columnF2C = MyBase.Columns("F2C")
            Me.columnF3MAX = MyBase.Columns("F3MAX")
            Me.columnF3PRO = MyBase.Columns("F3PRO")
            Me.columnF3BOD = MyBase.Columns("F3BOD")
            Me.columnF3A = MyBase.Columns("F3A")
            Me.columnF4MAX = MyBase.Columns("F4MAX")
            Me.columnF4PRO = MyBase.Columns("F4PRO")
            Me.columnF4BOD = MyBase.Columns("F4BOD")
            Me.columnF4A = MyBase.Columns("F4A")
            Me.columnF4B = MyBase.Columns("F4B")
            Me.columnF4C = MyBase.Columns("F4C")
            Me.columnF5MAX = MyBase.Columns("F5MAX")
            Me.columnF5PRO = MyBase.Columns("F5PRO")
            Me.columnF5BOD = MyBase.Columns("F5BOD")
            Me.columnF5A = MyBase.Columns("F5A")
            Me.columnFTOTAL = MyBase.Columns("FTOTAL")
            Me.columnEVALUATOR = MyBase.Columns("EVALUATOR")
            Me.columnDATUM = MyBase.Columns("DATUM")
            Me.columnNAPOMENA = MyBase.Columns("NAPOMENA")
            Me.columnLISTBR = MyBase.Columns("LISTBR")
            Me.columnREDNIBROJ = MyBase.Columns("REDNIBROJ")
            Me.columnPROJPROTOKOLA = MyBase.Columns("PROJPROTOKOLA")
            Me.columnPARTNER = MyBase.Columns("PARTNER")
            Me.columnPROJECT = MyBase.Columns("PROJECT")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnEVID = New Global.System.Data.DataColumn("EVID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVID)
            Me.columnRBR = New Global.System.Data.DataColumn("RBR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRBR)
            Me.columnF1MAX = New Global.System.Data.DataColumn("F1MAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX)
            Me.columnF1PRO = New Global.System.Data.DataColumn("F1PRO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO)
            Me.columnF1BOD = New Global.System.Data.DataColumn("F1BOD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD)
            Me.columnF1A = New Global.System.Data.DataColumn("F1A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A)
            Me.columnF1B = New Global.System.Data.DataColumn("F1B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B)
            Me.columnF1C = New Global.System.Data.DataColumn("F1C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C)
            Me.columnF2MAX = New Global.System.Data.DataColumn("F2MAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX)
            Me.columnF2PRO = New Global.System.Data.DataColumn("F2PRO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO)
            Me.columnF2BOD = New Global.System.Data.DataColumn("F2BOD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD)
            Me.columnF2A = New Global.System.Data.DataColumn("F2A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A)
            Me.columnF2B = New Global.System.Data.DataColumn("F2B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B)
            Me.columnF2C = New Global.System.Data.DataColumn("F2C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C)
            Me.columnF3MAX = New Global.System.Data.DataColumn("F3MAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX)
            Me.columnF3PRO = New Global.System.Data.DataColumn("F3PRO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO)
            Me.columnF3BOD = New Global.System.Data.DataColumn("F3BOD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD)
            Me.columnF3A = New Global.System.Data.DataColumn("F3A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A)
            Me.columnF4MAX = New Global.System.Data.DataColumn("F4MAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX)
            Me.columnF4PRO = New Global.System.Data.DataColumn("F4PRO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO)
            Me.columnF4BOD = New Global.System.Data.DataColumn("F4BOD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD)
            Me.columnF4A = New Global.System.Data.DataColumn("F4A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A)
            Me.columnF4B = New Global.System.Data.DataColumn("F4B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B)
            Me.columnF4C = New Global.System.Data.DataColumn("F4C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C)
            Me.columnF5MAX = New Global.System.Data.DataColumn("F5MAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX)
            Me.columnF5PRO = New Global.System.Data.DataColumn("F5PRO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO)
            Me.columnF5BOD = New Global.System.Data.DataColumn("F5BOD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD)
            Me.columnF5A = New Global.System.Data.DataColumn("F5A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A)
            Me.columnFTOTAL = New Global.System.Data.DataColumn("FTOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL)
            Me.columnEVALUATOR = New Global.System.Data.DataColumn("EVALUATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR)
            Me.columnDATUM = New Global.System.Data.DataColumn("DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM)
            Me.columnNAPOMENA = New Global.System.Data.DataColumn("NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENA)
            Me.columnLISTBR = New Global.System.Data.DataColumn("LISTBR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLISTBR)
            Me.columnREDNIBROJ = New Global.System.Data.DataColumn("REDNIBROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREDNIBROJ)
            Me.columnPROJPROTOKOLA = New Global.System.Data.DataColumn("PROJPROTOKOLA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJPROTOKOLA)
            Me.columnPARTNER = New Global.System.Data.DataColumn("PARTNER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTNER)
            Me.columnPROJECT = New Global.System.Data.DataColumn("PROJECT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJECT)
            Me.columnNAZIV = New Global.System.Data.DataColumn("NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIV)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewObrazacE04aRow() As ObrazacE04aRow
            Return CType(Me.NewRow,ObrazacE04aRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ObrazacE04aRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ObrazacE04aRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ObrazacE04aRowChangedEvent) Is Nothing) Then
                RaiseEvent ObrazacE04aRowChanged(Me, New ObrazacE04aRowChangeEvent(CType(e.Row,ObrazacE04aRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ObrazacE04aRowChangingEvent) Is Nothing) Then
                RaiseEvent ObrazacE04aRowChanging(Me, New ObrazacE04aRowChangeEvent(CType(e.Row,ObrazacE04aRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ObrazacE04aRowDeletedEvent) Is Nothing) Then
                RaiseEvent ObrazacE04aRowDeleted(Me, New ObrazacE04aRowChangeEvent(CType(e.Row,ObrazacE04aRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ObrazacE04aRowDeletingEvent) Is Nothing) Then
                RaiseEvent ObrazacE04aRowDeleting(Me, New ObrazacE04aRowChangeEvent(CType(e.Row,ObrazacE04aRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveObrazacE04aRow(ByVal row As ObrazacE04aRow)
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
            attribute2.FixedValue = "ObrazacE04aDataTable"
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
