Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<FENLEREN.Windows.Components.BlockableForm("Movimientos de Venta", "Albaranes de Venta")>
Partial Public Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a method with a Handles clause on any of these fields receive that object's
    ''' events, and assigning another object to the field moves those handlers over to it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TsbExtracto As ToolStripButton
    Friend WithEvents Row44 As TableLayoutPanel
    Friend WithEvents CmdEditaIBAN As Button
    Friend WithEvents LblIBAN As BaseControls.Label
    Friend WithEvents LblBanco As BaseControls.Label
    Friend WithEvents CmbIBAN As BaseControls.ComboBox
    Friend WithEvents CmbBanco As BaseControls.ComboBox
    Friend WithEvents CmdVincular As ToolStripButton
    Friend WithEvents CmdDesvincular As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    ''' <summary>
    ''' Unlike the fields around it, this one holds a data object rather than a control, yet
    ''' WithEvents still lets the form handle its events the same way.
    ''' </summary>
    Friend WithEvents TFacturas As Data.Movimientos.Almacen.FacturasVenta
    Friend WithEvents TsbFirma As ToolStripButton
    Friend WithEvents TsVerPedido As ToolStripButton
    ''' <summary>
    ''' Grid columns are kept as Friend fields like the controls, so code anywhere in the same
    ''' assembly can reach them directly.
    ''' </summary>
    Friend WithEvents ClLinPedido As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ChkIvaIncluido As Pribeza.WinForms.CheckBox
    Friend WithEvents ClMrgNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMrgPmp As Pribeza.WinForms.DGVNumericColumn
    ''' <summary>
    ''' Date and hour are held in two separate controls of different types, so each must be read or
    ''' set on its own.
    ''' </summary>
    Friend WithEvents TxtFechaEnvio As BaseControls.DatePicker
    Friend WithEvents TxtHoraEnvio As Pribeza.WinForms.HourBox
    Friend WithEvents LblFechaHoraEnvio As BaseControls.Label
    Friend WithEvents ChkNoFacturable As Pribeza.WinForms.CheckBox
    Friend WithEvents tsbPrintLabel As ToolStripButton
    Friend WithEvents CmbTipoNif As BaseControls.ComboBox
    Friend WithEvents LblTipoNif As BaseControls.Label
    ''' <summary>
    ''' Protected rather than Friend, so forms deriving from this one can read and set it. Like any
    ''' Boolean field, it starts as False on each new instance.
    ''' </summary>
    Protected AvoidCallStack As Boolean
End Class
End Namespace
