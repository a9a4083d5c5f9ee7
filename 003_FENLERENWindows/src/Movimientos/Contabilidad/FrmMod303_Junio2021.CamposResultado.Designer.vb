Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits Components.BaseWindow

    Public WithEvents LblTitulo44 As System.Windows.Forms.Label
    Public WithEvents LblTitulo43 As System.Windows.Forms.Label
    Public WithEvents LblTitulo32 As System.Windows.Forms.Label
    Public WithEvents LblTitulo30 As System.Windows.Forms.Label
    Public WithEvents MainLayout As TableLayoutPanel
    Public WithEvents TlpAdicional As TableLayoutPanel
    Public WithEvents LblTitulo61 As Label
    Public WithEvents LblTitulo60 As Label
    Public WithEvents LblCuotaAdicional As Pribeza.WinForms.Label
    Public WithEvents LblAdicional As Label
    Public WithEvents TxtCasilla63 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla60 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla59 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla62 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla63 As Label
    Public WithEvents LblCasilla60 As Label
    Public WithEvents LblCasilla62 As Label
    Public WithEvents LblCasilla59 As Label
    Public WithEvents LblTitulo59 As Label
    Public WithEvents TxtCasilla61 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla61 As Label
    Public WithEvents LblCasilla74 As Label
    Public WithEvents TxtCasilla74 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla75 As Label
    Public WithEvents TxtCasilla75 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblBaseAdicional As Pribeza.WinForms.Label
    Public WithEvents Label113 As Label
    Public WithEvents LblTitulo62 As Label
    Public WithEvents LblTitulo74 As Label
    Public WithEvents TlpResultado As TableLayoutPanel
    Public WithEvents LblResultado As Label
    Public WithEvents TxtCasilla71 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla68 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla64 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla76 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla68 As Label
    Public WithEvents LblCasilla64 As Label
    Public WithEvents TxtCasilla77 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla77 As Label
    Public WithEvents LblCasilla76 As Label
    Public WithEvents LblTitulo76 As Label
    Public WithEvents TxtCasilla66 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla66 As Label
    Public WithEvents TxtCasilla65 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla65 As Label
    Public WithEvents LblCasilla78 As Label
    Public WithEvents TxtCasilla78 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla69 As Label
    Public WithEvents TxtCasilla69 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla70 As Label
    Public WithEvents TxtCasilla70 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla71 As Label
    Public WithEvents LblTitulo64 As Label
    Public WithEvents LblTitulo65 As Label
    Public WithEvents LblTitulo77 As Label
    Public WithEvents LblTitulo78 As Label
    Public WithEvents LblTitulo71 As Label
    Public WithEvents TxtCasilla46 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla46 As Label
    Public WithEvents LblTitulo46 As Label
    Public WithEvents LblTitulo68 As Label
    Public WithEvents LblTitulo70 As Label
End Class
End Namespace
