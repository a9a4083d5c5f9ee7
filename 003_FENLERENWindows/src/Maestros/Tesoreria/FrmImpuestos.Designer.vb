Namespace Maestros.Tesoreria
Partial Class FrmImpuestos
    Inherits Components.BaseWindow

    Friend WithEvents MainLayout As TableLayoutPanel
#Region "FrmDefinicion"
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents TSubImpuestos As Data.Maestros.Tesoreria.DetalleImpuestos
    Friend WithEvents LblCodigo As BaseControls.Label
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Friend WithEvents TxtNombre As BaseControls.TextBox
    Friend WithEvents TImpuestos As Data.Maestros.Tesoreria.Impuestos
    Friend WithEvents LblDefinicion As BaseControls.Label
    Friend WithEvents DgvImpuestos As BaseControls.DataGridView
    Friend WithEvents ClFecha As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClIVA As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClRecargo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents LblCuentasContables As BaseControls.DgvTitle
    Friend WithEvents TlpCuentasNacionales As TableLayoutPanel
    Friend WithEvents TxtCtaCompras As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaCompras As BaseControls.TextBox
    Friend WithEvents CmdCtaCompras As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaIvaCompras As BaseControls.TextBox
    Friend WithEvents TxtCtaReqCompras As BaseControls.TextBox
    Friend WithEvents CmdCtaIvaCompras As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdCtaReqCompras As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreCtaIvaCompras As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaReqCompras As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaReqVentas As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaIvaVentas As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaVentas As BaseControls.TextBox
    Friend WithEvents CmdCtaVentas As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdCtaIvaVentas As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdCtaReqVentas As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaVentas As BaseControls.TextBox
    Friend WithEvents TxtCtaIvaVentas As BaseControls.TextBox
    Friend WithEvents TxtCtaReqVentas As BaseControls.TextBox
    Friend WithEvents LblCtaCompras As BaseControls.Label
    Friend WithEvents LblCtaIvaCompras As BaseControls.Label
    Friend WithEvents LblCtaReqCompras As BaseControls.Label
    Friend WithEvents LblNombreCtaReqCompras As BaseControls.Label
    Friend WithEvents LblNombreCtaIvaCompras As BaseControls.Label
    Friend WithEvents LblNombreCtaCompras As BaseControls.Label
    Friend WithEvents LblNombreCtaVentas As BaseControls.Label
    Friend WithEvents LblNombreCtaIvaVentas As BaseControls.Label
    Friend WithEvents LblNombreCtaReqVentas As BaseControls.Label
    Friend WithEvents LblCtaVentas As BaseControls.Label
    Friend WithEvents LblCtaIvaVentas As BaseControls.Label
    Friend WithEvents LblCtaReqVentas As BaseControls.Label
    Friend WithEvents TabCuentasContables As TabControl
    Friend WithEvents TbpCuentasNacionales As TabPage
    Friend WithEvents TbpBienesIntra As TabPage
    Friend WithEvents TxtNombreCtaIvaNoDed As BaseControls.TextBox
    Friend WithEvents LblNombreCtaIvaNoDed As BaseControls.Label
    Friend WithEvents CmdCtaIvaNoDed As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaIvaNoDed As BaseControls.TextBox
    Friend WithEvents LblCtaIvaNoDed As BaseControls.Label

#End Region

End Class
End Namespace
