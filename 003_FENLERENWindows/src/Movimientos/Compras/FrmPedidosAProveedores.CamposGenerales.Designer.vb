Namespace Movimientos.Compras
Partial Class FrmPedidosAProveedores
    Inherits FENLEREN.Windows.Components.BaseWindow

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
    Protected Friend WithEvents Row13 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRappel As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRappel As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row14 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row30 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblObservacionesPantalla As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblObservacionesImpresora As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtTelfProveedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfProveedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVto3 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVto2 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVto1 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblEstado As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblIRPF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtIRPF As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TLAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsClonaPedido As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsAlbaran As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected Friend WithEvents ClUdsServidas As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClUdsPdtes As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents TPedidosAProveedores As FENLEREN.Data.Movimientos.Almacen.PedidosAProveedor
    Protected Friend WithEvents TbpTransporte As System.Windows.Forms.TabPage
    Protected Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents Row50 As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
