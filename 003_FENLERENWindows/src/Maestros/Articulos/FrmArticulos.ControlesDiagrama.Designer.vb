Namespace Maestros.Articulos
Partial Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TsDeleteVariante As ToolStripButton
    Protected Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Protected Friend WithEvents TsEditVariante As ToolStripButton
    Protected Friend WithEvents TsAddVariante As ToolStripButton
    Protected Friend WithEvents ClVarianteCodigo As ColumnHeader
    Protected Friend WithEvents ClVarianteNombre As ColumnHeader
    Protected Friend WithEvents ClVarianteStock As ColumnHeader
    Protected Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Protected Friend WithEvents ClHcVariante As ColumnHeader
    Protected Friend WithEvents ClHcUdMedida As ColumnHeader
    Protected Friend WithEvents ClDcLote As ColumnHeader
    Protected Friend WithEvents ClDcCaducidad As ColumnHeader
    Protected Friend WithEvents ClHcRef As ColumnHeader
    Protected Friend WithEvents ClDcVariante As ColumnHeader
    Protected Friend WithEvents ClDcUdMedida As ColumnHeader
    Protected Friend WithEvents LblTitulo As ToolStripLabel
    Protected Friend WithEvents ClHvUdMedida As ColumnHeader
    Protected Friend WithEvents ClHvVariante As ColumnHeader
    Protected Friend WithEvents ClHvPNeto As ColumnHeader
    Protected Friend WithEvents ClHvRef As ColumnHeader
    Protected Friend WithEvents ClDvVariante As ColumnHeader
    Protected Friend WithEvents ClDvUdMedida As ColumnHeader
    Protected Friend WithEvents ClDvLote As ColumnHeader
    Protected Friend WithEvents ClDvCaducidad As ColumnHeader
    Protected Friend WithEvents ClDvNombreVendedor As ColumnHeader
    Protected Friend WithEvents ClHvNombreDelegacion As ColumnHeader
    Protected Friend WithEvents TbDiagrama As TabPage
    Protected Friend WithEvents LoDiagramaArticulos As TableLayoutPanel
    Protected Friend WithEvents LstDiagramaVentas As BaseControls.ListView
    Protected Friend WithEvents MainChart As DataVisualization.Charting.Chart
    Protected Friend WithEvents ClDgvCliente As ColumnHeader
    Protected Friend WithEvents ClDgvNombre As ColumnHeader
    Protected Friend WithEvents ClDgvCantidad As ColumnHeader
    Protected Friend WithEvents ClDgvPrcTotal As ColumnHeader
    Protected Friend WithEvents ClDgvTotal As ColumnHeader
    Protected Friend WithEvents Panel1 As Panel
    Protected Friend WithEvents ClHvDelegacion As ColumnHeader
    Protected Friend WithEvents LblHistCompras As BaseControls.DgvTitle
    Protected Friend WithEvents LblDetCompras As BaseControls.DgvTitle
    Protected Friend WithEvents LblHistVentas As BaseControls.DgvTitle
    Protected Friend WithEvents LblDetalleVentas As BaseControls.DgvTitle
    Protected Friend WithEvents ClDvVendedor As ColumnHeader
    Protected Friend WithEvents TxtEjercicioInicial As BaseControls.NumericTextBox
    Protected Friend WithEvents LblEjercicioInicial As BaseControls.Label
    Protected Friend WithEvents TxtEjerciciosAComparar As BaseControls.NumericTextBox
    Protected Friend WithEvents LblEjerciciosAComparar As BaseControls.Label
    Protected Friend WithEvents ChkChart3D As CheckBox
    Protected Friend WithEvents RbgChartStyle As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents LstVentasAnuales As BaseControls.ListView
    Protected Friend WithEvents ClDvaMes As ColumnHeader
    Protected Friend WithEvents ClDvaImporte As ColumnHeader
    Protected Friend WithEvents ClDvaBeneficio As ColumnHeader
    Protected Friend WithEvents ClDvaMargen As ColumnHeader
    Protected Friend WithEvents ClDvaUnidades As ColumnHeader
    Protected Friend WithEvents ClDvaDesviación As ColumnHeader
    Protected Friend WithEvents RbgChartContent As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents TlpAcumulados As TableLayoutPanel
    Protected Friend WithEvents LblAcumulados As BaseControls.DgvTitle
    Protected Friend WithEvents LblExistencias As BaseControls.DgvTitle
    Protected Friend WithEvents ClStockVariante As ColumnHeader
    Protected Friend WithEvents ClStockNombreVar As ColumnHeader
End Class
End Namespace
