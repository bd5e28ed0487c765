''' <summary>
''' Supplies FinAllReport instances to Crystal Reports through the cached-report interface. Each
''' getter returns a constant and each setter discards its value, so the caching settings stay as
''' written here. CreateReport is the one member that builds a report, and it does so on each call.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedFinAllReport
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Fixed at True; the empty setter means assigning False changes nothing.
            Return True
        End Get
        Set(ByVal isCacheableValue As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean  Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal shareDBLogonInfoValue As Boolean)
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal cacheTimeOutValue As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As FinAllReport

        rptDoc = New FinAllReport
        ' The new report inherits this component's Site, placing it in the same container as the
        ' component that built it.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request, so this class adds no custom key derived from the
        ' request.
        Return Nothing
    End Function

End Class
