Namespace Maestros.CRM
Partial Class FrmOportunidades
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents lblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtID As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents txtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TOportunidades As Data.Maestros.CRM.Oportunidades
    Friend WithEvents TcPrincipal As TabControl
    Friend WithEvents tpDatos As TabPage
    Friend WithEvents tpObs As TabPage
    Friend WithEvents TLPPrincipal As TableLayoutPanel
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents Row02 As TableLayoutPanel
    Friend WithEvents LblTpoCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDelegacion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblDelegacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CBOTipoCliente As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CBOContacto As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblContacto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdBuscaDelg As Pribeza.WinForms.SearchButton
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents LblAgente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblUnidadNeg As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CBOAgente As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblEstado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CboUnidadNeg As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CboCanal As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblCanalNego As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CboEstado As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Row05 As TableLayoutPanel
    Friend WithEvents LblProbabilidad As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblMotivo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblOferta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtProbabilidad As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtPagado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFechaEstimada As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFechaEst As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CboMotivo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblFechaCierre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFechaCierre As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtOferta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPedido As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPedido As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TClientes As Data.Maestros.Clientes.Clientes
    Friend WithEvents TDelegaciones As Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Friend WithEvents TxtTlf As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNotas As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
