' Stands in for DevExpress (DevExpress.XtraReports): plain stand-in with only the members CalnoVex uses.
' A report keeps its bands, controls, bindings and data source; CreateDocument writes the report as
' plain text (each band's controls in order, bindings filled from each data row, summaries summed)
' and ReportPrintTool.ShowRibbonPreview shows that text in a plain window.

Namespace DevExpress.XtraReports

    Public Enum ScriptLanguage
        VisualBasic
    End Enum

End Namespace

Namespace DevExpress.XtraReports.UI

    <Flags()>
    Public Enum VerticalAnchorStyles
        None = 0
        Top = 1
        Bottom = 2
        Both = Top Or Bottom
    End Enum

    Public Enum PageBreak
        None
        BeforeBand
        AfterBand
        BeforeBandExceptFirstEntry
    End Enum

    Public Enum XRColumnSortOrder
        Ascending
    End Enum

    Public Enum SummaryFunc
        Sum
        RecordNumber
    End Enum

    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum

    Public Enum AutoSizeMode
        ShrinkAndGrow
    End Enum

    ''' <summary>Binds a property of a control to a column: DataMember is "Table.Column" or "Column".</summary>
    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
    End Class

    Public Class XRBindingCollection
        Inherits Collection(Of XRBinding)

        Public Sub AddRange(ByVal bindings As XRBinding())
            For Each b As XRBinding In bindings
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>Binds a property of a control to an expression; the stand-in reads expressions of the form [Column].</summary>
    Public Class ExpressionBinding
        Public ReadOnly Property EventName As String
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property Expression As String

        Public Sub New(ByVal eventName As String, ByVal propertyName As String, ByVal expression As String)
            Me.EventName = eventName
            Me.PropertyName = propertyName
            Me.Expression = expression
        End Sub
    End Class

    Public Class ExpressionBindingCollection
        Inherits Collection(Of ExpressionBinding)

        Public Sub AddRange(ByVal bindings As ExpressionBinding())
            For Each b As ExpressionBinding In bindings
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>A summary of a label's bound column: Func over the rows of the Running scope.</summary>
    Public Class XRSummary
        Public Property FormatString As String = ""
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property Running As SummaryRunning = SummaryRunning.None
    End Class

    Public Class GroupField
        Public Property FieldName As String = ""
        Public Property SortOrder As XRColumnSortOrder = XRColumnSortOrder.Ascending

        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class GroupFieldCollection
        Inherits Collection(Of GroupField)

        Public Sub AddRange(ByVal fields As GroupField())
            For Each f As GroupField In fields
                Add(f)
            Next
        End Sub
    End Class

    Public Class StylePriority
        Public Property UseBackColor As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderDashStyle As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Public Class XRControlStyle
        Inherits Component

        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Single
        Public Property Borders As DevExpress.XtraPrinting.BorderSide
        Public Property Font As Font
        Public Property Padding As DevExpress.XtraPrinting.PaddingInfo
        Public Property TextAlignment As DevExpress.XtraPrinting.TextAlignment
    End Class

    Public Class XRControlStyleCollection
        Inherits Collection(Of XRControlStyle)

        Public Sub AddRange(ByVal styles As XRControlStyle())
            For Each s As XRControlStyle In styles
                Add(s)
            Next
        End Sub
    End Class

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)

        Public Sub AddRange(ByVal controls As XRControl())
            For Each c As XRControl In controls
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>A control of a report: where it stands, how it looks, and the text it shows.</summary>
    Public Class XRControl
        Inherits Component

        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Font As Font
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As DevExpress.XtraPrinting.BorderDashStyle
        Public Property Borders As DevExpress.XtraPrinting.BorderSide
        Public Property BorderWidth As Single = 1
        Public Property CanGrow As Boolean = True
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean = True
        Public Property Padding As DevExpress.XtraPrinting.PaddingInfo
        Public Property LocationFloat As DevExpress.Utils.PointFloat
        Public Property SizeF As SizeF
        Public Property TextAlignment As DevExpress.XtraPrinting.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Public Property TextFormatString As String = ""
        Public Property AnchorVertical As VerticalAnchorStyles
        Public ReadOnly Property StylePriority As New StylePriority()
        Public ReadOnly Property DataBindings As New XRBindingCollection()
        Public ReadOnly Property ExpressionBindings As New ExpressionBindingCollection()

        ''' <summary>The text the control shows for the row the writer is at.</summary>
        Friend Overridable Function RenderText(ByVal ctx As ReportContext) As String
            For Each b As XRBinding In DataBindings
                If b.PropertyName = "Text" Then
                    Return FormatValue(ctx.Value(b.DataMember), If(b.FormatString <> "", b.FormatString, TextFormatString))
                End If
            Next
            For Each e As ExpressionBinding In ExpressionBindings
                If e.PropertyName = "Text" AndAlso e.Expression.StartsWith("[") AndAlso e.Expression.EndsWith("]") Then
                    Return FormatValue(ctx.Value(e.Expression.Substring(1, e.Expression.Length - 2)), TextFormatString)
                End If
            Next
            Return If(Text, "")
        End Function

        Friend Shared Function FormatValue(ByVal value As Object, ByVal format As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If format <> "" Then
                Try
                    Return String.Format(format, value)
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString()
        End Function
    End Class

    Public Class XRFieldEmbeddableControl
        Inherits XRControl
    End Class

    Public Class XRLabel
        Inherits XRFieldEmbeddableControl

        Public Property AllowMarkupText As Boolean
        Public Property Angle As Single
        Public Property Summary As XRSummary

        Friend Overrides Function RenderText(ByVal ctx As ReportContext) As String
            If Summary Is Nothing OrElse Summary.Running = SummaryRunning.None Then Return MyBase.RenderText(ctx)
            Dim member As String = ""
            Dim format As String = If(Summary.FormatString <> "", Summary.FormatString, TextFormatString)
            For Each b As XRBinding In DataBindings
                If b.PropertyName = "Text" Then
                    member = b.DataMember
                    If format = "" Then format = b.FormatString
                End If
            Next
            Dim rows As IList(Of DataRow) = ctx.SummaryRows(Summary.Running)
            If Summary.Func = SummaryFunc.RecordNumber Then Return FormatValue(rows.Count, format)
            Dim total As Decimal = 0
            For Each r As DataRow In rows
                Dim v As Object = ReportContext.ColumnValue(r, member)
                If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) Then total += CDec(v)
            Next
            Return FormatValue(total, format)
        End Function
    End Class

    Public Class XRPageInfo
        Inherits XRControl

        Friend Overrides Function RenderText(ByVal ctx As ReportContext) As String
            Return ""
        End Function
    End Class

    Public Class XRPictureBox
        Inherits XRControl

        Public Property ImageSource As DevExpress.XtraPrinting.Drawing.ImageSource
        Public Property Sizing As DevExpress.XtraPrinting.ImageSizeMode

        Friend Overrides Function RenderText(ByVal ctx As ReportContext) As String
            Return ""
        End Function
    End Class

    ''' <summary>A cross table: its data source's rows grouped by the row and column fields, with the data fields summed.</summary>
    Public Class XRCrossTab
        Inherits XRControl
        Implements ISupportInitialize

        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property DataAreaStyleName As String = ""
        Public Property GeneralStyleName As String = ""
        Public Property HeaderAreaStyleName As String = ""
        Public Property TotalAreaStyleName As String = ""
        Public ReadOnly Property Cells As New XRControlCollection()
        Public ReadOnly Property ColumnDefinitions As New CrossTab.CrossTabColumnDefinitionCollection()
        Public ReadOnly Property RowDefinitions As New CrossTab.CrossTabRowDefinitionCollection()
        Public ReadOnly Property ColumnFields As New CrossTab.CrossTabFieldCollection(Of CrossTab.CrossTabColumnField)()
        Public ReadOnly Property RowFields As New CrossTab.CrossTabFieldCollection(Of CrossTab.CrossTabRowField)()
        Public ReadOnly Property DataFields As New CrossTab.CrossTabFieldCollection(Of CrossTab.CrossTabDataField)()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Overrides Function RenderText(ByVal ctx As ReportContext) As String
            Dim t As DataTable = ReportContext.ResolveTable(DataSource, DataMember)
            If t Is Nothing Then t = ctx.Table
            Dim rows As List(Of String) = RowFields.Select(Function(f) f.FieldName).ToList()
            Dim data As List(Of String) = DataFields.Select(Function(f) f.FieldName).ToList()
            Return DevExpress.XtraPrinting.DocumentText.TableText(DevExpress.XtraPrinting.DocumentText.GroupTable(t, rows, rows,
                ColumnFields.Select(Function(f) f.FieldName).ToList(), data, data, data.Select(Function(f) "n2").ToList(), True, True))
        End Function
    End Class

    Public Class BandCollection
        Inherits Collection(Of Band)

        Public Sub AddRange(ByVal bands As Band())
            For Each b As Band In bands
                Add(b)
            Next
        End Sub
    End Class

    Public Class Band
        Inherits XRControl

        Public ReadOnly Property Controls As New XRControlCollection()
        Public Property HeightF As Single
        Public Property KeepTogether As Boolean
        Public Property KeepTogetherWithDetailReports As Boolean
        Public Property PageBreak As PageBreak = PageBreak.None

        ''' <summary>The band's lines: its visible controls by position, top to bottom and left to right.</summary>
        Friend Function RenderLines(ByVal ctx As ReportContext) As List(Of String)
            Dim lines As New List(Of String)
            If Not Visible Then Return lines
            Const CharWidth As Single = 6.0!
            Dim shown = Controls.Where(Function(c) c.Visible).OrderBy(Function(c) Math.Round(c.LocationFloat.Y)).ThenBy(Function(c) c.LocationFloat.X)
            Dim line As New System.Text.StringBuilder()
            Dim lineTop As Double = Double.NaN
            For Each c As XRControl In shown
                Dim top As Double = Math.Round(c.LocationFloat.Y)
                If Not Double.IsNaN(lineTop) AndAlso top <> lineTop Then
                    lines.Add(line.ToString().TrimEnd())
                    line.Clear()
                End If
                lineTop = top
                Dim text As String = c.RenderText(ctx)
                If text.Contains(vbLf) AndAlso TypeOf c Is XRCrossTab Then
                    If line.Length > 0 Then lines.Add(line.ToString().TrimEnd())
                    line.Clear()
                    lines.AddRange(text.Replace(vbCr, "").Split(CChar(vbLf)))
                    Continue For
                End If
                text = text.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ")
                Dim col As Integer = CInt(c.LocationFloat.X / CharWidth)
                If line.Length < col Then
                    line.Append(" "c, col - line.Length)
                ElseIf line.Length > 0 Then
                    line.Append(" "c)
                End If
                Dim width As Integer = Math.Max(1, CInt(c.SizeF.Width / CharWidth))
                Select Case c.TextAlignment
                    Case DevExpress.XtraPrinting.TextAlignment.TopRight, DevExpress.XtraPrinting.TextAlignment.MiddleRight, DevExpress.XtraPrinting.TextAlignment.BottomRight
                        line.Append(text.PadLeft(width))
                    Case DevExpress.XtraPrinting.TextAlignment.TopCenter, DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.TextAlignment.BottomCenter
                        line.Append(text.PadLeft((width + text.Length) \ 2).PadRight(width))
                    Case Else
                        line.Append(text.PadRight(width))
                End Select
            Next
            If line.Length > 0 Then lines.Add(line.ToString().TrimEnd())
            Return lines.Where(Function(l) l.Trim() <> "").ToList()
        End Function
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band

        Public Property Level As Integer
        Public ReadOnly Property GroupFields As New GroupFieldCollection()
    End Class

    Public Class GroupFooterBand
        Inherits Band

        Public Property Level As Integer
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class ComponentCollection
        Inherits Collection(Of IComponent)

        Public Sub AddRange(ByVal components As IComponent())
            For Each c As IComponent In components
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A report: its bands and their controls, bound to the rows of DataSource (a DataSet with the
    ''' table named by DataMember, or a table). CreateDocument writes it as one page of text.
    ''' </summary>
    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Bands As New BandCollection()
        Public ReadOnly Property StyleSheet As New XRControlStyleCollection()
        Public ReadOnly Property ComponentStorage As New ComponentCollection()
        Public ReadOnly Property Pages As New DevExpress.XtraPrinting.PageList()
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property Font As Font
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer = 1100
        Public Property PageWidth As Integer = 850
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property Landscape As Boolean
        Public Property ScriptLanguage As DevExpress.XtraReports.ScriptLanguage
        Public Property Version As String = ""
        Public Property HorizontalContentSplitting As DevExpress.XtraPrinting.HorizontalContentSplitting
        Public Property VerticalContentSplitting As DevExpress.XtraPrinting.VerticalContentSplitting

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Writes the report's text from its bands and data rows; the pages hold it.</summary>
        Public Sub CreateDocument()
            Pages.Clear()
            Pages.Add(New DevExpress.XtraPrinting.Page(BuildText()))
        End Sub

        Private Iterator Function BandsOf(Of T As Band)() As IEnumerable(Of T)
            For Each b As Band In Bands
                If TypeOf b Is T Then Yield DirectCast(b, T)
            Next
        End Function

        Private Function BuildText() As String
            Dim table As DataTable = ReportContext.ResolveTable(DataSource, DataMember)
            Dim rows As New List(Of DataRow)
            If table IsNot Nothing Then rows.AddRange(table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted))
            ' Outer groups have the higher level; their footers pair by level.
            Dim groups As List(Of GroupHeaderBand) = BandsOf(Of GroupHeaderBand)().OrderByDescending(Function(g) g.Level).ToList()
            Dim footers As List(Of GroupFooterBand) = BandsOf(Of GroupFooterBand)().ToList()
            Dim keys As New List(Of Func(Of DataRow, String))
            For Each g As GroupHeaderBand In groups
                Dim fields As List(Of String) = g.GroupFields.Select(Function(f) f.FieldName).Where(Function(f) table IsNot Nothing AndAlso table.Columns.Contains(f)).ToList()
                keys.Add(Function(r As DataRow) String.Join(ChrW(1), fields.Select(Function(f) Convert.ToString(r(f)))))
            Next
            If keys.Count > 0 Then
                Dim sorted As IOrderedEnumerable(Of DataRow) = rows.OrderBy(Function(r) SortKey(r, groups(0)))
                For i As Integer = 1 To groups.Count - 1
                    Dim g As GroupHeaderBand = groups(i)
                    sorted = sorted.ThenBy(Function(r) SortKey(r, g))
                Next
                rows = sorted.ToList()
            End If

            Dim out As New List(Of String)
            Dim ctx As New ReportContext(table, rows)
            ctx.Row = If(rows.Count > 0, rows(0), Nothing)
            For Each b As Band In BandsOf(Of TopMarginBand)() : out.AddRange(b.RenderLines(ctx)) : Next
            For Each b As Band In BandsOf(Of ReportHeaderBand)() : out.AddRange(b.RenderLines(ctx)) : Next
            For Each b As Band In BandsOf(Of PageHeaderBand)() : out.AddRange(b.RenderLines(ctx)) : Next

            Dim details As List(Of DetailBand) = BandsOf(Of DetailBand)().ToList()
            If table Is Nothing Then
                For Each b As Band In details : out.AddRange(b.RenderLines(ctx)) : Next
            End If
            Dim starts(groups.Count - 1) As Integer
            For i As Integer = 0 To rows.Count - 1
                Dim changed As Integer = groups.Count
                If i = 0 Then
                    changed = 0
                Else
                    For j As Integer = 0 To groups.Count - 1
                        If keys(j)(rows(i)) <> keys(j)(rows(i - 1)) Then changed = j : Exit For
                    Next
                    ' Close the groups that end before this row, innermost first.
                    For j As Integer = groups.Count - 1 To changed Step -1
                        out.AddRange(GroupFooterLines(footers, groups(j), ctx, rows, starts(j), i - 1))
                    Next
                End If
                For j As Integer = changed To groups.Count - 1
                    starts(j) = i
                    Dim last As Integer = i
                    Do While last + 1 < rows.Count AndAlso SameGroup(keys, j, rows(i), rows(last + 1))
                        last += 1
                    Loop
                    ctx.Row = rows(i)
                    ctx.GroupRows = rows.GetRange(i, last - i + 1)
                    out.AddRange(groups(j).RenderLines(ctx))
                Next
                ctx.Row = rows(i)
                Dim gs As Integer = If(groups.Count > 0, starts(groups.Count - 1), 0)
                ctx.GroupRows = rows.GetRange(gs, i - gs + 1)
                ctx.ReportRows = rows.GetRange(0, i + 1)
                For Each b As Band In details : out.AddRange(b.RenderLines(ctx)) : Next
            Next
            ctx.ReportRows = rows
            If rows.Count > 0 Then
                For j As Integer = groups.Count - 1 To 0 Step -1
                    out.AddRange(GroupFooterLines(footers, groups(j), ctx, rows, starts(j), rows.Count - 1))
                Next
            End If
            ctx.Row = If(rows.Count > 0, rows(rows.Count - 1), Nothing)
            ctx.GroupRows = rows
            For Each b As Band In BandsOf(Of ReportFooterBand)() : out.AddRange(b.RenderLines(ctx)) : Next
            For Each b As Band In BandsOf(Of PageFooterBand)() : out.AddRange(b.RenderLines(ctx)) : Next
            For Each b As Band In BandsOf(Of BottomMarginBand)() : out.AddRange(b.RenderLines(ctx)) : Next
            Return String.Join(vbCrLf, out)
        End Function

        Private Shared Function SortKey(ByVal r As DataRow, ByVal g As GroupHeaderBand) As IComparable
            Dim parts As New List(Of String)
            For Each f As GroupField In g.GroupFields
                If r.Table.Columns.Contains(f.FieldName) Then
                    Dim v As Object = r(f.FieldName)
                    If g.GroupFields.Count = 1 Then
                        ' One field sorts by its own value (numbers as numbers); an empty value first.
                        If IsDBNull(v) Then Return Nothing
                        If TypeOf v Is IComparable Then Return DirectCast(v, IComparable)
                    End If
                    parts.Add(Convert.ToString(v))
                End If
            Next
            Return String.Join(ChrW(1), parts)
        End Function

        Private Shared Function SameGroup(ByVal keys As List(Of Func(Of DataRow, String)), ByVal level As Integer, ByVal a As DataRow, ByVal b As DataRow) As Boolean
            For j As Integer = 0 To level
                If keys(j)(a) <> keys(j)(b) Then Return False
            Next
            Return True
        End Function

        Private Shared Function GroupFooterLines(ByVal footers As List(Of GroupFooterBand), ByVal header As GroupHeaderBand, ByVal ctx As ReportContext,
                                                 ByVal rows As List(Of DataRow), ByVal first As Integer, ByVal last As Integer) As List(Of String)
            Dim lines As New List(Of String)
            ctx.Row = rows(last)
            ctx.GroupRows = rows.GetRange(first, last - first + 1)
            For Each f As GroupFooterBand In footers
                If f.Level = header.Level Then lines.AddRange(f.RenderLines(ctx))
            Next
            Return lines
        End Function
    End Class

    ''' <summary>Where the report writer is: the data table, the current row and the rows of the current group and report.</summary>
    Friend Class ReportContext
        Friend ReadOnly Table As DataTable
        Friend Row As DataRow
        Friend GroupRows As List(Of DataRow)
        Friend ReportRows As List(Of DataRow)

        Friend Sub New(ByVal table As DataTable, ByVal rows As List(Of DataRow))
            Me.Table = table
            GroupRows = rows
            ReportRows = rows
        End Sub

        Friend Function Value(ByVal member As String) As Object
            If Row Is Nothing Then Return Nothing
            Return ColumnValue(Row, member)
        End Function

        Friend Function SummaryRows(ByVal running As SummaryRunning) As IList(Of DataRow)
            If running = SummaryRunning.Group Then Return GroupRows
            Return ReportRows
        End Function

        ''' <summary>The value of a column named "Column" or "Table.Column" in a row; Nothing when the row has no such column.</summary>
        Friend Shared Function ColumnValue(ByVal r As DataRow, ByVal member As String) As Object
            If String.IsNullOrEmpty(member) Then Return Nothing
            If r.Table.Columns.Contains(member) Then Return r(member)
            Dim dot As Integer = member.LastIndexOf("."c)
            If dot >= 0 AndAlso r.Table.Columns.Contains(member.Substring(dot + 1)) Then Return r(member.Substring(dot + 1))
            Return Nothing
        End Function

        ''' <summary>The table a data source and member name: a DataSet's table of that name, a table, a view's rows.</summary>
        Friend Shared Function ResolveTable(ByVal source As Object, ByVal member As String) As DataTable
            If TypeOf source Is DevExpress.DataAccess.ObjectBinding.ObjectDataSource Then
                source = DirectCast(source, DevExpress.DataAccess.ObjectBinding.ObjectDataSource).DataSource
            End If
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable)
            If TypeOf source Is DataView Then Return DirectCast(source, DataView).ToTable()
            If TypeOf source Is DataSet Then
                Dim ds As DataSet = DirectCast(source, DataSet)
                If Not String.IsNullOrEmpty(member) Then
                    If ds.Tables.Contains(member) Then Return ds.Tables(member)
                    Return Nothing
                End If
                If ds.Tables.Count > 0 Then Return ds.Tables(0)
            End If
            Return Nothing
        End Function
    End Class

    ''' <summary>Shows a report: its pages, written by CreateDocument when the report has none yet.</summary>
    Public Class ReportPrintTool
        Inherits DevExpress.XtraPrinting.PrintTool

        Private ReadOnly mReport As XtraReport

        Public Sub New(ByVal report As XtraReport)
            mReport = report
        End Sub

        Public Sub New(ByVal report As XtraReport, ByVal applyReportSettings As Boolean)
            mReport = report
        End Sub

        Protected Overrides Function DocumentTitle() As String
            Return mReport.GetType().Name
        End Function

        Protected Overrides Function DocumentPages() As IList(Of String)
            If mReport.Pages.Count = 0 Then mReport.CreateDocument()
            Return mReport.Pages.Select(Function(p) p.Text).ToList()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI.CrossTab

    Public Class XRCrossTabCell
        Inherits XRControl

        Public Property ColumnIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowIndex As Integer
        Public Property RowSpan As Integer = 1
        Public Property ColumnVisible As Boolean = True
        Public Property RowVisible As Boolean = True
    End Class

    Public Class CrossTabColumnDefinition
        Public Property Width As Single
        Public Property AutoWidthMode As AutoSizeMode

        Public Sub New()
        End Sub

        Public Sub New(ByVal width As Single)
            Me.Width = width
        End Sub
    End Class

    Public Class CrossTabRowDefinition
        Public Property Height As Single

        Public Sub New()
        End Sub

        Public Sub New(ByVal height As Single)
            Me.Height = height
        End Sub
    End Class

    Public Class CrossTabColumnDefinitionCollection
        Inherits Collection(Of CrossTabColumnDefinition)

        Public Sub AddRange(ByVal items As CrossTabColumnDefinition())
            For Each i As CrossTabColumnDefinition In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class CrossTabRowDefinitionCollection
        Inherits Collection(Of CrossTabRowDefinition)

        Public Sub AddRange(ByVal items As CrossTabRowDefinition())
            For Each i As CrossTabRowDefinition In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class CrossTabField
        Public Property FieldName As String = ""
    End Class

    Public Class CrossTabColumnField
        Inherits CrossTabField
    End Class

    Public Class CrossTabRowField
        Inherits CrossTabField
    End Class

    Public Class CrossTabDataField
        Inherits CrossTabField
    End Class

    Public Class CrossTabFieldCollection(Of T As CrossTabField)
        Inherits Collection(Of T)

        Public Sub AddRange(ByVal items As T())
            For Each i As T In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace
