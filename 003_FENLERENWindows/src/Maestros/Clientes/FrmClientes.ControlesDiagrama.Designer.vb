Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents ClDvNombreVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvVariante As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvUdMedida As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvLote As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvCaducidad As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvUnidades As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvPrecio As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvDto1 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvDto2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvDto3 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvPNeto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvReferencia As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TbDiagrama As System.Windows.Forms.TabPage
    Protected Friend WithEvents LoDiagramaArticulos As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents MainChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Protected Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected Friend WithEvents RbgChartContent As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents TxtEjerciciosAComparar As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblEjerciciosAComparar As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtEjercicioInicial As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblEjercicioInicial As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ChkChart3D As System.Windows.Forms.CheckBox
    Protected Friend WithEvents RbgChartStyle As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents LstDiagramaVentas As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClDgvFiltro As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDgvNombre As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDgvCantidad As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDgvPrcTotal As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDgvTotal As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LstVentasAnuales As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClDvaMes As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvaUnidades As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvaImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvaBeneficio As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvaMargen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvaDesviación As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LblAgruparPor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbAgrupar As Pribeza.WinForms.ComboBox
    Protected Friend WithEvents TbpAlbFact As System.Windows.Forms.TabPage
    Protected Friend WithEvents AlbFactLayOut As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LstAlbaranesVenta As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents LstFacturasVenta As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents LstDetalleAlbFact As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents LblAlbaranesVenta As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblFacturasVenta As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblDetalleAlbFact As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents ClVtasIDAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFechaAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasNetoAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasTotalAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasImpuAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasPdteAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFraAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFecFraAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasIDFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFechaFra As System.Windows.Forms.ColumnHeader

End Class
End Namespace
