' Exposes the opening-balance trial balance report through ICachedReport so it can be cached. The
' properties return fixed answers: cacheable, no shared logon information, and the default
' timeout. Their setters do nothing. Each CreateReport call builds a new report instance.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports CrystalDecisions.ReportSource
Namespace Movimientos.Contabilidad.ReportFiles

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"),
 ToolboxItem(False)> _
Public Class CachedBalanceSumasSaldosConApertura
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    ''' <summary>
    ''' The setter body is empty, so assigning a value has no effect and the getter keeps returning
    ''' True.
    ''' </summary>
    <Browsable(False)>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    <Browsable(False)>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property

    <Browsable(False)>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
        ' The new report receives this component's Site.
        Return New BalanceSumasSaldosConApertura() With {.Site = Me.Site}
    End Function

    Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' No custom key is built for any request.
        Return Nothing
    End Function

End Class
End Namespace
