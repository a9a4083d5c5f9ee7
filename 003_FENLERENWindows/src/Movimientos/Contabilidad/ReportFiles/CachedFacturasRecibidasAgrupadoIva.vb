' Gives the report cache a way to build FacturasRecibidasAgrupadoIva reports and fixed answers
' about caching them. CreateReport makes a new instance on every call and copies this component's
' Site onto it. The properties report caching enabled, no shared database logon and the default
' timeout. Because their setters do nothing, these answers change only when a subclass overrides
' them.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Contabilidad.ReportFiles

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
     System.ComponentModel.ToolboxItem(False)> _
Public Class CachedFacturasRecibidasAgrupadoIva
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' By default, return Nothing to use the default cache key.
        Return Nothing
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New FacturasRecibidasAgrupadoIva
        ' Without this Site assignment, the report would not share the container of the component
        ' that created it.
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
            ' Logon information is not shared between reports. Assigning True has no effect
            ' because the setter is empty.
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
