' Wraps NewPlace_1021 for a Crystal Reports caching host. The host learns from the fixed
' properties that the report is cacheable with the default timeout, then calls CreateReport for
' fresh instances.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedNewPlace_1021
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
				' Fixed at false; the setter discards its value.
				Return false
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
			Get
				' Shared default timeout from CachedReportConstants; assignments have no effect.
				Return CachedReportConstants.DEFAULT_TIMEOUT
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
			Dim report As CalnoVex.NewPlace_1021 = New CalnoVex.NewPlace_1021
			' Sharing the site places the report in the same container as this wrapper.
			report.Site = Me.Site
			Return report
		End Function
		
		Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
			' Returning Nothing leaves the key to the host's default computation.
			Return Nothing
		End Function
	End Class
