Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
    Inherits Components.BaseWindow
    
    #Region "Windows Form Designer generated code "
    Protected Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsClonaPedido As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsAlbaran As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents Row40 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row41 As System.Windows.Forms.TableLayoutPanel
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
    Protected Friend WithEvents Row42 As System.Windows.Forms.TableLayoutPanel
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
    Protected Friend WithEvents Row43 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRiesgoCliente As BaseControls.Label
    Protected Friend WithEvents TxtRiesgoCliente As BaseControls.NumericTextBox
    Protected Friend WithEvents LblRiesgoAcumulado As BaseControls.Label
    Protected Friend WithEvents LblRiesgoDisponible As BaseControls.Label
    Protected Friend WithEvents TxtRiesgoAcumulado As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtRiesgoDisponible As BaseControls.NumericTextBox
    Protected Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected Friend WithEvents CmdCentimo As BaseControls.SpinButton
    Protected Friend WithEvents ClUdsServidas As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClUdsPdtes As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents TLPedCli As FENLEREN.Data.Movimientos.Almacen.LPedidosCliente
    Protected Friend WithEvents TPedCli As FENLEREN.Data.Movimientos.Almacen.PedidosCliente
    Protected Friend WithEvents TbpTransporte As System.Windows.Forms.TabPage
    Protected Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents Row50 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row52 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblTipoPortes As BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As BaseControls.ComboBox
    Protected Friend WithEvents LblIvaPortes As BaseControls.Label
    Protected Friend WithEvents CmbIvaPortes As BaseControls.ComboBox
    Protected Friend WithEvents LblPortes As BaseControls.Label
    Protected Friend WithEvents TxtPortes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPaquetes As BaseControls.Label
    Protected Friend WithEvents TxtPaquetes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPeso As BaseControls.Label

#End Region
End Class
End Namespace
