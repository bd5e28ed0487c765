' Stands in for DevExpress (DevExpress.Utils): plain stand-in with only the members CalnoVex uses.

Namespace DevExpress.Utils

    ''' <summary>A point in report units, as the report designer code places controls.</summary>
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single

        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    ''' <summary>Format of a value shown in a cell: FormatString is applied when FormatType is not None.</summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None

        Friend Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType <> FormatType.None AndAlso FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Return DirectCast(value, IFormattable).ToString(FormatString, Nothing)
            End If
            Return value.ToString()
        End Function
    End Class

    ''' <summary>Holds the serialized images that the designer gives an image collection.</summary>
    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollection
        Implements ISupportInitialize

        Public Property ImageStream As ImageCollectionStreamer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>The look of the windows the stand-in opens; there is one, the default.</summary>
    Public Class UserLookAndFeel
        Private Shared ReadOnly mDefault As New UserLookAndFeel()

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return mDefault
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.DataAccess.ObjectBinding

    ''' <summary>A data source component that hands on the object it is given.</summary>
    Public Class ObjectDataSource
        Inherits Component
        Implements ISupportInitialize

        Public Property DataSource As Object
        Public Property Name As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
