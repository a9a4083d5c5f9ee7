Namespace Movimientos.Compras
Partial Class FrmConformaCompras
    Inherits FENLEREN.Windows.Components.BaseDialog

    Protected Friend WithEvents LblFactura As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFactura As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtFechaFra As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblFechaFra As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFechaOperacion As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFechaOperacion As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblFechaContable As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFechaContable As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblComentario As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtComentario As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblDocumento As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtDocumento As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents ChkContabilizar As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
    Protected Friend WithEvents TFacturasRecibidas As FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas
    Protected Friend WithEvents GbDatosFacturacion As GroupBox
    Protected Friend WithEvents LblProveedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtProveedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TlpDatosFacturacion As TableLayoutPanel
    Protected Friend WithEvents Row01 As TableLayoutPanel
    Protected Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdSearchProveedor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents CmdSearchFPago As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblFormaPago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFormaPago As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreFPago As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreFPago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row03 As TableLayoutPanel
    Protected Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblAlbaranes As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LstAlbaranes As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents MainLayout As TableLayoutPanel
    Protected Friend WithEvents LblParciales As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvParciales As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents MainToolStrip As ToolStrip
    Protected Friend WithEvents TsSearch As ToolStripButton
    Protected Friend WithEvents TsExecute As ToolStripButton
    Protected Friend WithEvents TsClear As ToolStripButton
    Protected Friend WithEvents LblDetalle As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblVencimientos As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvVencimientos As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClNumDocumento As ColumnHeader
    Protected Friend WithEvents ClSuAlbaran As ColumnHeader
End Class
End Namespace
