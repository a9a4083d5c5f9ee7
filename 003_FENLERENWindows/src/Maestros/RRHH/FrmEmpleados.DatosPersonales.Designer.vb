Namespace Maestros.RRHH
Partial Class FrmEmpleados
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblDNI As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDNI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Friend WithEvents TxtObservaciones As Pribeza.WinForms.RichTextBox
    Friend WithEvents TEmpleados As FENLEREN.Data.Maestros.RRHH.Empleados
    Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Friend WithEvents TbpAusencias As System.Windows.Forms.TabPage
    Friend WithEvents DocEmpleados As FENLEREN.Windows.BaseControls.DocumentControl
    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents LblTelefono As BaseControls.Label
    Friend WithEvents LblMovil As BaseControls.Label
    Friend WithEvents TxtTelefono As BaseControls.TextBox
    Friend WithEvents TxtMovil As BaseControls.TextBox
    Friend WithEvents Row02 As TableLayoutPanel
    Friend WithEvents LblDomicilio As BaseControls.Label
    Friend WithEvents LblCodPostal As BaseControls.Label
    Friend WithEvents LblPoblacion As BaseControls.Label
    Friend WithEvents LblProvincia As BaseControls.Label
    Friend WithEvents LblNacionalidad As BaseControls.Label
    Friend WithEvents TxtDomicilio As BaseControls.TextBox
    Friend WithEvents TxtCodPostal As BaseControls.TextBox
    Friend WithEvents CmbPoblacion As BaseControls.ComboBox
    Friend WithEvents CmbProvincia As BaseControls.ComboBox
    Friend WithEvents CmbNacionalidad As BaseControls.ComboBox
    Friend WithEvents CmdSearchCodPostal As Pribeza.WinForms.SearchButton
    Friend WithEvents Row03 As TableLayoutPanel
    Friend WithEvents TxtEmail As BaseControls.TextBox
    Friend WithEvents LblEmail As BaseControls.Label
    Friend WithEvents CmdEmail As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCategoria As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchPuesto As Pribeza.WinForms.SearchButton
    Friend WithEvents LblCategoria As BaseControls.Label
    Friend WithEvents LblNombreCategoria As BaseControls.Label
    Friend WithEvents LblPuesto As BaseControls.Label
    Friend WithEvents LblNombrePuesto As BaseControls.Label
    Friend WithEvents TxtCategoria As BaseControls.TextBox
    Friend WithEvents TxtNombreCategoria As BaseControls.TextBox
    Friend WithEvents TxtPuesto As BaseControls.TextBox
    Friend WithEvents TxtNombrePuesto As BaseControls.TextBox
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents LblNombreCentro As BaseControls.Label
    Friend WithEvents LblCentro As BaseControls.Label
    Friend WithEvents LblVehiculo As BaseControls.Label
    Friend WithEvents LblNombreVehiculo As BaseControls.Label
    Friend WithEvents LblSegSocial As BaseControls.Label
    Friend WithEvents LblFechaNacimiento As BaseControls.Label
    Friend WithEvents TxtCentro As BaseControls.TextBox
    Friend WithEvents TxtNombreCentro As BaseControls.TextBox
    Friend WithEvents TxtVehiculo As BaseControls.TextBox
    Friend WithEvents TxtNombreVehiculo As BaseControls.TextBox
    Friend WithEvents TxtSegSocial As BaseControls.TextBox
    Friend WithEvents TxtFechaNacimiento As BaseControls.DatePicker
    Friend WithEvents CmdSearchCentro As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchVehiculo As Pribeza.WinForms.SearchButton
End Class
End Namespace
