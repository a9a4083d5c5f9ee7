' Declares the designer-held controls and data components of the form marked for the "Presupuestos
' de Venta" block. These include toolbar buttons, bank and IBAN selectors with an edit button, a
' tax-id type selector, two numeric margin grid columns and two data tables. It also holds one
' flag field.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Movimientos.Almacen

Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<BlockableForm("Movimientos de Venta", "Presupuestos de Venta")>
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' WithEvents lets handlers bind to this button's Click with a Handles clause.
    ''' </summary>
    Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Friend WithEvents Row44 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblIBAN As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBanco As FENLEREN.Windows.BaseControls.Label
    ''' <summary>
    ''' The IBAN and bank combos sit beside their labels in the Row44 layout panel.
    ''' </summary>
    Friend WithEvents CmbIBAN As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbBanco As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmdEditaIBAN As System.Windows.Forms.Button
    ''' <summary>
    ''' These are numeric grid columns for the net and PMP margins.
    ''' </summary>
    Friend WithEvents ClMrgNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMrgPmp As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TsDatosClientePotencial As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' These data components are held WithEvents, so their events can also be handled here.
    ''' </summary>
    Friend WithEvents TClientesPotenciales As FENLEREN.Data.Maestros.CRM.ClientesPotenciales
    Friend WithEvents TPaises As FENLEREN.Data.Maestros.Clientes.Paises
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox

#Region " Declaraciones de Modulo "

    ''' <summary>
    ''' The flag starts as False and, being Protected, is visible to derived forms.
    ''' </summary>
    Protected AvoidCallStack As Boolean

#End Region

End Class
End Namespace
