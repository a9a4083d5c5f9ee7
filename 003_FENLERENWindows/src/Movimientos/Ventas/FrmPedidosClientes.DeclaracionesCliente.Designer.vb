Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtCodPostal As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblProvincia As Windows.BaseControls.Label
    Protected Friend WithEvents LblTelefonos As Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelefonos As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtNif As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNif As Windows.BaseControls.Label
    Protected Friend WithEvents LblNombre As Windows.BaseControls.Label
    Protected Friend WithEvents LblApellido1 As Windows.BaseControls.Label
    Protected Friend WithEvents LblApellido2 As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombre As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApellido1 As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtApellido2 As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row22 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblNombreComercial As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblDomicilio As Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilio As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row00 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row11 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row24 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row12 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtVto1 As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto3 As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto2 As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row13 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRappel As Windows.BaseControls.Label
    Protected Friend WithEvents TxtRappel As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TbpCosteRiego As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row14 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row30 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblObservacionesPantalla As Windows.BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblObservacionesImpresora As Windows.BaseControls.Label
    Protected Friend WithEvents CmbPais As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPais As Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfDelegacion As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfDelegacion As Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfCliente As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfCliente As Windows.BaseControls.Label
    Protected Friend WithEvents LblVto3 As Windows.BaseControls.Label
    Protected Friend WithEvents LblVto2 As Windows.BaseControls.Label
    Protected Friend WithEvents LblVto1 As Windows.BaseControls.Label
    Protected Friend WithEvents LblPeriodo As Windows.BaseControls.Label
    Protected Friend WithEvents LblEstado As Windows.BaseControls.Label
    Protected Friend WithEvents CmbPeriodo As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblIRPF As Windows.BaseControls.Label
    Protected Friend WithEvents TxtIRPF As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As Windows.BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TLAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
End Namespace
