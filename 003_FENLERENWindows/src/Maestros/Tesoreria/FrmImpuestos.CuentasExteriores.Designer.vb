Namespace Maestros.Tesoreria
Partial Public Class FrmImpuestos
    Inherits Components.BaseWindow

    Friend WithEvents TbpCuentasExtra As System.Windows.Forms.TabPage
    Friend WithEvents TlpCuentasBienesIntra As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCtaComprasBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreComprasBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdComprasBI As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaIvaSoportadoBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreIvaSoportadoBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdIvaSoportadoBI As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreIvaRepercutidoBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreVentasBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdVentasBI As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaVentasBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdIvaRepercutidoBI As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaIvaRepercutidoBI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaComprasBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LlbCtalIvaSoportadoBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreIvaSoportadoBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreComprasBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreVentasBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreIvaRepercutidoBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCtaVentasBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCtaIvaRepercutidoBI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TlpCuentasExtracomunitarias As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCtaComprasEx As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreComprasEx As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdComprasEx As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaIvaSoportadoEx As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreIvaSoportadoEx As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdIvaSoportadoEx As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreaVentasEx As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdVentasEx As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaVentasEx As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaComprasEx As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCtaIvaSoportadoEx As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreIvaSoportadoEx As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreComprasEx As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreaVentasEx As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCtaVentasEx As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents LblNombreCtaVentasRectificativas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreCtaVentasRectificativas As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdCtaVentasRectificativas As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaVentasRectificativas As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaVentasRectificativas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCtaVentasUeRectificativas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreCtaVentasUeRectificativas As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdCtaVentasUeRectificativas As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaVentasUeRectificativas As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaVentasUeRectificativas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCtaVentasImportRectificativas As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
