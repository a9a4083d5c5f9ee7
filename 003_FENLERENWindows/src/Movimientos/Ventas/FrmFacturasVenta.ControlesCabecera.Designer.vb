Imports Pribeza.WinForms

Namespace Movimientos.Ventas
Partial Class FrmFacturasVenta
    Inherits Components.BaseWindow

    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents LblCodigo As Windows.BaseControls.Label
    Protected Friend WithEvents LblCliente As Windows.BaseControls.Label
    Protected Friend WithEvents LblFecha As Windows.BaseControls.Label
    Protected Friend WithEvents LblRef As Windows.BaseControls.Label
    Protected Friend WithEvents TxtCliente As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents LblFPago As Windows.BaseControls.Label
    Protected Friend WithEvents LblDtoGral As Windows.BaseControls.Label
    Protected Friend WithEvents LblDtoPp As Windows.BaseControls.Label
    Protected Friend WithEvents LblPortes As Windows.BaseControls.Label
    Protected Friend WithEvents TxtFPago As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTipoPortes As Windows.BaseControls.Label
    Protected Friend WithEvents TxtDtoGral As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDtoPp As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtPortes As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtNombreFiscal As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtFPagoNombre As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApCodFPag As Windows.BaseControls.TextBox
    Protected Friend WithEvents TFPagos As Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents TctCodPrv As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblClienteNombre As Windows.BaseControls.Label
    Protected Friend WithEvents LblFPagoNombre As Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As Windows.BaseControls.ComboBox
    Protected Friend WithEvents TxtLiquido As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents DgvArticulos As Windows.BaseControls.DataGridView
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
    Protected Friend WithEvents TxtImpuestos As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtimporteNeto As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImpDtoPp As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImpDtoGen As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBruto As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TArticulos As Data.Maestros.Articulos.Articulos
    Protected Friend WithEvents TxtImpGasFinan As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtObservacionesPantalla As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbIvaPortes As BaseControls.ComboBox
    Protected Friend WithEvents LblIvaPortes As BaseControls.Label
    Protected Friend WithEvents Row03 As TableLayoutPanel
    Protected Friend WithEvents TxtDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblDelegacion As BaseControls.Label
    Protected Friend WithEvents TxtNombreDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblNombreDelegacion As BaseControls.Label
    Protected Friend WithEvents TxtVendedor As BaseControls.TextBox
    Protected Friend WithEvents LblVendedor As BaseControls.Label
    Protected Friend WithEvents LblNombreVendedor As BaseControls.Label
    Protected Friend WithEvents TxtNombreVendedor As BaseControls.TextBox
    Protected Friend WithEvents LayoutTotales As TableLayoutPanel
    Protected Friend WithEvents TxtRef As BaseControls.TextBox
    Protected Friend WithEvents IdTxt As BaseControls.IDTextBox
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents TClientes As Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents TDelegaciones As Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents TVendedores As Data.Maestros.Otros.Vendedores
    Protected Friend WithEvents LblNombreTarifa As BaseControls.Label
    Protected Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
End Class
End Namespace
