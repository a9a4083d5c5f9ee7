Namespace Movimientos.Contabilidad
Partial Class FrmFacturasRecibidas
    Inherits Components.BaseWindow

    Protected Friend WithEvents LblAsiento_DA As BaseControls.Label
    Protected Friend WithEvents LblNumFra_DA As BaseControls.Label
    Protected Friend WithEvents TxtNumFra_DA As BaseControls.TextBox
    Protected Friend WithEvents TxtFechaAsiento_DA As BaseControls.DatePicker
    Protected Friend WithEvents TxtFechaValor_DA As BaseControls.DatePicker
    Protected Friend WithEvents LblFecAsiento_DA As BaseControls.Label
    Protected Friend WithEvents LblFechaValor_DA As BaseControls.Label
    Protected Friend WithEvents TxtNumDoc_DA As BaseControls.TextBox
    Protected Friend WithEvents LblAsientoContable As BaseControls.DgvTitle
    Protected Friend WithEvents LblReciboPago As BaseControls.DgvTitle
    Protected Friend WithEvents DgvAsiento As BaseControls.DataGridView
    Protected Friend WithEvents ClCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClComentario As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCodigoCc As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreCcoste As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDebe As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClHaber As Pribeza.WinForms.DGVNumericColumn

    Protected Friend WithEvents LstRecibosPago As BaseControls.ListView
    Protected Friend WithEvents ClIDRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaVtoRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtoRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImporteRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDeudaRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClIBANRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClBancoRecibo As System.Windows.Forms.ColumnHeader

    Protected Friend WithEvents CmdShowAsiento As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblDocumentosOrigen As BaseControls.DgvTitle
    Protected Friend WithEvents LstDocumentosOrigen As BaseControls.ListView
    Protected Friend WithEvents ClTipoOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClIDOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClProveedorOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNombreOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImporteOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClConformadoOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClReferenciaOrigen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents Row04 As TableLayoutPanel
    Protected Friend WithEvents LblTotal As BaseControls.Label
    Protected Friend WithEvents TxtTotal As BaseControls.NumericTextBox
    Protected Friend WithEvents LblSuplidos As BaseControls.Label
    Protected Friend WithEvents TxtSuplidos As BaseControls.NumericTextBox
    Protected Friend WithEvents LblAranceles As BaseControls.Label
    Protected Friend WithEvents TxtAranceles As BaseControls.NumericTextBox
    Protected Friend WithEvents CmbPeriodo As BaseControls.ComboBox
    Protected Friend WithEvents TMod303Lite As Data.Movimientos.Contabilidad.Modelo303Lite
    Protected Friend WithEvents CmdShowAsiento2 As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents SecondaryStrip As ToolStrip
    Protected Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Protected Friend WithEvents TsbExtracto As ToolStripButton
    Protected Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Protected Friend WithEvents CmdSearchInmueble As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtInmueble As BaseControls.TextBox
    Protected Friend WithEvents LblInmueble As BaseControls.Label
    Protected Friend WithEvents TInmuebles As Data.Maestros.Contabilidad.Inmuebles
    Protected Friend WithEvents CtxRecibosPago As ContextMenuStrip
    Protected Friend WithEvents MnuModificaVctos As ToolStripMenuItem
    Protected Friend WithEvents CmbTipoNif As BaseControls.ComboBox
    Protected Friend WithEvents LblTipoNif As BaseControls.Label
    Protected Friend WithEvents LblObservaciones As BaseControls.Label
    Protected Friend WithEvents TxtObservaciones As BaseControls.TextBox
End Class
End Namespace
