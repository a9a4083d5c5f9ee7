Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

Namespace Maestros.Articulos.ReportFiles

''' <summary>
''' Class that wraps the report instance in the ObjectDataSource and handles the ObjectCreating event.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), ToolboxItem(False)> _
Public Class CachedExistencias_UndMedida
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub

    ' Indicates if the report is a candidate for encaching.
    Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ' Indicates if the cache can be shared between users
    Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    'Indicates a time after which the cached report expires
    Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ' The CreateReport method is called by the ObjectCreating method
    ' when the  report cache expires or when the report is parameterized
    Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Return New Existencias_UndMedida With {.Site = Me.Site}
    End Function


    ' Return a unique string to differentiate this report from other instances of the report
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function

End Class
End Namespace
