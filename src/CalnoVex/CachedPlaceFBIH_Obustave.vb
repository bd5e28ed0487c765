' Presents the PlaceFBIH_Obustave report to a report cache via ICachedReport. Its settings are
' constants, and CreateReport returns a freshly constructed report each time it is called.
Option Explicit On
Option Strict On

Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Represents a cached version of PlaceFBIH_Obustave.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions)  , "report.bmp")> _
Public Class CachedPlaceFBIH_Obustave
    Inherits System.ComponentModel.Component
    
    Implements ICachedReport
    
    ''' <summary>
    ''' Reads as True no matter what is assigned; a subclass must override to vary it.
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
    ''' Fixed at False; the setter keeps nothing.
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
    ''' Returns the common default timeout and ignores assignments.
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
    ''' This method creates an instance of the PlaceFBIH_Obustave report.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New PlaceFBIH_Obustave
        ' Passes this component's ISite to the report so both resolve services from the same
        ' container, or Nothing when unsited.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' No part of the request contributes, so the result is Nothing for every request.
        Dim key As String = Nothing
        
        Return key
    End Function
End Class
