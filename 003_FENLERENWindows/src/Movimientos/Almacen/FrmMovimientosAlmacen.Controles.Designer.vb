Namespace Movimientos.Almacen
Partial Class FrmMovimientosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents TxtApCodFPag As BaseControls.TextBox
    Friend WithEvents TctCodPrv As BaseControls.TextBox
    Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUds As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TArticulos As Data.Maestros.Articulos.Articulos
    Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TVariantes As Data.Maestros.Articulos.Variantes
    Friend WithEvents TPoblaciones As Data.Maestros.Clientes.Poblaciones

    Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Friend WithEvents CmdPrintPreview As ToolStripSplitButton
    Friend WithEvents CmdPrint As ToolStripSplitButton
    Friend WithEvents CmdExportPDF As ToolStripSplitButton
    Friend WithEvents ToolSeparator2 As ToolStripSeparator
    Friend WithEvents TsClonaMovimiento As ToolStripButton
    Friend WithEvents SecondaryStrip As ToolStrip
    Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents CmdPrintMany As ToolStripButton
    Friend WithEvents TbpDocumentacion As TabPage
    Friend WithEvents DcDocumentos As BaseControls.DocumentControl
    Friend WithEvents TbpMovimientoAlmacen As TabPage
    Friend WithEvents MainTabControl As TabControl
    Friend WithEvents TLMovimientosAlmacen As Data.Movimientos.Almacen.LMovimientosAlmacen
    Friend WithEvents TMovimientosAlmacen As Data.Movimientos.Almacen.MovimientosAlmacen
    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents Row05 As TableLayoutPanel
    Friend WithEvents Label3 As BaseControls.Label
    Friend WithEvents TextBox2 As BaseControls.TextBox
    Friend WithEvents Row02 As TableLayoutPanel
    Friend WithEvents LblAlmacen As BaseControls.Label
    Friend WithEvents TxtAlmacen As BaseControls.TextBox
    Friend WithEvents TxtNombreAlmacen As BaseControls.TextBox
    Friend WithEvents TAlmacenes As Data.Maestros.Articulos.Almacenes
    Friend WithEvents CmdBuscaAlmacen As Pribeza.WinForms.SearchButton
    Friend WithEvents LblAlmacenNombre As BaseControls.Label
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblCodigo As BaseControls.Label
    Friend WithEvents IdTxt As BaseControls.IDTextBox
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents LblRef As BaseControls.Label
    Friend WithEvents TxtRef As BaseControls.TextBox
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents LblVendedor As BaseControls.Label
    Friend WithEvents TxtVendedor As BaseControls.TextBox
    Friend WithEvents TxtNombreVendedor As BaseControls.TextBox
    Friend WithEvents TVendedores As Data.Maestros.Otros.Vendedores
    Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreVendedor As BaseControls.Label
End Class
End Namespace
