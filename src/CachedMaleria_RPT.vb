' Wraps the Maleria_RPT report in a cacheable report source that the Crystal engine can use to
' build and cache report instances. Every property setter ignores assignments, so the getters'
' fixed answers always hold: the report is cacheable, does not share database logon info, and uses
' the default timeout. CreateReport builds a fresh Maleria_RPT that shares this component's Site.
' No custom cache key is supplied.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedMaleria_RPT
	Inherits System.ComponentModel.Component
	Implements CrystalDecisions.ReportSource.ICachedReport
	
	Public Sub New()
		MyBase.New
	End Sub
	
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			' The setter discards values, so this stays true however callers assign it.
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			' Always false, so cached instances do not share database logon information.
			Return false
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As Maleria_RPT = New Maleria_RPT
		' Copying Site places the new report in the same component container as this source.
		rpt.Site = Me.Site
		Return rpt
	End Function
	
	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' Nothing is returned for every request, so no customized key is provided.
		Dim key As String = Nothing
		Return key
	End Function
End Class
