Namespace Maestros.Clientes
Partial Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents CdDtosProveedor As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreProveedor As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CLDtosDto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents DgvPreciosCliente As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClArtículosArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClArticulosNombre As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClArticulosCantidad As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClArticulosPrecio As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClArticulosDto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents LblDtosCliente As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblPreciosCliente As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvVacaciones As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClVacacionesFechaInicio As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClVacacionesFechaFin As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents DgvHorarios As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClHorariosDia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClHorariosInicio As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClHorariosFin As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents LblNombreZona As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdEditaIBAN As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TZonas As FENLEREN.Data.Maestros.Clientes.Zonas
    Protected Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents TCentrosAdmin As FENLEREN.Data.Maestros.Clientes.CentrosAdministrativos
    Protected Friend WithEvents TTarifasCliente As FENLEREN.Data.Maestros.Clientes.TarifasCliente
    Protected Friend WithEvents TDtosCliente As FENLEREN.Data.Maestros.Clientes.DtosCliente
    Protected Friend WithEvents TVacaciones As FENLEREN.Data.Maestros.Clientes.VacacionesCliente
    Protected Friend WithEvents THorarios As FENLEREN.Data.Maestros.Clientes.HorariosCliente
    Protected Friend WithEvents TFamilias As FENLEREN.Data.Maestros.Articulos.Familias
    Protected Friend WithEvents TSubFamilias As FENLEREN.Data.Maestros.Articulos.SubFamilias
    Protected Friend WithEvents TTiposArticulo As FENLEREN.Data.Maestros.Articulos.TiposArticulo
    Protected Friend WithEvents TModelos As FENLEREN.Data.Maestros.Articulos.Modelos
    Protected Friend WithEvents TMarcas As FENLEREN.Data.Maestros.Articulos.Marcas
    Protected Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Protected Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Protected Friend WithEvents TPGC As FENLEREN.Data.Maestros.Contabilidad.PGC
    Protected Friend WithEvents LblDatosTransporte As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTipoPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents ClArticulosCaduca As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClDtosCaduca As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents TbpCondiciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents LayoutCondiciones As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblContactos As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DGVContactos As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents CLContactosNombre As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CLContactoCargo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactoTelefono As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactoMovil As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactoMail As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClContactosNotas As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TContactos As FENLEREN.Data.Maestros.Clientes.Contactos
    Friend WithEvents CtxCopiarCondiciones As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuCopiaCondicionesDeCliente As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
