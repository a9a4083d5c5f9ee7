Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtNombreUnidadTramitadora As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtOrganoGestor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtOrganoProponente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreOrganoGestor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreOrganoProponente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchOficinaContable As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchUnidadTramitadora As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchOrganoGestor As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchOrganoProponente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblOficinaContable As System.Windows.Forms.Label
    Protected Friend WithEvents LblUnidadTramitadora As System.Windows.Forms.Label
    Protected Friend WithEvents LblNombreOficinaContable As System.Windows.Forms.Label
    Protected Friend WithEvents LblNombreUnidadTramitadora As System.Windows.Forms.Label
    Protected Friend WithEvents LblOrganoGestor As System.Windows.Forms.Label
    Protected Friend WithEvents LblOrganoProponente As System.Windows.Forms.Label
    Protected Friend WithEvents LblNombreOrganoGestor As System.Windows.Forms.Label
    Protected Friend WithEvents LblNombreOrganoProponente As System.Windows.Forms.Label
    Protected Friend WithEvents LblPlantillas As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblPlantillaPresupuesto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPlantillaPedido As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPlantillaAlbaran As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPlantillaFactura As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbPlantillaPresupuesto As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPlantillaPedido As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPlantillaAlbaran As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPlantillaFactura As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents Row22 As TableLayoutPanel
    Protected Friend WithEvents LblCodigoAlternativo As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPuntosObtenidos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPuntosGastados As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPuntosRestantes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoCompañia As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblRiesgoVcto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRiesgoReferencia As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoVcto As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtRiesgoReferencia As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCodigoAlternativo As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtPuntosObtenidos As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtPuntosGastados As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtPuntosRestantes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblCuentasContables As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents Row24 As TableLayoutPanel
    Protected Friend WithEvents LblCuentaCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCuentaCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblContrapartida As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreContrapartida As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCuentaEfectos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCuentaEfectos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCuentaIRPF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCuentaIRPF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCuentaCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCuentaCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreCuentaCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtContrapartida As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreContrapartida As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
