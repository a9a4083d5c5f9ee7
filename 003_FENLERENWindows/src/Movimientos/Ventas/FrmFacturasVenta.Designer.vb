Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<FENLEREN.Windows.Components.BlockableForm("Movimientos de Venta", "Facturas de Venta")>
Partial Class FrmFacturasVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Friend WithEvents Row44 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblIBAN As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBanco As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbIBAN As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbBanco As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As BaseControls.Label
    Friend WithEvents DatePicker1 As BaseControls.DatePicker
    Friend WithEvents ClMrgNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMrgPmp As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CmbTipoEnvio As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblTipoNif As BaseControls.Label
    Friend WithEvents CmbTipoNif As BaseControls.ComboBox
End Class
End Namespace
