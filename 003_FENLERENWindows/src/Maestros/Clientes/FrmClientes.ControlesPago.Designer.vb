Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits Components.BaseWindow

    Protected Friend WithEvents CtxDelegaciones As System.Windows.Forms.ContextMenuStrip
    Protected Friend WithEvents CtxNewObra As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxEditObra As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxRemoveObra As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents GbCheckOptions As System.Windows.Forms.GroupBox
    Protected Friend WithEvents ChkNoPubli As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents DcClientes As BaseControls.DocumentControl
    Protected Friend WithEvents TFPagos As Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents TsbDelegaciones As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents TsDeleteObra As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsEditObra As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsAddObra As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents LblDelegaciones As System.Windows.Forms.ToolStripLabel
    Protected Friend WithEvents LblNombreGrupoFact As BaseControls.Label
    Protected Friend WithEvents LblDescripcionTarifa As BaseControls.Label
    Protected Friend WithEvents CmbMesNoPago As BaseControls.ComboBox
    Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Protected Friend WithEvents Row08 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtSubSector As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSubSector As Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreSubSector As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreSubSector As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchSector As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblFechaUltVenta As Windows.BaseControls.Label
    Protected Friend WithEvents CmbFechaUltVenta As BaseControls.DatePicker
    Protected Friend WithEvents CmbFechaAlta As BaseControls.DatePicker
    Protected Friend WithEvents LblFechaAlta As Windows.BaseControls.Label
    Protected Friend WithEvents ChkFacturaEmail As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkFirmaB2B As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkNoSumaPuntos As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents LblRegimenIVA As Windows.BaseControls.Label
    Protected Friend WithEvents CmbRegimenIVA As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblBloqueo As Windows.BaseControls.Label
    Protected Friend WithEvents CmbBloqueo As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblTextoBloqueo As Windows.BaseControls.Label
    Protected Friend WithEvents TxtTextoBloqueo As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdGotoWeb As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TSubSectores As Data.Maestros.Clientes.SubSectores
    Protected Friend WithEvents LblContactos As BaseControls.DgvTitle
    Protected Friend WithEvents TxtFormaPago As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblFormaPago As Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreFormaPago As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreFormaPago As BaseControls.TextBox
    Protected Friend WithEvents CmbPeriodoFact As Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbTarjetaDto As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblTarjetaDto As Windows.BaseControls.Label
    Protected Friend WithEvents LblTarjetaNumero As Windows.BaseControls.Label
    Protected Friend WithEvents TxtTarjetaCaducidad As Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblTarjetaCaducidad As Windows.BaseControls.Label
    Protected Friend WithEvents LblTarjetaCvc As Windows.BaseControls.Label
    Protected Friend WithEvents CmdSearchFormaPago As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtVcto1 As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVcto2 As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtVcto3 As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblVcto1 As Windows.BaseControls.Label
    Protected Friend WithEvents LblVcto2 As Windows.BaseControls.Label
    Protected Friend WithEvents LblVcto3 As Windows.BaseControls.Label
    Protected Friend WithEvents Row14 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblRappels As BaseControls.DgvTitle
    Protected Friend WithEvents LblCuentaBancaria As BaseControls.DgvTitle
End Class
End Namespace
