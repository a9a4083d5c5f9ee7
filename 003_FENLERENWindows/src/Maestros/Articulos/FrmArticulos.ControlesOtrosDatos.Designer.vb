Namespace Maestros.Articulos
Partial Class FrmArticulos
    Inherits Components.BaseWindow

    Protected Friend WithEvents LblPMP As BaseControls.Label
    Protected Friend WithEvents TxtPMP As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPUE As BaseControls.Label
    Protected Friend WithEvents TxtPUE As BaseControls.NumericTextBox
    Protected Friend WithEvents LblFechaUltCompra As BaseControls.Label
    Protected Friend WithEvents LblFechaUltVenta As BaseControls.Label
    Protected Friend WithEvents FechaUltCompra As BaseControls.DatePicker
    Protected Friend WithEvents TxtFechaUltVenta As BaseControls.DatePicker
    Protected Friend WithEvents ClStockDisponible As ColumnHeader
    Protected Friend WithEvents ClStockEntrada As ColumnHeader
    Protected Friend WithEvents ClStockUbicacion As ColumnHeader
    Protected Friend WithEvents TsImpEtiquetas As ToolStripButton
    Protected Friend WithEvents CmdCambiaCodigo As ToolStripMenuItem
    Protected Friend WithEvents TsClonaArticulo As ToolStripButton
    Protected Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Protected Friend WithEvents tsPasarMovArti As ToolStripMenuItem
    Protected Friend WithEvents TlpIntrastat As TableLayoutPanel
    Protected Friend WithEvents LblArancel As BaseControls.Label
    Protected Friend WithEvents TxtArancel As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreArancel As BaseControls.TextBox
    Protected Friend WithEvents Label2 As BaseControls.Label
    Protected Friend WithEvents BtnArancel As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TAranceles As FENLEREN.Data.Maestros.Articulos.Aranceles
    Protected Friend WithEvents LblIntrastat As BaseControls.DgvTitle
    Protected Friend WithEvents LblDatosWeb As BaseControls.DgvTitle
    Protected Friend WithEvents LblMedidas As BaseControls.Label
    Protected Friend WithEvents LblSincWeb As BaseControls.Label
    Protected Friend WithEvents TxtMedidas As BaseControls.TextBox
    Protected Friend WithEvents CboSyncWeb As Pribeza.WinForms.ComboBox
    Protected Friend WithEvents LblEtiquetasCliente As BaseControls.DgvTitle
    Protected Friend WithEvents DgvEtiquetasCliente As BaseControls.DataGridView
    Protected Friend WithEvents TEtiquetasCliente As FENLEREN.Data.Maestros.Articulos.EtiquetasCliente
    Protected Friend WithEvents ClEtqCliente As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents ClEtqNombreFiscal As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClEtqCodBarras As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClEtqReferencia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CmbUdMedidaCompra As BaseControls.ComboBox
    Protected Friend WithEvents CmbUdMedidaVenta As BaseControls.ComboBox
    Protected Friend WithEvents Label3 As BaseControls.Label
    Protected Friend WithEvents Label1 As BaseControls.Label
    Protected Friend WithEvents LblReferencia As BaseControls.Label
    Protected Friend WithEvents TxtReferencia As BaseControls.TextBox
    Protected Friend WithEvents ClTarifaFecha As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents RowNovo As TableLayoutPanel
    Protected Friend WithEvents LblLineaNegocio As BaseControls.Label
    Protected Friend WithEvents TxtLineaNegocio As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchLineaNegocio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblNombreLineaNegocio As BaseControls.Label
    Protected Friend WithEvents TxtNombreLineaNegocio As BaseControls.TextBox
    Protected Friend WithEvents TLineasNegocio As FENLEREN.Data.Maestros.Articulos.LineasNegocio
    Protected Friend WithEvents TlpObservaciones As TableLayoutPanel
    Protected Friend WithEvents TxtDescripcion As BaseControls.TextBox
    Protected Friend WithEvents LblDescripcion As BaseControls.DgvTitle
    Protected Friend WithEvents LblObservaciones As BaseControls.DgvTitle
    Protected Friend WithEvents LblAtributos As BaseControls.DgvTitle
    Protected Friend WithEvents DgvAtributos As BaseControls.DataGridView
    Protected Friend WithEvents TDetalleAtributos As FENLEREN.Data.Maestros.Articulos.ArticulosAtributos
End Class
End Namespace
