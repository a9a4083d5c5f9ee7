' Acts as the Crystal Reports cache wrapper for AlbaranesVentaResumenPorArticuloVariante, building
' a new report document each time the engine asks and fixing its caching policy. Setters ignore
' their value, so callers cannot change caching, logon sharing or timeout through these
' properties.
Namespace Movimientos.Ventas.ReportFiles
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), Global.System.ComponentModel.ToolboxItem(False)> Public Class CachedAlbaranesVentaResumenPorArticuloVariante
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' Always true, so the engine may store and reuse generated documents instead of rebuilding
      ' them.
      Return True
    End Get
    Set
    End Set
  End Property
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set
    End Set
  End Property
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      ' Uses the library's standard cache lifetime; assigning CacheTimeOut does not shorten or
      ' extend it.
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Each call returns a separate document that carries this component's Site.
    Return New AlbaranesVentaResumenPorArticuloVariante() With {.Site = Me.Site}
  End Function
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Return Nothing
  End Function
End Class
End Namespace
