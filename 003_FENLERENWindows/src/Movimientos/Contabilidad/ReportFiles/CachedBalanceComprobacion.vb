' Exposes the BalanceComprobacion report as a cacheable report source: CreateReport yields a new
' report on each call, and the cache settings are constants that callers can read but not change.
Namespace Movimientos.Contabilidad.ReportFiles

 ''' <summary>
 ''' Hidden from the designer toolbox; its icon is the "report.bmp" resource found next to the
 ''' ExportOptions type.
 ''' </summary>
 <System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), _
 System.ComponentModel.ToolboxItem(False)> _
Public Class CachedBalanceComprobacion
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' No custom cache key is produced; the result is Nothing whatever the request holds.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function

    ''' <summary>
    ''' A new BalanceComprobacion is created per call and receives this component's Site, Nothing if
    ''' the component sits in no container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.IReportSource.CreateReport
        Return New BalanceComprobacion() With {
            .Site = Me.Site
        }
    End Function

    ''' <summary>
    ''' Assignments to this and the next two properties are discarded, so IsCacheable stays True,
    ''' ShareDBLogonInfo stays False and CacheTimeOut stays at the library default.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)

        End Set
    End Property
End Class
End Namespace
