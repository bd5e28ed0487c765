' Wraps the AmbalazaObracunKT_Report Crystal report in a component that a report cache can use.
' CreateReport returns a new report each time. The remaining members give fixed settings:
' cacheable, unshared logon and the default timeout. Assignments to these members are ignored.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedAmbalazaObracunKT_Report
    Inherits Component
    Implements ICachedReport
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rptDoc As ReportDocument
        rptDoc = New AmbalazaObracunKT_Report()
        ' Setting the Site lets the report use the container services available to this
        ' component's host.
        rptDoc.Site = Me.Site
        CreateReport = rptDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' No custom key is produced; the method yields Nothing regardless of the request.
        GetCustomizedCacheKey = Nothing
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            IsCacheable = True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Assigning True does nothing because the setter is empty, so the getter's False always
    ''' stands.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ShareDBLogonInfo = False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            CacheTimeOut = CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

End Class
