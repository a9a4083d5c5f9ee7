Namespace Movimientos.Ventas
Partial Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LayoutTotales As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblFechaValidez As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRef As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Protected Friend WithEvents TxtAlmacenNombre As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents CmdBuscaAlmacen As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtFechaValidez As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents TPresupuestos As FENLEREN.Data.Movimientos.Almacen.Presupuestos
    Protected Friend WithEvents TLPresupuestos As FENLEREN.Data.Movimientos.Almacen.LPresupuestos
    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Protected Friend WithEvents LblNombreTarifa As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreTarifa As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTarifa As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTarifa As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaTarifa As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Protected Friend WithEvents TxtGasFinan As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblGasFinan As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPedido As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbEstado As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Protected Friend WithEvents TbpPresupuesto As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Protected Friend WithEvents DcDocumentos As FENLEREN.Windows.BaseControls.DocumentControl
    Protected Friend WithEvents ClNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Protected Friend WithEvents LblBruto As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpDtoGen As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpDtoPp As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents LblLiquido As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpGasFinan As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents TxtImpuestosEspeciales As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblImpuestosEspeciales As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents LblImporteNeto As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpuestos As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents TxtImporteIRPF As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblImporteIRPF As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents TxtImpRappel As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblImpRappel As FENLEREN.Windows.BaseControls.TotalsTitle
    Protected Friend WithEvents MoreDataTabControl As FENLEREN.Windows.BaseControls.CustomTabControl
    Protected Friend WithEvents TbpDatosGenerales As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row10 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TbpDatosCliente As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row20 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row23 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblCodPostal As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
