Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Tesoreria

Namespace Maestros.Clientes
Partial Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents TxtSubsectorDeno As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtSubsector As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TSubSectores As FENLEREN.Data.Maestros.Clientes.SubSectores
    Friend WithEvents CmdSearchSubSector As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtZona As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents SearchButton2 As Pribeza.WinForms.SearchButton
    Friend WithEvents LblZonaDeno As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtZonaDeno As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TZonas As FENLEREN.Data.Maestros.Clientes.Zonas
    Friend WithEvents TxtISO9001 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TextBox1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtRegSanitario As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtIRPF As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblTransportista As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtRappel As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents NumericTextBox1 As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents Row17 As TableLayoutPanel
    Friend WithEvents LblVacaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblHorarios As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvVacaciones As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClVacacionesFechaInicio As DGVDatePickerColumn
    Friend WithEvents ClVacacionesFechaFin As DGVDatePickerColumn
    Friend WithEvents DgvHorarios As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClHorarioDia As DGVTextBoxColumn
    Friend WithEvents ClHorarioInicio As DGVTextBoxColumn
    Friend WithEvents ClHorarioFin As DGVTextBoxColumn
    Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Friend WithEvents Row11 As TableLayoutPanel
    Friend WithEvents txtIBAN As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbBancoSwift As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents cboImpuestos As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbBancoPropio As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents lblIBAN As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBancoSwift As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBancoPropio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row14 As TableLayoutPanel
    Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Friend WithEvents LblDescripcionTransporte As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtTransportista As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDescripcionTransporte As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Friend WithEvents TxtDiaPago1 As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtDiaPago2 As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtDiaPago3 As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Friend WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDescripcionTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents lblTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblDescripcionTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TVacaciones As FENLEREN.Data.Maestros.Clientes.VacacionesProveedor
    Friend WithEvents THorarios As FENLEREN.Data.Maestros.Clientes.HorariosProveedor
    Friend WithEvents CmdEditaIBAN As System.Windows.Forms.Button
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdTools As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents LblTitulo As System.Windows.Forms.ToolStripLabel
    Protected Friend WithEvents MainTab As TabControl
    Protected Friend WithEvents SecondaryStrip As ToolStrip
    Protected Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Friend WithEvents LblTipoPortes As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoPortes As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblCuentaSuplidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCuentaSuplidos As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
