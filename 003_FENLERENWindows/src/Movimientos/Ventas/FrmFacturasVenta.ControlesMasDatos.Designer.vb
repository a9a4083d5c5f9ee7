Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVenta
    Inherits Components.BaseWindow

    Protected Friend WithEvents LblPagado As BaseControls.Label
    Protected Friend WithEvents TxtPagado As BaseControls.NumericTextBox
    Protected Friend WithEvents TEntregas As Global.FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Protected Friend WithEvents TxtPendiente As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPendiente As BaseControls.Label
    Protected Friend WithEvents Row54 As TableLayoutPanel
    Protected Friend WithEvents LblDomicilioEnvio As BaseControls.Label
    Protected Friend WithEvents TxtDomicilioEnvio As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchPoblacionEnvio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblCodPostalEnvio As BaseControls.Label
    Protected Friend WithEvents TxtCodPostalEnvio As BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionEnvio As BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaEnvio As BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisEnvio As BaseControls.ComboBox
    Protected Friend WithEvents LblPoblacionEnvio As BaseControls.Label
    Protected Friend WithEvents LblProvinciaEnvio As BaseControls.Label
    Protected Friend WithEvents LblPaisEnvio As BaseControls.Label
    Protected Friend WithEvents CmdPrintMany As ToolStripButton
    Protected Friend WithEvents TFactVenta As Global.FENLEREN.Data.Movimientos.Almacen.FacturasVenta
    Protected Friend WithEvents TLFactVenta As Global.FENLEREN.Data.Movimientos.Almacen.LFacturasVenta
    Protected Friend WithEvents TbpMasDatos As TabPage
    Protected Friend WithEvents LayOutMasDatos As TableLayoutPanel
    Protected Friend WithEvents LblRecibosCobro As BaseControls.DgvTitle
    Protected Friend WithEvents LblPagos As BaseControls.DgvTitle
    Protected Friend WithEvents LblAlbaranes As BaseControls.DgvTitle
    Protected Friend WithEvents LstRecibosCobro As BaseControls.ListView
    Protected Friend WithEvents LstPagos As BaseControls.ListView
    Protected Friend WithEvents LstAlbaranes As BaseControls.ListView
    Protected Friend WithEvents ClFechaVcto As ColumnHeader
    Protected Friend WithEvents ClImporteRecibo As ColumnHeader
    Protected Friend WithEvents ClPendienteRecibo As ColumnHeader
    Protected Friend WithEvents ClObsRecibo As ColumnHeader
    Protected Friend WithEvents ClFechaPago As ColumnHeader
    Protected Friend WithEvents ClTipoPago As ColumnHeader
    Protected Friend WithEvents ClImportePago As ColumnHeader
    Protected Friend WithEvents ClVendedorPago As ColumnHeader
    Protected Friend WithEvents ClComentarioPago As ColumnHeader
    Protected Friend WithEvents ClNumAlbaran As ColumnHeader
    Protected Friend WithEvents ClFechaAlbaran As ColumnHeader
    Protected Friend WithEvents ClClienteAlbaran As ColumnHeader
    Protected Friend WithEvents ClNombreFiscalAlbaran As ColumnHeader
    Protected Friend WithEvents ClDelegacionAlbaran As ColumnHeader
    Protected Friend WithEvents ClNombreDelgAlbaran As ColumnHeader
    Protected Friend WithEvents ClVendedorAlbaran As ColumnHeader
    Protected Friend WithEvents ClNombreVendedorAlbaran As ColumnHeader
    Protected Friend WithEvents ClImporteAlbaran As ColumnHeader
    Protected Friend WithEvents ClPendienteAlbaran As ColumnHeader
    Protected Friend WithEvents ClReferenciaAlbaran As ColumnHeader
    Protected Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Protected Friend WithEvents ClAlbaran As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClIDRecibo As ColumnHeader
    Protected Friend WithEvents ClNumVcto As ColumnHeader
    Protected Friend WithEvents CmdPrintPayReceipt As ToolStripButton
    Protected Friend WithEvents LblEjercicioFactEmi As BaseControls.Label
    Protected Friend WithEvents TxtejercicioFactEmi As BaseControls.NumericTextBox
    Protected Friend WithEvents LblNumFactEmi As BaseControls.Label
    Protected Friend WithEvents TxtNumFactEmi As BaseControls.TextBox
    Protected Friend WithEvents LblEjercicioAsiento As BaseControls.Label
    Protected Friend WithEvents TxtEjercicioAsiento As BaseControls.NumericTextBox
    Protected Friend WithEvents LblNumeroAsiento As BaseControls.Label
    Protected Friend WithEvents TxtNumeroAsiento As BaseControls.TextBox
End Class
End Namespace
