Namespace Movimientos.Contabilidad
Partial Class FrmFacturasRecibidas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents MainTabControl As TabControl
    Protected Friend WithEvents TbpFactura As System.Windows.Forms.TabPage
    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
    Protected Friend WithEvents LblCodigo As BaseControls.Label
    Protected Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Protected Friend WithEvents LblEjercicio As BaseControls.Label
    Protected Friend WithEvents LblFechaFactura As BaseControls.Label
    Protected Friend WithEvents LblFechaValor As BaseControls.Label
    Protected Friend WithEvents TxtEjercicio As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtFechaFactura As BaseControls.DatePicker
    Protected Friend WithEvents TxtFechaValor As BaseControls.DatePicker
    Protected Friend WithEvents LblComentario As BaseControls.Label
    Protected Friend WithEvents TxtComentario As BaseControls.TextBox
    Protected Friend WithEvents DgvDetalle As BaseControls.DataGridView
    Protected Friend WithEvents ClIVA As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreIVA As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents LblApuntes As BaseControls.DgvTitle
    Protected Friend WithEvents LstApuntes As BaseControls.ListView
    Protected Friend WithEvents ClRecentNumRec As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentFechaValor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentProveedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentNombreFiscal As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentComentario As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentBase As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentIva As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentReq As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentAsiento As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents TxtAsiento As BaseControls.TextBox
    Protected Friend WithEvents LblAsiento As BaseControls.Label
    Protected Friend WithEvents LblSII As BaseControls.Label
    Protected Friend WithEvents TxtSII As BaseControls.TextBox
    Protected Friend WithEvents LblLiquidacion As BaseControls.Label
    Protected Friend WithEvents LblProveedor As BaseControls.Label
    Protected Friend WithEvents TxtProveedor As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblNombreFiscal As BaseControls.Label
    Protected Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
    Protected Friend WithEvents LblRegimenIVA As BaseControls.Label
    Protected Friend WithEvents LblTipoFactura As BaseControls.Label
    Protected Friend WithEvents LblContabilizar As BaseControls.Label
    Protected Friend WithEvents TbpDatos As System.Windows.Forms.TabPage
    Protected Friend WithEvents TxtFactura As BaseControls.TextBox
    Protected Friend WithEvents LblFactura As BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents CmbTipoFactura As BaseControls.ComboBox
    Protected Friend WithEvents CmbContabilizar As BaseControls.ComboBox
    Protected Friend WithEvents TxtLiquidacion As BaseControls.TextBox
    Protected Friend WithEvents ClBase As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImpIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImpReq As Pribeza.WinForms.DGVNumericColumn
End Class
End Namespace
