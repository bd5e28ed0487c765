' Supplies an rptKUF report to the Crystal Reports cache through ICachedReport: CreateReport
' builds a new report on each call, and the properties fix the caching policy. The property
' setters discard assigned values, so the report stays cacheable, never shares database logon
' info, and uses the library's default timeout.
Imports System
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> Public Class CachedrptKUF
      Inherits System.ComponentModel.Component
      Implements CrystalDecisions.ReportSource.ICachedReport


  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
      Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    Dim report As rptKUF
    report = New rptKUF()

    ' Copying this component's Site places the report in the same hosting container.
    report.Site = Me.Site
    Return report
  End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
         Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no customized cache key for any request.
        Return Nothing
  End Function


      Public Overridable Property IsCacheable() As Boolean _
           Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
          Get
              ' The empty setter below discards assignments, so this stays True.
              Return True
          End Get
          Set(ByVal Value As Boolean)
          End Set
      End Property


      Public Overridable Property ShareDBLogonInfo() As Boolean _
       Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
          Get
              Return False
          End Get
          Set(ByVal Value As Boolean)
          End Set
      End Property


      Public Overridable Property CacheTimeOut() As TimeSpan _
       Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
          Get
              ' Assignments are discarded here too, so the timeout cannot be changed.
              Return CachedReportConstants.DEFAULT_TIMEOUT
          End Get
          Set(ByVal Value As TimeSpan)
          End Set
      End Property


End Class
