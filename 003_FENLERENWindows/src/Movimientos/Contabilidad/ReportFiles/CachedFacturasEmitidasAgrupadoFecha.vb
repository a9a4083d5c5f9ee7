' Supplies FacturasEmitidasAgrupadoFecha reports to the Crystal Reports cache: instances may be
' cached, do not share database logon information and expire after the shared default timeout,
' while CreateReport builds each one on demand.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Namespace Movimientos.Contabilidad.ReportFiles
<ToolboxBitmap(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedFacturasEmitidasAgrupadoFecha
    Inherits Component
    Implements ICachedReport

''' <summary>
''' Overridable, so a subclass can switch caching off for this report.
''' </summary>
Public Overridable Property IsCacheable As Boolean = True Implements ICachedReport.IsCacheable

Public Overridable Property ShareDBLogonInfo As Boolean = False Implements ICachedReport.ShareDBLogonInfo

Public Overridable Property CacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT Implements ICachedReport.CacheTimeOut

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As FacturasEmitidasAgrupadoFecha = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.FacturasEmitidasAgrupadoFecha
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request is not read; Nothing is returned for every call.
        Dim key As String = Nothing

        Return key
    End Function

End Class
End Namespace
