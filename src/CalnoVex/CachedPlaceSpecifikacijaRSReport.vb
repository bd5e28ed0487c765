' Supplies the PlaceSpecifikacijaRSReport report to a report cache via ICachedReport. The cache
' settings are constants, and CreateReport instantiates a new report each time, sited like this
' component.
Option Explicit On
Option Strict On

Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

'''<summary>
'''Represents a cached version of PlaceSpecifikacijaRSReport.
'''</summary>
<ToolboxBitmap(GetType(ExportOptions)  , "report.bmp")> _
Public Class CachedPlaceSpecifikacijaRSReport
    Inherits System.ComponentModel.Component
    
    Implements ICachedReport
    
    ''' <summary>
    ''' Constant True; the setter discards what it receives, so varying it requires a subclass
    ''' override.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Remains False after any assignment.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Reports the shared default timeout; assignments are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        
        Set
            'Do nothing
        End Set
    End Property
    
    '''<summary>
    '''This method creates an instance of the PlaceSpecifikacijaRSReport report.
    '''</summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new instance per call means no report object is reused between calls.
        Dim report As PlaceSpecifikacijaRSReport = New PlaceSpecifikacijaRSReport
        ' Shares this component's site so both resolve services from the same container; Nothing
        ' when unsited.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request parameter is unused, so every call returns Nothing.
        Dim key As String = Nothing
        
        Return key
    End Function
End Class
