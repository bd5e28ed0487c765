' Serves the PlaceFBIH_Zbirni report to a report cache through ICachedReport. Its properties
' return constants, and CreateReport produces a separate new report whenever it is invoked.
Option Explicit On
Option Strict On

Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Represents a cached version of PlaceFBIH_Zbirni.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions)  , "report.bmp")> _
Public Class CachedPlaceFBIH_Zbirni
    Inherits System.ComponentModel.Component
    
    Implements ICachedReport
    
    ''' <summary>
    ''' Returns True regardless of assignment; to change it a subclass must override the property.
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
    ''' Fixed False; assignments vanish.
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
    ''' Yields the default timeout constant; assigned values are discarded.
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
    ''' This method creates an instance of the PlaceFBIH_Zbirni report.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New PlaceFBIH_Zbirni
        ' Copies this component's site onto the report so both share one container; Nothing is
        ' copied when unsited.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Because the request is not consulted, each call returns Nothing as its key.
        Dim key As String = Nothing
        
        Return key
    End Function
End Class
