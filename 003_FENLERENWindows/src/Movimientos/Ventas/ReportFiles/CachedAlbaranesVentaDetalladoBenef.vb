' Supplies AlbaranesVentaDetalladoBenef reports to the Crystal Reports caching interface. The
' fixed property values declare the report cacheable, without shared logon information, and with
' the default timeout. CreateReport returns a separate report instance per call, attached to the
' same Site as this component.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Namespace Movimientos.Ventas.ReportFiles
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedAlbaranesVentaDetalladoBenef
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' Assignments are silently discarded, so this getter's True is the only value callers ever
    ''' see.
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
    ''' The result is always False. Writing the property does nothing.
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
    ''' The timeout comes from CachedReportConstants.DEFAULT_TIMEOUT, and the setter ignores its
    ''' input.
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
        Dim rpt As AlbaranesVentaDetalladoBenef = New AlbaranesVentaDetalladoBenef
        ' Sharing the Site means the new report resolves container services the same way this
        ' component does.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' No custom key is built, so nothing from the request is mixed into it.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
End Namespace
