' Builds cacheable instances of the AlbaranesVentaDetalladoVendedor report for the Crystal Reports
' engine, which calls CreateReport for each new document and reads the fixed settings below. The
' empty setters discard any assignment, so every property keeps the value its getter returns.
Namespace Movimientos.Ventas.ReportFiles
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), Global.System.ComponentModel.ToolboxItem(False)> Public Class CachedAlbaranesVentaDetalladoVendedor
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set
    End Set
  End Property
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      ' False keeps database logon details with each cached document rather than sharing them
      ' across documents.
      Return False
    End Get
    Set
    End Set
  End Property
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Copying this component's Site gives the new document the same container services as its
    ' creator.
    Return New AlbaranesVentaDetalladoVendedor() With {.Site = Me.Site}
  End Function
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Nothing supplies no custom key, so the engine builds its own key for this report.
    Return Nothing
  End Function
End Class
End Namespace
