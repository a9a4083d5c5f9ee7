Namespace Movimientos.Contabilidad
    Partial Public Class FrmExtracto
        Inherits Pribeza.Language.LanguageForm

        Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
        Friend WithEvents TsSiguiente As System.Windows.Forms.ToolStripButton
        Friend WithEvents ShpHorizontalLine As Pribeza.WinForms.Shapes
        Friend WithEvents LblCuenta As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtCuenta As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblNombreCuenta As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtNombreCuenta As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtDesdeFecha As FENLEREN.Windows.BaseControls.DatePicker
        Friend WithEvents LblDesdeFecha As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblHastaFecha As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtHastaFecha As FENLEREN.Windows.BaseControls.DatePicker
        Friend WithEvents LblDesdeCoste As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtDesdeCoste As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblHastaCoste As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtHastaCoste As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents CmdSearchHastaCoste As Pribeza.WinForms.SearchButton
        Friend WithEvents CmdSearchDesdeCoste As Pribeza.WinForms.SearchButton
        Friend WithEvents CmbPartidas As FENLEREN.Windows.BaseControls.ComboBox
        Friend WithEvents LblPartidas As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblRevisados As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents CmbRevisados As FENLEREN.Windows.BaseControls.ComboBox
        Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
        Friend WithEvents LblDesdeEjercicio As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtDesdeEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents DgvApuntes As FENLEREN.Windows.BaseControls.DataGridView
        Friend WithEvents ClEjercicio As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClAsiento As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClFechaAsiento As Pribeza.WinForms.DGVDatePickerColumn
        Friend WithEvents ClFechaValor As Pribeza.WinForms.DGVDatePickerColumn
        Friend WithEvents ClDocumento As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClComentario As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCCoste As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClDebe As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClHaber As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClSaldo As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClPunteado As Pribeza.WinForms.DGVCheckBoxColumn
        Friend WithEvents TsAnterior As System.Windows.Forms.ToolStripButton
        Friend WithEvents TsActualizar As System.Windows.Forms.ToolStripButton
        Friend WithEvents TsImprimir As System.Windows.Forms.ToolStripButton
        Friend WithEvents TsVistaPrevia As System.Windows.Forms.ToolStripButton
        Friend WithEvents TsExportarXls As System.Windows.Forms.ToolStripButton
        Friend WithEvents TsPuntear As System.Windows.Forms.ToolStripSplitButton
        Friend WithEvents TsPuntearIguales As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents TsPuntearRango As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
        Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents TsExportarPdf As System.Windows.Forms.ToolStripButton
        Friend WithEvents ClIDApunte As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents TxtHastaEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents LblHastaEjercicio As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TsPrimero As System.Windows.Forms.ToolStripButton
    End Class
End Namespace
