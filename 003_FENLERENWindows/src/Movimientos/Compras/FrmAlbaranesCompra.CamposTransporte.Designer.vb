Namespace Movimientos.Compras
Partial Class FrmAlbaranesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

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
    Protected Friend WithEvents TAlbCompra As FENLEREN.Data.Movimientos.Almacen.AlbaranesCompra
    Protected Friend WithEvents TLAlbCompra As FENLEREN.Data.Movimientos.Almacen.LineasAlbaranesCompra
    Protected Friend WithEvents TxtSuAlbaran As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LstFacturas As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClFechaFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNumeroFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImporteFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPedidoOrigen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClPorte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CmbMatricula As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblMatricula As System.Windows.Forms.Label
    Protected Friend WithEvents TsPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClLineaPedido As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsConformar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ChkNoConformar As Pribeza.WinForms.CheckBox
    Friend WithEvents LblImporteConformado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtImporteConformado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents ClComentarioFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsPrintLabels As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsServicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsVerPedido As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents LblOtrosPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtOtrosPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsTools As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuConvierteEuros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCancelaEuros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Row05 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDivisa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbDivisa As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoCambio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTipoCambio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents TxtTotalPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As FENLEREN.Windows.BaseControls.TotalsTitle

#Region " Variables de Clase "

    Protected WithEvents Bases As FENLEREN.Data.Movimientos.Almacen.BasesGenerator

#End Region

End Class
End Namespace
