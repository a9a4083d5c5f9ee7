Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents ChkFacturaElectronica As Pribeza.WinForms.CheckBox
    Friend WithEvents MnuCambioVendedor As FENLEREN.Windows.Components.AutomatedMenuItem
    Friend WithEvents LblPuntosEnEuros As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPuntosEnEuros As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents CmdNuevoPresupuesto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxCopiarCondiciones As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuCopiaCondicionesDeCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopiaCondicionesDeDelegacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopiaCondicionesSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuCopiaCondicionesExportar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopiaCondicionesDeCliente_Agrega As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopiaCondicionesDeCliente_Reemplaza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopiaCondicionesDeDelegacion_Agrega As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopiaCondicionesDeDelegacion_Reemplaza As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents ChkFirmaLOPD As Pribeza.WinForms.CheckBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmdEmail As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents tlpRecibos As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LvRecibosPend As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClIDRP As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CLRPFactura As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPFechaE As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CIRPImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPPagado As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CLRPPendiente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPConcepto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LblRecibosPendientes As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblRecibosPagados As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblRecibosDev As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents lblEntregas As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents ClRPFVto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LvRecibosDev As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClRdvRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvFactura As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvFechaVto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvPagado As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvPendiente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRdvConcepto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LvRecibosPag As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClRpdRecibo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRpdFactura As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRpdFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRpdVcto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRpdImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRpdConcepto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LvEntregas As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClEntEntrega As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClEntVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClEntFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClEntImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClEntTipoPago As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRPnVto As ColumnHeader
    Friend WithEvents ClRdvNumVto As ColumnHeader
    Friend WithEvents ClRpdNuMVto As ColumnHeader
End Class
End Namespace
