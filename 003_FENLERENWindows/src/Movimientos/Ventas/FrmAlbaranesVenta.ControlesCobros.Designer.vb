Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtTransportista As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row52 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRetiradoPor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMatricula As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbRetiradoPor As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbMatricula As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdCobrar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdBorrarPago As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdOpenCashDrawer As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents LblAnticipo As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtAnticipo As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TbpAnticipos As System.Windows.Forms.TabPage
    Protected Friend WithEvents LstAnticipos As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClAnticipoFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoTipoPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoComentario As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TEntregas As FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Protected Friend WithEvents TxtPendiente As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPendiente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row54 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblDomicilioEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilioEnvio As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchPoblacionEnvio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblCodPostalEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCodPostalEnvio As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionEnvio As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaEnvio As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisEnvio As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPoblacionEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblProvinciaEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPaisEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsFacturar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TxtPagado As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPagado As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPagoPedido As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPagoPedido As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ClEsAnticipo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNumCierre As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CmdPrintPayReceipt As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClAnticipoID As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView
End Class
End Namespace
