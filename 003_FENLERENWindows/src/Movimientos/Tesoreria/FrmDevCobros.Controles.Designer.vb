Namespace Movimientos.Tesoreria
Partial Class FrmDevCobros
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents Row03 As TableLayoutPanel
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents TxtFPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtSuFactura As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCobrado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFechaVcto As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtVcto As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
    Friend WithEvents Row02 As TableLayoutPanel
    Friend WithEvents TxtNombreFPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchFPago As Pribeza.WinForms.SearchButton
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents TxtPendiente As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents LblConcepto As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblObservaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents TxtConcepto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtObservaciones As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Friend WithEvents SecondaryStrip As ToolStrip
    Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Friend WithEvents TEntregas As FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Friend WithEvents TsContabilizar As ToolStripButton
    Friend WithEvents TReciboDevuelto As FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
    Friend WithEvents GeneralLayout As TableLayoutPanel
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtReciboDevuelto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmsSearchDetalleEntregaDevuelta As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtFechaReciboDevuelto As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblReciboDevuelto As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblIBAN As Label
    Friend WithEvents LblSwift As Label
    Friend WithEvents LblCodigoRecibo As Label
    Friend WithEvents LblCliente As Label
    Friend WithEvents LblSuFactura As Label
    Friend WithEvents LblVcto As Label
    Friend WithEvents LblFPago As Label
    Friend WithEvents LblFechaVcto As Label
    Friend WithEvents LblImporte As Label
    Friend WithEvents LblCobrado As Label
    Friend WithEvents LblPendiente As Label
    Friend WithEvents LblNombreFiscal As Label
    Friend WithEvents LblNombreComercial As Label
    Friend WithEvents LblTelefono As Label
    Friend WithEvents LblMovil As Label
    Friend WithEvents LblNombreFpago As Label
    Friend WithEvents LblCodigo As Label
    Friend WithEvents LblFechaReciboDevuelto As Label
    Friend WithEvents LblFecha As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LblGastos As Label
End Class
End Namespace
