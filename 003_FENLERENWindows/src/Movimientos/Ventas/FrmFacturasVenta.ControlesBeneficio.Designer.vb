Namespace Movimientos.Ventas
Partial Class FrmFacturasVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents LblObservacionesImpresora As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfDelegacion As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfDelegacion As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVto3 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVto2 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVto1 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtIRPF As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As ToolStripSplitButton
    Protected Friend WithEvents ToolSeparator2 As ToolStripSeparator
    Protected Friend WithEvents SecondaryStrip As ToolStrip
    Protected Friend WithEvents Row40 As TableLayoutPanel
    Protected Friend WithEvents Row41 As TableLayoutPanel
    Protected Friend WithEvents LblCosteLinea As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCosteLinea As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblNetoLinea As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblBenefLinea As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenLineaCoste As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenLineaPvp As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNetoLinea As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBenefLinea As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenLineaCoste As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenLineaPvp As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row42 As TableLayoutPanel
    Protected Friend WithEvents LblCosteTotal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCosteTotal As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblNetoVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblBenefTotal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenCoste As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenPvp As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNetoVenta As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBenefTotal As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenCoste As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenPvp As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row43 As TableLayoutPanel
    Protected Friend WithEvents LblRiesgoCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoCliente As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRiesgoAcumulado As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRiesgoDisponible As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoAcumulado As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtRiesgoDisponible As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Panel1 As Panel
    Protected Friend WithEvents TbpTransporte As TabPage
    Protected Friend WithEvents Row50 As TableLayoutPanel
    Protected Friend WithEvents Row14 As TableLayoutPanel
    Protected Friend WithEvents Label2 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row51 As TableLayoutPanel
    Protected Friend WithEvents CmdCobrar As ToolStripButton
    Protected Friend WithEvents CmdBorrarPago As ToolStripButton
    Protected Friend WithEvents CmdOpenCashDrawer As ToolStripButton
End Class
End Namespace
