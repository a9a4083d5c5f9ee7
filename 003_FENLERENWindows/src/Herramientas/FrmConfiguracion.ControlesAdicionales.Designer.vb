Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    Protected Friend WithEvents CmdCtaRemesas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreCtaRemesas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCtaRemesas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ChkIvaDiferido As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents LblFechaBloqueo As System.Windows.Forms.GroupBox
    Protected Friend WithEvents GbColorMenu As System.Windows.Forms.GroupBox
    Protected Friend WithEvents ChkMenuColor As System.Windows.Forms.CheckBox
    Protected Friend WithEvents CmdMenuColor As System.Windows.Forms.Button
    Protected Friend WithEvents RadioBoxGroup1 As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents TbpMasDatos As TabPage
    Protected Friend WithEvents TxtApellido2 As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApellido1 As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombre As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbTipoEntidad As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblApellido2 As Windows.BaseControls.Label
    Protected Friend WithEvents LblApellido1 As Windows.BaseControls.Label
    Protected Friend WithEvents LblNombre As Windows.BaseControls.Label
    Protected Friend WithEvents LblTipoEntidad As Windows.BaseControls.Label
    Protected Friend WithEvents PnCertificado As Panel
    Protected Friend WithEvents TxtNombreCert As Windows.BaseControls.TextBox
    Protected Friend WithEvents ToolCertificado As ToolStrip
    Protected Friend WithEvents TsOpenCert As ToolStripButton
    Protected Friend WithEvents TsDeleteCert As ToolStripButton
    Protected Friend WithEvents LblNombreCert As Windows.BaseControls.Label
    Protected Friend WithEvents LblCertificado As Windows.BaseControls.Label
    Protected Friend WithEvents TxtEmisorCert As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblEmisorCert As Windows.BaseControls.Label
    Protected Friend WithEvents TxtCaducaCert As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCaducaCert As Windows.BaseControls.Label
    Protected Friend WithEvents ChkAlbaranesIVAIncluido As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents LblCtaVentasRectificativas As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreCtaVentasRectificativas As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaVentasRectificativas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCtaVentasRectificativas As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtDiasEntregaPedidos As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtDiasValidezPresupuestos As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblDiasEntregaPedidos As Windows.BaseControls.Label
    Protected Friend WithEvents LblDiasValidezPresupuestos As Windows.BaseControls.Label
    Protected Friend WithEvents TxtFechaBloqueo As Windows.BaseControls.DatePicker
    Protected Friend WithEvents Label3 As Windows.BaseControls.Label
    Protected Friend WithEvents LblConvercionEuroPuntos As Windows.BaseControls.Label
    Protected Friend WithEvents TxtConvercionEuroPuntos As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblDtoPuntos As Windows.BaseControls.Label
    Protected Friend WithEvents TxtDtoPuntos As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents ChkMostrarMargenesMovimientos As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkPrecioPorCantidad As Pribeza.WinForms.CheckBox
    Friend WithEvents LblCtaISP As Windows.BaseControls.Label
    Friend WithEvents TxtCtaISPCompras As Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaISPCompras As Windows.BaseControls.TextBox
    Friend WithEvents TxtCtaISPVentas As Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaISPVentas As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaISPCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaISPVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents ChkServidorPruebasSII As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkServirPedido_Sin_AlmacenAutomatico As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkColoreaPreciosManuales As Pribeza.WinForms.CheckBox
End Class
End Namespace
