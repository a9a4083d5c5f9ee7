' Defines a Crystal Reports class for the commercial-opportunities listing and a component that
' hands it out through the ICachedReport contract. CrmOportunidades loads its layout from the
' embedded resource it names and exposes the first five sections of that layout as properties.
' CachedCrmOportunidades builds a fresh CrmOportunidades on each CreateReport call, passes its own
' Site along, and answers the caching questions with fixed values.
Imports Crystal = CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Namespace Movimientos.CRM.ReportFiles

    ''' <summary>
    ''' Report class whose layout comes from an embedded resource; it is kept out of the toolbox, so
    ''' it is created from code.
    ''' </summary>
    <System.ComponentModel.ToolboxItem(False)> _
    Public Class CrmOportunidades
        Inherits Crystal.ReportClass

        Public Sub New()
            MyBase.New()
            ' The title the layout carried (the .rpt is not shipped), as the caller names the listing.
            Me.SummaryInfo.ReportTitle = "Listado de Oportunidades Comerciales"
        End Sub

        ''' <summary>
        ''' The setters of these overridden properties are empty, so the names and the generator
        ''' flag stay fixed whatever a caller assigns.
        ''' </summary>
        Public Overrides Property ResourceName() As String
            Get
                Return "CrmOportunidades.rpt"
            End Get
            Set(ByVal value As String)

            End Set
        End Property

        Public Overrides Property NewGenerator() As Boolean
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)

            End Set
        End Property

        ''' <summary>
        ''' Fully qualified manifest name under which the layout has to be embedded in the assembly
        ''' for the report to find it.
        ''' </summary>
        Public Overrides Property FullResourceName() As String
            Get
                Return "FENLEREN.Windows.CrmOportunidades.rpt"
            End Get
            Set(ByVal value As String)

            End Set
        End Property

        ''' <summary>
        ''' Section1 to Section5 map positions 0 to 4 of the loaded layout's section list, so the
        ''' layout needs at least five sections for Section5 to resolve; they are hidden from the
        ''' designer and not serialized.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section1() As Crystal.Section
            Get
                Return Me.ReportDefinition.Sections(0)
            End Get
        End Property

        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section2() As Crystal.Section
            Get
                Return Me.ReportDefinition.Sections(1)
            End Get
        End Property

        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section3() As Crystal.Section
            Get
                Return Me.ReportDefinition.Sections(2)
            End Get
        End Property

        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section4() As Crystal.Section
            Get
                Return Me.ReportDefinition.Sections(3)
            End Get
        End Property

        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Section5() As Crystal.Section
            Get
                Return Me.ReportDefinition.Sections(4)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Factory component given to the report caching machinery; each CreateReport call returns a
    ''' new report instance rather than sharing one.
    ''' </summary>
    <System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp"), _
     System.ComponentModel.ToolboxItem(False)> _
    Public Class CachedCrmOportunidades
        Inherits System.ComponentModel.Component
        Implements ICachedReport

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)

            End Set
        End Property

        Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)

            End Set
        End Property

        ''' <summary>
        ''' The timeout is the shared default constant, and, like the other settings here, it
        ''' ignores assignments.
        ''' </summary>
        Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
            Get
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set(ByVal value As TimeSpan)

            End Set
        End Property

        Public Overridable Function CreateReport() As Crystal.ReportDocument Implements ICachedReport.CreateReport
            Dim rpt As CrmOportunidades = New CrmOportunidades()
            ' Copying Site lets the new report resolve services from the same container as this
            ' component.
            rpt.Site = Me.Site
            Return rpt
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

            ' The default cache key generated by the ReportManager (which generated the cache instance)
            ' is sufficient so return Nothing.
            ' Modify this method if you want to cache more than the latest version of the report.
            Return Nothing

        End Function

    End Class

End Namespace
