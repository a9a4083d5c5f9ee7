Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Ventas.ReportFiles

    ''' <summary>
    ''' Report class of FacturasVentasPendientesCobro.rpt. The .rpt layout is not shipped: the report shows the data set that
    ''' the caller's ReportDefinition computes, under the title the layout carried.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class FacturasVentasPendientesCobro
        Inherits ReportClass

        Public Sub New()
            Me.SummaryInfo.ReportTitle = "Facturas de Venta pendientes de cobro"
        End Sub

        Public Overrides Property ResourceName() As String
            Get
                Return "FacturasVentasPendientesCobro.rpt"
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
                Return "FENLEREN.Windows.FacturasVentasPendientesCobro.rpt"
            End Get
            Set(ByVal value As String)
            End Set
        End Property

    End Class
End Namespace
