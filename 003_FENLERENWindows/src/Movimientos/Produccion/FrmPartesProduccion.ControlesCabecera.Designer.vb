Namespace Movimientos.Produccion
    Partial Class FrmPartesProduccion
        Inherits FENLEREN.Windows.Components.BaseWindow

        Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
        Friend WithEvents TbGeneral As System.Windows.Forms.TabPage
        Friend WithEvents TbDocumentos As System.Windows.Forms.TabPage
        Friend WithEvents DocumentControl As FENLEREN.Windows.BaseControls.DocumentControl
        Friend WithEvents MainTableLayout As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
        Friend WithEvents TPartesProduccion As FENLEREN.Data.Movimientos.Produccion.PartesProduccion
        Friend WithEvents LblCodigo As System.Windows.Forms.Label
        Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
        Friend WithEvents LblFecha As System.Windows.Forms.Label
        Friend WithEvents TxtCentro As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtNombreCentro As FENLEREN.Windows.BaseControls.TextBox
        Protected Friend WithEvents CmdSearchOrden As Pribeza.WinForms.SearchButton
        Friend WithEvents TxtOrdenProduccion As FENLEREN.Windows.BaseControls.TextBox
        Protected Friend WithEvents CmdBuscaCentro As Pribeza.WinForms.SearchButton
        Friend WithEvents TxtNumeroPedido As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblCentro As System.Windows.Forms.Label
        Friend WithEvents LblNombreCentro As System.Windows.Forms.Label
        Friend WithEvents LblOrdenProduccion As System.Windows.Forms.Label
        Friend WithEvents LblNumeroPedido As System.Windows.Forms.Label
        Friend WithEvents GroupDatosOrdenProduccion As System.Windows.Forms.GroupBox
        Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents LblCodCliente As System.Windows.Forms.Label
        Friend WithEvents LblNombreCliente As System.Windows.Forms.Label
        Friend WithEvents LblCodDelegacion As System.Windows.Forms.Label
        Friend WithEvents LblNombreDelegacion As System.Windows.Forms.Label
        Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtNombreCliente As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtDelegacion As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtNombreDelegacion As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblObservacionesOrden As System.Windows.Forms.Label
        Friend WithEvents TxtObservacionesOrdenProduccion As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TOrdenesProduccion As FENLEREN.Data.Movimientos.Produccion.OrdenesProduccion
        Friend WithEvents TOperarios As FENLEREN.Data.Maestros.Otros.Operarios
        Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
        Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
        Friend WithEvents TCentrosTrabajo As FENLEREN.Data.Maestros.Produccion.CentrosTrabajo
        Protected Friend WithEvents CmdSearchAlmacen As Pribeza.WinForms.SearchButton
        Friend WithEvents TxtAlmacen As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtNombreAlmacen As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
        Friend WithEvents LblAlmacen As System.Windows.Forms.Label
        Friend WithEvents LblNombreAlmacen As System.Windows.Forms.Label
        Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
        Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
        Friend WithEvents Row05 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents CmdSearchOperario As Pribeza.WinForms.SearchButton
        Friend WithEvents LblOperario As System.Windows.Forms.Label
        Friend WithEvents LblNombreOperario As System.Windows.Forms.Label
        Friend WithEvents TxtOperario As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtNombreOperario As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents Row06 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents CmdSearchVariante As Pribeza.WinForms.SearchButton
        Friend WithEvents TxtVariante As FENLEREN.Windows.BaseControls.TextBox
        Protected Friend WithEvents CmdArticulo As Pribeza.WinForms.SearchButton
        Friend WithEvents TxtArticulo As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblArticulo As System.Windows.Forms.Label
        Friend WithEvents LblLote As System.Windows.Forms.Label
        Friend WithEvents LblCaducidad As System.Windows.Forms.Label
    End Class
End Namespace
