Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Common
Imports Pribeza.Data
Imports Pribeza.Validation
Imports Pribeza.Collections
Imports Pribeza.WinForms

Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Movimientos de Compra", "Servir pedidos de Compra")> _
Partial Public Class FrmPasaPedidoCompra
    Inherits Pribeza.Language.LanguageForm

    ''' <summary>
    ''' Designer-managed container for the form's non-visual components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any method with a Handles clause naming this field receives its
    ''' events, and assigning a new instance to the field moves those handlers to it; the same holds
    ''' for every WithEvents field below.
    ''' </summary>
    Friend WithEvents ClSortIndex As DGVNumericColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsLineasTodas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsLineasPendientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblCodBar As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodBar As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblUds As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtMultiplicador As FENLEREN.Windows.BaseControls.NumericTextBox

#Region "Variables internas"

    ''' <summary>
    ''' Protected rather than Private, so forms derived from this one can reach the same generator.
    ''' </summary>
    Protected Bases As BasesGenerator

#End Region

#Region "Variables privadas"

#End Region

#Region "Variables estáticas"
    ''' <summary>
    ''' These are instance fields, not Shared, despite the region name, so each open form holds its
    ''' own pair of tables.
    ''' </summary>
    Private Cabeceras As System.Data.DataTable
    Private Lineas As System.Data.DataTable
#End Region

    ''' <summary>
    ''' Defaults to False; only code that sets it changes that.
    ''' </summary>
    Private DisableTotales As Boolean

End Class
End Namespace
