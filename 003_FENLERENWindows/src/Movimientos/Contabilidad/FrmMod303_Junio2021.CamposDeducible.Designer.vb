Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    Public WithEvents LblCasilla27 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla27 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCuotaDevengado As Pribeza.WinForms.Label
    Public WithEvents LbltipoDevengado As Pribeza.WinForms.Label
    Public WithEvents LblTitulo10 As System.Windows.Forms.Label
    Public WithEvents LblBaseDevengado As Pribeza.WinForms.Label
    Public WithEvents LblTitulo12 As System.Windows.Forms.Label
    Public WithEvents LblTitulo14 As System.Windows.Forms.Label
    Public WithEvents LblRecargo As System.Windows.Forms.Label
    Public WithEvents LblTitulo25 As System.Windows.Forms.Label
    Public WithEvents LblTitulo27 As System.Windows.Forms.Label
    Public WithEvents LblLlave1 As Pribeza.WinForms.Label
    Public WithEvents LblLlave2 As Pribeza.WinForms.Label
    Public WithEvents TlpDeducible As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblCuotaDeducible As Pribeza.WinForms.Label
    Public WithEvents LblDeducible As System.Windows.Forms.Label
    Public WithEvents LblCasilla28 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla44 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla41 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla31 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla29 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla40 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla41 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla36 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla31 As System.Windows.Forms.Label
    Public WithEvents LblCasilla40 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla28 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla36 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla30 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla35 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla35 As System.Windows.Forms.Label
    Public WithEvents LblCasilla29 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla34 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla30 As System.Windows.Forms.Label
    Public WithEvents LblCasilla34 As System.Windows.Forms.Label
    Public WithEvents LblTitulo28 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla33 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla32 As System.Windows.Forms.Label
    Public WithEvents LblCasilla33 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla32 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla37 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla37 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla38 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla38 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla39 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla39 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla42 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla42 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla43 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla43 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla44 As System.Windows.Forms.Label
    Public WithEvents LblCasilla45 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla45 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblTitulo34 As System.Windows.Forms.Label
    Public WithEvents LblBaseDeducible As Pribeza.WinForms.Label
    Public WithEvents LblTitulo36 As System.Windows.Forms.Label
    Public WithEvents LblTitulo38 As System.Windows.Forms.Label
    Public WithEvents LblTitulo40 As System.Windows.Forms.Label
    Public WithEvents LblTitulo42 As System.Windows.Forms.Label
    Public WithEvents LblTitulo45 As System.Windows.Forms.Label
End Class
End Namespace
