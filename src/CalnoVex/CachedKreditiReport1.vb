' Lets a Crystal Reports caching host obtain KreditiReport1 documents through the ICachedReport
' contract. Cacheability, logon sharing and timeout are fixed answers, and CreateReport is the
' only place a document is made.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedKreditiReport1
		Inherits System.ComponentModel.Component
		Implements ICachedReport
	
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
			Get
				' Assignments to IsCacheable are dropped; the value stays true.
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
				' The timeout comes from the shared CachedReportConstants.DEFAULT_TIMEOUT, so
				' changing that constant changes this and the other wrappers that read it.
				Return CachedReportConstants.DEFAULT_TIMEOUT
			End Get
			
			Set
				
			End Set
		End Property
		
		Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
			Dim report As CalnoVex.KreditiReport1 = New CalnoVex.KreditiReport1
			' Hands the wrapper's site to the new report so both share a container; an unsited
			' wrapper passes Nothing.
			report.Site = Me.Site
			Return report
		End Function
		
		Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
			Return Nothing
		End Function
	End Class
