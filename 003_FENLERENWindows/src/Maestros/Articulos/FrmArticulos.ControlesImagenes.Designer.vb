Namespace Maestros.Articulos
Partial Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TbExistencias As System.Windows.Forms.TabPage
    Protected Friend WithEvents LstStock As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClStockFisico As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClStockARecibir As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClStockReservado As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClStockPMP As System.Windows.Forms.ColumnHeader

    Protected Friend WithEvents TCodBarras As FENLEREN.Data.Maestros.Articulos.CodBarras
    Protected Friend WithEvents TbpImages As System.Windows.Forms.TabPage
    Protected Friend WithEvents LstImagenes As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents TsImagenes As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents CmdAddImage As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents LblImagenes As System.Windows.Forms.ToolStripLabel
    Protected Friend WithEvents CmdSaveImage As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdRemoveImage As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdEditImage As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents IlImagenes As System.Windows.Forms.ImageList
    Protected Friend WithEvents TImagenes As FENLEREN.Data.Maestros.Articulos.Imagenes
    Protected Friend WithEvents LstHistoricoCompras As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClHcFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcProveedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcNombre As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcPrecio As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcDto1 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcDto2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcDto3 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHcDestino As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ChkTextoVariable As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents TxtNombreProveedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCodProveedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreProveedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCodProveedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdProveedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TSubFamilias As FENLEREN.Data.Maestros.Articulos.SubFamilias
    Protected Friend WithEvents ContextImagenes As System.Windows.Forms.ContextMenuStrip
    Protected Friend WithEvents CtxAddImage As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxEditImage As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxRemoveImage As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxSeparator As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CtxExportImage As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents DgvArticAlmacen As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClAlmacenArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TArtAlmacen As FENLEREN.Data.Maestros.Articulos.ArticulosAlmacen
    Protected Friend WithEvents InfoTabLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUdsMinimas As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClUdsMaximas As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ConfigTableLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdViewImage As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsTools As System.Windows.Forms.ToolStripDropDownButton
    Protected Friend WithEvents CmdRecalStock As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
