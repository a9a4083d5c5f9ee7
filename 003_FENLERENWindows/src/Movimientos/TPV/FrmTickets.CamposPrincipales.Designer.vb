Namespace Movimientos.TPV
Partial Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    Public WithEvents MainLayout As TableLayoutPanel
    Public WithEvents Row01 As TableLayoutPanel
    Public WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblTicket As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Public WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TlpTotales As TableLayoutPanel
    Public WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtNombreCliente As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Public WithEvents Pncambio As Panel
    Public WithEvents PnTotal As Panel
    Public WithEvents PnPendiente As Panel
    Public WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Public WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Public WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
    Public WithEvents ToolStripSeparator1 As ToolStripSeparator
    Public WithEvents TsOpenCashDrawer As ToolStripButton
    Public WithEvents TxtFormaPago As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblFormaCobro As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblHora As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtHora As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LstPagos As FENLEREN.Windows.BaseControls.ListView
    Public WithEvents ClFechaPago As ColumnHeader
    Public WithEvents ClVendedorPago As ColumnHeader
    Public WithEvents ClTipoPago As ColumnHeader
    Public WithEvents ClComentario As ColumnHeader
    Public WithEvents ClCierrePago As ColumnHeader
    Public WithEvents ClImportePago As ColumnHeader
    Public WithEvents ToolStripSeparator2 As ToolStripSeparator
    Public WithEvents CmdCobrar As ToolStripButton
    Public WithEvents CmdBorrarPago As ToolStripButton
    Public WithEvents ClCoste As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents TsSaveAs As ToolStripButton
    Public WithEvents TsPrintNormal As ToolStripSplitButton
    Public WithEvents TsPrintA4 As ToolStripSplitButton
    Public WithEvents ToolStripSeparator3 As ToolStripSeparator
    Public WithEvents TsPreview As ToolStripSplitButton
    Public WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView
    Public WithEvents TTickets As FENLEREN.Data.Movimientos.Almacen.Tickets
    Public WithEvents LTickets As FENLEREN.Data.Movimientos.Almacen.LTickets
    Public WithEvents ClUnidades As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents ClIVA As Pribeza.WinForms.DGVTextBoxColumn
End Class
End Namespace
