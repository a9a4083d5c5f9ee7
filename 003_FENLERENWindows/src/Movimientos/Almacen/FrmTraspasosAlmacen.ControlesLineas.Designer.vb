Namespace Movimientos.Almacen
Partial Class FrmTraspasosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents TxtApCodFPag As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TctCodPrv As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUds As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents ClAlmacenOrigen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClAlmacenDestino As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreAlmacenOrigen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreAlmacenDestino As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsClonaTraspaso As System.Windows.Forms.ToolStripButton
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ClUbicacionOrigen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUbicacionDestino As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents CmdPrintMany As System.Windows.Forms.ToolStripButton

    Friend WithEvents TbpDocumentacion As TabPage
    Friend WithEvents DcDocumentos As FENLEREN.Windows.BaseControls.DocumentControl
    Friend WithEvents TbpTraspasoAlmacen As TabPage
    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents Row00 As TableLayoutPanel
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblRef As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtRef As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents MainTabControl As TabControl
    Friend WithEvents TTraspasosAlmacen As FENLEREN.Data.Movimientos.Almacen.TraspasosAlmacen
    Friend WithEvents TLTraspasosAlmacen As FENLEREN.Data.Movimientos.Almacen.LTraspasosAlmacen
    Friend WithEvents TbpObservaciones As TabPage
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCargador As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCargador As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
