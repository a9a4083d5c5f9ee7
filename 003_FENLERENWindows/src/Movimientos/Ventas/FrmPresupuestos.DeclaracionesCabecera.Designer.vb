Namespace Movimientos.Ventas
Partial Class FrmPresupuestos
    Inherits Global.FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents LblCodigo As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCliente As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblAlmacen As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFecha As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRef As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCliente As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents LblFPago As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblDtoGral As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblDtoPp As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFPago As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtDtoGral As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDtoPp As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtNombreFiscal As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtFPagoNombre As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApCodFPag As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TFPagos As Global.FENLEREN.Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents TctCodPrv As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblAlmacenNombre As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblClienteNombre As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFPagoNombre As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaCliente As Global.Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdBuscaFPago As Global.Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtLiquido As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents DgvArticulos As Global.FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClArticulo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreArticulo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUds As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPrecio As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDto1 As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDto2 As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDto3 As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImporte As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClCoste As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClIVA As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TxtImpuestos As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtimporteNeto As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImpDtoPp As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImpDtoGen As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBruto As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TArticulos As Global.FENLEREN.Data.Maestros.Articulos.Articulos
    Protected Friend WithEvents TxtImpGasFinan As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtObservacionesPantalla As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row03 As TableLayoutPanel
    Protected Friend WithEvents TxtDelegacion As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblDelegacion As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaDelegacion As Global.Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreDelegacion As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreDelegacion As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtVendedor As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblVendedor As Global.FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
