Namespace Maestros.Clientes
Partial Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents LblWeb As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtWeb As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdGotoWeb As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblFechaUltVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtZona As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblZona As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreZona As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchZona As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblFechaAlta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFechaUltVenta As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents TxtFecahAlta As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents CmbBanco As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblBanco As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row06 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblFPago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFpago As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreFormaPago As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchFormaPago As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblNombreFormaPago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVcto1 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtVcto1 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblVcto2 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtVcto2 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblVcto3 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtVcto3 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblMesNOPag As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbMesNoPago As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents OtrosDatosLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row12 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtOficinaContable As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreOficinaContable As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtUnidadTramitadora As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreUnidadTramitadora As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchOficinaContable As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtOrganoGestor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreOrganoGestor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtOrganoProponente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreOrganoProponente As FENLEREN.Windows.BaseControls.TextBox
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
    Protected Friend WithEvents LblCentrosAdministrativos As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblPlantillas As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblPlantillaPresupuesto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPlantillaPedido As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPlantillaAlbaran As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPlantillaFactura As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbPlantillaPresupuesto As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPlantillaPedido As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPlantillaAlbaran As FENLEREN.Windows.BaseControls.ComboBox
End Class
End Namespace
