Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas
Partial Class FrmPasaPedidoVenta
    Inherits BaseDialog

    Protected Friend WithEvents PnSelecciona As System.Windows.Forms.Panel
    Protected Friend WithEvents LstPedidos As BaseControls.ListView
    Protected Friend WithEvents ClIdPedido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaPedido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlmacenPedido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClReferencia As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNeto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents PnCreaAlbaran As System.Windows.Forms.Panel
    Protected Friend WithEvents GbpAlbaran As System.Windows.Forms.GroupBox
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents LblFecha As BaseControls.Label
    Protected Friend WithEvents ClLiquido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents DgvArticulos As BaseControls.DataGridView
    Protected Friend WithEvents TxtAlbaran As BaseControls.IDTextBox
    Protected Friend WithEvents LblAlbaran As BaseControls.Label
    Protected Friend WithEvents CldArticulo As DGVTextBoxColumn
    Protected Friend WithEvents CldDescripción As DGVTextBoxColumn
    Protected Friend WithEvents CldUdsPedido As DGVNumericColumn
    Protected Friend WithEvents CldUdsServido As DGVNumericColumn
    Protected Friend WithEvents CldUdsPendiente As DGVNumericColumn
    Protected Friend WithEvents CldUdsServir As DGVNumericColumn
    Protected Friend WithEvents CldPvp As DGVNumericColumn
    Protected Friend WithEvents CldDto1 As DGVNumericColumn
    Protected Friend WithEvents CldDto2 As DGVNumericColumn
    Protected Friend WithEvents CldDto3 As DGVNumericColumn
    Protected Friend WithEvents CldImporte As DGVNumericColumn
    Protected Friend WithEvents CldPedido As DGVTextBoxColumn
    Protected Friend WithEvents CldIVA As DGVTextBoxColumn
    Protected Friend WithEvents CldPortes As DGVNumericColumn
    Protected Friend WithEvents CldNeto As DGVNumericColumn
    Protected Friend WithEvents CmdBuscaAlmacen As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreAlmacen As BaseControls.TextBox
    Protected Friend WithEvents TxtAlmacen As BaseControls.TextBox
    Protected Friend WithEvents LblNombreAlmacen As BaseControls.Label
    Protected Friend WithEvents LblAlmacen As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ClLote As DGVTextBoxColumn
    Protected Friend WithEvents ClFechaCad As DGVDatePickerColumn
    Protected Friend WithEvents ClDelegacion As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents ClFechaEntrega As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNombreDelegacion As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClEstadoPedido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVariante As DGVTextBoxColumn
    Protected Friend WithEvents ClUdMedida As DGVComboBoxColumn
    Protected Friend WithEvents ClAlmacen As DGVTextBoxColumn
    Protected Friend WithEvents ClNombreAlmacen As DGVTextBoxColumn
    Protected Friend WithEvents TPedidosCliente As FENLEREN.Data.Movimientos.Almacen.PedidosCliente
    Protected Friend WithEvents StripLista As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents CmdSearchPedidos As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdSiguiente As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdCancelar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblCliente As BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As BaseControls.TextBox
    Protected Friend WithEvents TxtCliente As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
End Class
End Namespace
