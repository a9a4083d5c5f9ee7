Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.ComponentModel

Namespace Maestros.Contabilidad.ReportFiles
	
    ''' <summary>
    ''' Caching wrapper that supplies the PlanGeneralContable report through ICachedReport.
    ''' </summary>
    <ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
    <ToolboxItem(False)> _
	Public Class CachedPlanGeneralContable
        Inherits Component
		Implements ICachedReport
	
	Public Sub New()
		MyBase.New
	End Sub
	
		''' <summary>
		''' Always True; the empty setter means an assigned value is discarded.
		''' </summary>
		Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
			Get
				Return True
			End Get
			Set
			End Set
		End Property
		
		Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
			Get
				' Always False, so database logon info is not shared with other reports.
				Return False
			End Get
			Set
			End Set
		End Property
		
		Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
			Get
				' Uses the shared default timeout no matter what is assigned.
				Return CachedReportConstants.DEFAULT_TIMEOUT
			End Get
			Set
			End Set
		End Property
		
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		' Each call creates a new report that receives this component's Site.
		Dim report As PlanGeneralContable = New PlanGeneralContable
		report.Site = Me.Site
		Return report
	End Function
	
	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		' The key returned by this method is used to match
		' future requests so that we can pick the report from the
		' cache.  If we return nothing, The CacheKey is automatically
		' generated based on the ParameterFields and the RecordSelectionFormula.
		Return Nothing
	End Function
	End Class
	
End Namespace
