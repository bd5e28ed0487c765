' Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine (ReportDocument, ReportClass, ReportDefinition,
' Sections, Section): a plain report object with a name and sections, printed as plain text; no .rpt layout is read.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private mDefinition As New ReportDefinition
        Private mData As Object

        ''' <summary>Keeps the DataSet or DataTable the report shows.</summary>
        Public Overridable Sub SetDataSource(ByVal dataSet As Object)
            mData = dataSet
        End Sub

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return mDefinition
            End Get
        End Property

        Friend Overridable Function Title() As String
            Return Me.GetType.Name
        End Function

        ''' <summary>The text the viewer shows and the printer prints: the report's name and its sections.</summary>
        Friend Function PlainText() As String
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine(Title)
            For i As Integer = 0 To mDefinition.Sections.Count - 1
                sb.AppendLine(mDefinition.Sections(i).Name)
            Next
            Dim tables As New List(Of DataTable)
            If TypeOf mData Is DataSet Then tables.AddRange(CType(mData, DataSet).Tables.Cast(Of DataTable))
            If TypeOf mData Is DataTable Then tables.Add(CType(mData, DataTable))
            For Each t As DataTable In tables
                sb.AppendLine()
                sb.AppendLine(t.TableName)
                sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            Return sb.ToString
        End Function

        ''' <summary>Prints the report's plain text, all of it, on the default printer or, with none installed, to the printer stand-in.</summary>
        Public Overridable Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            PlainPrinter.Print(Title, PlainText, nCopies, collated)
        End Sub
    End Class

    ''' <summary>The base of a report class built over an embedded .rpt layout.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private mResourceName As String = ""
        Private mFullResourceName As String = ""
        Private mNewGenerator As Boolean

        Public Overridable Property ResourceName() As String
            Get
                Return mResourceName
            End Get
            Set(ByVal value As String)
                mResourceName = value
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return mNewGenerator
            End Get
            Set(ByVal value As Boolean)
                mNewGenerator = value
            End Set
        End Property

        Public Overridable Property FullResourceName() As String
            Get
                Return mFullResourceName
            End Get
            Set(ByVal value As String)
                mFullResourceName = value
            End Set
        End Property

        Friend Overrides Function Title() As String
            Return MyBase.Title & " (" & ResourceName & ")"
        End Function
    End Class

    Public Class ReportDefinition
        Private mSections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return mSections
            End Get
        End Property
    End Class

    Public Class Sections
        Inherits System.Collections.ObjectModel.Collection(Of Section)
    End Class

    Public Class Section
        Private mName As String = ""

        Public Property Name() As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
            End Set
        End Property
    End Class

End Namespace
