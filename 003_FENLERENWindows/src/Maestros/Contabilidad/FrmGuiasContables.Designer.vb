Namespace Maestros.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<FENLEREN.Windows.Components.BlockableForm("Maestros Contables", "Definición de guías de balances")>
Partial Public Class FrmGuiasContables
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents MainContainer As SplitContainer
    Friend WithEvents TrvNodos As TreeView
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TGuiaBalances As FENLEREN.Data.Maestros.Contabilidad.GuiaBalances
    Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNodoSeleccionado As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblNombreCuenta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCuenta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreCuenta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCuenta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents ChkSubrayado As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkNegrita As Pribeza.WinForms.CheckBox
    Friend WithEvents TxtTamañoFuente As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblTamañoFuente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTitulo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTitulo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbCondicion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbTipoCalculo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents ChkOculto As Pribeza.WinForms.CheckBox
    Friend WithEvents LblCondicion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipoCalculo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNotas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCodigoNodo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNotas As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCodigoNodo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblOperaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents PnApariencia As Panel
    Friend WithEvents LblApariencia As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents PnNodoSeleccionado As Panel
    Friend WithEvents DgvOperaciones As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClCodigo As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClOperacion As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClCondicion As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents CmbColor As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmdAddColor As Pribeza.WinForms.SearchButton
    Friend WithEvents LblColor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents SecondaryStrip As ToolStrip
    Friend WithEvents TsRemoveNode As ToolStripButton
    Friend WithEvents TsMoveUp As ToolStripButton
    Friend WithEvents TsMoveDown As ToolStripButton
    Friend WithEvents TsAddNode As ToolStripSplitButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TsMoveLeft As ToolStripButton
    Friend WithEvents TsMoveRight As ToolStripButton
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents TDetalle As FENLEREN.Data.Maestros.Contabilidad.DetalleGuiaBalances
    Friend WithEvents MnuAddNodeNext As ToolStripMenuItem
    Friend WithEvents MnuAddNodePrevious As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents MnuAddNodeUnder As ToolStripMenuItem
    Friend WithEvents ChkRoturaPagina As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkNodosOcultos As Pribeza.WinForms.CheckBox
    Friend WithEvents TFormulas As FENLEREN.Data.Maestros.Contabilidad.FormulasGuiaBalances
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TsCollapse As ToolStripButton
    Friend WithEvents TsExpand As ToolStripButton
    Friend WithEvents ChkNoSuprimir As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkDetallaSubCuentas As Pribeza.WinForms.CheckBox

#Region "Variables y propiedades"
#End Region

End Class
End Namespace
