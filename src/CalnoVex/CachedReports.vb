Imports System
Imports System.ComponentModel

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

''' <summary>
''' This wraps BlankReport so the reporting engine can cache it. The toolbox icon named here is
''' looked up in the assembly and namespace of ExportOptions, not in this assembly.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBlankReport
    Inherits Component
    Implements ICachedReport

    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        ' The wrapper holds no state of its own and every property returns a fixed value. Two
        ' instances therefore differ only in their Site.
        MyBase.New()
    End Sub

    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' The setter below discards any assignment, so this always returns True whatever a
            ' caller or the designer writes. Only editing this line changes whether the report is
            ' cached.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is always False, because the empty setter ignores writes. The cache is
            ' therefore never told it may share database logon information among readers of this
            ' report.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Every wrapper in this file reads the same constant, so editing it changes the cache
            ' timeout of all seven reports at once. A per-instance value cannot be set, because
            ' the setter discards it.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A fresh BlankReport is built on every call and nothing is kept here. The caching engine
        ' owns the returned instance and decides how long it lives.
        Dim report As New BlankReport
        ' This passes the wrapper's component site on to the new report, so the report shares the
        ' same container and design-time services. If the wrapper is not sited, Site is Nothing
        ' and the report is left unsited too.
        report.Site = Me.Site
        Return report
    End Function

    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function

End Class

''' <summary>
''' This wraps BrzaPartnerReport. It is built like CachedBlankReport and differs only in the report
''' type that CreateReport returns.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBrzaPartnerReport
    Inherits Component
    Implements ICachedReport

    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        MyBase.New()
    End Sub

    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is fixed at True, and the setter ignores assignments.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is fixed at False, so the cache never shares database logon information for
            ' this report.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the shared constant, so changing it affects every wrapper here.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new BrzaPartnerReport is created per call, and the cache engine owns it.
        Dim report As New BrzaPartnerReport
        ' As in the other wrappers, the report inherits this component's site, which is Nothing
        ' when the wrapper is not sited.
        report.Site = Me.Site
        Return report
    End Function

    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function

End Class

''' <summary>
''' This wraps BrzaPartnerReportGroup. It has the same shape as the wrappers above, and only the
''' report type built in CreateReport differs.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBrzaPartnerReportGroup
    Inherits Component
    Implements ICachedReport

    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        MyBase.New()
    End Sub

    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is fixed at True, and assignments through the setter are discarded.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is fixed at False, so database logon information is not shared by the cache.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the timeout constant shared with the other wrappers.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new BrzaPartnerReportGroup is created per call, and the cache engine owns it.
        Dim report As New BrzaPartnerReportGroup
        ' The report inherits this component's site, which is Nothing when the wrapper is not
        ' sited.
        report.Site = Me.Site
        Return report
    End Function

    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function

End Class

''' <summary>
''' This wraps BrziPartnerReport. It has the same shape as the wrappers above, and only the report
''' type created differs.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBrziPartnerReport
    Inherits Component
    Implements ICachedReport

    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        MyBase.New()
    End Sub

    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is fixed at True whatever is assigned.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is fixed at False, so logon information is never shared among readers.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the shared timeout constant, so the value cannot be set per instance.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property

    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new BrziPartnerReport is created per call, and the cache engine owns it.
        Dim report As New BrziPartnerReport
        ' The report inherits this component's site, or Nothing when the wrapper is unsited.
        report.Site = Me.Site
        Return report
    End Function

    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function

End Class

''' <summary>
''' This wraps BudgetEUReport. It has the same shape as the other wrappers, and only the report type
''' built in CreateReport differs.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBudgetEUReport
    Inherits Component
    Implements ICachedReport


    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        MyBase.New()
    End Sub


    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is fixed at True, and the setter has no effect.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is fixed at False, so logon information is not shared among readers.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the shared timeout constant, like every wrapper in this file.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new BudgetEUReport is created per call, and the cache engine owns it.
        Dim report As New BudgetEUReport
        ' The report inherits this component's site, or Nothing when the wrapper is unsited.
        report.Site = Me.Site
        Return report
    End Function


    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function


End Class

''' <summary>
''' This wraps BudgetIzvrsenjeKontaReport. It has the same shape as the other wrappers, and only the
''' report type created differs.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBudgetIzvrsenjeKontaReport
    Inherits Component
    Implements ICachedReport


    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        MyBase.New()
    End Sub


    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is fixed at True, and assignments are ignored.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is fixed at False, so logon information is never shared among readers.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the shared timeout constant, so the value cannot be set per instance.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new BudgetIzvrsenjeKontaReport is created per call, and the cache engine owns it.
        Dim report As New BudgetIzvrsenjeKontaReport
        ' The report inherits this component's site, or Nothing when the wrapper is unsited.
        report.Site = Me.Site
        Return report
    End Function


    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function


End Class

''' <summary>
''' This wraps BudgetIzvrsenjeReport. It has the same shape as the other wrappers, and only the
''' report type built in CreateReport differs.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedBudgetIzvrsenjeReport
    Inherits Component
    Implements ICachedReport


    '*---------------------------------------------------------------*
    '* This constructor is used to create an instance of the        *
    '* ReportClass. If you want to load your report object with     *
    '* parameter fields, use the Shared Function defined below.     *
    '* Alternatively, write a new constructor (Public or Shared)    *
    '* here to pass report data or parameter values.                *
    '*---------------------------------------------------------------*
    Public Sub New()
        MyBase.New()
    End Sub


    '*---------------------------------------------------------------*
    '* This code determines whether the Reporting framework will    *
    '* cache this report.                                           *
    '*---------------------------------------------------------------*
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is fixed at True, and the setter discards writes.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code allows the RowSource to be shared among readers.   *
    '*---------------------------------------------------------------*
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is fixed at False, so logon information is not shared among readers.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code determines the timeout for each cache execution.   *
    '*---------------------------------------------------------------*
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the timeout constant shared with the other wrappers.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property


    '*---------------------------------------------------------------*
    '* This code creates an instance of the underlying Report      *
    '*  object to be cached.                                        *
    '*---------------------------------------------------------------*
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new BudgetIzvrsenjeReport is created per call, and the cache engine owns it.
        Dim report As New BudgetIzvrsenjeReport
        ' The report inherits this component's site, or Nothing when the wrapper is unsited.
        report.Site = Me.Site
        Return report
    End Function


    '*---------------------------------------------------------------*
    '* This code customizes the cache key.                          *
    '*---------------------------------------------------------------*
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default key will be used.
        Return Nothing
    End Function


End Class
