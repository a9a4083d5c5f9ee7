' Designer-side partial declaration of a dialog, inheriting BaseDialog, that lays two grids side
' by side: DgvDetalles for ledger entries and DgvBanco for bank lines, each with debit, credit,
' balance and a review checkbox column. Filter controls for account, date range and review state
' sit above them, with toolbar items to refresh, load a file through OpenFileDialog1 and run
' matching. The BlockableForm attribute registers the form under the "Contabilidad" group.
Imports System.Windows.Forms
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls.RowComparer
Imports CrystalDecisions.CrystalReports.Engine
Imports FENLEREN.Data

Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Contabilidad", "Conciliación Bancaria")>
Partial Public Class FrmConciliacionBancaria
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the form's code attach handlers to these controls with Handles clauses;
    ''' replacing one of these instances rewires those handlers to the new object.
    ''' </summary>
    Friend WithEvents lblCuenta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents lblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtFechaD As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtFechaH As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents lblFechaD As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaH As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDgvContabilidad As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblDgvBanco As FENLEREN.Windows.BaseControls.DgvTitle
    ''' <summary>
    ''' DgvDetalles columns include ClIDApunte, ClEjercicio and ClAsiento, which identify each row;
    ''' the bank grid has none of these, only document, cost centre, comment, dates and amounts.
    ''' </summary>
    Friend WithEvents DgvDetalles As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClIDApunte As Pribeza.WinForms.DGVTextBoxColumn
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
    Friend WithEvents ClRevisado As Pribeza.WinForms.DGVCheckBoxColumn
    Friend WithEvents DgvBanco As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClDocumentoB As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCCosteB As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClComentarioB As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDebeB As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClHaberB As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClSaldoB As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TsbActualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtCuenta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
    ''' <summary>
    ''' TPgc is a data component rather than a control, declared WithEvents so its events can be
    ''' handled like those of the controls.
    ''' </summary>
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents CmbRevisados As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblConciliado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TsbCargarFichero As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ClFechaB As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClFValorB As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClRevisaB As Pribeza.WinForms.DGVCheckBoxColumn
    ''' <summary>
    ''' TsConciliar is a drop-down holding two menu items, so both matching actions are reached
    ''' through this one toolbar button.
    ''' </summary>
    Friend WithEvents TsConciliar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsbPuntearIgual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPuntearAutomatico As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes these filter fields private to the form, and without WithEvents
    ''' they cannot be the target of Handles clauses.
    ''' </summary>
    Dim Cuenta As SearchTextField
    Dim Revisados As SearchNumericField
    Dim DesdeFecha As SearchDateField
    Dim HastaFecha As SearchDateField
    Dim Ejercicio As SearchNumericField

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' The container is released only on an explicit dispose; when disposing is False,
            ' managed objects must not be touched, and components stays Nothing if the designer
            ' added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
