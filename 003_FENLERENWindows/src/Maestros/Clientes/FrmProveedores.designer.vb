Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Components.BlockableForm("Clientes y Proveedores", "Gestión de Proveedores")> _
Partial Class FrmProveedores
    Inherits FrmAcreedores

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TbpPedDev As TabPage
    Friend WithEvents TbpAlbFact As TabPage
    Friend WithEvents TbpHistorico As TabPage
    Friend WithEvents TbpDiagrama As TabPage
    Friend WithEvents PresuPedLayOut As TableLayoutPanel
    Friend WithEvents LstDetallePD As BaseControls.ListView
    Friend WithEvents ClPDArticulo As ColumnHeader
    Friend WithEvents ClPdNombre As ColumnHeader
    Friend WithEvents ClPdVariante As ColumnHeader
    Friend WithEvents ClPdUdMedida As ColumnHeader
    Friend WithEvents ClPdUnidades As ColumnHeader
    Friend WithEvents ClPdPrecio As ColumnHeader
    Friend WithEvents ClPdDto1 As ColumnHeader
    Friend WithEvents ClPdDto2 As ColumnHeader
    Friend WithEvents ClPdDto3 As ColumnHeader
    Friend WithEvents ClPdImporte As ColumnHeader
    Friend WithEvents LstPedidos As BaseControls.ListView
    Friend WithEvents ClCpsIdPed As ColumnHeader
    Friend WithEvents ClCpsFechaPed As ColumnHeader
    Friend WithEvents ClCpsNetoPed As ColumnHeader
    Friend WithEvents ClCpsImpuestosPed As ColumnHeader
    Friend WithEvents ClCpsTotalPed As ColumnHeader
    Friend WithEvents ClCpsEstadoPed As ColumnHeader
    Friend WithEvents ClCpsRefPed As ColumnHeader
    Friend WithEvents LblListaDevoluciones As BaseControls.DgvTitle
    Friend WithEvents LblListaPedidos As BaseControls.DgvTitle
    Friend WithEvents LblDetallePresPed As BaseControls.DgvTitle
    Friend WithEvents LstDevoluciones As BaseControls.ListView
    Friend WithEvents ClCpsIDDev As ColumnHeader
    Friend WithEvents ClCpsFechaDev As ColumnHeader
    Friend WithEvents ClCpsNetoDev As ColumnHeader
    Friend WithEvents ClCpsImpuDev As ColumnHeader
    Friend WithEvents ClCpsTotalDev As ColumnHeader
    Friend WithEvents ClCpsFraDev As ColumnHeader
    Friend WithEvents ClCpsFecFraDev As ColumnHeader
    Friend WithEvents ClCpsRefDev As ColumnHeader
    Friend WithEvents AlbFactLayOut As TableLayoutPanel
    Friend WithEvents LstAlbaranesCompra As BaseControls.ListView
    Friend WithEvents ClCpsIDAlb As ColumnHeader
    Friend WithEvents ClCpsFechaAlb As ColumnHeader
    Friend WithEvents ClCpsNetoAlb As ColumnHeader
    Friend WithEvents ClCpsImpuAlb As ColumnHeader
    Friend WithEvents ClCpsTotalAlb As ColumnHeader
    Friend WithEvents ClCpsFraAlb As ColumnHeader
    Friend WithEvents ClCpsFecFraAlb As ColumnHeader
    Friend WithEvents ClCpsRefAlb As ColumnHeader
    Friend WithEvents LstFacturasCompra As BaseControls.ListView
    Friend WithEvents ClCpsIDFra As ColumnHeader
    Friend WithEvents ClCpsFechaFra As ColumnHeader
    Friend WithEvents ClCpsNetoFra As ColumnHeader
    Friend WithEvents ClCpsImpuestosFra As ColumnHeader
    Friend WithEvents ClCpsTotalFra As ColumnHeader
    Friend WithEvents ClCpsFraComentario As ColumnHeader
    Friend WithEvents LstDetalleAlbFact As BaseControls.ListView
    Friend WithEvents ClCpsIDArt As ColumnHeader
    Friend WithEvents ClCpsArt As ColumnHeader
    Friend WithEvents ClCpsVariante As ColumnHeader
    Friend WithEvents ClCpsUdMedida As ColumnHeader
    Friend WithEvents ClCpsUds As ColumnHeader
    Friend WithEvents ClCpsPrecio As ColumnHeader
    Friend WithEvents ClCpsDto1 As ColumnHeader
    Friend WithEvents ClCpsDto2 As ColumnHeader
    Friend WithEvents ClCpsDto3 As ColumnHeader
    Friend WithEvents ClCpsTotal As ColumnHeader
    Friend WithEvents ClCpsLote As ColumnHeader
    Friend WithEvents ClCpsCaducidad As ColumnHeader
    Friend WithEvents LblAlbaranesVenta As BaseControls.DgvTitle
    Friend WithEvents LblFacturasVenta As BaseControls.DgvTitle
    Friend WithEvents LblDetalleAlbFact As BaseControls.DgvTitle
    Friend WithEvents LoHistVentas As TableLayoutPanel
    Friend WithEvents LblHistCompras As BaseControls.DgvTitle
    Friend WithEvents LstHistoricoCompras As BaseControls.ListView
    Friend WithEvents ClHvArticulo As ColumnHeader
    Friend WithEvents ClHvNombre As ColumnHeader
    Friend WithEvents ClHvAlbaran As ColumnHeader
    Friend WithEvents ClHvFecha As ColumnHeader
    Friend WithEvents ClHvComercial As ColumnHeader
    Friend WithEvents ClHvVariante As ColumnHeader
    Friend WithEvents ClHvUdMedida As ColumnHeader
    Friend WithEvents ClHvUnidades As ColumnHeader
    Friend WithEvents ClHvPrecio As ColumnHeader
    Friend WithEvents ClHvDto1 As ColumnHeader
    Friend WithEvents ClHvDto2 As ColumnHeader
    Friend WithEvents ClHvDto3 As ColumnHeader
    Friend WithEvents ClHvImporte As ColumnHeader
    Friend WithEvents ClHvPNeto As ColumnHeader
    Friend WithEvents ClHvRef As ColumnHeader
    Friend WithEvents LblDetalleCompras As BaseControls.DgvTitle
    Friend WithEvents LstDetalleCompras As BaseControls.ListView
    Friend WithEvents ClDvAlbaran As ColumnHeader
    Friend WithEvents ClDvFecha As ColumnHeader
    Friend WithEvents ClDvVendedor As ColumnHeader
    Friend WithEvents ClDvNombreVendedor As ColumnHeader
    Friend WithEvents ClDvVariante As ColumnHeader
    Friend WithEvents ClDvUdMedida As ColumnHeader
    Friend WithEvents ClDvLote As ColumnHeader
    Friend WithEvents ClDvCaducidad As ColumnHeader
    Friend WithEvents ClDvUnidades As ColumnHeader
    Friend WithEvents ClDvPrecio As ColumnHeader
    Friend WithEvents ClDvDto1 As ColumnHeader
    Friend WithEvents ClDvDto2 As ColumnHeader
    Friend WithEvents ClDvDto3 As ColumnHeader
    Friend WithEvents ClDvImporte As ColumnHeader
    Friend WithEvents ClDvPNeto As ColumnHeader
    Friend WithEvents ClDvReferencia As ColumnHeader
    Friend WithEvents LoDiagramaArticulos As TableLayoutPanel
    Friend WithEvents MainChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LblAgruparPor As BaseControls.Label
    Friend WithEvents CmbAgrupar As Pribeza.WinForms.ComboBox
    Friend WithEvents RbgChartContent As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents TxtEjerciciosAComparar As BaseControls.NumericTextBox
    Friend WithEvents LblEjerciciosAComparar As BaseControls.Label
    Friend WithEvents TxtEjercicioInicial As BaseControls.NumericTextBox
    Friend WithEvents LblEjercicioInicial As BaseControls.Label
    Friend WithEvents ChkChart3D As CheckBox
    Friend WithEvents RbgChartStyle As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents LstDiagramaCompras As BaseControls.ListView
    Friend WithEvents ClDgvFiltro As ColumnHeader
    Friend WithEvents ClDgvNombre As ColumnHeader
    Friend WithEvents ClDgvCantidad As ColumnHeader
    Friend WithEvents ClDgvPrcTotal As ColumnHeader
    Friend WithEvents ClDgvTotal As ColumnHeader
    Friend WithEvents LstComprasAnuales As BaseControls.ListView
    Friend WithEvents ClDvaMes As ColumnHeader
    Friend WithEvents ClDvaUnidades As ColumnHeader
    Friend WithEvents ClDvaImporte As ColumnHeader
    Friend WithEvents ClDvaPMC As ColumnHeader
    Friend WithEvents ClDvaDesviación As ColumnHeader
    Friend WithEvents ClCpsSuAlbaran As ColumnHeader
    Friend WithEvents ClCpsEjercicio As ColumnHeader
    Friend WithEvents ClCpsNFra As ColumnHeader
    Friend WithEvents ClCpsSuDev As ColumnHeader

    Private ChartMouseLocation As Point?
End Class
End Namespace
