Namespace Movimientos.Ventas
Partial Class FrmPresupuestos
    Inherits Components.BaseWindow

    Protected Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As ToolStripSplitButton
    Protected Friend WithEvents ToolSeparator2 As ToolStripSeparator
    Protected Friend WithEvents TsClonaPresupuesto As ToolStripButton
    Protected Friend WithEvents TsPedido As ToolStripButton
    Protected Friend WithEvents SecondaryStrip As ToolStrip
    Protected Friend WithEvents Row40 As TableLayoutPanel
    Protected Friend WithEvents Row41 As TableLayoutPanel
    Protected Friend WithEvents LblCosteLinea As BaseControls.Label
    Protected Friend WithEvents TxtCosteLinea As BaseControls.NumericTextBox
    Protected Friend WithEvents LblNetoLinea As BaseControls.Label
    Protected Friend WithEvents LblBenefLinea As BaseControls.Label
    Protected Friend WithEvents LblMargenLineaCoste As BaseControls.Label
    Protected Friend WithEvents LblMargenLineaPvp As BaseControls.Label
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
    Protected Friend WithEvents Row52 As TableLayoutPanel
    Protected Friend WithEvents LblTipoPortes As BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As BaseControls.ComboBox
    Protected Friend WithEvents LblIvaPortes As BaseControls.Label
    Protected Friend WithEvents CmbIvaPortes As BaseControls.ComboBox
    Protected Friend WithEvents LblPortes As BaseControls.Label
    Protected Friend WithEvents TxtPortes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPaquetes As BaseControls.Label
    Protected Friend WithEvents TxtPaquetes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPeso As BaseControls.Label
    Protected Friend WithEvents TxtPeso As BaseControls.NumericTextBox
    Protected Friend WithEvents Row51 As TableLayoutPanel
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
End Class
End Namespace
