Namespace Movimientos.Produccion
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Components.BlockableForm("Movimientos de Producción", "Órdenes de Producción")>
Partial Class FrmOrdenesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TOrdenesProduccion As Data.Movimientos.Produccion.OrdenesProduccion
    Friend WithEvents TConsumosEstimadosProduccion As Data.Movimientos.Produccion.ConsumosEstimadosProduccion
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbGeneral As System.Windows.Forms.TabPage
    Friend WithEvents MainTableLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents LblFechaAlta As System.Windows.Forms.Label
    Friend WithEvents LblFechaEntrega As System.Windows.Forms.Label
    Friend WithEvents LblFechaCierre As System.Windows.Forms.Label
    Friend WithEvents LblLineaPedido As System.Windows.Forms.Label
    Friend WithEvents LblNumPedido As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Friend WithEvents TxtFechaAlta As BaseControls.DatePicker
    Friend WithEvents TxtFechaEntrega As BaseControls.DatePicker
    Friend WithEvents TxtFechaCierre As BaseControls.DatePicker
    Friend WithEvents TxtLineaPedido As BaseControls.TextBox
    Friend WithEvents TxtNumPedido As BaseControls.TextBox
    Friend WithEvents TxtRefPedido As BaseControls.TextBox
    Friend WithEvents TPedidosCliente As FENLEREN.Data.Movimientos.Almacen.PedidosCliente
    Friend WithEvents TLinPedidosCliente As FENLEREN.Data.Movimientos.Almacen.LPedidosCliente
    Friend WithEvents LblRefPedido As System.Windows.Forms.Label
    Friend WithEvents TClientes As Data.Maestros.Clientes.Clientes
    Friend WithEvents TCentros As FENLEREN.Data.Maestros.Produccion.CentrosTrabajo
    Friend WithEvents LblNombreAlmResultado As Label
    Friend WithEvents LblNombreAlmMatPrima As Label
    Friend WithEvents LblNombreAlmSubProducto As Label
    Friend WithEvents LblNombreAlmReciclaje As Label
    Friend WithEvents LblNombreAlmConsumibles As Label
    Friend WithEvents TxtNombreAlmResultado As BaseControls.TextBox
    Friend WithEvents TxtNombreAlmMateriaPrima As BaseControls.TextBox
    Friend WithEvents TxtNombreAlmSubProducto As BaseControls.TextBox
    Friend WithEvents TxtNombreAlmReciclaje As BaseControls.TextBox
    Friend WithEvents TxtNombreAlmConsumibles As BaseControls.TextBox
    Friend WithEvents Row6 As TableLayoutPanel
    Friend WithEvents LblUnidades As Label
    Friend WithEvents LblFabricadas As Label
    Friend WithEvents LblRechazadas As Label
    Friend WithEvents TxtUnidades As BaseControls.NumericTextBox
    Friend WithEvents TxtFabricadas As BaseControls.NumericTextBox
    Friend WithEvents TxtRechazadas As BaseControls.NumericTextBox
    Friend WithEvents DgvTitleEstimacionConsumo As BaseControls.DgvTitle
    Friend WithEvents DgvTitleObservaciones As BaseControls.DgvTitle
    Friend WithEvents DGVConsumosEstimados As BaseControls.DataGridView
    Friend WithEvents ClArticulos As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDescripcionArticulos As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDescripcionVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDescripcionAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUnidades As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClConsumidas As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents TbDocumentos As TabPage
    Friend WithEvents DocumentControl As BaseControls.DocumentControl
    Friend WithEvents TxtAlmRes As BaseControls.TextBox
    Friend WithEvents TAlmRes As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TAlmMatPrim As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TAlmSubProd As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TAlmRec As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TAlmCons As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TxtAlmMatPrim As BaseControls.TextBox
    Friend WithEvents TxtAlmSubProd As BaseControls.TextBox
    Friend WithEvents TxtAlmRec As BaseControls.TextBox
    Friend WithEvents TxtAlmCons As BaseControls.TextBox
    Friend WithEvents TFormulasEscandallo As Data.Maestros.Produccion.FormulasEscandallo
    Friend WithEvents TArticulos As Data.Maestros.Articulos.Articulos
    Friend WithEvents TVariantes As Data.Maestros.Articulos.Variantes
    Friend WithEvents TxtObservaciones As BaseControls.TextBox
    Friend WithEvents TArticulosConsumo As Data.Maestros.Articulos.Articulos
    Friend WithEvents TAlmacenesConsumo As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TVariantesConsumo As Data.Maestros.Articulos.Variantes
    Friend WithEvents SecondaryStrip As ToolStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TsCloneOrden As ToolStripButton
End Class
End Namespace
