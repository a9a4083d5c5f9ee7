' Provides Crystal Reports caching for the RptRecibi report: CreateReport yields a new document on
' each call, and the properties give a fixed cache policy. Assignments to the properties are
' silently ignored, so the getters decide every answer.
Namespace Movimientos.Ventas.ReportFiles
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), Global.System.ComponentModel.ToolboxItem(False)> Public Class CachedRptRecibi
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' Returning True allows the engine to keep generated RptRecibi documents for reuse.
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
      ' Cache lifetime is the library's standard value and cannot be overridden through this
      ' property.
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Each RptRecibi instance receives this component's Site, sharing its container services.
    Return New RptRecibi() With {.Site = Me.Site}
  End Function
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Return Nothing
  End Function
End Class
End Namespace
