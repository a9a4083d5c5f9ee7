Namespace Maestros.RRHH
Partial Class FrmEmpleados
    Inherits Components.BaseWindow

    Friend WithEvents Row05 As TableLayoutPanel
    Friend WithEvents LblImporteNomina As BaseControls.Label
    Friend WithEvents LblImporteComplementos As BaseControls.Label
    Friend WithEvents LblImporteLiquido As BaseControls.Label
    Friend WithEvents LblCuentaIBAN As BaseControls.Label
    Friend WithEvents LblBancoSwift As BaseControls.Label
    Friend WithEvents LblEstadoCivil As BaseControls.Label
    Friend WithEvents LblNumHijos As BaseControls.Label
    Friend WithEvents CmdCuentaIBAN As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtImporteNomina As BaseControls.NumericTextBox
    Friend WithEvents TxtImporteComplementos As BaseControls.NumericTextBox
    Friend WithEvents TxtImporteLiquido As BaseControls.NumericTextBox
    Friend WithEvents TxtCuentaIBAN As BaseControls.TextBox
    Friend WithEvents CmbBancoSwift As BaseControls.ComboBox
    Friend WithEvents CmbEstadoCivil As BaseControls.ComboBox
    Friend WithEvents TxtNumHijos As BaseControls.NumericTextBox
    Friend WithEvents DGVContactos As BaseControls.DataGridView
    Friend WithEvents CLContactosNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents CLContactoCargo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoTelefono As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoMovil As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoMail As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactosNotas As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents LblContactos As BaseControls.DgvTitle
    Friend WithEvents Row06 As TableLayoutPanel
    Friend WithEvents LblContratos As BaseControls.DgvTitle
    Friend WithEvents LblCarnets As BaseControls.DgvTitle
    Friend WithEvents LblOpciones As BaseControls.DgvTitle
    Friend WithEvents TContactos As Data.Maestros.Clientes.Contactos
    Friend WithEvents DgvContratos As BaseControls.DataGridView
    Friend WithEvents DgvCarnets As BaseControls.DataGridView
    Friend WithEvents PnOpciones As Panel
    Friend WithEvents TContratos As Data.Maestros.RRHH.Empleados_Contratos
    Friend WithEvents TCarnets As Data.Maestros.RRHH.Empleados_Carnet
    Friend WithEvents TAusencias As Data.Maestros.RRHH.Empleados_Ausencias
    Friend WithEvents ClTipoContrato As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClContratoAlta As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClContratoBaja As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClTipoCarnet As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClValidezCarnet As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ChkCochePropio As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkTransferencia As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkSueldoVariable As Pribeza.WinForms.CheckBox
    Friend WithEvents TPuestos As Data.Maestros.RRHH.PuestosTrabajo
    Friend WithEvents TCategorias As Data.Maestros.RRHH.CategoriasLaborales
    Friend WithEvents TCentros As Data.Maestros.Produccion.CentrosTrabajo
    Friend WithEvents TVehiculos As Data.Maestros.RRHH.Vehiculos
    Friend WithEvents LstAusencias As BaseControls.ListView
    Friend WithEvents ClAusencias_DesdeFecha As ColumnHeader
    Friend WithEvents ClAusencias_HastaFecha As ColumnHeader
    Friend WithEvents ClAusencias_Dias As ColumnHeader
    Friend WithEvents ClAusencias_Notas As ColumnHeader
    Friend WithEvents ToolStripAusencias As ToolStrip
    Friend WithEvents TsRemoveAusencia As ToolStripButton
    Friend WithEvents TsSeparatorAusencia As ToolStripSeparator
    Friend WithEvents TsEditAusencia As ToolStripButton
End Class
End Namespace
