Namespace Movimientos.Ventas
    Partial Class FrmFacturasVinculadas
        Inherits Components.BaseWindow

        Protected Friend WithEvents MainLayout As Global.System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents Row01 As Global.System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents LblCodigo As BaseControls.Label
        Protected Friend WithEvents LblCliente As BaseControls.Label
        Protected Friend WithEvents LblFecha As BaseControls.Label
        Protected Friend WithEvents LblRef As BaseControls.Label
        Protected Friend WithEvents TxtCliente As BaseControls.TextBox
        Protected Friend WithEvents Row02 As Global.System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents LblFPago As BaseControls.Label
        Protected Friend WithEvents LblDtoGral As BaseControls.Label
        Protected Friend WithEvents LblDtoPp As BaseControls.Label
        Protected Friend WithEvents LblPortes As BaseControls.Label
        Protected Friend WithEvents TxtFPago As BaseControls.TextBox
        Protected Friend WithEvents LblTipoPortes As BaseControls.Label
        Protected Friend WithEvents TxtDtoGral As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtDtoPp As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtPortes As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
        Protected Friend WithEvents TxtFPagoNombre As BaseControls.TextBox
        Protected Friend WithEvents TxtApCodFPag As BaseControls.TextBox
        Protected Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
        Protected Friend WithEvents TctCodPrv As BaseControls.TextBox
        Protected Friend WithEvents LblClienteNombre As BaseControls.Label
        Protected Friend WithEvents LblFPagoNombre As BaseControls.Label
        Protected Friend WithEvents CmbTipoPortes As BaseControls.ComboBox
        Protected Friend WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
        Protected Friend WithEvents CmdBuscaFPago As Pribeza.WinForms.SearchButton
        Protected Friend WithEvents TxtLiquido As BaseControls.NumericTextBox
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
        Protected Friend WithEvents TxtImpuestos As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtimporteNeto As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtImpDtoPp As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtImpDtoGen As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtBruto As BaseControls.NumericTextBox
        Protected Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
        Protected Friend WithEvents TxtImpGasFinan As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtObservacionesPantalla As BaseControls.TextBox
        Protected Friend WithEvents CmbIvaPortes As BaseControls.ComboBox
        Protected Friend WithEvents LblIvaPortes As BaseControls.Label
        Protected Friend WithEvents Row03 As Global.System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents TxtDelegacion As BaseControls.TextBox
        Protected Friend WithEvents LblDelegacion As BaseControls.Label
        Protected Friend WithEvents CmdBuscaDelegacion As Pribeza.WinForms.SearchButton
        Protected Friend WithEvents TxtNombreDelegacion As BaseControls.TextBox
        Protected Friend WithEvents LblNombreDelegacion As BaseControls.Label
        Protected Friend WithEvents TxtVendedor As BaseControls.TextBox
        Protected Friend WithEvents LblVendedor As BaseControls.Label
    End Class
End Namespace
