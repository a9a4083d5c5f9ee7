' Adapts the AlbaranesVentaDetallado_ean_peso Crystal report to the caching interface. Cache
' settings are hard-coded: cacheable, no shared logon information, and the default timeout.
' CreateReport constructs a new report per call and gives it this component's Site.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Namespace Movimientos.Ventas.ReportFiles
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedAlbaranesVentaDetallado_ean_peso
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' This is constant True. Because the setter is empty, turning caching off means overriding the
    ''' property.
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
    ''' This is always False, and assigned values are dropped.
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
    ''' The timeout is tied to CachedReportConstants.DEFAULT_TIMEOUT rather than to any stored
    ''' field, so setting it has no effect.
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
        Dim rpt As AlbaranesVentaDetallado_ean_peso = New AlbaranesVentaDetallado_ean_peso
        ' The report inherits this component's Site, so both live in one container. A new object
        ' is created on every call.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' The result is Nothing, so no request-derived key part comes from here.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
End Namespace
