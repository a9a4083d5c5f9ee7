Namespace Movimientos.Compras
Partial Class FrmDevolucionesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents LblCodigo As BaseControls.Label
    Protected Friend WithEvents LblProveedor As BaseControls.Label
    Protected Friend WithEvents LblAlmacen As BaseControls.Label
    Protected Friend WithEvents LblFecha As BaseControls.Label
    Protected Friend WithEvents LblRef As BaseControls.Label
    Protected Friend WithEvents TxtProveedor As BaseControls.TextBox
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents LblFPago As BaseControls.Label
    Protected Friend WithEvents LblDtoGral As BaseControls.Label
    Protected Friend WithEvents LblDtoPp As BaseControls.Label
    Protected Friend WithEvents TxtFPago As BaseControls.TextBox
    Protected Friend WithEvents TxtDtoGral As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDtoPp As BaseControls.NumericTextBox

    Protected Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
    Protected Friend WithEvents TxtFPagoNombre As BaseControls.TextBox
    Protected Friend WithEvents TxtApCodFPag As BaseControls.TextBox

    Protected Friend WithEvents TFPagos As Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents TctCodPrv As BaseControls.TextBox
    Protected Friend WithEvents LblAlmacenNombre As BaseControls.Label
    Protected Friend WithEvents LblProveedorNombre As BaseControls.Label
    Protected Friend WithEvents LblFPagoNombre As BaseControls.Label
    Protected Friend WithEvents CmdBuscaProveedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdBuscaFPago As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtLiquido As BaseControls.NumericTextBox
    Protected Friend WithEvents DgvArticulos As BaseControls.DataGridView
    Protected Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUds As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDto1 As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDto2 As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDto3 As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClIVA As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TxtImpuestos As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtimporteNeto As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImpDtoPp As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImpDtoGen As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtBruto As BaseControls.NumericTextBox
    Protected Friend WithEvents TArticulos As Data.Maestros.Articulos.Articulos
    Protected Friend WithEvents TxtImpGasFinan As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtObservacionesPantalla As BaseControls.TextBox
    Protected Friend WithEvents TxtVendedor As BaseControls.TextBox
    Protected Friend WithEvents LblVendedor As BaseControls.Label
    Protected Friend WithEvents LblNombreVendedor As BaseControls.Label
    Protected Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreVendedor As BaseControls.TextBox
    Protected Friend WithEvents LayoutTotales As TableLayoutPanel
    Protected Friend WithEvents LblFechaValidez As BaseControls.Label

    Protected Friend WithEvents TxtRef As BaseControls.TextBox
    Protected Friend WithEvents IdTxt As BaseControls.IDTextBox
    Protected Friend WithEvents TxtAlmacenNombre As BaseControls.TextBox
End Class
End Namespace
