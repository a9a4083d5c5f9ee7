Namespace Movimientos.TPV
Partial Class FrmReservas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Public WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblTicket As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Public WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TlpTotales As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtNombreCliente As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Public WithEvents Pncambio As System.Windows.Forms.Panel
    Public WithEvents PnTotal As System.Windows.Forms.Panel
    Public WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Public WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Public WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
    Public WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TsOpenCashDrawer As System.Windows.Forms.ToolStripButton
    Public WithEvents LstPagos As FENLEREN.Windows.BaseControls.ListView
    Public WithEvents ClFechaPago As System.Windows.Forms.ColumnHeader
    Public WithEvents ClVendedorPago As System.Windows.Forms.ColumnHeader
    Public WithEvents ClTipoPago As System.Windows.Forms.ColumnHeader
    Public WithEvents ClComentario As System.Windows.Forms.ColumnHeader
    Public WithEvents ClCierrePago As System.Windows.Forms.ColumnHeader
    Public WithEvents ClImportePago As System.Windows.Forms.ColumnHeader
    Public WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents CmdCobrar As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdBorrarPago As System.Windows.Forms.ToolStripButton
    Public WithEvents TsPrintNormal As System.Windows.Forms.ToolStripSplitButton
    Public WithEvents TsPreviewA4 As System.Windows.Forms.ToolStripSplitButton
    Public WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView
    Public WithEvents ClUnidades As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents ClIVA As Pribeza.WinForms.DGVTextBoxColumn
    Public WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Public WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Public WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Public WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Public WithEvents ClCajaPago As System.Windows.Forms.ColumnHeader
    Public WithEvents TVales As FENLEREN.Data.Movimientos.Tesoreria.Vales
    Public WithEvents TUsoVales As FENLEREN.Data.Movimientos.Tesoreria.ValesUso
    Public WithEvents ClTipoIVA As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents MainTab As System.Windows.Forms.TabControl
    Public WithEvents TpbReserva As System.Windows.Forms.TabPage
    Friend WithEvents TEntregas As FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Friend WithEvents TbDatosCliente As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblNombreCliente As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
