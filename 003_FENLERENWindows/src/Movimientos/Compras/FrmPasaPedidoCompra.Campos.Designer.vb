Namespace Movimientos.Compras
Partial Class FrmPasaPedidoCompra
    Inherits Pribeza.Language.LanguageForm

    Protected Friend WithEvents PnSelecciona As Panel
    Protected Friend WithEvents LstPedidos As BaseControls.ListView
    Protected Friend WithEvents ClIdPedido As ColumnHeader
    Protected Friend WithEvents ClFechaPedido As ColumnHeader
    Protected Friend WithEvents ClAlmacenPedido As ColumnHeader
    Protected Friend WithEvents ClReferencia As ColumnHeader
    Protected Friend WithEvents ClNeto As ColumnHeader
    Protected Friend WithEvents PnCreaAlbaran As Panel
    Protected Friend WithEvents GbpAlbaran As GroupBox
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents LblFecha As BaseControls.Label
    Protected Friend WithEvents ClLiquido As ColumnHeader
    Protected Friend WithEvents DgvArticulos As BaseControls.DataGridView
    Protected Friend WithEvents TxtAlbaran As BaseControls.IDTextBox
    Protected Friend WithEvents LblAlbaran As BaseControls.Label
    Protected Friend WithEvents CldArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CldDescripción As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CldUdsPedido As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldUdsServido As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldUdsPendiente As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldUdsServir As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldPvp As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldDto1 As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldDto2 As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldDto3 As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldImporte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldPedido As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CldIVA As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CldPortes As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CldNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CmdBuscaAlmacen As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreAlmacen As BaseControls.TextBox
    Protected Friend WithEvents TxtAlmacen As BaseControls.TextBox
    Protected Friend WithEvents LblNombreAlmacen As BaseControls.Label
    Protected Friend WithEvents LblAlmacen As BaseControls.Label
    Protected Friend WithEvents ErrorProvider As ErrorProvider
    Protected Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClFechaCad As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents ClFechaEntrega As ColumnHeader
    Protected Friend WithEvents ClVendedor As ColumnHeader
    Protected Friend WithEvents ClEstadoPedido As ColumnHeader
    Protected Friend WithEvents ClFPago As ColumnHeader
    Protected Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Public WithEvents StripLista As ToolStrip
    Public WithEvents CmdSearchPedidos As ToolStripButton
    Public WithEvents CmdSiguiente As ToolStripButton
    Public WithEvents CmdCancelar As ToolStripButton
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents LblProveedor As BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As BaseControls.TextBox
    Protected Friend WithEvents TxtProveedor As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
    Protected Friend WithEvents LblNombreComercial As BaseControls.Label
    Protected Friend WithEvents LblNombreFiscal As BaseControls.Label
    Public WithEvents StripDatos As ToolStrip
End Class
End Namespace
