Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    Public WithEvents CmbPeriodo As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblPeriodo As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Public WithEvents LblDevengado As System.Windows.Forms.Label
    Public WithEvents TlpDevengado As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblCasilla01 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla06 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla03 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla06 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla05 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla01 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla04 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla05 As System.Windows.Forms.Label
    Public WithEvents LblCasilla03 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla02 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla02 As System.Windows.Forms.Label
    Public WithEvents LblCasilla04 As System.Windows.Forms.Label
    Public WithEvents LblRegGeneral As System.Windows.Forms.Label
    Public WithEvents TxtCasilla11 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla10 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla11 As System.Windows.Forms.Label
    Public WithEvents LblCasilla10 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla09 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla08 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla07 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla09 As System.Windows.Forms.Label
    Public WithEvents LblCasilla08 As System.Windows.Forms.Label
    Public WithEvents LblCasilla07 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla12 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla12 As System.Windows.Forms.Label
    Public WithEvents LblCasilla13 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla13 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla14 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla14 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla15 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla15 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla26 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla18 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla25 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla16 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla18 As System.Windows.Forms.Label
    Public WithEvents LblCasilla25 As System.Windows.Forms.Label
    Public WithEvents LblCasilla17 As System.Windows.Forms.Label
    Public WithEvents LblCasilla16 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla17 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla19 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla19 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla20 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla20 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla21 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla21 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla22 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla22 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla23 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla23 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla24 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla24 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla26 As System.Windows.Forms.Label
End Class
End Namespace
