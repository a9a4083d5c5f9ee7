' Lets the caching layer obtain AlbaranesVentaDetallado reports. Every setting comes back as a
' constant, and each CreateReport call yields a new report that shares this component's Site.
' Values written to the properties have no effect, and no custom cache key is supplied.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Namespace Movimientos.Ventas.ReportFiles
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedAlbaranesVentaDetallado
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' The getter always answers True. The empty setter means assigning False changes nothing.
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
    ''' Logon sharing always reads False. The setter is a no-op.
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
    ''' The getter returns the common CachedReportConstants.DEFAULT_TIMEOUT, so every cached report
    ''' of this kind expires on the same schedule.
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
        Dim rpt As AlbaranesVentaDetallado = New AlbaranesVentaDetallado
        ' Copying the Site places the fresh report in this component's container. Without it, the
        ' report would have no Site.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' Nothing means no request data shapes the key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
End Namespace
