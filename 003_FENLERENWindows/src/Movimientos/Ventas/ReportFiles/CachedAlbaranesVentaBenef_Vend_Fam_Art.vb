' Exposes one Crystal Reports document, AlbaranesVentaBenef_Vend_Fam_Art, through the caching
' interface. Three properties report fixed cache settings, CreateReport builds a new report object
' on each call, and GetCustomizedCacheKey contributes no key of its own.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Namespace Movimientos.Ventas.ReportFiles
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedAlbaranesVentaBenef_Vend_Fam_Art
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' The getter is always True and the setter throws the value away, so only a subclass override
    ''' can turn caching off.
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
    ''' The getter is fixed at False, and any value assigned is ignored.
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
    ''' The timeout is always the shared CachedReportConstants.DEFAULT_TIMEOUT value, whatever is
    ''' assigned.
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
        Dim rpt As AlbaranesVentaBenef_Vend_Fam_Art = New AlbaranesVentaBenef_Vend_Fam_Art
        ' The new report takes this component's Site, so it sits in the same container with the
        ' same services. Each call returns a distinct report object.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' Returning Nothing adds nothing from the request to the cache key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
End Namespace
