' Supplies the Crystal Reports cache with a new ClientesTotFacturasEmitidas report whenever it
' asks for one, along with fixed settings: the default cache key, caching on, no shared database
' logon, and the default timeout. Every property setter discards its value, so assigning a
' property leaves the getter's answer unchanged. The only way to change these settings is to
' override the members in a subclass.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Contabilidad.ReportFiles

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
     System.ComponentModel.ToolboxItem(False)> _
Public Class CachedClientesTotFacturasEmitidas
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' By default, return Nothing to use the default cache key.
        Return Nothing
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New ClientesTotFacturasEmitidas
        ' The new report is given this component's Site, so it belongs to the same container as
        ' the component that built it.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Property [IsCacheable]() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' This stays True even after False is assigned, because the setter below ignores the
            ' value.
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
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
            ' do nothing
        End Set
    End Property

End Class

End Namespace
