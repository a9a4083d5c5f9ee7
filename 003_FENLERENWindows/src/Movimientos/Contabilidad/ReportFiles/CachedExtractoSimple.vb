' Supplies the ExtractoSimple report to a Crystal Reports report source that caches instances via
' ICachedReport. All three properties return constants and ignore writes. CreateReport is the only
' member that builds anything, and GetCustomizedCacheKey leaves key creation to the caller.
Namespace Movimientos.Contabilidad.ReportFiles

<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"),  _
 Global.System.ComponentModel.ToolboxItem(false)>  _
Public Class CachedExtractoSimple
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Returns False unconditionally, so logon info is reported as not shared; writes are
            ' ignored.
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' DEFAULT_TIMEOUT is the library constant; changing the cache lifetime means
            ' overriding this getter, since the setter stores nothing.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As ExtractoSimple = New ExtractoSimple
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function
    
    ''' <summary>
    ''' The request argument is never read, so Nothing is returned for every request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        'The default cache key created from ViewerBase should be used,
        'therefore we will return null to let the ReportSource object called this 
        'create default cache key
        Return Nothing
    End Function
End Class
End Namespace
