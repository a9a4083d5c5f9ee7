Namespace Movimientos.Ventas.ReportFiles
''' <summary>
''' Strongly typed cached report component for IvaTicketsDiario.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), System.ComponentModel.ToolboxItem(False)> _
Public Class CachedIvaTicketsDiario
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Indicates if the report should be cached.
    ''' </summary>
    Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True; the setter discards its value, so caching cannot be switched off on an
            ' instance.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' If ShareDBLogonInfo is true then the db logon information will be shared across instances.  false by default.
    ''' </summary>
    Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always False; the setter discards its value, so logon details are not shared across
            ' instances.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The amount of time the report should be stored in the cache if they are not viewed previously.
    ''' </summary>
    Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Overriding this getter is the only way to change the timeout through this type.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
            'ignore this property the cache timeout for strongly typed cache is
            'determined by the default cache timeout.
        End Set
    End Property

    ''' <summary>
    ''' This method is used to allocate an instance of the underlining report.
    ''' </summary>
    ''' <returns>An instance of the report that needs to be cached.</returns>
    Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New IvaTicketsDiario
        ' Each call builds a new report; it receives this component's Site, which is Nothing when
        ' the component is not sited.
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' This method is used to assign a customized cache key for this particular instance of the report.
    ''' </summary>
    ''' <param name="request"></param>
    ''' <returns>Unique string identifier</returns>
    Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No customized key is supplied and request is not read, so the key returned here never
        ' differs between requests for the daily report.
        Return Nothing
    End Function
End Class
End Namespace
