Namespace Maestros.Clientes
Partial Class FrmClientes

    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TbpCondiciones As TabPage
    Protected Friend WithEvents LayOutCondiciones As TableLayoutPanel
    Protected Friend WithEvents TxtMovil As BaseControls.TextBox
    Protected Friend WithEvents TxtNIF As BaseControls.TextBox
    Protected Friend WithEvents TxtEmail As BaseControls.TextBox
    Protected Friend WithEvents TxtWeb As BaseControls.TextBox
    Protected Friend WithEvents LblNombreZona As BaseControls.Label
    Protected Friend WithEvents LblNombreVendedor As BaseControls.Label
    Protected Friend WithEvents LblNombreSector As BaseControls.Label
    Protected Friend WithEvents Row06 As TableLayoutPanel
    Protected Friend WithEvents TZonas As FENLEREN.Data.Maestros.Clientes.Zonas
    Protected Friend WithEvents DGVContactos As BaseControls.DataGridView
    Protected Friend WithEvents TContactos As FENLEREN.Data.Maestros.Clientes.Contactos
    Protected Friend WithEvents CLContactosNombre As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactoTelefono As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactoMovil As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactoMail As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CLContactoCargo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents DgvDtosCliente As BaseControls.DataGridView
    Protected Friend WithEvents DgvCuentaBancaria As BaseControls.DataGridView
    Protected Friend WithEvents ClDtosFamilia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosSubFamilia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CLDtosDto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CLIBan As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Protected Friend WithEvents TSectores As FENLEREN.Data.Maestros.Clientes.Sectores
    Protected Friend WithEvents Row07 As TableLayoutPanel
    Protected Friend WithEvents LstObras As BaseControls.ListView
    Protected Friend WithEvents ClCodigoObra As ColumnHeader
    Protected Friend WithEvents ClNombreObra As ColumnHeader
    Protected Friend WithEvents ClEncargadoObra As ColumnHeader
    Protected Friend WithEvents ClTelefonoObra As ColumnHeader
    Protected Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents Row04 As TableLayoutPanel
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmbProvincia As BaseControls.ComboBox
    Protected Friend WithEvents CmbPoblacion As BaseControls.ComboBox
    Protected Friend WithEvents CmbPais As BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchZona As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchSubSector As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchVendedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents Row13 As TableLayoutPanel
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents SearchTarifa As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TbgOtrosDatos As TabPage
    Protected Friend WithEvents TxtGrupoFact As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreGrupoFact As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchGrupoFact As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblGrupoFact As BaseControls.Label
    Protected Friend WithEvents TGruposFact As FENLEREN.Data.Maestros.Clientes.GruposFact
    Protected Friend WithEvents TxtControlFact As BaseControls.TextBox
    Protected Friend WithEvents TbpDocumentacion As TabPage
End Class
End Namespace
