' A Crystal Reports document lists payment methods, and a component makes it available to report
' caching. FormasDePago fixes the report title and the embedded resource that supplies its layout,
' and exposes the layout's first five sections as named properties. CachedFormasDePago implements
' ICachedReport with constant settings and builds a fresh FormasDePago for each CreateReport call.
' Every setter in both classes discards its value, so callers cannot change these settings at
' runtime.
#Region "Using directives"

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

#End Region

Namespace Maestros.Tesoreria.ReportFiles

    <ToolboxItem(False)> _
    Public Class FormasDePago
        Inherits ReportClass

#Region "Constructors"

        Public Sub New()
            ' The title is set in the constructor, so every instance gets it, including each one
            ' built by CreateReport.
            Me.SummaryInfo.ReportTitle = "Listado de formas de pago"
        End Sub

#End Region

#Region "Overriden Class Methods"

        ''' <summary>
        ''' The setter ignores its argument, so this name always stays fixed.
        ''' </summary>
        Public Overrides Property ResourceName() As String
            Get
                Return "FormasDePago.rpt"
            End Get
            Set(ByVal value As String)
                'Do nothing
            End Set
        End Property

        Public Overrides Property NewGenerator() As Boolean
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property

        Public Overrides Property FullResourceName() As String
            Get
                ' This is the same file as ResourceName, qualified with a namespace prefix.
                ' Assigning a value has no effect.
                Return "FENLEREN.Windows.FormasDePago.rpt"
            End Get
            Set(ByVal value As String)
                'Do nothing
            End Set
        End Property

#End Region

#Region "Report Sections"

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section1() As Section
            Get
                ' Section1 through Section5 map to indices 0 to 4 of the loaded layout's section
                ' list.
                Return Me.ReportDefinition.Sections(0)
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section2() As Section
            Get
                Return Me.ReportDefinition.Sections(1)
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section3() As Section
            Get
                Return Me.ReportDefinition.Sections(2)
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section4() As Section
            Get
                Return Me.ReportDefinition.Sections(3)
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section5() As Section
            Get
                Return Me.ReportDefinition.Sections(4)
            End Get
        End Property

#End Region
    End Class

    <ToolboxBitmap(GetType(ExportOptions), "report.bmp"), ToolboxItem(False)> _
    Public Class CachedFormasDePago
        Inherits Component
        Implements ICachedReport

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The caching properties have empty setters. Assignments are silently dropped, and the
        ''' getters keep returning these constants.
        ''' </summary>
        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set(ByVal Value As Boolean)
            End Set
        End Property

        Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
            Get
                ' Returning False means the cached report does not share database logon
                ' information.
                Return False
            End Get
            Set(ByVal Value As Boolean)
            End Set
        End Property

        Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
            Get
                ' The timeout is the shared default, not a value specific to this report.
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set(ByVal Value As TimeSpan)
            End Set
        End Property

        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            Dim rpt As FormasDePago = New FormasDePago()
            ' The report is given this component's Site, so it joins the same container as its
            ' creator.
            rpt.Site = Me.Site
            Return rpt
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
            ' Returning Nothing supplies no per-request custom key.
            Return Nothing
        End Function
    End Class
End Namespace
