Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Movimientos de Venta", "Facturas Vinculadas")> _
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ClMrgNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMrgPmp As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsHerramientas As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSImportFromPresupuesto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsImportFromPedido As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsImportFromAlbaran As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAlbaranes As FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta
    Friend WithEvents TPedidos As FENLEREN.Data.Movimientos.Almacen.PedidosCliente
    Friend WithEvents TPresupuestos As FENLEREN.Data.Movimientos.Almacen.Presupuestos
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblPedVinculado As FENLEREN.Windows.BaseControls.Label

    Protected AvoidCallStack As Boolean

End Class
End Namespace
