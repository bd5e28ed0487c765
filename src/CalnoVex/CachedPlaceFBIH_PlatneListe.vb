' Makes the PlaceFBIH_PlatneListe report available to a report cache through ICachedReport. All
' settings are hard-wired values, and CreateReport constructs a separate report on each call.
Option Explicit On
Option Strict On

Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Represents a cached version of PlaceFBIH_PlatneListe.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions)  , "report.bmp")> _
Public Class CachedPlaceFBIH_PlatneListe
    Inherits System.ComponentModel.Component
    
    Implements ICachedReport
    
    ''' <summary>
    ''' Getter always answers True; assigned values are dropped, leaving subclass overrides as the
    ''' only way to change it.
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
    ''' Constant False regardless of assignment.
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
    ''' Default timeout from CachedReportConstants; setting it changes nothing.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' This method creates an instance of the PlaceFBIH_PlatneListe report.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New PlaceFBIH_PlatneListe
        ' Shares this component's site with the report, giving both one container; Nothing if this
        ' component has no site.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Ignores the request entirely and returns Nothing.
        Dim key As String = Nothing
        
        Return key
    End Function
End Class
