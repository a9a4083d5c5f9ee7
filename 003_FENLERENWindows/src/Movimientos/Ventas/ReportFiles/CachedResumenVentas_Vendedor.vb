' Registers the ResumenVentas_Vendedor Crystal report with the caching interface. Constant
' property values declare it cacheable, not sharing logon information, and using the default
' timeout. CreateReport builds a fresh report on each call and copies this component's Site onto
' it.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Namespace Movimientos.Ventas.ReportFiles
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedResumenVentas_Vendedor
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' The getter always returns True, and the setter is empty, so writes have no effect.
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
    ''' This is always False, and the setter ignores its value.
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
    ''' The value comes from the shared CachedReportConstants.DEFAULT_TIMEOUT, and assignments are
    ''' discarded.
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
        Dim rpt As ResumenVentas_Vendedor = New ResumenVentas_Vendedor
        ' The report receives this component's Site, so it uses the same container and services.
        ' Each call returns a new object.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' Returning Nothing supplies no request-specific key part from this class.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
End Namespace
