Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits Components.BaseWindow

    Protected Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LayoutTotales As TableLayoutPanel
    Protected Friend WithEvents TxtRef As BaseControls.TextBox
    Protected Friend WithEvents IdTxt As BaseControls.IDTextBox
    Protected Friend WithEvents TxtAlmacenNombre As BaseControls.TextBox
    Protected Friend WithEvents TxtAlmacen As BaseControls.TextBox
    Protected Friend WithEvents TAlmacenes As Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents CmdBuscaAlmacen As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TClientes As Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents TDelegaciones As Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents TVendedores As Data.Maestros.Otros.Vendedores
    Protected Friend WithEvents LblNombreTarifa As BaseControls.Label
    Protected Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
    Protected Friend WithEvents TxtTarifa As BaseControls.TextBox
    Protected Friend WithEvents LblTarifa As BaseControls.Label
    Protected Friend WithEvents CmdBuscaTarifa As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TTarifas As Data.Maestros.Articulos.Tarifas
    Protected Friend WithEvents TxtGasFinan As BaseControls.NumericTextBox
    Protected Friend WithEvents LblGasFinan As BaseControls.Label
    Protected Friend WithEvents TxtFactura As BaseControls.TextBox
    Protected Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Protected Friend WithEvents TbpAlbVenta As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Protected Friend WithEvents DcDocumentos As BaseControls.DocumentControl
    Protected Friend WithEvents ClNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TVariantes As Data.Maestros.Articulos.Variantes
    Protected Friend WithEvents LblBruto As BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpDtoGen As BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpDtoPp As BaseControls.TotalsTitle
    Protected Friend WithEvents LblLiquido As BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpGasFinan As BaseControls.TotalsTitle
    Protected Friend WithEvents TxtImpuestosEspeciales As BaseControls.NumericTextBox
    Protected Friend WithEvents LblImpuestosEspeciales As BaseControls.TotalsTitle
    Protected Friend WithEvents LblImporteNeto As BaseControls.TotalsTitle
    Protected Friend WithEvents LblImpuestos As BaseControls.TotalsTitle
    Protected Friend WithEvents TxtImporteIRPF As BaseControls.NumericTextBox
    Protected Friend WithEvents LblImporteIRPF As BaseControls.TotalsTitle
    Protected Friend WithEvents TxtImpRappel As BaseControls.NumericTextBox
    Protected Friend WithEvents LblImpRappel As BaseControls.TotalsTitle
    Protected Friend WithEvents MoreDataTabControl As BaseControls.CustomTabControl
    Protected Friend WithEvents TbpDatosGenerales As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row10 As TableLayoutPanel
    Protected Friend WithEvents TbpDatosCliente As TabPage
    Protected Friend WithEvents Row20 As TableLayoutPanel
    Protected Friend WithEvents Row23 As TableLayoutPanel
    Protected Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblCodPostal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
