Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits Components.BaseWindow

    Protected Friend WithEvents LblPoblacion As BaseControls.Label
    Protected Friend WithEvents TxtCodPostal As BaseControls.TextBox
    Protected Friend WithEvents LblProvincia As BaseControls.Label
    Protected Friend WithEvents LblTelefonos As BaseControls.Label
    Protected Friend WithEvents TxtTelefonos As BaseControls.TextBox
    Protected Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtNif As BaseControls.TextBox
    Protected Friend WithEvents LblNif As BaseControls.Label
    Protected Friend WithEvents LblNombre As BaseControls.Label
    Protected Friend WithEvents LblApellido1 As BaseControls.Label
    Protected Friend WithEvents LblApellido2 As BaseControls.Label
    Protected Friend WithEvents TxtNombre As BaseControls.TextBox
    Protected Friend WithEvents TxtApellido1 As BaseControls.TextBox
    Protected Friend WithEvents TxtApellido2 As BaseControls.TextBox
    Protected Friend WithEvents Row22 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblNombreComercial As BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As BaseControls.TextBox
    Protected Friend WithEvents LblDomicilio As BaseControls.Label
    Protected Friend WithEvents TxtDomicilio As BaseControls.TextBox
    Protected Friend WithEvents Row00 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row11 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row24 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row12 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtVto1 As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto3 As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto2 As BaseControls.NumericTextBox
    Protected Friend WithEvents Row13 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRappel As BaseControls.Label
    Protected Friend WithEvents TxtRappel As BaseControls.NumericTextBox
    Protected Friend WithEvents TbpCosteRiego As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row14 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row30 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblObservacionesPantalla As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As BaseControls.TextBox
    Protected Friend WithEvents LblObservacionesImpresora As BaseControls.Label
    Protected Friend WithEvents CmbPais As BaseControls.ComboBox
    Protected Friend WithEvents LblPais As BaseControls.Label
    Protected Friend WithEvents TxtTelfDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblTelfDelegacion As BaseControls.Label
    Protected Friend WithEvents TxtTelfCliente As BaseControls.TextBox
    Protected Friend WithEvents LblTelfCliente As BaseControls.Label
    Protected Friend WithEvents LblVto3 As BaseControls.Label
    Protected Friend WithEvents LblVto2 As BaseControls.Label
    Protected Friend WithEvents LblVto1 As BaseControls.Label
    Protected Friend WithEvents LblPeriodo As BaseControls.Label
    Protected Friend WithEvents LblEstado As BaseControls.Label
    Protected Friend WithEvents CmbPeriodo As BaseControls.ComboBox
    Protected Friend WithEvents LblPedido As BaseControls.Label
    Protected Friend WithEvents LblIRPF As BaseControls.Label
    Protected Friend WithEvents TxtIRPF As BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TLAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
End Class
End Namespace
