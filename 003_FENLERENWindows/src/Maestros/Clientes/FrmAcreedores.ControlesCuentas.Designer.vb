Namespace Maestros.Clientes
Partial Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents Row16 As TableLayoutPanel
    Friend WithEvents LblCuentaCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCuentaCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblContrapartida As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreContrapartida As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCuentaEfectos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCuentaEfectos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCuentaIRPF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCuentaIRPF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCuentaProveedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCuentaProveedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchCuentaCliente As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtContrapartida As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreContrapartida As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCuentaEfectos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCuentaEfectos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCuentaIRPF As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCuentaIRPF As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtComentarioCtaProveedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtComentarioEfectos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtComentarioContrapartida As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtComentarioIRPF As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblComentarioCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblComentarioEfectos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblComentarioContrapartida As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblComentarioIRPF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSearchCuentaEfectos As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCuentaIRPF As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchContrapartida As Pribeza.WinForms.SearchButton
    Friend WithEvents LblCuentasContables As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents Row13 As TableLayoutPanel
    Friend WithEvents LblFechaUltCompra As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents DPFechaUltCompra As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtFechaAlta As Pribeza.WinForms.DatePicker
    Friend WithEvents LblFechaAlta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row12 As TableLayoutPanel
    Friend WithEvents LbldtoPPag As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDtoPP As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblVto2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDtoGral As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblVto1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbMesNoPago As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblFPago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtFpagoDeno As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblDtoGral As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFPagoDeno As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblMesNoPago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblVto3 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSeachFPago As Pribeza.WinForms.SearchButton
    Friend WithEvents LblSubSector As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblSubSectorDeno As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents DgvContactos As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClEmailContacto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClMovilContacto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClTelefonoContacto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCargoContacto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreContacto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents Row07 As TableLayoutPanel
    Friend WithEvents LblBloqueo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbBloqueo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTextoBloqueo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TPGC As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents LblIRPF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCodIVA As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblZona As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblISO9001 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Friend WithEvents TxtTextoBloqueo As FENLEREN.Windows.BaseControls.TextBox

End Class

End Namespace
