' Supplies a Crystal Reports cache entry for the Inmovilizado report. The cache calls CreateReport
' to build a fresh document, and the properties fix the caching policy: caching is always on,
' database logon info is never shared, and the timeout is the library default. Each setter ignores
' its value, so assigning these properties changes nothing.
Namespace Maestros.Contabilidad.ReportFiles
<Global.System.ComponentModel.ToolboxItem(False), _
Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedInmovilizado
    Inherits Global.System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim Document As New Inmovilizado
        ' The new document takes this component's Site, so both belong to the same container.
        Document.Site = Me.Site
        Return Document

    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing means no custom key is supplied, so the cache uses its own default key
        ' for this report.
        Return Nothing

    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The library's default timeout constant is returned on every read, whatever was last
            ' assigned.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

End Class
End Namespace
