' Hands AlbaranesVentaPendientes reports to the Crystal Reports caching interface. Its properties
' return constants and ignore writes. CreateReport makes a new report sited like this component,
' and GetCustomizedCacheKey adds nothing to the key.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Namespace Movimientos.Ventas.ReportFiles
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedAlbaranesVentaPendientes
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' The getter is fixed at True, and the no-op setter leaves it unchanged.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' This always reads False; writes are discarded.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' The value is always CachedReportConstants.DEFAULT_TIMEOUT, shared with the other cached
    ''' report classes that use it.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As System.TimeSpan)
            ' do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As AlbaranesVentaPendientes = New AlbaranesVentaPendientes
        ' Setting Site before returning gives the new report this component's container and
        ' services.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' Nothing is returned, so no request value is added to the cache key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
End Namespace
