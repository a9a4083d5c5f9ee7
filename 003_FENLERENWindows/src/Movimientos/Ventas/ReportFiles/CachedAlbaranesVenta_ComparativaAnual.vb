' Wraps the AlbaranesVenta_ComparativaAnual report for Crystal Reports caching. The engine reads
' IsCacheable, ShareDBLogonInfo and CacheTimeOut to manage stored copies, and calls CreateReport
' when a copy is needed. Because the setters are empty, these answers are constant for the life of
' the object.
Namespace Movimientos.Ventas.ReportFiles
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), Global.System.ComponentModel.ToolboxItem(False)> Public Class CachedAlbaranesVenta_ComparativaAnual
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
      ' Returning False means cached copies of this comparison report never reuse another
      ' document's database logon.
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
    ' The new document inherits this component's Site, so it sits in the same container context.
    Return New AlbaranesVenta_ComparativaAnual() With {.Site = Me.Site}
  End Function
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Returning Nothing leaves cache keying to the engine's default scheme.
    Return Nothing
  End Function
End Class
End Namespace
