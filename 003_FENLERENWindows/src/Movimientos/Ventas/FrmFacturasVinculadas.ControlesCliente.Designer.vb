Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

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
    Protected Friend WithEvents Row53 As System.Windows.Forms.TableLayoutPanel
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
    Protected Friend WithEvents TxtIRPF As BaseControls.NumericTextBox
    Protected Friend WithEvents LblRegimenIva As BaseControls.Label
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsClonaAlbaran As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents Row40 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row41 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblCosteLinea As BaseControls.Label
    Protected Friend WithEvents TxtCosteLinea As BaseControls.NumericTextBox
    Protected Friend WithEvents LblNetoLinea As BaseControls.Label
    Protected Friend WithEvents LblBenefLinea As BaseControls.Label
    Protected Friend WithEvents LblMargenLineaCoste As BaseControls.Label
    Protected Friend WithEvents LblMargenLineaPvp As BaseControls.Label
End Class
End Namespace
