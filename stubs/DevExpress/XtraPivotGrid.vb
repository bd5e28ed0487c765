' Stands in for DevExpress (DevExpress.XtraPivotGrid): plain stand-in with only the members CalnoVex uses.
' The pivot grid is a plain control that shows its data source's rows grouped by its row and column
' fields, with its data fields summed.

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Class PivotGridFieldOptions
        ''' <summary>
        ''' ShowGrandTotal is never read in this stub, so setting it to False hides no totals,
        ''' unlike DevExpress, which drops that field's grand total.
        ''' </summary>
        Public Property ShowGrandTotal As Boolean = True
    End Class

    Public Class PivotGridField
        Inherits Component

        Private mArea As PivotArea = PivotArea.FilterArea
        Private mAreaIndex As Integer = -1
        Private mCaption As String = ""
        Private mFieldName As String = ""
        Friend Owner As PivotGridControl

        Public Property Name As String = ""
        Public Property Width As Integer = 100
        Public ReadOnly Property CellFormat As New DevExpress.Utils.FormatInfo()
        Public ReadOnly Property Options As New PivotGridFieldOptions()

        Public Property Area As PivotArea
            Get
                Return mArea
            End Get
            Set(ByVal value As PivotArea)
                mArea = value
                Changed()
            End Set
        End Property

        Public Property AreaIndex As Integer
            Get
                Return mAreaIndex
            End Get
            Set(ByVal value As Integer)
                mAreaIndex = value
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return mFieldName
            End Get
            Set(ByVal value As String)
                mFieldName = value
                Changed()
            End Set
        End Property

        Friend ReadOnly Property ShownCaption As String
            Get
                Return If(mCaption <> "", mCaption, mFieldName)
            End Get
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshData()
        End Sub
    End Class

    Public Class PivotGridFieldCollection
        Inherits Collection(Of PivotGridField)

        Private ReadOnly mOwner As PivotGridControl

        Friend Sub New(ByVal owner As PivotGridControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal fields As PivotGridField())
            For Each f As PivotGridField In fields
                Add(f)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As PivotGridField)
            MyBase.InsertItem(index, item)
            item.Owner = mOwner
            mOwner.RefreshData()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each f As PivotGridField In Me
                f.Owner = Nothing
            Next
            MyBase.ClearItems()
            mOwner.RefreshData()
        End Sub
    End Class

    Public Class PivotGridOptionsPrint
        Public Property PrintColumnHeaders As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property PrintDataHeaders As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property PrintFilterHeaders As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class

    Public Class PivotGridOptionsView
        Private ReadOnly mOwner As PivotGridControl
        Private mShowColumnGrandTotals As Boolean = True
        Private mShowRowGrandTotals As Boolean = True

        Friend Sub New(ByVal owner As PivotGridControl)
            mOwner = owner
        End Sub

        Public Property ShowColumnGrandTotals As Boolean
            Get
                Return mShowColumnGrandTotals
            End Get
            Set(ByVal value As Boolean)
                mShowColumnGrandTotals = value
                mOwner.RefreshData()
            End Set
        End Property

        Public Property ShowRowGrandTotals As Boolean
            Get
                Return mShowRowGrandTotals
            End Get
            Set(ByVal value As Boolean)
                mShowRowGrandTotals = value
                mOwner.RefreshData()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A plain pivot grid: a read-only table of its data source's rows grouped by the row-area fields
    ''' (one line a group) and the column-area fields (one column a group and data field), with the
    ''' data-area fields summed. Filter-area fields filter nothing.
    ''' </summary>
    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mGrid As New DataGridView()
        Private mDataSource As Object
        Private mInit As Boolean

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property OptionsPrint As New PivotGridOptionsPrint()
        Public ReadOnly Property OptionsView As PivotGridOptionsView

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            OptionsView = New PivotGridOptionsView(Me)
            mGrid.Dock = DockStyle.Fill
            mGrid.ReadOnly = True
            mGrid.AllowUserToAddRows = False
            mGrid.AllowUserToDeleteRows = False
            mGrid.RowHeadersVisible = False
            Controls.Add(mGrid)
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                RefreshData()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            RefreshData()
        End Sub

        ''' <summary>Groups the data source again and shows the result.</summary>
        Friend Sub RefreshData()
            If mInit OrElse mGrid Is Nothing Then Return
            Dim t As DataTable = CreatePivotTable()
            mGrid.Rows.Clear()
            mGrid.Columns.Clear()
            For Each dc As DataColumn In t.Columns
                Dim c As New DataGridViewTextBoxColumn()
                c.HeaderText = dc.Caption
                c.SortMode = DataGridViewColumnSortMode.NotSortable
                If dc.DataType Is GetType(Decimal) Then c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                mGrid.Columns.Add(c)
            Next
            If t.Columns.Count = 0 Then Return
            For Each r As DataRow In t.Rows
                mGrid.Rows.Add(t.Columns.Cast(Of DataColumn).Select(Function(dc) DevExpress.XtraPrinting.DocumentText.CellText(r, dc.Ordinal)).ToArray())
            Next
        End Sub

        Private Function AreaFields(ByVal area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area = area AndAlso f.FieldName <> "").
                OrderBy(Function(f) If(f.AreaIndex < 0, Integer.MaxValue, f.AreaIndex)).ToList()
        End Function

        ''' <summary>The grouped table this grid shows.</summary>
        Friend Function CreatePivotTable() As DataTable
            Dim source As DataTable = Nothing
            If TypeOf mDataSource Is DataTable Then
                source = DirectCast(mDataSource, DataTable)
            ElseIf TypeOf mDataSource Is DataView Then
                source = DirectCast(mDataSource, DataView).ToTable()
            ElseIf TypeOf mDataSource Is DataSet AndAlso DirectCast(mDataSource, DataSet).Tables.Count > 0 Then
                source = DirectCast(mDataSource, DataSet).Tables(0)
            End If
            Dim rows As List(Of PivotGridField) = AreaFields(PivotArea.RowArea)
            Dim cols As List(Of PivotGridField) = AreaFields(PivotArea.ColumnArea)
            Dim data As List(Of PivotGridField) = AreaFields(PivotArea.DataArea)
            Return DevExpress.XtraPrinting.DocumentText.GroupTable(source,
                rows.Select(Function(f) f.FieldName).ToList(), rows.Select(Function(f) f.ShownCaption).ToList(),
                cols.Select(Function(f) f.FieldName).ToList(),
                data.Select(Function(f) f.FieldName).ToList(), data.Select(Function(f) f.ShownCaption).ToList(),
                data.Select(Function(f) If(f.CellFormat.FormatType = DevExpress.Utils.FormatType.None, "", f.CellFormat.FormatString)).ToList(),
                OptionsView.ShowRowGrandTotals, OptionsView.ShowColumnGrandTotals)
        End Function

        ''' <summary>Writes each field's area, position and width to an XML file.</summary>
        Public Sub SaveLayoutToXml(ByVal xmlFile As String)
            ' Only these five attributes are saved. The DevExpress grid's layout file also keeps
            ' settings such as sort order and filter values and uses its own XML format, so layout
            ' files of the two are not interchangeable.
            Dim doc As New XmlDocument()
            Dim root As XmlElement = doc.CreateElement("PivotGridLayout")
            doc.AppendChild(root)
            For Each f As PivotGridField In Fields
                Dim e As XmlElement = doc.CreateElement("Field")
                e.SetAttribute("Name", f.Name)
                e.SetAttribute("FieldName", f.FieldName)
                e.SetAttribute("Area", f.Area.ToString())
                e.SetAttribute("AreaIndex", f.AreaIndex.ToString())
                e.SetAttribute("Width", f.Width.ToString())
                root.AppendChild(e)
            Next
            doc.Save(xmlFile)
        End Sub

        ''' <summary>Gives each field the area, position and width that SaveLayoutToXml wrote for it.</summary>
        Public Sub RestoreLayoutFromXml(ByVal xmlFile As String)
            Dim doc As New XmlDocument()
            doc.Load(xmlFile)
            mInit = True
            Try
                For Each e As XmlElement In doc.SelectNodes("/PivotGridLayout/Field")
                    For Each f As PivotGridField In Fields
                        If f.Name = e.GetAttribute("Name") AndAlso f.FieldName = e.GetAttribute("FieldName") Then
                            f.Area = CType([Enum].Parse(GetType(PivotArea), e.GetAttribute("Area")), PivotArea)
                            f.AreaIndex = CInt(e.GetAttribute("AreaIndex"))
                            f.Width = CInt(e.GetAttribute("Width"))
                        End If
                    Next
                Next
            Finally
                mInit = False
            End Try
            RefreshData()
        End Sub
    End Class

End Namespace
