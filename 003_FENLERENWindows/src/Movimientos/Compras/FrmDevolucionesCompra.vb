' Designer part of the partial form class FrmDevolucionesCompra, built on BaseWindow and marked
' with a BlockableForm attribute that carries two captions. Here it declares the form's controls
' and a single flag.
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Windows.Components
Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Movimientos de Compra", "Devoluciones de Compra")>
Partial Public Class FrmDevolucionesCompra
    Inherits BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in the class can bind to
    ''' their events.
    ''' </summary>
    Friend WithEvents ChkNoConformar As Pribeza.WinForms.CheckBox
    Friend WithEvents LblImporteConformado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtImporteConformado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents ClComentarioFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsConformar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label

    ''' <summary>
    ''' This is a plain Boolean that is not tied to any control, and it starts as False.
    ''' </summary>
    Private AvoidCallStack As Boolean

End Class
End Namespace
