Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing
Namespace Movimientos.Tesoreria.ReportFiles

''' <summary>
''' Cache policy wrapper for the supplier-grouped payment receipts report.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp"), _
 ToolboxItem(False)> Public Class CachedRecibosPagosxProveedor
    Inherits Component
    Implements ICachedReport

    Overridable Function GetCustomizedCacheKey( _
            ByVal request As RequestContext) As String _
            Implements ICachedReport.GetCustomizedCacheKey
        ' The default is to return Nothing which means 
        ' use the default RAS cache key algorithm.  
        ' This same result can be achieved by not overriding this method at all. 
        ' However if you need to customize the cache key then return 
        ' a string unique to the report instance.
        ' For reports with parameter fields, the tab object's ParameterFieldInfo 
        ' collection may provide a key or partial key since  each unique set of 
        ' parameters will produce a unique report page set. 
        Return Nothing
    End Function

    Overridable Function CreateReport() As ReportDocument _
            Implements ICachedReport.CreateReport

        ' A new report is built on every call; reuse across requests is left to the engine's
        ' cache.
        Dim rpt As New RecibosPagosxProveedor
        ' Copies this component's site so the report resolves services from the same host
        ' container; an unsited component passes Nothing.
        rpt.Site = Me.Site
        Return rpt

    End Function

    Overridable Property IsCacheable() As Boolean _
            Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cache settings here are fixed; assigning any of them throws NotSupportedException
            ' rather than being ignored.
            Throw New NotSupportedException()
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean _
            Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Database logon details are not shared between cached copies of this report.
            Return False
        End Get
        Set(ByVal Value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan _
            Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            Throw New NotSupportedException()
        End Set
    End Property

End Class
End Namespace
