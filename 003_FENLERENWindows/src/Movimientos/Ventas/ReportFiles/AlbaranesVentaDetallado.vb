Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Ventas.ReportFiles

    ''' <summary>
    ''' Report class of AlbaranesVentaDetallado.rpt. The .rpt layout is not shipped: the report shows the data set that
    ''' the caller's ReportDefinition computes, under the title the layout carried.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class AlbaranesVentaDetallado
        Inherits ReportClass

        Public Sub New()
            Me.SummaryInfo.ReportTitle = "Listado de albaranes de venta detallado"
        End Sub

        Public Overrides Property ResourceName() As String
            Get
                Return "AlbaranesVentaDetallado.rpt"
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

        Public Overrides Property FullResourceName() As String
            Get
                Return "FENLEREN.Windows.AlbaranesVentaDetallado.rpt"
            End Get
            Set(ByVal value As String)
            End Set
        End Property

    End Class
End Namespace
