' Exposes the ProveedoresTotFacturasRecibidas report to the report cache. The cache asks
' CreateReport for a document and reads the properties to learn how to hold it. Each property
' returns a constant: caching on, no shared database logon, and the default timeout. The setters
' drop their values, and subclasses can override any member because all are Overridable.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Contabilidad.ReportFiles

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
     System.ComponentModel.ToolboxItem(False)> _
Public Class CachedProveedoresTotFacturasRecibidas
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' By default, return Nothing to use the default cache key.
        Return Nothing
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New ProveedoresTotFacturasRecibidas
        ' The report takes over this component's Site, so both belong to one container when the
        ' cache receives the report.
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
            ' This always returns False, so database logon information is not shared, even if True
            ' is assigned.
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Property [CacheTimeOut]() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
            ' do nothing
        End Set
    End Property

End Class

End Namespace
