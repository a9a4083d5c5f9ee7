' Declares the designer-held members of a partial form class built on BaseWindow: bank and
' tax-ID-type selectors, toolbar buttons, marking menu items, two numeric grid columns, link and
' unlink buttons, and a linked-invoice label and text box. The fields hold Nothing until an
' instance is assigned to them.
Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Movimientos de Venta", "Pedidos de Venta")> _
Partial Public Class FrmPedidosClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, methods with Handles clauses detach from the old
    ''' instance and attach to the new one each time a field is reassigned.
    ''' </summary>
    Friend WithEvents CmbBanco As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TsVerRelaciones As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsInformePreparacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsCancelarTodo As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuMarcarTodo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDescarmarTodo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAlternarMarcas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMarcarIncompletas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClMrgNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMrgPmp As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdVincular As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdDesvincular As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This field holds a data object, not a control, yet WithEvents still lets the class handle
    ''' its events through Handles clauses.
    ''' </summary>
    Friend WithEvents TFacturas As FENLEREN.Data.Movimientos.Almacen.FacturasVenta
    Friend WithEvents LblFacturaVinculada As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFacturaVinculada As FENLEREN.Windows.BaseControls.TextBox

    ''' <summary>
    ''' Starts as False; because it is Protected, derived forms can read and set it.
    ''' </summary>
    Protected AvoidCallStack As Boolean

End Class
End Namespace
