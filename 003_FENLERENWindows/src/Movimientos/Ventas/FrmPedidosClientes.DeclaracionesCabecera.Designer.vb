Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
  Inherits FENLEREN.Windows.Components.BaseWindow

  Protected Friend WithEvents MainLayout As TableLayoutPanel

  Protected Friend WithEvents Row01 As TableLayoutPanel

  Protected Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblAlmacen As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblRef As FENLEREN.Windows.BaseControls.Label

  Protected Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox



  Protected Friend WithEvents Row02 As TableLayoutPanel

  Protected Friend WithEvents LblFPago As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblDtoGral As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblDtoPp As FENLEREN.Windows.BaseControls.Label


  Protected Friend WithEvents TxtFPago As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents TxtDtoGral As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TxtDtoPp As FENLEREN.Windows.BaseControls.NumericTextBox

  Protected Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents TxtFPagoNombre As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents TxtApCodFPag As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
  Protected Friend WithEvents TctCodPrv As FENLEREN.Windows.BaseControls.TextBox

  Protected Friend WithEvents LblAlmacenNombre As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblClienteNombre As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents LblFPagoNombre As FENLEREN.Windows.BaseControls.Label

  Protected Friend WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
  Protected Friend WithEvents CmdBuscaFPago As Pribeza.WinForms.SearchButton
  Protected Friend WithEvents TxtLiquido As FENLEREN.Windows.BaseControls.NumericTextBox

  Protected Friend WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView

  Protected Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
  Protected Friend WithEvents ClNombreArticulo As Pribeza.WinForms.DGVTextBoxColumn
  Protected Friend WithEvents ClUds As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClDto1 As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClDto2 As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClDto3 As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClCoste As Pribeza.WinForms.DGVNumericColumn
  Protected Friend WithEvents ClIVA As Pribeza.WinForms.DGVTextBoxColumn


  Protected Friend WithEvents TxtImpuestos As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TxtimporteNeto As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TxtImpDtoPp As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TxtImpDtoGen As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TxtBruto As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
  Protected Friend WithEvents TxtImpGasFinan As FENLEREN.Windows.BaseControls.NumericTextBox
  Protected Friend WithEvents TxtObservacionesPantalla As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents Row03 As TableLayoutPanel
  Protected Friend WithEvents TxtDelegacion As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents LblDelegacion As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents CmdBuscaDelegacion As Pribeza.WinForms.SearchButton
  Protected Friend WithEvents TxtNombreDelegacion As FENLEREN.Windows.BaseControls.TextBox
  Protected Friend WithEvents LblNombreDelegacion As FENLEREN.Windows.BaseControls.Label
  Protected Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox


End Class
End Namespace
