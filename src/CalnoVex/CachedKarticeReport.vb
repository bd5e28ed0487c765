' Exposes KarticeReport to a Crystal Reports caching host as a cacheable component. Every setting
' below is a constant, and CreateReport returns a fresh document on each call rather than reusing
' one.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.ComponentModel


''' <summary>
''' Takes the toolbox icon from the report.bmp resource found beside the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedKarticeReport
		Inherits System.ComponentModel.Component
		Implements ICachedReport
	
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
			Get
				Return true
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
			Get
				' Always false; assignments are ignored, so callers cannot switch logon sharing on
				' through this wrapper.
				Return false
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
			Get
				Return CachedReportConstants.DEFAULT_TIMEOUT
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
			Dim report As CalnoVex.KarticeReport = New CalnoVex.KarticeReport
			report.Site = Me.Site
			Return report
		End Function
		
		Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
			' Returning Nothing lets the host build its own key, so the request argument has no
			' effect here.
			Return Nothing
		End Function
	End Class
