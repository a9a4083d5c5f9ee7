Namespace Maestros.Clientes
Partial Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents LayOutGenereal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSector As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTlfs As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFax As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNIF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblEmail As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblWeb As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblApellido1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblApellido2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblnombreComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNIF As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtFax As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTelfs As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtApellido1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtApellido2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCP As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TbGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row05 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TContactos As FENLEREN.Data.Maestros.Clientes.Contactos
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtEmail As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtWeb As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TSectores As FENLEREN.Data.Maestros.Clientes.Sectores
    Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbRegimenIva As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblRegimenIva As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblSectorDeno As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Friend WithEvents CmdWebPage As Pribeza.WinForms.SearchButton
    Friend WithEvents DcDocumentos As FENLEREN.Windows.BaseControls.DocumentControl
    Friend WithEvents LblContactos As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents TbpOtrosYCondiciones As System.Windows.Forms.TabPage
    Friend WithEvents CmdSearchSector As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtSectorDeno As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtSector As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents OtrosDatosLayout As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
