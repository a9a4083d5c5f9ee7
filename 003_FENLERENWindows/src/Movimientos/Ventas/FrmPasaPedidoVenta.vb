' Declares part of a partial dialog class derived from BaseDialog: the designer-held controls (a
' numeric sort-index grid column, two line-filter menu items, a barcode text box with its label, a
' units label and a numeric multiplier box) and the member state that the class's other parts
' share.
Imports Pribeza.Data
Imports Common = FENLEREN.Data.Common
Imports Log = FENLEREN.Data.Common.Log
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Movimientos.Almacenes
Imports FENLEREN.Windows.Maestros
Imports FENLEREN.Windows.Impresion

Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Movimientos de Venta", "Servir pedidos de venta")> _
Partial Class FrmPasaPedidoVenta

    Inherits FENLEREN.Windows.Components.BaseDialog

#Region " Windows Form Designer generated code "

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that event handlers in other parts of the class can attach to these
    ''' controls through Handles clauses.
    ''' </summary>
    Friend WithEvents ClSortIndex As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TsLineasTodas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsLineasPendientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtCodBar As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCodBar As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblUds As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtMultiplicador As FENLEREN.Windows.BaseControls.NumericTextBox

#End Region

#Region " Member variables "

    Protected RD As ReportDefinition
    Protected Bases As BasesGenerator
    Protected AvoidCallStack As Boolean
    ''' <summary>
    ''' Private, so only this class reads this table, whereas Lineas is Protected and derived forms
    ''' can reach it too.
    ''' </summary>
    Private Cabeceras As System.Data.DataTable
    Protected Lineas As System.Data.DataTable
    Private DisableTotales As Boolean

#End Region

End Class
End Namespace
