' Makes MjesneZajedniceReport available to a Crystal Reports caching host. All three cache
' settings are fixed answers, CreateReport builds a new document each time, and no custom cache
' key is supplied.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedMjesneZajedniceReport
		Inherits System.ComponentModel.Component
		Implements ICachedReport
	
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
			Get
				' Always true; whatever a caller assigns is thrown away by the empty setter.
				Return true
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
			Get
				' Always false, so this wrapper never asks for database logon details to be
				' shared.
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
			Dim report As CalnoVex.MjesneZajedniceReport = New CalnoVex.MjesneZajedniceReport
			' The new document inherits this wrapper's site, or Nothing if the wrapper is not
			' sited.
			report.Site = Me.Site
			Return report
		End Function
		
		Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
			Return Nothing
		End Function
	End Class
