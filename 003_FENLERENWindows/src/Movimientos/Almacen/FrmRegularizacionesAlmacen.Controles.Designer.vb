Namespace Movimientos.Almacen
Partial Class FrmRegularizacionesAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaV As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblAlmacen As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdBuscaAlmacen As Pribeza.WinForms.SearchButton
    Friend WithEvents LblAlmacenNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblOperacio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtOperario As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreOperario As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdBuscaOperario As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row05 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TextBox2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClStockOrd As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFechaValidez As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTipo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CLStockReal As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClDiferencia As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents SecondaryStrip As ToolStrip
    Protected Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Protected Friend WithEvents LblTitulo As ToolStripLabel

End Class
End Namespace
