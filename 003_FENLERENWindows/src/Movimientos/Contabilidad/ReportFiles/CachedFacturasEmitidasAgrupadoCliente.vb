' Lets the report cache obtain FacturasEmitidasAgrupadoCliente documents and learn how to store
' them. The cache calls CreateReport for a new document and reads IsCacheable, ShareDBLogonInfo
' and CacheTimeOut for its settings. Each of these returns a constant. Writes to the properties
' are accepted but dropped, and all members are Overridable, so a subclass is where different
' behaviour belongs.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Contabilidad.ReportFiles

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
     System.ComponentModel.ToolboxItem(False)> _
Public Class CachedFacturasEmitidasAgrupadoCliente
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' By default, return Nothing to use the default cache key.
        Return Nothing
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New FacturasEmitidasAgrupadoCliente
        ' The report receives this component's Site, so it can use the services of the container
        ' that holds the component.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Property [IsCacheable]() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Property [ShareDBLogonInfo]() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Property [CacheTimeOut]() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout comes from the shared constant, so changing
            ' CachedReportConstants.DEFAULT_TIMEOUT alters this wrapper and every other wrapper
            ' that returns it.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
            ' do nothing
        End Set
    End Property

End Class

End Namespace
