Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PravnaWizardDTDataTable
        Inherits Global.System.Data.TypedTableBase(Of PravnaWizardDTRow)
        
        Private columnRBR As Global.System.Data.DataColumn
        
        Private columnOBVEZNIK As Global.System.Data.DataColumn
        
        Private columnPOLUGODISTE As Global.System.Data.DataColumn
        
        Private columnBROJ_RJESENJA As Global.System.Data.DataColumn
        
        Private columnDATUM_IZDAVANJA_RJESENJA As Global.System.Data.DataColumn
        
        Private columnDATUM_PRIJEMA_RJESENJA As Global.System.Data.DataColumn
        
        Private columnIZNOS_POTRAZIVANJA As Global.System.Data.DataColumn
        
        Private columnUPLACENI_IZNOS As Global.System.Data.DataColumn
        
        Private columnDATUM_UPLATE As Global.System.Data.DataColumn
        
        Private columnOSTALO_ZA_NAPLATU As Global.System.Data.DataColumn
        
        Private columnZALBA_NA_RJESENJE As Global.System.Data.DataColumn
        
        Private columnODLUKA_II_STEPENOG_ORGANA As Global.System.Data.DataColumn
        
        Private columnDATUM_PADANJA_U_DOCNIJU As Global.System.Data.DataColumn
        
        Private columnDATUM_IZDAVANJA_OPOMENE As Global.System.Data.DataColumn
        
        Private columnDATUM_PRIJEMA_OPOMENE As Global.System.Data.DataColumn
        
        Private columnDATUM_UPLATE_PO_OPOMENI As Global.System.Data.DataColumn
        
        Private columnBROJ_DANA_KASNJENJA As Global.System.Data.DataColumn
        
        Private columnBROJ_DANA_KASNJENJA_DOCNIJA As Global.System.Data.DataColumn
        
        Private columnOBRACUN_KAMATE As Global.System.Data.DataColumn
        
        Private columnDATUM_DOSTAVE_PRIJEDLOGA As Global.System.Data.DataColumn
        
        Private columnIZNOS_GLAVNICE_I_KAMATE As Global.System.Data.DataColumn
        
        Private columnISHOD_IZVRSENOG_POSTUPKA As Global.System.Data.DataColumn
        
        Private columnNAPOMENA As Global.System.Data.DataColumn
        
        Private columnVRSTA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPravnaWizardDTRow( _
                    ByVal RBR As Integer,  _
                    ByVal OBVEZNIK As String,  _
                    ByVal POLUGODISTE As String,  _
                    ByVal BROJ_RJESENJA As String,  _
                    ByVal DATUM_IZDAVANJA_RJESENJA As Date,  _
                    ByVal DATUM_PRIJEMA_RJESENJA As Date,  _
                    ByVal IZNOS_POTRAZIVANJA As Decimal,  _
                    ByVal UPLACENI_IZNOS As Decimal,  _
                    ByVal DATUM_UPLATE As Date,  _
                    ByVal OSTALO_ZA_NAPLATU As Decimal,  _
                    ByVal ZALBA_NA_RJESENJE As String,  _
                    ByVal ODLUKA_II_STEPENOG_ORGANA As String,  _
                    ByVal DATUM_PADANJA_U_DOCNIJU As Date,  _
                    ByVal DATUM_IZDAVANJA_OPOMENE As Date,  _
                    ByVal DATUM_PRIJEMA_OPOMENE As Date,  _
                    ByVal DATUM_UPLATE_PO_OPOMENI As Date,  _
                    ByVal BROJ_DANA_KASNJENJA As Integer,  _
                    ByVal BROJ_DANA_KASNJENJA_DOCNIJA As Integer,  _
                    ByVal OBRACUN_KAMATE As String,  _
                    ByVal DATUM_DOSTAVE_PRIJEDLOGA As Date,  _
                    ByVal IZNOS_GLAVNICE_I_KAMATE As Decimal,  _
                    ByVal ISHOD_IZVRSENOG_POSTUPKA As String,  _
                    ByVal NAPOMENA As String,  _
                    ByVal VRSTA As String) As PravnaWizardDTRow
            Dim rowPravnaWizardDTRow As PravnaWizardDTRow = CType(Me.NewRow,PravnaWizardDTRow)
            Dim columnValuesArray() As Object = New Object() {RBR, OBVEZNIK, POLUGODISTE, BROJ_RJESENJA, DATUM_IZDAVANJA_RJESENJA, DATUM_PRIJEMA_RJESENJA, IZNOS_POTRAZIVANJA, UPLACENI_IZNOS, DATUM_UPLATE, OSTALO_ZA_NAPLATU, ZALBA_NA_RJESENJE, ODLUKA_II_STEPENOG_ORGANA, DATUM_PADANJA_U_DOCNIJU, DATUM_IZDAVANJA_OPOMENE, DATUM_PRIJEMA_OPOMENE, DATUM_UPLATE_PO_OPOMENI, BROJ_DANA_KASNJENJA, BROJ_DANA_KASNJENJA_DOCNIJA, OBRACUN_KAMATE, DATUM_DOSTAVE_PRIJEDLOGA, IZNOS_GLAVNICE_I_KAMATE, ISHOD_IZVRSENOG_POSTUPKA, NAPOMENA, VRSTA}
            rowPravnaWizardDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPravnaWizardDTRow)
            Return rowPravnaWizardDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PravnaWizardDTDataTable = CType(MyBase.Clone,PravnaWizardDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PravnaWizardDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnOBVEZNIK = MyBase.Columns("OBVEZNIK")
            Me.columnPOLUGODISTE = MyBase.Columns("POLUGODISTE")
            Me.columnBROJ_RJESENJA = MyBase.Columns("BROJ_RJESENJA")
            Me.columnDATUM_IZDAVANJA_RJESENJA = MyBase.Columns("DATUM_IZDAVANJA_RJESENJA")
            Me.columnDATUM_PRIJEMA_RJESENJA = MyBase.Columns("DATUM_PRIJEMA_RJESENJA")
            Me.columnIZNOS_POTRAZIVANJA = MyBase.Columns("IZNOS_POTRAZIVANJA")
            Me.columnUPLACENI_IZNOS = MyBase.Columns("UPLACENI_IZNOS")
            Me.columnDATUM_UPLATE = MyBase.Columns("DATUM_UPLATE")
            Me.columnOSTALO_ZA_NAPLATU = MyBase.Columns("OSTALO_ZA_NAPLATU")
            Me.columnZALBA_NA_RJESENJE = MyBase.Columns("ZALBA_NA_RJESENJE")
            Me.columnODLUKA_II_STEPENOG_ORGANA = MyBase.Columns("ODLUKA_II_STEPENOG_ORGANA")
            Me.columnDATUM_PADANJA_U_DOCNIJU = MyBase.Columns("DATUM_PADANJA_U_DOCNIJU")
            Me.columnDATUM_IZDAVANJA_OPOMENE = MyBase.Columns("DATUM_IZDAVANJA_OPOMENE")
            Me.columnDATUM_PRIJEMA_OPOMENE = MyBase.Columns("DATUM_PRIJEMA_OPOMENE")
            Me.columnDATUM_UPLATE_PO_OPOMENI = MyBase.Columns("DATUM_UPLATE_PO_OPOMENI")
            Me.columnBROJ_DANA_KASNJENJA = MyBase.Columns("BROJ_DANA_KASNJENJA")
            Me.columnBROJ_DANA_KASNJENJA_DOCNIJA = MyBase.Columns("BROJ_DANA_KASNJENJA_DOCNIJA")
            Me.columnOBRACUN_KAMATE = MyBase.Columns("OBRACUN_KAMATE")
            Me.columnDATUM_DOSTAVE_PRIJEDLOGA = MyBase.Columns("DATUM_DOSTAVE_PRIJEDLOGA")
            Me.columnIZNOS_GLAVNICE_I_KAMATE = MyBase.Columns("IZNOS_GLAVNICE_I_KAMATE")
            Me.columnISHOD_IZVRSENOG_POSTUPKA = MyBase.Columns("ISHOD_IZVRSENOG_POSTUPKA")
            Me.columnNAPOMENA = MyBase.Columns("NAPOMENA")
            Me.columnVRSTA = MyBase.Columns("VRSTA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRBR = New Global.System.Data.DataColumn("RBR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRBR)
            Me.columnOBVEZNIK = New Global.System.Data.DataColumn("OBVEZNIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBVEZNIK)
            Me.columnPOLUGODISTE = New Global.System.Data.DataColumn("POLUGODISTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOLUGODISTE)
            Me.columnBROJ_RJESENJA = New Global.System.Data.DataColumn("BROJ_RJESENJA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBROJ_RJESENJA)
            Me.columnDATUM_IZDAVANJA_RJESENJA = New Global.System.Data.DataColumn("DATUM_IZDAVANJA_RJESENJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_IZDAVANJA_RJESENJA)
            Me.columnDATUM_PRIJEMA_RJESENJA = New Global.System.Data.DataColumn("DATUM_PRIJEMA_RJESENJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_PRIJEMA_RJESENJA)
            Me.columnIZNOS_POTRAZIVANJA = New Global.System.Data.DataColumn("IZNOS_POTRAZIVANJA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIZNOS_POTRAZIVANJA)
            Me.columnUPLACENI_IZNOS = New Global.System.Data.DataColumn("UPLACENI_IZNOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPLACENI_IZNOS)
            Me.columnDATUM_UPLATE = New Global.System.Data.DataColumn("DATUM_UPLATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_UPLATE)
            Me.columnOSTALO_ZA_NAPLATU = New Global.System.Data.DataColumn("OSTALO_ZA_NAPLATU", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOSTALO_ZA_NAPLATU)
            Me.columnZALBA_NA_RJESENJE = New Global.System.Data.DataColumn("ZALBA_NA_RJESENJE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZALBA_NA_RJESENJE)
            Me.columnODLUKA_II_STEPENOG_ORGANA = New Global.System.Data.DataColumn("ODLUKA_II_STEPENOG_ORGANA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODLUKA_II_STEPENOG_ORGANA)
            Me.columnDATUM_PADANJA_U_DOCNIJU = New Global.System.Data.DataColumn("DATUM_PADANJA_U_DOCNIJU", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_PADANJA_U_DOCNIJU)
            Me.columnDATUM_IZDAVANJA_OPOMENE = New Global.System.Data.DataColumn("DATUM_IZDAVANJA_OPOMENE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_IZDAVANJA_OPOMENE)
            Me.columnDATUM_PRIJEMA_OPOMENE = New Global.System.Data.DataColumn("DATUM_PRIJEMA_OPOMENE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_PRIJEMA_OPOMENE)
            Me.columnDATUM_UPLATE_PO_OPOMENI = New Global.System.Data.DataColumn("DATUM_UPLATE_PO_OPOMENI", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_UPLATE_PO_OPOMENI)
            Me.columnBROJ_DANA_KASNJENJA = New Global.System.Data.DataColumn("BROJ_DANA_KASNJENJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBROJ_DANA_KASNJENJA)
            Me.columnBROJ_DANA_KASNJENJA_DOCNIJA = New Global.System.Data.DataColumn("BROJ_DANA_KASNJENJA_DOCNIJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBROJ_DANA_KASNJENJA_DOCNIJA)
            Me.columnOBRACUN_KAMATE = New Global.System.Data.DataColumn("OBRACUN_KAMATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBRACUN_KAMATE)
            Me.columnDATUM_DOSTAVE_PRIJEDLOGA = New Global.System.Data.DataColumn("DATUM_DOSTAVE_PRIJEDLOGA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_DOSTAVE_PRIJEDLOGA)
            Me.columnIZNOS_GLAVNICE_I_KAMATE = New Global.System.Data.DataColumn("IZNOS_GLAVNICE_I_KAMATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIZNOS_GLAVNICE_I_KAMATE)
            Me.columnISHOD_IZVRSENOG_POSTUPKA = New Global.System.Data.DataColumn("ISHOD_IZVRSENOG_POSTUPKA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISHOD_IZVRSENOG_POSTUPKA)
            Me.columnNAPOMENA = New Global.System.Data.DataColumn("NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAPOMENA)
            Me.columnVRSTA = New Global.System.Data.DataColumn("VRSTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRSTA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPravnaWizardDTRow() As PravnaWizardDTRow
            Return CType(Me.NewRow,PravnaWizardDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PravnaWizardDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PravnaWizardDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PravnaWizardDTRowChangedEvent) Is Nothing) Then
                RaiseEvent PravnaWizardDTRowChanged(Me, New PravnaWizardDTRowChangeEvent(CType(e.Row,PravnaWizardDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PravnaWizardDTRowChangingEvent) Is Nothing) Then
                RaiseEvent PravnaWizardDTRowChanging(Me, New PravnaWizardDTRowChangeEvent(CType(e.Row,PravnaWizardDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PravnaWizardDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent PravnaWizardDTRowDeleted(Me, New PravnaWizardDTRowChangeEvent(CType(e.Row,PravnaWizardDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PravnaWizardDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent PravnaWizardDTRowDeleting(Me, New PravnaWizardDTRowChangeEvent(CType(e.Row,PravnaWizardDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePravnaWizardDTRow(ByVal row As PravnaWizardDTRow)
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
            attribute2.FixedValue = "PravnaWizardDTDataTable"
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
    Partial Public Class DTIOSFZODataTable
        Inherits Global.System.Data.TypedTableBase(Of DTIOSFZORow)
        
        Private columnP_NAZIV As Global.System.Data.DataColumn
        
        Private columnP_ADRESA As Global.System.Data.DataColumn
        
        Private columnP_ZIP As Global.System.Data.DataColumn
        
        Private columnP_GRAD As Global.System.Data.DataColumn
        
        Private columnP_DRZAVA As Global.System.Data.DataColumn
        
        Private columnP_TEL As Global.System.Data.DataColumn
        
        Private columnP_FAX As Global.System.Data.DataColumn
        
        Private columnKONTO As Global.System.Data.DataColumn
        
        Private columnOPIS As Global.System.Data.DataColumn
        
        Private columnSTANJE As Global.System.Data.DataColumn
        
        Private columnTenderID As Global.System.Data.DataColumn
        
        Private columnPartnerID As Global.System.Data.DataColumn
        
        Private columnBROJ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTIOSFZO"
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
        Public ReadOnly Property P_NAZIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_NAZIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property P_ADRESAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_ADRESA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property P_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property P_GRADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_GRAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property P_DRZAVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_DRZAVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property P_TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_TEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property P_FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_FAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KONTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKONTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OPISColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPIS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property STANJEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTANJE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TenderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTenderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBROJ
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTIOSFZORow
            Get
                Return CType(Me.Rows(index),DTIOSFZORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTIOSFZORowChanging As DTIOSFZORowChangeEventHandler
        
    End Class
    
End Class
