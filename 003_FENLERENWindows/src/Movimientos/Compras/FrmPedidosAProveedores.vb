Imports System.Data.SqlClient
Imports Pribeza.Data
Imports Pribeza.MainLibrary
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.SII
Imports FENLEREN.Windows.Components
Imports Pribeza.Validaciones
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Movimientos de Compra", "Pedidos de Compra")> _
Partial Public Class FrmPedidosAProveedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
End Namespace
