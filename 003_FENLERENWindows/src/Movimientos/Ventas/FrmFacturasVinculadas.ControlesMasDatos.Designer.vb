Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits Components.BaseWindow

    Protected Friend WithEvents LstRecibosCobro As BaseControls.ListView
    Protected Friend WithEvents LstPagos As BaseControls.ListView
    Protected Friend WithEvents LstAlbaranes As BaseControls.ListView

    Protected Friend WithEvents ClFechaVcto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImporteRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPendienteRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClObsRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClTipoPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImportePago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVendedorPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClComentarioPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNumAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClClienteAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNombreFiscalAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDelegacionAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNombreDelgAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVendedorAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNombreVendedorAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImporteAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPendienteAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClReferenciaAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents Row15 As TableLayoutPanel
    Protected Friend WithEvents LblVinculado As BaseControls.Label
    Protected Friend WithEvents TxtVinculado As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDifVinculado As BaseControls.NumericTextBox
    Protected Friend WithEvents LblDifVinculado As BaseControls.Label
    Protected Friend WithEvents ClIDPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents Row44 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdEditaIBAN As System.Windows.Forms.Button
    Protected Friend WithEvents LblIBAN As BaseControls.Label
    Protected Friend WithEvents LblBanco As BaseControls.Label
    Protected Friend WithEvents CmbIBAN As BaseControls.ComboBox
    Protected Friend WithEvents CmbBanco As BaseControls.ComboBox
    Protected Friend WithEvents TsFacturae As ToolStripButton
    Protected Friend WithEvents DgvArticulos As BaseControls.DataGridView
    Protected Friend WithEvents TxtTotalPortes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As BaseControls.TotalsTitle
    Protected Friend WithEvents TxtPedVinculado As BaseControls.NumericTextBox
End Class
End Namespace
