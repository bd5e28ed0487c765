Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Pravna_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Pravna_DTRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function AddPravna_DTRow(ByVal RBR As Integer, ByVal PARTNER As String, ByVal F02_BROJ As String, ByVal F02_DATUM As Date, ByVal F03_DATUM_SLANJA As Date, ByVal F03_DATUM_PRIJEMA As Date, ByVal F03_DATUM_DOSTAVE As Date, ByVal F04_IZNOS As Decimal, ByVal F05_DATUM_DOC As Date, ByVal F06_UPLACENO As Decimal, ByVal F06_DATUM As Date, ByVal F07_OSTALO As Decimal, ByVal F08_DATUM_DOSTAVE As Date, ByVal F08_DATUM_ZAPRIMANJA As Date, ByVal F08_DATUM_DOSTAVE_KOPIJE As Date, ByVal F09_BROJ As String, ByVal F09_DATUM As Date, ByVal F09_DATUM_ZAPRIMANJA As Date, ByVal F09_DATUM_KOPIJE As Date, ByVal F10_DATUM_DOSTAVE As Date, ByVal F10_BROJ As String, ByVal F10_DATUM As Date, ByVal F10_KOR_BROJ As String, ByVal F10_KOR_DATUM As Date, ByVal F10_DATUM_FIN As Date, ByVal F10_DATUM_ZAPRIMANJA As Date, ByVal F11_NIJE As String, ByVal F12_DATUM_IZDAVANJA As Date, ByVal F12_DATUM_PRIJEMA As Date, ByVal F12_DATUM_DOSTAVA As Date, ByVal F13_DATUM As Date, ByVal F14_DATUM_DOC As Date, ByVal F14_DATUM_UPLATE As Date, ByVal F15_BROJ_DANA As Decimal, ByVal F16_KAMATA As Decimal, ByVal F16_DATUM_ISTORIJAT As Date, ByVal F16_DATUM_CBBH As Date, ByVal F17_DATUM As Date, ByVal F18_IZNOS As Decimal, ByVal F19_DATUM As Date, ByVal F20_IZVRSENA As String, ByVal F20_RAZLOG As String, ByVal F11_DATUM As Date, ByVal F11_IZNOS As Decimal, ByVal F15_DANI_B As Decimal, ByVal F18_IZNOSA As Decimal, ByVal F09_DATUM_D As Date, ByVal OBAVEZA_OPCA As Decimal, ByVal OBAVEZA_POSEBNA As Decimal, ByVal UPLACENO_OPCA As Decimal, ByVal UPLACENO_POSEBNA As Decimal, ByVal DANI_OPCA As Integer, ByVal DANI_POSEBNA As Integer, ByVal KAMATA_OPCA As Decimal, ByVal KAMATA_POSEBNA As Decimal) As Pravna_DTRow
            Dim rowPravna_DTRow As Pravna_DTRow = CType(Me.NewRow,Pravna_DTRow)
            Dim columnValuesArray() As Object = New Object() {RBR, PARTNER, F02_BROJ, F02_DATUM, F03_DATUM_SLANJA, F03_DATUM_PRIJEMA, F03_DATUM_DOSTAVE, F04_IZNOS, F05_DATUM_DOC, F06_UPLACENO, F06_DATUM, F07_OSTALO, F08_DATUM_DOSTAVE, F08_DATUM_ZAPRIMANJA, F08_DATUM_DOSTAVE_KOPIJE, F09_BROJ, F09_DATUM, F09_DATUM_ZAPRIMANJA, F09_DATUM_KOPIJE, F10_DATUM_DOSTAVE, F10_BROJ, F10_DATUM, F10_KOR_BROJ, F10_KOR_DATUM, F10_DATUM_FIN, F10_DATUM_ZAPRIMANJA, F11_NIJE, F12_DATUM_IZDAVANJA, F12_DATUM_PRIJEMA, F12_DATUM_DOSTAVA, F13_DATUM, F14_DATUM_DOC, F14_DATUM_UPLATE, F15_BROJ_DANA, F16_KAMATA, F16_DATUM_ISTORIJAT, F16_DATUM_CBBH, F17_DATUM, F18_IZNOS, F19_DATUM, F20_IZVRSENA, F20_RAZLOG, F11_DATUM, F11_IZNOS, F15_DANI_B, F18_IZNOSA, F09_DATUM_D, OBAVEZA_OPCA, OBAVEZA_POSEBNA, UPLACENO_OPCA, UPLACENO_POSEBNA, DANI_OPCA, DANI_POSEBNA, KAMATA_OPCA, KAMATA_POSEBNA}
            rowPravna_DTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPravna_DTRow)
            Return rowPravna_DTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Pravna_DTDataTable = CType(MyBase.Clone,Pravna_DTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Pravna_DTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRBR = MyBase.Columns("RBR")
            Me.columnPARTNER = MyBase.Columns("PARTNER")
            Me.columnF02_BROJ = MyBase.Columns("F02_BROJ")
            Me.columnF02_DATUM = MyBase.Columns("F02_DATUM")
            Me.columnF03_DATUM_SLANJA = MyBase.Columns("F03_DATUM_SLANJA")
            Me.columnF03_DATUM_PRIJEMA = MyBase.Columns("F03_DATUM_PRIJEMA")
            Me.columnF03_DATUM_DOSTAVE = MyBase.Columns("F03_DATUM_DOSTAVE")
            Me.columnF04_IZNOS = MyBase.Columns("F04_IZNOS")
            Me.columnF05_DATUM_DOC = MyBase.Columns("F05_DATUM_DOC")
            Me.columnF06_UPLACENO = MyBase.Columns("F06_UPLACENO")
            Me.columnF06_DATUM = MyBase.Columns("F06_DATUM")
            Me.columnF07_OSTALO = MyBase.Columns("F07_OSTALO")
            Me.columnF08_DATUM_DOSTAVE = MyBase.Columns("F08_DATUM_DOSTAVE")
            Me.columnF08_DATUM_ZAPRIMANJA = MyBase.Columns("F08_DATUM_ZAPRIMANJA")
            Me.columnF08_DATUM_DOSTAVE_KOPIJE = MyBase.Columns("F08_DATUM_DOSTAVE_KOPIJE")
            Me.columnF09_BROJ = MyBase.Columns("F09_BROJ")
            Me.columnF09_DATUM = MyBase.Columns("F09_DATUM")
            Me.columnF09_DATUM_ZAPRIMANJA = MyBase.Columns("F09_DATUM_ZAPRIMANJA")
            Me.columnF09_DATUM_KOPIJE = MyBase.Columns("F09_DATUM_KOPIJE")
            Me.columnF10_DATUM_DOSTAVE = MyBase.Columns("F10_DATUM_DOSTAVE")
            Me.columnF10_BROJ = MyBase.Columns("F10_BROJ")
            Me.columnF10_DATUM = MyBase.Columns("F10_DATUM")
            Me.columnF10_KOR_BROJ = MyBase.Columns("F10_KOR_BROJ")
            Me.columnF10_KOR_DATUM = MyBase.Columns("F10_KOR_DATUM")
            Me.columnF10_DATUM_FIN = MyBase.Columns("F10_DATUM_FIN")
            Me.columnF10_DATUM_ZAPRIMANJA = MyBase.Columns("F10_DATUM_ZAPRIMANJA")
            Me.columnF11_NIJE = MyBase.Columns("F11_NIJE")
            Me.columnF12_DATUM_IZDAVANJA = MyBase.Columns("F12_DATUM_IZDAVANJA")
            Me.columnF12_DATUM_PRIJEMA = MyBase.Columns("F12_DATUM_PRIJEMA")
            Me.columnF12_DATUM_DOSTAVA = MyBase.Columns("F12_DATUM_DOSTAVA")
            Me.columnF13_DATUM = MyBase.Columns("F13_DATUM")
            Me.columnF14_DATUM_DOC = MyBase.Columns("F14_DATUM_DOC")
            Me.columnF14_DATUM_UPLATE = MyBase.Columns("F14_DATUM_UPLATE")
            Me.columnF15_BROJ_DANA = MyBase.Columns("F15_BROJ_DANA")
            Me.columnF16_KAMATA = MyBase.Columns("F16_KAMATA")
            Me.columnF16_DATUM_ISTORIJAT = MyBase.Columns("F16_DATUM_ISTORIJAT")
            Me.columnF16_DATUM_CBBH = MyBase.Columns("F16_DATUM_CBBH")
            Me.columnF17_DATUM = MyBase.Columns("F17_DATUM")
            Me.columnF18_IZNOS = MyBase.Columns("F18_IZNOS")
            Me.columnF19_DATUM = MyBase.Columns("F19_DATUM")
            Me.columnF20_IZVRSENA = MyBase.Columns("F20_IZVRSENA")
            Me.columnF20_RAZLOG = MyBase.Columns("F20_RAZLOG")
            Me.columnF11_DATUM = MyBase.Columns("F11_DATUM")
            Me.columnF11_IZNOS = MyBase.Columns("F11_IZNOS")
            Me.columnF15_DANI_B = MyBase.Columns("F15_DANI_B")
            Me.columnF18_IZNOSA = MyBase.Columns("F18_IZNOSA")
            Me.columnF09_DATUM_D = MyBase.Columns("F09_DATUM_D")
            Me.columnOBAVEZA_OPCA = MyBase.Columns("OBAVEZA_OPCA")
            Me.columnOBAVEZA_POSEBNA = MyBase.Columns("OBAVEZA_POSEBNA")
            Me.columnUPLACENO_OPCA = MyBase.Columns("UPLACENO_OPCA")
            Me.columnUPLACENO_POSEBNA = MyBase.Columns("UPLACENO_POSEBNA")
            Me.columnDANI_OPCA = MyBase.Columns("DANI_OPCA")
            Me.columnDANI_POSEBNA = MyBase.Columns("DANI_POSEBNA")
            Me.columnKAMATA_OPCA = MyBase.Columns("KAMATA_OPCA")
            Me.columnKAMATA_POSEBNA = MyBase.Columns("KAMATA_POSEBNA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRBR = New Global.System.Data.DataColumn("RBR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRBR)
            Me.columnPARTNER = New Global.System.Data.DataColumn("PARTNER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTNER)
            Me.columnF02_BROJ = New Global.System.Data.DataColumn("F02_BROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF02_BROJ)
            Me.columnF02_DATUM = New Global.System.Data.DataColumn("F02_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF02_DATUM)
            Me.columnF03_DATUM_SLANJA = New Global.System.Data.DataColumn("F03_DATUM_SLANJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF03_DATUM_SLANJA)
            Me.columnF03_DATUM_PRIJEMA = New Global.System.Data.DataColumn("F03_DATUM_PRIJEMA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF03_DATUM_PRIJEMA)
            Me.columnF03_DATUM_DOSTAVE = New Global.System.Data.DataColumn("F03_DATUM_DOSTAVE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF03_DATUM_DOSTAVE)
            Me.columnF04_IZNOS = New Global.System.Data.DataColumn("F04_IZNOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF04_IZNOS)
            Me.columnF05_DATUM_DOC = New Global.System.Data.DataColumn("F05_DATUM_DOC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF05_DATUM_DOC)
            Me.columnF06_UPLACENO = New Global.System.Data.DataColumn("F06_UPLACENO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF06_UPLACENO)
            Me.columnF06_DATUM = New Global.System.Data.DataColumn("F06_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF06_DATUM)
            Me.columnF07_OSTALO = New Global.System.Data.DataColumn("F07_OSTALO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF07_OSTALO)
            Me.columnF08_DATUM_DOSTAVE = New Global.System.Data.DataColumn("F08_DATUM_DOSTAVE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF08_DATUM_DOSTAVE)
            Me.columnF08_DATUM_ZAPRIMANJA = New Global.System.Data.DataColumn("F08_DATUM_ZAPRIMANJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF08_DATUM_ZAPRIMANJA)
            Me.columnF08_DATUM_DOSTAVE_KOPIJE = New Global.System.Data.DataColumn("F08_DATUM_DOSTAVE_KOPIJE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF08_DATUM_DOSTAVE_KOPIJE)
            Me.columnF09_BROJ = New Global.System.Data.DataColumn("F09_BROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF09_BROJ)
            Me.columnF09_DATUM = New Global.System.Data.DataColumn("F09_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF09_DATUM)
            Me.columnF09_DATUM_ZAPRIMANJA = New Global.System.Data.DataColumn("F09_DATUM_ZAPRIMANJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF09_DATUM_ZAPRIMANJA)
            Me.columnF09_DATUM_KOPIJE = New Global.System.Data.DataColumn("F09_DATUM_KOPIJE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF09_DATUM_KOPIJE)
            Me.columnF10_DATUM_DOSTAVE = New Global.System.Data.DataColumn("F10_DATUM_DOSTAVE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_DATUM_DOSTAVE)
            Me.columnF10_BROJ = New Global.System.Data.DataColumn("F10_BROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_BROJ)
            Me.columnF10_DATUM = New Global.System.Data.DataColumn("F10_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_DATUM)
            Me.columnF10_KOR_BROJ = New Global.System.Data.DataColumn("F10_KOR_BROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_KOR_BROJ)
            Me.columnF10_KOR_DATUM = New Global.System.Data.DataColumn("F10_KOR_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_KOR_DATUM)
            Me.columnF10_DATUM_FIN = New Global.System.Data.DataColumn("F10_DATUM_FIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_DATUM_FIN)
            Me.columnF10_DATUM_ZAPRIMANJA = New Global.System.Data.DataColumn("F10_DATUM_ZAPRIMANJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_DATUM_ZAPRIMANJA)
            Me.columnF11_NIJE = New Global.System.Data.DataColumn("F11_NIJE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_NIJE)
            Me.columnF12_DATUM_IZDAVANJA = New Global.System.Data.DataColumn("F12_DATUM_IZDAVANJA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_DATUM_IZDAVANJA)
            Me.columnF12_DATUM_PRIJEMA = New Global.System.Data.DataColumn("F12_DATUM_PRIJEMA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_DATUM_PRIJEMA)
            Me.columnF12_DATUM_DOSTAVA = New Global.System.Data.DataColumn("F12_DATUM_DOSTAVA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_DATUM_DOSTAVA)
            Me.columnF13_DATUM = New Global.System.Data.DataColumn("F13_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF13_DATUM)
            Me.columnF14_DATUM_DOC = New Global.System.Data.DataColumn("F14_DATUM_DOC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF14_DATUM_DOC)
            Me.columnF14_DATUM_UPLATE = New Global.System.Data.DataColumn("F14_DATUM_UPLATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF14_DATUM_UPLATE)
            Me.columnF15_BROJ_DANA = New Global.System.Data.DataColumn("F15_BROJ_DANA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF15_BROJ_DANA)
            Me.columnF16_KAMATA = New Global.System.Data.DataColumn("F16_KAMATA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF16_KAMATA)
            Me.columnF16_DATUM_ISTORIJAT = New Global.System.Data.DataColumn("F16_DATUM_ISTORIJAT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF16_DATUM_ISTORIJAT)
            Me.columnF16_DATUM_CBBH = New Global.System.Data.DataColumn("F16_DATUM_CBBH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF16_DATUM_CBBH)
            Me.columnF17_DATUM = New Global.System.Data.DataColumn("F17_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF17_DATUM)
            Me.columnF18_IZNOS = New Global.System.Data.DataColumn("F18_IZNOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF18_IZNOS)
            Me.columnF19_DATUM = New Global.System.Data.DataColumn("F19_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF19_DATUM)
            Me.columnF20_IZVRSENA = New Global.System.Data.DataColumn("F20_IZVRSENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF20_IZVRSENA)
            Me.columnF20_RAZLOG = New Global.System.Data.DataColumn("F20_RAZLOG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF20_RAZLOG)
            Me.columnF11_DATUM = New Global.System.Data.DataColumn("F11_DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_DATUM)
            Me.columnF11_IZNOS = New Global.System.Data.DataColumn("F11_IZNOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_IZNOS)
            Me.columnF15_DANI_B = New Global.System.Data.DataColumn("F15_DANI_B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF15_DANI_B)
            Me.columnF18_IZNOSA = New Global.System.Data.DataColumn("F18_IZNOSA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF18_IZNOSA)
            Me.columnF09_DATUM_D = New Global.System.Data.DataColumn("F09_DATUM_D", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF09_DATUM_D)
            Me.columnOBAVEZA_OPCA = New Global.System.Data.DataColumn("OBAVEZA_OPCA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBAVEZA_OPCA)
            Me.columnOBAVEZA_POSEBNA = New Global.System.Data.DataColumn("OBAVEZA_POSEBNA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBAVEZA_POSEBNA)
            Me.columnUPLACENO_OPCA = New Global.System.Data.DataColumn("UPLACENO_OPCA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPLACENO_OPCA)
            Me.columnUPLACENO_POSEBNA = New Global.System.Data.DataColumn("UPLACENO_POSEBNA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPLACENO_POSEBNA)
            Me.columnDANI_OPCA = New Global.System.Data.DataColumn("DANI_OPCA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDANI_OPCA)
            Me.columnDANI_POSEBNA = New Global.System.Data.DataColumn("DANI_POSEBNA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDANI_POSEBNA)
            Me.columnKAMATA_OPCA = New Global.System.Data.DataColumn("KAMATA_OPCA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKAMATA_OPCA)
            Me.columnKAMATA_POSEBNA = New Global.System.Data.DataColumn("KAMATA_POSEBNA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKAMATA_POSEBNA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPravna_DTRow() As Pravna_DTRow
            Return CType(Me.NewRow,Pravna_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Pravna_DTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Pravna_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Pravna_DTRowChangedEvent) Is Nothing) Then
                RaiseEvent Pravna_DTRowChanged(Me, New Pravna_DTRowChangeEvent(CType(e.Row,Pravna_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Pravna_DTRowChangingEvent) Is Nothing) Then
                RaiseEvent Pravna_DTRowChanging(Me, New Pravna_DTRowChangeEvent(CType(e.Row,Pravna_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Pravna_DTRowDeletedEvent) Is Nothing) Then
                RaiseEvent Pravna_DTRowDeleted(Me, New Pravna_DTRowChangeEvent(CType(e.Row,Pravna_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Pravna_DTRowDeletingEvent) Is Nothing) Then
                RaiseEvent Pravna_DTRowDeleting(Me, New Pravna_DTRowChangeEvent(CType(e.Row,Pravna_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePravna_DTRow(ByVal row As Pravna_DTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As IZVJESTAJI_AMBALAZA = New IZVJESTAJI_AMBALAZA
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Pravna_DTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
