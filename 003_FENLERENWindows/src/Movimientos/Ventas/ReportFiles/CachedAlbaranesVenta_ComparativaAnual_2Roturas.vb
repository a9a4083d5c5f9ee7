' Lets the Crystal Reports engine create and cache AlbaranesVenta_ComparativaAnual_2Roturas
' documents on demand. Caching is always allowed, logon details are not shared, and the lifetime
' is the library default. Values written to the properties are dropped by the empty setters.
Namespace Movimientos.Ventas.ReportFiles
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), Global.System.ComponentModel.ToolboxItem(False)> Public Class CachedAlbaranesVenta_ComparativaAnual_2Roturas
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' Fixed at True; setting IsCacheable has no effect on this component.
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
      ' DEFAULT_TIMEOUT is the Crystal Reports constant for how long a cached document stays
      ' valid.
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Builds a fresh report object per request and hands it this component's Site.
    Return New AlbaranesVenta_ComparativaAnual_2Roturas() With {.Site = Me.Site}
  End Function
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Return Nothing
  End Function
End Class
End Namespace
