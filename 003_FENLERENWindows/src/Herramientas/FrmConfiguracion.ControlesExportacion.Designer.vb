Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    Protected Friend WithEvents CmdCtaIRPFVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaPortesVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreCtaRetencionesCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaIRPFCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaPortesCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaPortesVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaIRPFVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaRetencionesVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaDtoPpVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCtaRappels As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaSuplidos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaIVANoDeducible As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaAranceles As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCtaRappelCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaSuplidosCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaIvaNoDeducible As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaRappelVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaSuplidosVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCtaAranceles As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaRappelCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaSuplidosCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaIvaNoDeducible As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaRappelVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaSuplidosVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaAranceles As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCtaRappelCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaSuplidosCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaIvaNoDeducible As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaRappelVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaSuplidosVentas As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdCtaAranceles As Pribeza.WinForms.SearchButton

    Protected Friend WithEvents LblTitulosCuentasCont As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Protected Friend WithEvents RbgApuntesNegativos As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents LblPaginaWeb As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPaginaWeb As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportConta As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents PnExportConta As System.Windows.Forms.Panel
    Protected Friend WithEvents TxtExportaEmpresa As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportaEmpresa As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtReqCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblReqCompras As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtExportaReqVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportaReqVentas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtExportaIvaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportaIvaCompras As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtExportaIvaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportaIvaVentas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtExportaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportaCompras As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtExportaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblExportaVentas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents RbgContrapartidaRemesas As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents TxtCtaRemesas As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
