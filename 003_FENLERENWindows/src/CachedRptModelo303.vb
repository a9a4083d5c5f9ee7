' Wraps the RptModelo303 report as a non-toolbox designer component for report caching.
' CreateReport builds a new report each call and hands it this component's Site. The cache-policy
' properties return fixed values, and their empty setters discard any assignment.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> Public Class CachedRptModelo303
  Inherits Component
  Implements ICachedReport

  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Return New RptModelo303 With {.Site = Site}
  End Function

  Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    ' Returns Nothing for every request, so no request-specific text is supplied for the cache
    ' key.
    Return Nothing
  End Function

  Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(value As Boolean)
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      ' Always False, whatever was assigned, because the setter stores nothing.
      Return False
    End Get
    Set(value As Boolean)
    End Set
  End Property

  Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(value As TimeSpan)
    End Set
  End Property

End Class
