Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtPeso As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row51 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtTransportista As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelfTransporte As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTransportista As Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As Windows.BaseControls.Label
    Protected Friend WithEvents LblTelfTransporte As Windows.BaseControls.Label
    Protected Friend WithEvents TbpAnticipos As System.Windows.Forms.TabPage
    Protected Friend WithEvents LstAnticipos As Windows.BaseControls.ListView
    Protected Friend WithEvents ClAnticipoFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoTipoPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoComentario As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdCobrar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdBorrarPago As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdOpenCashDrawer As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TEntregas As FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Protected Friend WithEvents LblAnticipo As Windows.BaseControls.Label
    Protected Friend WithEvents TxtAnticipo As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDiferenciaAnticipo As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblDiferenciaAnticipo As Windows.BaseControls.Label
    Protected Friend WithEvents LblAnticipoAlbaranado As Windows.BaseControls.Label
    Protected Friend WithEvents TxtAnticipoAlbaranado As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPresupuesto As Windows.BaseControls.Label
    Protected Friend WithEvents TxtPresupuesto As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row53 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblDomicilioEnvio As Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilioEnvio As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row54 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdSearchPoblacionEnvio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblCodPostalEnvio As Windows.BaseControls.Label
    Protected Friend WithEvents TxtCodPostalEnvio As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionEnvio As Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaEnvio As Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisEnvio As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPoblacionEnvio As Windows.BaseControls.Label
    Protected Friend WithEvents LblProvinciaEnvio As Windows.BaseControls.Label
    Protected Friend WithEvents LblPaisEnvio As Windows.BaseControls.Label
    Protected Friend WithEvents TsPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClCancelado As Pribeza.WinForms.DGVCheckBoxColumn
    Protected Friend WithEvents ClCierreCaja As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CmdPrintPayReceipt As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClAnticipoID As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAnticipoSiNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Friend WithEvents Row44 As TableLayoutPanel
    Friend WithEvents CmdEditaIBAN As Button
    Friend WithEvents LblIBAN As Windows.BaseControls.Label
    Friend WithEvents LblBanco As Windows.BaseControls.Label
    Friend WithEvents CmbIBAN As Windows.BaseControls.ComboBox
End Class
End Namespace
