Imports FENLEREN.Windows.Components

Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<BlockableForm("Movimientos de Compra", "Albaranes de Compra")>
Partial Public Class FrmAlbaranesCompra
    Inherits BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
End Namespace
