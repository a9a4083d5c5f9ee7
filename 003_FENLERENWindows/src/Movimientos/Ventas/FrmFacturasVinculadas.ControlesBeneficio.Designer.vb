Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtNetoLinea As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBenefLinea As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenLineaCoste As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenLineaPvp As BaseControls.NumericTextBox
    Protected Friend WithEvents Row42 As TableLayoutPanel
    Protected Friend WithEvents LblCosteTotal As BaseControls.Label
    Protected Friend WithEvents TxtCosteTotal As BaseControls.NumericTextBox
    Protected Friend WithEvents LblNetoVenta As BaseControls.Label
    Protected Friend WithEvents LblBenefTotal As BaseControls.Label
    Protected Friend WithEvents LblMargenCoste As BaseControls.Label
    Protected Friend WithEvents LblMargenPvp As BaseControls.Label
    Protected Friend WithEvents TxtNetoVenta As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBenefTotal As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenCoste As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenPvp As BaseControls.NumericTextBox
    Protected Friend WithEvents Row43 As TableLayoutPanel
    Protected Friend WithEvents LblRiesgoCliente As BaseControls.Label
    Protected Friend WithEvents TxtRiesgoCliente As BaseControls.NumericTextBox
    Protected Friend WithEvents LblRiesgoAcumulado As BaseControls.Label
    Protected Friend WithEvents LblRiesgoDisponible As BaseControls.Label
    Protected Friend WithEvents TxtRiesgoAcumulado As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtRiesgoDisponible As BaseControls.NumericTextBox
    Protected Friend WithEvents Panel1 As Panel
    Protected Friend WithEvents CmdCentimo As BaseControls.SpinButton
    Protected Friend WithEvents TbpTransporte As TabPage
    Protected Friend WithEvents Row50 As TableLayoutPanel
    Protected Friend WithEvents Row14 As TableLayoutPanel
    Protected Friend WithEvents Label2 As BaseControls.Label
    Protected Friend WithEvents Row51 As TableLayoutPanel
    Protected Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Protected Friend WithEvents CmdCobrar As ToolStripButton
    Protected Friend WithEvents CmdBorrarPago As ToolStripButton
    Protected Friend WithEvents CmdOpenCashDrawer As ToolStripButton
    Protected Friend WithEvents LblPagado As BaseControls.Label
    Protected Friend WithEvents TxtPagado As BaseControls.NumericTextBox
    Protected Friend WithEvents TEntregas As Data.Movimientos.Tesoreria.Entregas
    Protected Friend WithEvents TxtPendiente As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPendiente As BaseControls.Label
    Protected Friend WithEvents Row54 As TableLayoutPanel
    Protected Friend WithEvents LblDomicilioEnvio As BaseControls.Label
    Protected Friend WithEvents TxtDomicilioEnvio As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchPoblacionEnvio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblCodPostalEnvio As BaseControls.Label
    Protected Friend WithEvents TxtCodPostalEnvio As BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionEnvio As BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaEnvio As BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisEnvio As BaseControls.ComboBox
    Protected Friend WithEvents LblPoblacionEnvio As BaseControls.Label
    Protected Friend WithEvents LblProvinciaEnvio As BaseControls.Label
    Protected Friend WithEvents LblPaisEnvio As BaseControls.Label
    Protected Friend WithEvents CmdPrintMany As ToolStripButton
    Protected Friend WithEvents TFactVenta As Data.Movimientos.Almacen.FacturasVenta
    Protected Friend WithEvents TLFactVenta As Data.Movimientos.Almacen.LFacturasVenta
    Protected Friend WithEvents TbpMasDatos As TabPage
    Protected Friend WithEvents LayOutMasDatos As TableLayoutPanel
    Protected Friend WithEvents LblRecibosCobro As BaseControls.DgvTitle
    Protected Friend WithEvents LblPagos As BaseControls.DgvTitle
    Protected Friend WithEvents LblAlbaranes As BaseControls.DgvTitle

End Class
End Namespace
