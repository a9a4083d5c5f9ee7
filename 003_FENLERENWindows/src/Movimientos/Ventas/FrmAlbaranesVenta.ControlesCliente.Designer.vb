Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtCodPostal As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTelefonos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelefonos As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNif As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombre As BaseControls.Label
    Protected Friend WithEvents LblApellido1 As BaseControls.Label
    Protected Friend WithEvents LblApellido2 As BaseControls.Label
    Protected Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApellido1 As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApellido2 As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row22 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row00 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row11 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row24 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row12 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtVto1 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto3 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto2 As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row13 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRappel As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRappel As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TbpCosteRiego As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row53 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row30 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblObservacionesPantalla As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblObservacionesImpresora As BaseControls.Label
    Protected Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfDelegacion As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfDelegacion As BaseControls.Label
    Protected Friend WithEvents TxtTelfCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfCliente As BaseControls.Label
    Protected Friend WithEvents LblVto3 As BaseControls.Label
    Protected Friend WithEvents LblVto2 As BaseControls.Label
    Protected Friend WithEvents LblVto1 As BaseControls.Label
    Protected Friend WithEvents LblPeso As BaseControls.Label
    Protected Friend WithEvents TxtPeso As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPeriodo As BaseControls.Label
    Protected Friend WithEvents CmbPeriodo As BaseControls.ComboBox
    Protected Friend WithEvents TxtPaquetes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblPaquetes As BaseControls.Label
    Protected Friend WithEvents LblFactura As BaseControls.Label
    Protected Friend WithEvents LblFechaFra As BaseControls.Label
    Protected Friend WithEvents TxtIRPF As BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
End Class
End Namespace
