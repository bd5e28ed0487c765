<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedATEST
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    ''' <summary>
    ''' Returns a new ATEST on every call; caching is left to the engine.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New ATEST
        ' Copying the site gives the report this component's container and designer services.
        rpt.Site = Me.Site
        Return rpt
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key will automatically be generated if null is returned.
        Return Nothing
    End Function
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always cacheable; the setter ignores assignments.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing - cannot change attributes - read only access
        End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Each cached report keeps its own database logon; setting this has no effect.
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing - cannot change attributes - read only access
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Library default timeout; assigned values are discarded.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
            'Do nothing - cannot change attributes - read only access
        End Set
    End Property
End Class
