Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Controles"

    Protected Friend WithEvents LblNombreVendedor As BaseControls.Label
    Protected Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreVendedor As BaseControls.TextBox
    Protected Friend WithEvents LayoutTotales As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtRef As BaseControls.TextBox
    Protected Friend WithEvents IdTxt As BaseControls.IDTextBox
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker

#End Region

#Region "Origen Datos"

    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores

#End Region

#Region "Controles"

    Protected Friend WithEvents LblNombreTarifa As BaseControls.Label
    Protected Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
    Protected Friend WithEvents TxtTarifa As BaseControls.TextBox
    Protected Friend WithEvents LblTarifa As BaseControls.Label
    Protected Friend WithEvents CmdBuscaTarifa As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Protected Friend WithEvents TxtGasFinan As BaseControls.NumericTextBox
    Protected Friend WithEvents LblGasFinan As BaseControls.Label
    Protected Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Protected Friend WithEvents TbpFactura As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Protected Friend WithEvents DcDocumentos As BaseControls.DocumentControl
    Protected Friend WithEvents ClNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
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

#End Region

#Region "DatosCliente"

    Protected Friend WithEvents MoreDataTabControl As FENLEREN.Windows.BaseControls.CustomTabControl
    Protected Friend WithEvents TbpDatosGenerales As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row10 As System.Windows.Forms.TableLayoutPanel
    'Datos Cliente
    Protected Friend WithEvents TbpDatosCliente As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row20 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row23 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmbProvincia As BaseControls.ComboBox
    Protected Friend WithEvents CmbPoblacion As BaseControls.ComboBox
    Protected Friend WithEvents LblCodPostal As BaseControls.Label
    Protected Friend WithEvents LblPoblacion As BaseControls.Label
    Protected Friend WithEvents TxtCodPostal As BaseControls.TextBox
    Protected Friend WithEvents LblProvincia As BaseControls.Label
    Protected Friend WithEvents LblTelefonos As BaseControls.Label
    Protected Friend WithEvents TxtTelefonos As BaseControls.TextBox
    Protected Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtNif As BaseControls.TextBox
    Protected Friend WithEvents LblNif As BaseControls.Label
    Protected Friend WithEvents LblNombre As BaseControls.Label
    Protected Friend WithEvents LblApellido1 As BaseControls.Label

#End Region

End Class
End Namespace
