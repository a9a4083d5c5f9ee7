' Five near-identical wrappers let the Crystal Reports caching engine build article-master report
' documents on demand. Each class implements ICachedReport, answers the cache settings with
' constants, and creates a fresh instance of one report type when asked. None keeps state of its
' own beyond the Site inherited from Component. That Site is the only value that flows anywhere,
' copied onto each new report in CreateReport. Because every setter is empty, configuring these
' properties from code or a designer changes nothing.
Option Strict On
Option Explicit On

Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

Namespace Maestros.Articulos.ReportFiles
''' <summary>
''' ToolboxItem(False) keeps the component out of the toolbox, and the bitmap attribute only picks
''' the icon resource associated with it.
''' </summary>
<Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
System.ComponentModel.ToolboxItem(False)> _
Public Class CachedSubFamilias
  Inherits System.ComponentModel.Component
  Implements ICachedReport

  ''' <summary>
  ''' Only chains to the Component base constructor; there are no fields to initialise.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Always reports True, and the setter discards its value, so setting IsCacheable to False still
  ''' leaves the report cacheable.
  ''' </summary>
  Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  ''' <summary>
  ''' Always False whatever is assigned, because the setter body is empty.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  ''' <summary>
  ''' The timeout comes from the shared CachedReportConstants.DEFAULT_TIMEOUT, so all five classes
  ''' expire together, and changing that constant changes them all. Assignments made here are
  ''' ignored.
  ''' </summary>
  Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As System.TimeSpan)
    End Set
  End Property


  ''' <summary>
  ''' Each call builds a new SubFamilias document rather than reusing one, so the caller owns the
  ''' returned instance and any state it sets on it.
  ''' </summary>
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    Dim rpt As SubFamilias
    rpt = New SubFamilias
    ' Copies this component's Site onto the report so both share the same container. If the
    ' component was never sited, Site is Nothing and the report gets Nothing too.
    rpt.Site = Site
    Return rpt
  End Function

  ''' <summary>
  ''' Ignores the request and returns Nothing, so this class adds no custom cache key and no
  ''' per-request variation of its own.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Default implementation. Do not remove.

    Return Nothing
  End Function

End Class
''' <summary>
''' Same pattern as CachedSubFamilias, differing only in the report type that CreateReport
''' instantiates. The getters here are also constants with no-op setters.
''' </summary>
<Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
System.ComponentModel.ToolboxItem(False)> _
Public Class CachedFamilias
  Inherits System.ComponentModel.Component
  Implements ICachedReport

  Public Sub New()
    MyBase.New()
  End Sub

  Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As System.TimeSpan)
    End Set
  End Property


  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    ' A new Familias is created on every call, carrying over this component's Site.
    Dim rpt As Familias
    rpt = New Familias
    rpt.Site = Site
    Return rpt
  End Function

  Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Default implementation. Do not remove.

    Return Nothing
  End Function

End Class
''' <summary>
''' Mirrors the classes above for TarifasPorFamilia. A change to caching policy must be repeated in
''' every class, since only the timeout constant is shared.
''' </summary>
<Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
System.ComponentModel.ToolboxItem(False)> _
Public Class CachedTarifasPorFamilia
  Inherits System.ComponentModel.Component
  Implements ICachedReport

  Public Sub New()
    MyBase.New()
  End Sub

  Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As System.TimeSpan)
    End Set
  End Property


  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    ' Returns a new TarifasPorFamilia per call, so cached and uncached callers never share one
    ' document through this method.
    Dim rpt As TarifasPorFamilia
    rpt = New TarifasPorFamilia
    rpt.Site = Site
    Return rpt
  End Function

  Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Default implementation. Do not remove.

    Return Nothing
  End Function

End Class
''' <summary>
''' Same constant settings as its siblings, with PreciosPorFamiliaConEscalonado as the produced
''' report.
''' </summary>
<Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
System.ComponentModel.ToolboxItem(False)> _
Public Class CachedPreciosPorFamiliaConEscalonado
  Inherits System.ComponentModel.Component
  Implements ICachedReport

  Public Sub New()
    MyBase.New()
  End Sub

  Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As System.TimeSpan)
    End Set
  End Property


  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    ' Built fresh each time and sited like the others. Nothing distinguishes this tiered variant's
    ' caching from the plain PreciosPorFamilia one.
    Dim rpt As PreciosPorFamiliaConEscalonado
    rpt = New PreciosPorFamiliaConEscalonado
    rpt.Site = Site
    Return rpt
  End Function

  Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Default implementation. Do not remove.

    Return Nothing
  End Function

End Class
''' <summary>
''' Last of the five wrappers, producing PreciosPorFamilia with the same fixed cacheable,
''' non-shared-logon and default-timeout answers.
''' </summary>
<Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp"), _
System.ComponentModel.ToolboxItem(False)> _
Public Class CachedPreciosPorFamilia
  Inherits System.ComponentModel.Component
  Implements ICachedReport

  Public Sub New()
    MyBase.New()
  End Sub

  Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
    End Set
  End Property

  Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As System.TimeSpan)
    End Set
  End Property


  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    ' Creates the report and passes Site along, as the other CreateReport methods do.
    Dim rpt As PreciosPorFamilia
    rpt = New PreciosPorFamilia
    rpt.Site = Site
    Return rpt
  End Function

  ''' <summary>
  ''' As in the other classes, the request argument is unused and Nothing is returned.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Default implementation. Do not remove.

    Return Nothing
  End Function

End Class
End Namespace
