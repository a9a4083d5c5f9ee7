Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    Protected Friend WithEvents TxtCtaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCtaIvaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaIvaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaReqCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaReqCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaIvaCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaReqCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreCtaReqVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaIvaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCtaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaIvaVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCtaIvaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaReqVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCtaReqVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCtaBaseImponible As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaIva As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaReq As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreCtaDtoPpCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaDtoPpCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCtaDtoPpCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCtaDtoPp As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCuentasCompras As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblCuentasVentas As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblCtaRetenciones As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaIRPF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCtaRetencionesCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaIRPFCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaPortesCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaDtoPpVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaRetencionesVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaIRPFVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaPortesVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaRetencionesCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaIRPFCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaPortesCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaDtoPpVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaRetencionesVentas As Pribeza.WinForms.SearchButton

End Class
End Namespace
