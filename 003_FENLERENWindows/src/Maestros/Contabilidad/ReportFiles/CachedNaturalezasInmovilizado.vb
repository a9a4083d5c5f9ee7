Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.ComponentModel

Namespace Maestros.Contabilidad.ReportFiles
	
    <ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
    <ToolboxItem(False)> _
	Public Class CachedNaturalezasInmovilizado
        Inherits Component
		Implements ICachedReport
	
	Public Sub New()
		MyBase.New
	End Sub
	
		''' <summary>
		''' Always True, so requests for the NaturalezasInmovilizado report may be served from the
		''' cache.
		''' </summary>
		Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
			Get
				Return True
			End Get
			Set
			End Set
		End Property
		
		''' <summary>
		''' Always False; assigning a value has no effect.
		''' </summary>
		Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
			Get
				Return False
			End Get
			Set
			End Set
		End Property
		
		Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
			Get
				' Uses the shared default timeout, and the setter does not keep assigned values.
				Return CachedReportConstants.DEFAULT_TIMEOUT
			End Get
			Set
			End Set
		End Property
		
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		' Every call creates a new report and copies this component's Site onto it.
		Dim report As NaturalezasInmovilizado = New NaturalezasInmovilizado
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
