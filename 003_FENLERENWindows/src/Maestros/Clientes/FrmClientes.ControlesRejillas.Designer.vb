Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports System.Windows.Forms.DataVisualization.Charting

Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits Global.FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents LblPeriodoRappel As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRappelAlbaran As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbPeriodoRappel As Global.FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents TxtRappelAlbaran As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents ClBanco As Global.Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents DgvRappels As Global.FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClRappelImporte As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClRappelDto As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClRappelPremio As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents LblDtosCliente As Global.FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TxtRiesgoFecha As Global.Pribeza.WinForms.DatePicker
    Protected Friend WithEvents LblRiesgoCompañia As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRiesgoAutorizado As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRiesgoFecha As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRiesgoConsumido As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoAutorizado As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRiesgoSolicitado As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoSolicitado As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRiesgoConcedido As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoConcedido As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtRiesgoConsumido As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPreciosCliente As Global.FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvPreciosCliente As Global.FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClDtosNombreFamilia As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreSubFamilia As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosTipo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreTipo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosModelo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreModelo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CdDtosProveedor As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosMarca As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreMarca As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreProveedor As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClArtículosArticulo As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClArticulosNombre As Global.Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClArticulosCantidad As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClArticulosPrecio As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClArticulosDto As Global.Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents TxtTarjetaNumero As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTarjetaCVC As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TRappels As Global.FENLEREN.Data.Maestros.Clientes.Rappels
    Protected Friend WithEvents TBancosClientes As Global.FENLEREN.Data.Maestros.Clientes.BancosClientes
    Protected Friend WithEvents TFamilias As Global.FENLEREN.Data.Maestros.Articulos.Familias
    Protected Friend WithEvents TSubFamilias As Global.FENLEREN.Data.Maestros.Articulos.SubFamilias
    Protected Friend WithEvents TTiposArticulo As Global.FENLEREN.Data.Maestros.Articulos.TiposArticulo
    Protected Friend WithEvents TModelos As Global.FENLEREN.Data.Maestros.Articulos.Modelos
    Protected Friend WithEvents TMarcas As Global.FENLEREN.Data.Maestros.Articulos.Marcas
    Protected Friend WithEvents TProveedores As Global.FENLEREN.Data.Maestros.Clientes.Proveedores
    Protected Friend WithEvents TDtosCliente As Global.FENLEREN.Data.Maestros.Clientes.DtosCliente
    Protected Friend WithEvents TArticulos As Global.FENLEREN.Data.Maestros.Articulos.Articulos
    Protected Friend WithEvents TTarifasCliente As Global.FENLEREN.Data.Maestros.Clientes.TarifasCliente
    Protected Friend WithEvents OtrosDatosLayout As Global.System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row21 As Global.System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRiesgoDisponible As Global.FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoDisponible As Global.FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row23 As Global.System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblCentrosAdministrativos As Global.FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TxtOficinaContable As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtUnidadTramitadora As Global.FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreOficinaContable As Global.FENLEREN.Windows.BaseControls.TextBox

End Class
End Namespace
