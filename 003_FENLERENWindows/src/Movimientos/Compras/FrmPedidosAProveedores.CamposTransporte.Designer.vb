Namespace Movimientos.Compras
Partial Class FrmPedidosAProveedores
    Inherits Components.BaseWindow

    Protected Friend WithEvents Row53 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblTipoPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblIvaPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbIvaPortes As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPaquetes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPaquetes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPeso As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPeso As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row51 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtTransportista As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelfTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTransportista As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTelfTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtVto2 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto3 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TLPedidosAProveedor As FENLEREN.Data.Movimientos.Almacen.LPedidosAProveedor
    Protected Friend WithEvents TsPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClCancelado As Pribeza.WinForms.DGVCheckBoxColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsWizard As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsRellenaMinimos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsRellenaMaximos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsRellenaEstimacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsRellenaPedCli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TPedidosCliente As FENLEREN.Data.Movimientos.Almacen.PedidosCliente
    Friend WithEvents TsVerRelaciones As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TxtOtrosPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblOtrosPortes As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TsCancelarTodo As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuMarcarIncompletas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuMarcarTodo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDescarmarTodo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAlternarMarcas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTotalPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As FENLEREN.Windows.BaseControls.TotalsTitle

    Protected WithEvents Bases As FENLEREN.Data.Movimientos.Almacen.BasesGenerator

End Class
End Namespace
