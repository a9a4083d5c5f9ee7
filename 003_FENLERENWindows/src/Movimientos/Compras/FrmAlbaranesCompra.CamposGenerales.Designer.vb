Namespace Movimientos.Compras
Partial Class FrmAlbaranesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtApellido1 As BaseControls.TextBox
    Protected Friend WithEvents TxtApellido2 As BaseControls.TextBox
    Protected Friend WithEvents Row22 As TableLayoutPanel
    Protected Friend WithEvents LblNombreComercial As BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As BaseControls.TextBox
    Protected Friend WithEvents LblDomicilio As BaseControls.Label
    Protected Friend WithEvents TxtDomicilio As BaseControls.TextBox
    Protected Friend WithEvents Row00 As TableLayoutPanel
    Protected Friend WithEvents Row11 As TableLayoutPanel
    Protected Friend WithEvents Row24 As TableLayoutPanel
    Protected Friend WithEvents Row12 As TableLayoutPanel
    Protected Friend WithEvents TxtVto1 As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto3 As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVto2 As BaseControls.NumericTextBox
    Protected Friend WithEvents Row13 As TableLayoutPanel
    Protected Friend WithEvents LblRappel As BaseControls.Label
    Protected Friend WithEvents TxtRappel As BaseControls.NumericTextBox
    Protected Friend WithEvents TbpFacturas As TabPage
    Protected Friend WithEvents Row04 As TableLayoutPanel
    Protected Friend WithEvents Row14 As TableLayoutPanel
    Protected Friend WithEvents Row30 As TableLayoutPanel
    Protected Friend WithEvents LblObservacionesPantalla As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As BaseControls.TextBox
    Protected Friend WithEvents LblObservacionesImpresora As BaseControls.Label
    Protected Friend WithEvents CmbPais As BaseControls.ComboBox
    Protected Friend WithEvents LblPais As BaseControls.Label
    Protected Friend WithEvents TxtTelfProveedor As BaseControls.TextBox
    Protected Friend WithEvents LblTelfProveedor As BaseControls.Label
    Protected Friend WithEvents LblVto3 As BaseControls.Label
    Protected Friend WithEvents LblVto2 As BaseControls.Label
    Protected Friend WithEvents LblVto1 As BaseControls.Label
    Protected Friend WithEvents LblIRPF As BaseControls.Label
    Protected Friend WithEvents TxtIRPF As BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TPoblaciones As Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TLAlmacenes As Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As ToolStripSplitButton
    Protected Friend WithEvents ToolSeparator2 As ToolStripSeparator
    Protected Friend WithEvents TsClonaAlbaran As ToolStripButton
    Protected Friend WithEvents SecondaryStrip As ToolStrip
    Protected Friend WithEvents Panel1 As Panel
    Protected Friend WithEvents TbpTransporte As TabPage
    Protected Friend WithEvents TTransportistas As Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents Row50 As TableLayoutPanel
    Protected Friend WithEvents Row53 As TableLayoutPanel
    Protected Friend WithEvents LblTipoPortes As BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As BaseControls.ComboBox
    Protected Friend WithEvents LblIvaPortes As BaseControls.Label
End Class
End Namespace
