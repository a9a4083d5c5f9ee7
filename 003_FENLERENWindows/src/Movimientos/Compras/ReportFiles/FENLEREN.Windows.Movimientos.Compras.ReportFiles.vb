Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports FENLEREN.Windows.Movimientos.Compras.ReportFiles

Namespace Movimientos.Compras.ReportFiles

    ' Cached wrapper class for report
    <ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
    ToolboxItem(false)> _
    Public Class CachedServirPedidosVariante
    Inherits Component
    Implements ICachedReport

        ''' <summary>
        ''' The getter always returns True and the empty setter drops any assigned value, so this
        ''' property cannot switch the report out of caching.
        ''' </summary>
        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set
            End Set
        End Property

        ''' <summary>
        ''' Always False, and assignments are ignored, so this report keeps its own database logon
        ''' details.
        ''' </summary>
        Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set
            End Set
        End Property
        
        ''' <summary>
        ''' Always the default timeout; setting a different value has no effect.
        ''' </summary>
        Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
            Get
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set
            End Set
        End Property
        
        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            ' Every call builds a fresh report instance, and reuse across requests is left to the
            ' caching service.
            Dim rpt As New ServirPedidosVariante
            ' Copies this wrapper's container site onto the new report; when the wrapper is not
            ' sited, Site is Nothing and the report stays unsited too.
            rpt.Site = Site

            Dim rptDoc As ReportDocument = rpt

            Return rptDoc
        End Function

        Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    
            ' this function returns the key used to identify a report instance in the report cache.
            ' In most cases the report name will be sufficient to determine if a report instance
            ' is unique.  However, if you have an parameter that alters the report significantly
            ' (For instance, "ShowDetailsOrSummary") you can use the request context to get 
            ' the parameter value and customize the key based off of that value.
            ' 
            ' Returning Nothing tells the caching service to create the default key.  Returning
            ' an empty string tells the caching service that this report instance is not cachable.
            Return Nothing
        End Function
    End Class

    ' Cached wrapper class for report
    <ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
    ToolboxItem(false)> _
    Public Class CachedServirPedidos
    Inherits Component
    Implements ICachedReport

        ''' <summary>
        ''' As in the variant wrapper, these three properties return fixed values and ignore
        ''' assignments.
        ''' </summary>
        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set
            End Set
        End Property

        Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set
            End Set
        End Property
        
        Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
            Get
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set
            End Set
        End Property
        
        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            ' As in the variant wrapper, each call returns a new report that takes this wrapper's
            ' site, which may be Nothing.
            Dim rpt As New ServirPedidos
            rpt.Site = Site

            Dim rptDoc As ReportDocument = rpt

            Return rptDoc
        End Function

        Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    
            ' this function returns the key used to identify a report instance in the report cache.
            ' In most cases the report name will be sufficient to determine if a report instance
            ' is unique.  However, if you have an parameter that alters the report significantly
            ' (For instance, "ShowDetailsOrSummary") you can use the request context to get 
            ' the parameter value and customize the key based off of that value.
            '
            ' Returning Nothing tells the caching service to create the default key.  Returning
            ' an empty string tells the caching service that this report instance is not cachable.
            Return Nothing
        End Function
    End Class
End Namespace
