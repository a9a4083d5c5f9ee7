' Declares the designer-generated controls and data components of a production-report form that is
' registered under "Movimientos de Producción" / "Partes de Producción". The form has two grids,
' one for consumptions and one for by-products, plus a net-cost box with its label. Each grid has
' its own data component and its own set of article, variant, unit-of-measure and warehouse
' tables. Every field is declared WithEvents, so handlers can attach to it with Handles clauses.
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Produccion
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos.Produccion
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms

Namespace Movimientos.Produccion
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    <Global.FENLEREN.Windows.Components.BlockableForm("Movimientos de Producción", "Partes de Producción")>
    Partial Public Class FrmPartesProduccion
        Inherits FENLEREN.Windows.Components.BaseWindow

        'Requerido por el Diseñador de Windows Forms
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' The consumption grid's columns are the ClCo fields, and the TCO tables serve the same
        ''' side, so renaming or adding a column here should be matched in the other.
        ''' </summary>
        Friend WithEvents DGVConsumos As FENLEREN.Windows.BaseControls.DataGridView
        Friend WithEvents LblSubProductos As FENLEREN.Windows.BaseControls.DgvTitle
        ''' <summary>
        ''' TConsumos and TSubProductos are of different types, one for each grid's rows.
        ''' </summary>
        Friend WithEvents TConsumos As FENLEREN.Data.Movimientos.Produccion.ConsumosPartesProduccion
        Friend WithEvents TSubProductos As FENLEREN.Data.Movimientos.Produccion.SubProductosProduccion
        Friend WithEvents ClCoArticulo As Pribeza.WinForms.DGVTextBoxColumn
        ''' <summary>
        ''' Each master table type (Articulos, Variantes, UnidMedidas, Almacenes) is declared twice,
        ''' as TCO and TSU, so each grid has separate instances rather than a shared one.
        ''' </summary>
        Friend WithEvents TCOArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
        Friend WithEvents ClCoDescripcionArticulos As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents TSUArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
        Friend WithEvents TCOVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
        Friend WithEvents TSUVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
        Friend WithEvents TCOUndMedidas As FENLEREN.Data.Maestros.Articulos.UnidMedidas
        Friend WithEvents TSUUndMedidas As FENLEREN.Data.Maestros.Articulos.UnidMedidas
        Friend WithEvents TCOAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
        Friend WithEvents TSUAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
        Friend WithEvents ClCoVariante As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCoDescripcionVariante As Pribeza.WinForms.DGVTextBoxColumn
        ''' <summary>
        ''' The by-product grid mirrors the consumption grid column for column under the ClSu
        ''' prefix; LblSubProductos is a DgvTitle heading.
        ''' </summary>
        Friend WithEvents DGVSubProductos As FENLEREN.Windows.BaseControls.DataGridView
        Friend WithEvents ClSuArticulos As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSuDescripcionArticulo As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSuVariante As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSuDescripcionVariante As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSuAlmacen As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSuDescripcionAlmacen As Pribeza.WinForms.DGVTextBoxColumn
        ''' <summary>
        ''' In both grids the unit of measure is a combo-box column, while article, variant and
        ''' warehouse are text columns, each paired with a description column.
        ''' </summary>
        Friend WithEvents ClSuUndMedida As Pribeza.WinForms.DGVComboBoxColumn
        Friend WithEvents ClSuLote As Pribeza.WinForms.DGVTextBoxColumn
        ''' <summary>
        ''' Expiry uses a date-picker column in both grids; lot and location are plain text columns.
        ''' </summary>
        Friend WithEvents ClSuCaducidad As Pribeza.WinForms.DGVDatePickerColumn
        Friend WithEvents ClSuUbicacion As Pribeza.WinForms.DGVTextBoxColumn
        ''' <summary>
        ''' Units, cost and total are numeric columns in both grids.
        ''' </summary>
        Friend WithEvents ClSuUnidades As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClSuCoste As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClCoAlmacen As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCoDescripcionAlmacen As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCoUndMedida As Pribeza.WinForms.DGVComboBoxColumn
        Friend WithEvents ClCoLote As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCoUbicacion As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCoUnidades As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClCoCoste As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClCoCaducidad As Pribeza.WinForms.DGVDatePickerColumn
        Friend WithEvents ClSuTotal As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClCoTotal As Pribeza.WinForms.DGVNumericColumn
        ''' <summary>
        ''' TxtCosteNeto is a NumericTextBox labelled by LblCosteNeto.
        ''' </summary>
        Friend WithEvents TxtCosteNeto As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents LblCosteNeto As System.Windows.Forms.Label
        ''' <summary>
        ''' ClCoOrden has no counterpart among the ClSu columns.
        ''' </summary>
        Friend WithEvents ClCoOrden As Pribeza.WinForms.DGVTextBoxColumn

#Region "Variables"

#End Region

    End Class
End Namespace
