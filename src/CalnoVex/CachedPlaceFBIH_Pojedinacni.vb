' Connects the PlaceFBIH_Pojedinacni report to a report cache by implementing ICachedReport.
' Settings come back as fixed values, and CreateReport yields a brand-new report on every call.
Option Explicit On
Option Strict On

Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Represents a cached version of PlaceFBIH_Pojedinacni.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions)  , "report.bmp")> _
Public Class CachedPlaceFBIH_Pojedinacni
    Inherits System.ComponentModel.Component
    
    Implements ICachedReport
    
    ''' <summary>
    ''' True on every read; the setter discards its value, so a subclass override is needed to alter
    ''' it.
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
    ''' Stays False after any assignment.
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
    ''' Answers with the shared default timeout; writes are ignored.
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
    ''' This method creates an instance of the PlaceFBIH_Pojedinacni report.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New PlaceFBIH_Pojedinacni
        ' Puts the report on the same site as this component so both draw on one container;
        ' unsited means Nothing is copied.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request is unused, so Nothing is returned in all cases.
        Dim key As String = Nothing
        
        Return key
    End Function
End Class
