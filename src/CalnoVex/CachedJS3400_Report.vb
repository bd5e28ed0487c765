' Wraps JS3400_Report as a component that a Crystal Reports caching host can build and reuse. The
' host reads the fixed cache settings, asks for a key, and calls CreateReport whenever it needs a
' new document instance.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedJS3400_Report
		Inherits System.ComponentModel.Component
		Implements ICachedReport
	
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
			Get
				' The setter discards any value, so the report always reads as cacheable.
				Return true
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
			Get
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
			Dim report As CalnoVex.JS3400_Report = New CalnoVex.JS3400_Report
			' Passes this wrapper's site on so the new document sits in the same container; it
			' stays Nothing when the wrapper is unsited.
			report.Site = Me.Site
			Return report
		End Function
		
		Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
			' Nothing defers the key to the host's default.
			Return Nothing
		End Function
	End Class
