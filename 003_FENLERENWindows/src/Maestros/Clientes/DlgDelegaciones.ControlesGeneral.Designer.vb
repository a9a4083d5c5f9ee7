Namespace Maestros.Clientes
Partial Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents Row04 As TableLayoutPanel
    Protected Friend WithEvents LblIBAN As BaseControls.Label
    Protected Friend WithEvents TxtIBAN As BaseControls.TextBox
    Protected Friend WithEvents Row05 As TableLayoutPanel
    Protected Friend WithEvents LblVendedor As BaseControls.Label
    Protected Friend WithEvents LblEmail As BaseControls.Label
    Protected Friend WithEvents TxtVendedor As BaseControls.TextBox
    Protected Friend WithEvents TxtEmail As BaseControls.TextBox
    Protected Friend WithEvents LblTarifa As BaseControls.Label
    Protected Friend WithEvents TxtTarifa As BaseControls.TextBox
    Protected Friend WithEvents LblCliente As BaseControls.Label
    Protected Friend WithEvents LblDtoPPag As BaseControls.Label
    Protected Friend WithEvents LblDtoGral As BaseControls.Label
    Protected Friend WithEvents TxtCliente As BaseControls.TextBox
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents LblTlf As BaseControls.Label
    Protected Friend WithEvents LblEncargado As BaseControls.Label
    Protected Friend WithEvents LblProvincia As BaseControls.Label
    Protected Friend WithEvents TxtEncargado As BaseControls.TextBox
    Protected Friend WithEvents TxtTlf As BaseControls.TextBox
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents LblCodigo As BaseControls.Label
    Protected Friend WithEvents LblDomicilio As BaseControls.Label
    Protected Friend WithEvents LblCP As BaseControls.Label
    Protected Friend WithEvents LblPoblacion As BaseControls.Label
    Protected Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Protected Friend WithEvents TxtDomicilio As BaseControls.TextBox
    Protected Friend WithEvents TxtCP As BaseControls.TextBox
    Protected Friend WithEvents TxtDtoPPag As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDtoGral As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTarifa As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TVendedores As Data.Maestros.Otros.Vendedores
    Protected Friend WithEvents TTarifas As Data.Maestros.Articulos.Tarifas
    Protected Friend WithEvents TClientes As Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents TDelegaciones As Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents LblPais As BaseControls.Label
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents ChkObraFinalizada As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents CmdSearchVendedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmbPoblacion As BaseControls.ComboBox
    Protected Friend WithEvents CmbProvincia As BaseControls.ComboBox
    Protected Friend WithEvents CmbPais As BaseControls.ComboBox
    Protected Friend WithEvents LblNombre As BaseControls.Label
    Protected Friend WithEvents TxtNombre As BaseControls.TextBox
    Protected Friend WithEvents TPoblaciones As Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents LblNombreFiscal As BaseControls.Label
    Protected Friend WithEvents LblNombreVendedor As BaseControls.Label
    Protected Friend WithEvents LblNombreTarifa As BaseControls.Label
    Protected Friend WithEvents TPoblacionesFact As Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents MainTabControl As TabControl
    Protected Friend WithEvents TbpGeneral As TabPage
    Protected Friend WithEvents TbgMasDatos As TabPage
    Protected Friend WithEvents Row03 As TableLayoutPanel
    Protected Friend WithEvents LbLFax As BaseControls.Label
    Protected Friend WithEvents TxtFax As BaseControls.TextBox
    Protected Friend WithEvents LblMovil As BaseControls.Label
    Protected Friend WithEvents TxtMovil As BaseControls.TextBox
End Class
End Namespace
