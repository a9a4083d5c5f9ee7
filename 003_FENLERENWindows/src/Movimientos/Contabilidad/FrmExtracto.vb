' Holds the designer side of the form: disposal of its component container, control fields
' declared WithEvents, and private search, sort and report definition fields that serve as state
' shared by the rest of the partial class.
Imports Pribeza.Navigation
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Components
Imports System.Text.RegularExpressions
Imports FENLEREN.Data
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Movimientos.Facturas
Imports FENLEREN.Data.Maestros.Bancos
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Cartera
Imports FENLEREN.Data.Maestros
Imports Pribeza.WinForms

Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Contabilidad", "Extracto contable")>
Partial Public Class FrmExtracto
    Inherits Pribeza.Language.LanguageForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose, not on the finalizer
            ' path, and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, so assigning a new control to one
    ''' of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents TsUltimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblRecuento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPunteados As Pribeza.WinForms.Label
    Friend WithEvents TxtSaldoPunteado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtHaberPunteado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtDebePunteado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents CmbTipoFecha As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoFecha As FENLEREN.Windows.BaseControls.Label

    Private PunteoRango As Pribeza.Data.ReportDefinition

    ''' <summary>
    ''' These private fields start as Nothing, so they must be assigned before code calls members on
    ''' them.
    ''' </summary>
    Private Cuenta As Pribeza.Data.SearchTextField
    Private Revisados As Pribeza.Data.SearchNumericField
    Private PartDebe As Pribeza.Data.SearchNumericField
    Private PartHaber As Pribeza.Data.SearchNumericField
    Private HastaFecha As Pribeza.Data.SearchDateField
    Private DesdeCCoste As Pribeza.Data.SearchTextField
    Private HastaCCoste As Pribeza.Data.SearchTextField
    Private DesdeEjercicio As Pribeza.Data.SearchNumericField
    Private HastaEjercicio As Pribeza.Data.SearchNumericField
    Private SortByDate As Pribeza.Data.SortField

End Class
End Namespace
